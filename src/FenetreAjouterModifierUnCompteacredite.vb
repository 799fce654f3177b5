' A Windows Forms dialog for entering or editing one credited-account record: a type picked from a
' list, a codification, a title, and an identifier label filled in from outside. Each input shows
' its hint in the shared explanation label while it has focus. Each input also replaces typed
' characters, except backspace, through Majuscule_Caractaire. On key down, each control passes the
' key code to a shared helper, and the controls handed over chain focus as type, codification,
' title, then the save button. Saving validates all four values, builds a Compteacredite, and
' calls the modify or add routine depending on whether the window title contains "Modifier", then
' disposes the form.
Option Explicit On

Public Class FenetreAjouterModifierUnCompteacredite

    Private Sub ListeZoneTexteType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteType.GotFocus
        ' The hint text here matches syntaxeType in BoutonEnregistrer_Click, so the focus hint and
        ' the validation message read the same.
        Affichage_Avec_Curseur(Me.ListeZoneTexteType, Me.EtiquetteListeZoneTexteType, "selectionner le type compe (CPP. Order extrene. Ordre interne)", Me.EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteType_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteType.LostFocus
        Affichage_Sons_Curseur(Me.ListeZoneTexteType, Me.EtiquetteListeZoneTexteType, Me.EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteType.KeyDown
        ' As the first field, it has no previous control, so the helper receives the form itself
        ' together with the next field.
        Deplacer_Curseur_Fermer_Fenetre(Me, Me.ZoneTexteCodification, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteType.KeyPress
        ' Character code 8 is backspace; leaving it untouched lets it still delete text instead of
        ' being converted.
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ListeZoneTexteType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteType.KeyUp

    End Sub

    Private Sub ZoneTexteCodification_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus
        Affichage_Avec_Curseur(Me.ZoneTexteCodification, Me.EtiquetteZoneTexteCodification, "taper la codification compte a credite", Me.EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCodification_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus
        Affichage_Sons_Curseur(Me.ZoneTexteCodification, Me.EtiquetteZoneTexteCodification, Me.EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCodification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown
        ' Previous and next controls are passed so the helper can move focus in either direction
        ' along the chain.
        Deplacer_Curseur(Me.ListeZoneTexteType, Me.ZoneTexteCompte, e.KeyCode)
    End Sub
    Private Sub ZoneTexteCodification_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteCodification_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyUp

    End Sub

    Private Sub ZoneTexteCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCompte.GotFocus
        Affichage_Avec_Curseur(Me.ZoneTexteCompte, Me.EtiquetteZoneTexteCompte, "taper l'intitulé du compte", Me.EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCompte.LostFocus
        Affichage_Sons_Curseur(Me.ZoneTexteCompte, Me.EtiquetteZoneTexteCompte, Me.EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCompte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCompte.KeyDown
        ' The title field is last before the save button, so its next control is
        ' BoutonEnregistrer.
        Deplacer_Curseur(Me.ZoneTexteCodification, Me.BoutonEnregistrer, e.KeyCode)
    End Sub
    Private Sub ZoneTexteCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCompte.KeyPress
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Affichage_Bouton_Avec_Curseur(Me.BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", Me.EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(Me.BoutonEnregistrer, Me.EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The button only has a way back, to the title field.
        Deplacer_Curseur_Echap(Me.ZoneTexteCompte, e.KeyCode)
    End Sub

    Private Sub ZoneTexteCompte_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCompte.KeyUp
    End Sub

    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        ' InStr returns a 1-based position, or 0 when "Modifier" is absent, so any positive value
        ' means edit mode. This runs whenever the identifier label changes, so the colours follow
        ' the mode as soon as the caller fills the identifier.
        Dim position As Integer : position = InStr(Me.EtiquetteFenetre.Text, "Modifier")
        If position > 0 Then
            Me.EtiquetteIdentification.BackColor = Color.Yellow
            Me.EtiquetteExplication.BackColor = Color.Yellow
            Me.EtiquetteFenetre.BackColor = Color.Yellow
        Else
            Me.EtiquetteIdentification.BackColor = Color.GreenYellow
            Me.EtiquetteExplication.BackColor = Color.GreenYellow
            Me.EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub

    ''' <summary>
    ''' The four checks run in a fixed order, and each failure overwrites syntaxeGlobal, so the last
    ''' failing check decides the message and focus. For example, if both the title and the type
    ''' fail, the type hint is shown and the type list gets focus.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        ' Because respectSyntaxe is True, each ElseIf below is just the passing case of its test.
        Dim respectSyntaxe As Boolean = True

        Dim ValeurDeControleGlobal As Boolean
        Dim syntaxeGlobal As String = ""

        Dim controleCompte As Boolean
        Dim syntaxeCompte As String = "taper l'intitulé du compte"
        ' Texte_Texte receives the title text with 50; the codification and identifier are checked
        ' with 10 below.
        Dim reponse_test_1 As Boolean = Texte_Texte(Me.ZoneTexteCompte.Text, 50)
        If reponse_test_1 = False Then
            controleCompte = False
            syntaxeGlobal = syntaxeCompte
        ElseIf reponse_test_1 = respectSyntaxe Then
            controleCompte = True
        End If

        Dim controleCodification As Boolean
        Dim syntaxeCodification As String = "taper la codification compte a credite"
        Dim reponse_test_2 As Boolean = Texte_Texte(Me.ZoneTexteCodification.Text, 10)
        If reponse_test_2 = False Then
            controleCodification = False
            syntaxeGlobal = syntaxeCodification
        ElseIf reponse_test_2 = respectSyntaxe Then
            controleCodification = True
        End If

        Dim controleType As Boolean
        Dim syntaxeType As String = "selectionner le type compe (CPP. Order extrene. Ordre interne)"
        ' Texte_Liste receives both the typed text and the list control itself, so the value can
        ' be checked against the list.
        Dim reponse_test_3 As Boolean = Texte_Liste(Me.ListeZoneTexteType.Text, Me.ListeZoneTexteType)
        If reponse_test_3 = False Then
            controleType = False
            syntaxeGlobal = syntaxeType
        ElseIf reponse_test_3 = respectSyntaxe Then
            controleType = True
        End If

        Dim controleIdentification As Boolean
        Dim syntaxeIdentification As String = "Identificateur Comptes a credites auto calculer par le system"
        ' The identifier is never typed by the user, yet it is still validated, so an empty or
        ' invalid label blocks saving.
        Dim reponse_test_7 As Boolean = Texte_Texte(Me.EtiquetteIdentification.Text, 10)
        If reponse_test_7 = False Then
            controleIdentification = False
            syntaxeGlobal = syntaxeIdentification
        ElseIf reponse_test_7 = respectSyntaxe Then
            controleIdentification = True
        End If

        ' Save proceeds only when every one of the four controls is True; a single False gives
        ' False.
        ValeurDeControleGlobal = controleIdentification And controleCodification And controleCompte And controleType
        If ValeurDeControleGlobal = False Then
            ' The cases compare against the hint strings, so they must stay identical to the
            ' values assigned above.
            Select Case syntaxeGlobal
                Case syntaxeCompte
                    Me.ZoneTexteCompte.Focus()
                Case syntaxeCodification
                    Me.ZoneTexteCodification.Focus()
                Case syntaxeType
                    Me.ListeZoneTexteType.Focus()
                ' Only the identifier failure lands here, because the label cannot take focus; the
                ' message box still shows its hint.
                Case Else

            End Select

            MsgBox(syntaxeGlobal)
        ElseIf ValeurDeControleGlobal Then
            Dim ajout As Compteacredite

            ' The record's fields are copied as-is from the controls, including the identifier
            ' computed outside this form.
            ajout.Compte = Me.ZoneTexteCompte.Text
            ajout.Codification = Me.ZoneTexteCodification.Text
            ajout.Type = Me.ListeZoneTexteType.Text
            ajout.Identification = Me.EtiquetteIdentification.Text

            ' This uses the same title test as the colour handler, so the colours and the save
            ' routine agree on the mode.
            If InStr(Me.EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Un_Compte_a_credite(ajout)
                ' Disposing right after the save closes the dialog, so the same instance cannot
                ' save twice.
                Me.Dispose()
            Else
                Ajouter_Un_Compte_a_credite(ajout)
                Me.Dispose()
            End If

        End If
    End Sub
    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancel discards everything without validating or saving.
        Me.Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This also disposes the form when it is closed with the window's own close control.
        Me.Dispose()
    End Sub

End Class
