''' <summary>
''' Form for entering or editing a chapter record, made of a name, a code and three identifiers
''' shown in labels, which it hands to Operations_Sur_Tableau_Chapitres. It chooses between adding
''' and modifying only by whether the title label EtiquetteFenetre contains "Modifier", and the same
''' test picks the yellow or green-yellow colouring. While the two text boxes or the save button
''' have focus, a hint is shown in EtiquetteExplication, and their key codes go to shared
''' cursor-moving helpers. The caller must set the title before filling the identifier labels,
''' because those labels' TextChanged handlers read the title when they run. On save each field is
''' checked by Texte_Texte, and the form disposes itself only after a successful add or modify.
''' </summary>
Public Class FenetreAjouterModifierUnChapitre

    Private Sub ZoneTexteCodification_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus
        ' The hint text here matches Message_Codification, so the same sentence appears whether
        ' the user enters the field or fails validation on it.
        Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, "Taper le code de section", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCodification_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus
        Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteCodification_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown
        ' Only this handler passes the form itself, so the form can be closed from the code field,
        ' which is the first field in the order code, name, save button.
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteChapitre, e.KeyCode)
    End Sub
    Private Sub ZoneTexteCodification_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress
        ' Backspace (character code 8, equal to Keys.Back) is left untouched so erasing still
        ' works; every other character is replaced by the result of Majuscule_Caractaire.
        If Asc(e.KeyChar) <> Keys.Back Then
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteCodification_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyUp
    End Sub
    Private Sub ZoneTexteChapitre_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteChapitre.GotFocus
        Affichage_Avec_Curseur(ZoneTexteChapitre, EtiquetteZoneTexteChapitre, "Taper le nom du section", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteChapitre_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteChapitre.LostFocus
        Affichage_Sons_Curseur(ZoneTexteChapitre, EtiquetteZoneTexteChapitre, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteChapitre_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteChapitre.KeyDown
        ' Hands over the key together with the code field and the save button, the two controls on
        ' either side of the name field.
        Deplacer_Curseur(ZoneTexteCodification, BoutonEnregistrer, e.KeyCode)
    End Sub
    Private Sub ZoneTexteChapitre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteChapitre.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' Only the name field is passed, so from the save button the cursor can only go back to
        ' the name field.
        Deplacer_Curseur_Echap(ZoneTexteChapitre, e.KeyCode)
    End Sub


    Private Sub ZoneTexteChapitre_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteChapitre.KeyUp
    End Sub

    ''' <summary>
    ''' Fires when the caller fills the label, and recolours it along with the title and explanation
    ''' labels. A title set after this point would leave the colours showing the previous mode.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged

        Dim Valeur_Trouver As Integer

        ' InStr returns 0 when "Modifier" is absent, so any positive position means edit mode.
        Valeur_Trouver = InStr(EtiquetteFenetre.Text, "Modifier")
        If Valeur_Trouver > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub

    ''' <summary>
    ''' Same mode test and recolouring as for the identification label, applied to the section
    ''' identifier label.
    ''' </summary>
    Private Sub EtiquetteID_Section_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteID_Section.TextChanged


        Dim Valeur_Trouver As Integer

        Valeur_Trouver = InStr(EtiquetteFenetre.Text, "Modifier")
        If Valeur_Trouver > 0 Then
            EtiquetteID_Section.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Section.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If


    End Sub

    ''' <summary>
    ''' Same mode test and recolouring, applied to the ministry identifier label.
    ''' </summary>
    Private Sub EtiquetteID_Minister_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteID_Minister.TextChanged

        Dim Valeur_Trouver As Integer

        Valeur_Trouver = InStr(EtiquetteFenetre.Text, "Modifier")
        If Valeur_Trouver > 0 Then
            EtiquetteID_Minister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Minister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Dim Produit_Correct As Boolean = True
        Dim Etat_OK As Boolean
        Dim Message_Erreur As String = ""
        Dim Chapitre_OK As Boolean
        Dim Message_Chapitre As String = "Taper le nom du section"
        Dim Codification_OK As Boolean
        Dim Message_Codification As String = "Taper le code de section"
        Dim ID_Minister_OK As Boolean
        Dim Message_ID_Minister As String = "Identificateur minister auto. importer par le system"
        Dim ID_Section_OK As Boolean
        Dim Message_ID_Section As String = "Identificateur Auto. importer par system"
        Dim Message_Identification As String = "Identificateur Auto. claculer par system"
        Dim Identification_OK As Boolean

        ' Each check writes its message into Message_Erreur only when it fails, so the last
        ' failing field wins. For example, if both the name and the code fail, the code message is
        ' shown and the code field gets focus.
        Chapitre_OK = Texte_Texte(ZoneTexteChapitre.Text, 50)
        If Chapitre_OK = False Then
            Chapitre_OK = False
            Message_Erreur = Message_Chapitre
        ElseIf Chapitre_OK = Produit_Correct Then
            Chapitre_OK = True

            ' Is OK
        End If
        Codification_OK = Texte_Texte(ZoneTexteCodification.Text, 10)
        If Codification_OK = False Then
            Codification_OK = False
            Message_Erreur = Message_Codification
        ElseIf Codification_OK = Produit_Correct Then
            Codification_OK = True

            ' is OK

        End If


        ' The three identifier labels are checked with the same 10-character limit as the code,
        ' even though the user cannot type into them.
        ID_Minister_OK = Texte_Texte(EtiquetteID_Minister.Text, 10)
        If ID_Minister_OK = False Then
            ID_Minister_OK = False
            Message_Erreur = Message_ID_Minister
        ElseIf ID_Minister_OK = Produit_Correct Then
            ID_Minister_OK = True
        End If

        ID_Section_OK = Texte_Texte(EtiquetteID_Section.Text, 10)
        If ID_Section_OK = False Then
            ID_Section_OK = False
            Message_Erreur = Message_ID_Section
        ElseIf ID_Section_OK = Produit_Correct Then
            ID_Section_OK = True
        End If

        Identification_OK = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Identification_OK = False Then
            Identification_OK = False
            Message_Erreur = Message_Identification
        ElseIf Identification_OK = Produit_Correct Then
            Identification_OK = True
        End If



        ' And evaluates every operand, but all five checks have already run, so only their
        ' combined result matters here.
        Etat_OK = Identification_OK And ID_Section_OK And ID_Minister_OK And Codification_OK And Chapitre_OK


        If Etat_OK = False Then

            ' Strings are matched by value. Only the two text boxes can take focus; failures in
            ' the identifier labels fall to Case Else and leave focus where it was.
            Select Case Message_Erreur

                Case Message_Chapitre

                    ZoneTexteChapitre.Focus()
                Case Message_Codification

                    ZoneTexteCodification.Focus()

                Case Else

            End Select

            MsgBox(Message_Erreur)
            ' Returning here keeps the form open with the typed values, so the user can correct
            ' the field and press save again.
            Exit Sub ' Ne pas fermer la fenetre 
        Else

            ' Filled field by field straight from the controls, with the text copied as typed or
            ' as set by the caller.
            Dim Produit As Operations_Sur_Tableau_Chapitres.Chapitre


            Produit.Chapitre = ZoneTexteChapitre.Text
            Produit.Codification = ZoneTexteCodification.Text

            Produit.ID_Minister = EtiquetteID_Minister.Text
            Produit.ID_Section = EtiquetteID_Section.Text
            Produit.Identification = EtiquetteIdentification.Text

            Dim Valeur_Trouver As Integer
            ' The mode is tested again from the title rather than kept from the earlier handlers,
            ' so a title changed after loading decides which operation runs.
            Valeur_Trouver = InStr(EtiquetteFenetre.Text, "Modifier")
            If Valeur_Trouver > 0 Then

                Operations_Sur_Tableau_Chapitres.Modifier_Un_Chapitre(Produit)
                ' Disposing right after the call closes the form once the change has been handed
                ' over.
                Dispose()
            Else

                Operations_Sur_Tableau_Chapitres.Ajouter_Un_Chapitre(Produit)
                Dispose()
            End If


        End If

    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancel closes the form without calling Operations_Sur_Tableau_Chapitres, so nothing
        ' typed is kept.
        Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window by other means also releases the form.
        Dispose()
    End Sub
End Class
