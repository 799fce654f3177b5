''' <summary>
''' Drives a user-login form with three text fields (name, first name, password) and a save button,
''' whose focus, key and click events are routed to shared helper routines. Focus events show or
''' clear a hint in EtiquetteExplication, and KeyDown events move the cursor along the chain
''' ZoneTexteNom, ZoneTextePrenom, ZoneTexteMotdePasse, BoutonEnregistrer and back. Clicking the
''' save button checks the three fields and the identification label with Texte_Texte, then passes
''' the credentials to Connecter_Un_Utilisateur. On success the identification, name and first name
''' are copied into labels of FenetreGestionBudgetEtablissementsPublics and this form is disposed,
''' while the cancel button ends the application.
''' </summary>
Public Class FenetreConnexionUtilisateur

    ''''''''''''   Evenement Zone Texte Nom   '''''''''''''

    '''''''''''' 1- onfocus
    Private Sub ZoneTexteNom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteNom.GotFocus
        ' The hint passed here is the same text that BoutonEnregistrer_Click shows when this field
        ' fails validation.
        Affichage_Avec_Curseur(ZoneTexteNom, EtiquetteZoneTexteNom, "Taper le nom de l'utilisateur", EtiquetteExplication)
    End Sub
    '''''''''''' 2- onlostfocus
    Private Sub ZoneTexteNom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteNom.LostFocus
        Affichage_Sons_Curseur(ZoneTexteNom, EtiquetteZoneTexteNom, EtiquetteExplication)
    End Sub
    '''''''''''' 3- onkeydown
    Private Sub ZoneTexteNom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNom.KeyDown
        ' First link of the cursor chain: instead of a previous control it hands the form itself
        ' to Deplacer_Curseur_Fermer_Fenetre, with ZoneTextePrenom as the next stop.
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTextePrenom, e.KeyCode)
    End Sub
    '''''''''''' 4- onkeyPress
    Private Sub ZoneTexteNom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteNom.KeyPress
        ' Keys.Back equals 8, the backspace character code, so backspace passes through untouched.
        ' Every other typed character is replaced by the result of Majuscule_Caractaire before the
        ' text box inserts it.
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    '''''''''''' 5- onkeyup
    Private Sub ZoneTexteNom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNom.KeyUp

    End Sub


    ''''''''''''   Evenement Zone Texte Prenom   '''''''''''''
    '''''''''''' 1- onfocus
    Private Sub ZoneTextePrenom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTextePrenom.GotFocus
        Affichage_Avec_Curseur(ZoneTextePrenom, EtiquetteZoneTextePrenom, "Taper le prenom de l'utilisateur", EtiquetteExplication)
    End Sub
    '''''''''''' 2- onlostfocus
    Private Sub ZoneTextePrenom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTextePrenom.LostFocus
        Affichage_Sons_Curseur(ZoneTextePrenom, EtiquetteZoneTextePrenom, EtiquetteExplication)
    End Sub
    '''''''''''' 3- onkeydown
    Private Sub ZoneTextePrenom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTextePrenom.KeyDown
        ' Middle link of the chain: ZoneTexteNom is the previous stop and ZoneTexteMotdePasse the
        ' next.
        Deplacer_Curseur(ZoneTexteNom, ZoneTexteMotdePasse, e.KeyCode)
    End Sub
    '''''''''''' 4- onkeyPress
    Private Sub ZoneTextePrenom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTextePrenom.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    '''''''''''' 5- onkeyup
    Private Sub ZoneTextePrenom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTextePrenom.KeyUp

    End Sub
    
    ''''''''''''   Evenement Zone Texte Mot de passe   '''''''''''''
    '''''''''''' 1- onfocus
    Private Sub ZoneTexteMotdePasse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMotdePasse.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMotdePasse, EtiquetteZoneTexteMotdePasse, "Taper le mot de passe", EtiquetteExplication)
    End Sub
    '''''''''''' 2- onlostfocus
    Private Sub ZoneTexteMotdePasse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMotdePasse.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMotdePasse, EtiquetteZoneTexteMotdePasse, EtiquetteExplication)
    End Sub
    '''''''''''' 3- onkeydown
    Private Sub ZoneTexteMotdePasse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMotdePasse.KeyDown
        ' Last text field of the chain, so its next stop is the save button.
        Deplacer_Curseur(ZoneTextePrenom, BoutonEnregistrer, e.KeyCode)
    End Sub
    '''''''''''' 4- onkeyPress
    Private Sub ZoneTexteMotdePasse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMotdePasse.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            ' The password also goes through Majuscule_Caractaire, so Connecter_Un_Utilisateur
            ' receives the converted text, not the raw keys typed.
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    '''''''''''' 5- onkeyup
    Private Sub ZoneTexteMotdePasse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMotdePasse.KeyUp

    End Sub
    
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The button has only a backward stop, ZoneTexteMotdePasse, handed to
        ' Deplacer_Curseur_Echap with the pressed key.
        Deplacer_Curseur_Echap(ZoneTexteMotdePasse, e.KeyCode)
    End Sub
   

    ''' <summary>
    ''' Runs when the identification label changes but reads EtiquetteFenetre. That title must
    ''' therefore already be set when the identification is written, or the colours reflect the old
    ''' title.
    ''' </summary>
    Private Sub Etiquetteidentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Etiquetteidentification.TextChanged
        Dim c As Integer
        ' InStr returns the 1-based position of the word or 0 when absent. A title such as
        ' "Modifier utilisateur" gives 1, so the three labels turn yellow; any title without the
        ' word gives 0 and green-yellow.
        c = InStr(EtiquetteFenetre.Text, "Modifier")
        If c > 0 Then
            Etiquetteidentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            Etiquetteidentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Dim Information_valable, champs_valables As Boolean
        champs_valables = True

        '''''''''''''''''''' Verificaion des Champs Saisie '''''''''''''''''''''''''''''''
        Dim message As String = ""
        ' These prompt strings serve both as the message box text and as the keys of the Select
        ' Case further down, so the three field prompts must stay distinct from each other.
        Dim valide_michamp_ZoneTexteMotDePasse As Boolean
        Dim michamp_ZoneTexteMotDePasse = "Taper le mot de passe"
        Dim valide_michamp_ZoneTextePrenom As Boolean
        Dim michamp_ZoneTextePrenom = "Taper le prenom de l'utilisateur"
        Dim valide_michamp_ZoneTexteNom As Boolean
        Dim michamp_ZoneTexteNom = "Taper le nom de l'utilisateur"
        Dim valide_michamp_Etiquetteidentification As Boolean
        Dim michamp_Etiquetteidentification = "Identificateur utiliateur Auto. calcluer par le system"

        ' champs Mot de passe
        Select Case Texte_Texte(ZoneTexteMotdePasse.Text, 50)
            Case False
                ' Each failing check overwrites message. Because the order is password, first
                ' name, name, identification, the last failing field in that order is the one
                ' reported.
                valide_michamp_ZoneTexteMotDePasse = False : message = michamp_ZoneTexteMotDePasse
            Case True : valide_michamp_ZoneTexteMotDePasse = True
        End Select
        'champs Prenom 
        Select Case Texte_Texte(ZoneTextePrenom.Text, 50)
            Case False
                valide_michamp_ZoneTextePrenom = False : message = michamp_ZoneTextePrenom
            Case True : valide_michamp_ZoneTextePrenom = True
        End Select
        'champs Nom
        Select Case Texte_Texte(ZoneTexteNom.Text, 50)
            Case False
                valide_michamp_ZoneTexteNom = False : message = michamp_ZoneTexteNom
            Case True : valide_michamp_ZoneTexteNom = True
        End Select
        'champs identification
        Select Case Texte_Texte(Etiquetteidentification.Text, 10)
            Case False
                valide_michamp_Etiquetteidentification = False : message = michamp_Etiquetteidentification
            Case True : valide_michamp_Etiquetteidentification = True
        End Select


        ' All four checks must pass. For example, with an empty password and an empty name,
        ' message ends as the name prompt, so ZoneTexteNom gets the focus and only that prompt is
        ' shown.
        Information_valable = valide_michamp_ZoneTexteMotDePasse And valide_michamp_ZoneTextePrenom And valide_michamp_ZoneTexteNom And valide_michamp_Etiquetteidentification

        '''''''''''''''''''' Enregistrement des Champs Saisie '''''''''''''''''''''''''''''''
        If Information_valable = False Then

            ' A failing identification label matches none of the three cases, so focus stays where
            ' it is and only the message appears.
            Select Case message
                Case michamp_ZoneTexteMotDePasse
                    ZoneTexteMotdePasse.Focus()
                Case michamp_ZoneTextePrenom
                    ZoneTextePrenom.Focus()
                Case michamp_ZoneTexteNom
                    ZoneTexteNom.Focus()
                Case Else
            End Select
            MsgBox(message)

        Else
            ' Only when every field passed are the name, first name and password sent to
            ' Connecter_Un_Utilisateur. A False result leaves the form open with its fields
            ' intact.
            If Connecter_Un_Utilisateur(ZoneTexteNom.Text, ZoneTextePrenom.Text, ZoneTexteMotdePasse.Text) = False Then
                MsgBox("Utilisateur invalide")
            Else
                ' The values are written into labels of the
                ' FenetreGestionBudgetEtablissementsPublics instance reached through its class
                ' name, before this form is released.
                FenetreGestionBudgetEtablissementsPublics.EtiquetteId_Utilisateur.Text = Etiquetteidentification.Text
                FenetreGestionBudgetEtablissementsPublics.EtiquetteNomUtilisateur.Text = ZoneTexteNom.Text
                FenetreGestionBudgetEtablissementsPublics.EtiquettePrenomUtilisateur.Text = ZoneTextePrenom.Text
                ' Disposing ends the login form right after the hand-over, so nothing here may be
                ' read afterwards.
                Me.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form, so no FormClosed handler of
    ''' other forms runs.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        End
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form whenever it is closed by any means other than the save path.
        Me.Dispose()
    End Sub
End Class
