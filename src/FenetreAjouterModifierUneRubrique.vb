''' <summary>
''' Runs a data-entry window for a rubrique, with a code field and a name field, and saves it as
''' either a change or a new entry. Focus and key handlers on each field call shared helpers that
''' show a hint in EtiquetteExplication and move the cursor in a fixed order: code, then name, then
''' the save button. The mode comes from EtiquetteFenetre: if its text contains "Modifier", the
''' window edits an existing entry and is coloured yellow; otherwise it adds a new one and is
''' coloured green-yellow. The colour is set when EtiquetteIdentification's text changes, so the
''' caller must set EtiquetteFenetre first. Saving checks all three values and fills a Rubrique
''' structure from them. It then hands the structure to Modifier_Une_Rubrique or
''' Ajouter_Une_Rubrique and disposes the form.
''' </summary>
Public Class FenetreAjouterModifierUneRubrique
    Private Sub ZoneTexteCodification_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus

        Call Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, "Taper le code rubrique", EtiquetteExplication)

    End Sub

    Private Sub ZoneTexteCodification_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus

        Call Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, EtiquetteExplication)

    End Sub

    Private Sub ZoneTexteCodification_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown

        Call Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteRubrique, e.KeyCode)

    End Sub

    Private Sub ZoneTexteCodification_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress

        ' Code 8 is backspace, which passes through untouched so it can still delete; every other
        ' typed character is replaced by what Majuscule_Caractaire returns.
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If

    End Sub

    Private Sub ZoneTexteRubrique_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteRubrique.GotFocus

        Call Affichage_Avec_Curseur(ZoneTexteRubrique, EtiquetteZoneTexteRubrique, "Taper la nomination de rebrisue", EtiquetteExplication)

    End Sub

    Private Sub ZoneTexteRubrique_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteRubrique.LostFocus

        Call Affichage_Sons_Curseur(ZoneTexteRubrique, EtiquetteZoneTexteRubrique, EtiquetteExplication)

    End Sub

    Private Sub ZoneTexteRubrique_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteRubrique.KeyDown

        Call Deplacer_Curseur(ZoneTexteCodification, BoutonEnregistrer, e.KeyCode)

    End Sub

    Private Sub ZoneTexteRubrique_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteRubrique.KeyPress

        ' Same key rule as the code field: backspace is kept, any other character goes through
        ' Majuscule_Caractaire.
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If

    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus

        Call Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)

    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus

        Call Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)

    End Sub

    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown

        Call Deplacer_Curseur_Echap(ZoneTexteRubrique, e.KeyCode)

    End Sub

    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        ' InStr is 1-based and returns 0 when the text is absent, so any position above 0 means
        ' modify mode. The same test in the save handler chooses the save call.
        Dim IntVar As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If IntVar > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub
    ' ________________________________________________________________________________________
    ' Clique de boutton pour enregistrer ,
    '
    ' ierme: verifier
    ' onservation: -function vérifier savoir est  tous les champs sont bon ou mauvais si ses ou son doit les corriger .
    '_________________________________________________________________________________________
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        ' Verifier is a constant True used only in the ElseIf tests, so each flag ends up equal to
        ' its check result.
        Dim Verifier As Boolean = True
        Dim Resultat As Boolean
        Dim TexteErreur As String = ""

        Dim NominationRubrique As Boolean
        ' Each error text doubles as a hint and as a Select Case key below, so the message and the
        ' matching case must stay identical.
        Dim TexteErreurRubrique As String = "Taper la nomination de rebrisue"
        Dim Rubrique As Boolean
        ' The checks run in order: name with limit 50, code with limit 10, identification with
        ' limit 10. Each failure overwrites TexteErreur, so the last failing check wins. For
        ' example, if both the name and the code fail, the code message is shown and the code
        ' field gets focus.
        Rubrique = Texte_Texte(ZoneTexteRubrique.Text, 50)
        If Rubrique = False Then
            NominationRubrique = False
            TexteErreur = TexteErreurRubrique
        ElseIf Rubrique = Verifier Then
            NominationRubrique = True
        End If

        Dim CodificationRubrique As Boolean
        Dim TexteErreurCodification As String = "Taper le code rubrique"
        Dim Codification As Boolean
        Codification = Texte_Texte(ZoneTexteCodification.Text, 10)
        If Codification = False Then
            CodificationRubrique = False
            TexteErreur = TexteErreurCodification
        ElseIf Codification = Verifier Then
            CodificationRubrique = True
        End If

        Dim IdentificationRubrique As Boolean
        Dim TexteErreurIdentification As String = "Identificateur rubrique auto. calculer par le system"
        Dim Identification As Boolean
        Identification = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Identification = False Then
            IdentificationRubrique = False
            TexteErreur = TexteErreurIdentification
        ElseIf Identification = Verifier Then
            IdentificationRubrique = True
        End If

        ' Saving goes ahead only when all three checks passed.
        Resultat = IdentificationRubrique And CodificationRubrique And NominationRubrique

        If Resultat = False Then

            Select Case TexteErreur

                Case TexteErreurRubrique
                    ZoneTexteRubrique.Focus()

                Case TexteErreurCodification
                    ZoneTexteCodification.Focus()

                ' An identification failure moves no focus, because that value is in a label the
                ' user cannot edit.
                Case Else

            End Select

            MsgBox(TexteErreur)
            Exit Sub

        End If

        ' The structure is filled straight from the controls' current text; the checks above did
        ' not alter it.
        Dim Rubrique_Pret_A_Enregistrer As Operations_Sur_Tableau_Rubriques.Rubrique

        With Rubrique_Pret_A_Enregistrer

            .Rubrique = ZoneTexteRubrique.Text
            .Codification = ZoneTexteCodification.Text
            .Identification = EtiquetteIdentification.Text

        End With
        ' Mode is decided again from the window label, so editing an entry relies on that label
        ' containing "Modifier" when the form was opened. After either save call the form is
        ' disposed and cannot be shown again.
        If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
            Modifier_Une_Rubrique(Rubrique_Pret_A_Enregistrer)
            Me.Dispose()
        Else
            Ajouter_Une_Rubrique(Rubrique_Pret_A_Enregistrer)
            Me.Dispose()
        End If
    End Sub
    ' ___________________________________________________________________
    ' Si on click sur quiter ,
    '
    ' ierme: annuler
    '___________________________________________________________________________
    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click

        ' Cancel disposes the form without reading or saving any field.
        Me.Dispose()

    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Closing the window by other means also disposes it, matching the save and cancel paths.
        Me.Dispose()

    End Sub

End Class
