''' <summary>
''' Collects a user's last name, first name, password and password confirmation, then either adds a
''' new user or modifies an existing one, depending on whether the window title label contains
''' "Modifier". On focus, each text box shows a prompt in the shared explanation label through
''' Affichage_Avec_Curseur, and Affichage_Sons_Curseur restores it when focus leaves. KeyDown hands
''' the key code to helper routines that move focus along the chain name, first name, password,
''' confirmation, save button. Clicking save checks every field, then either focuses the failing box
''' and shows a message, or builds an Utilisateur, stores it and disposes the form.
''' </summary>
Public Class FenetreAjouterModifierUnUtilisateur
    Private Sub ZoneTexteNom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteNom.GotFocus
        ' The prompt passed here is the same literal that BoutonEnregistrer_Click uses as this
        ' field's error key, so both strings must stay identical for a failed check to refocus
        ' this box.
        Affichage_Avec_Curseur(ZoneTexteNom, EtiquetteZoneTexteNom, "Taper le nom de l'utilisateur", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteNom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteNom.LostFocus
        Affichage_Sons_Curseur(ZoneTexteNom, EtiquetteZoneTexteNom, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteNom_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNom.KeyDown
        ' The name box opens the focus chain, so the form itself is passed where the other boxes
        ' pass a previous control, and ZoneTextePrenom is the next stop.
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTextePrenom, e.KeyCode)
    End Sub
    Private Sub ZoneTexteNom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteNom.KeyPress
        ' Character code 8 is backspace, which is left untouched so deletion still works. Every
        ' other typed character is replaced by what Majuscule_Caractaire returns.
        If (Asc(e.KeyChar) <> 8) Then
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteNom_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNom.KeyUp
    End Sub
    Private Sub ZoneTextePrenom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTextePrenom.GotFocus
        Affichage_Avec_Curseur(ZoneTextePrenom, EtiquetteZoneTextePrenom, "Taper le prenom de l'utilisateur", EtiquetteExplication)
    End Sub
    Private Sub ZoneTextePrenom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTextePrenom.LostFocus
        Affichage_Sons_Curseur(ZoneTextePrenom, EtiquetteZoneTextePrenom, EtiquetteExplication)
    End Sub
    Private Sub ZoneTextePrenom_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTextePrenom.KeyDown
        ' Deplacer_Curseur receives the previous control, the next control and the key code,
        ' placing this box between name and password.
        Deplacer_Curseur(ZoneTexteNom, ZoneTexteMotdePasse, e.KeyCode)
    End Sub
    Private Sub ZoneTextePrenom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTextePrenom.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTextePrenom_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTextePrenom.KeyUp
    End Sub
    Private Sub ZoneTexteMotdePasse_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteMotdePasse.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMotdePasse, EtiquetteZoneTexteMotdePasse, "Taper le mot de passe", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMotdePasse_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteMotdePasse.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMotdePasse, EtiquetteZoneTexteMotdePasse, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMotdePasse_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMotdePasse.KeyDown
        Deplacer_Curseur(ZoneTextePrenom, ZoneTexteComfirmerMotdePasse, e.KeyCode)
    End Sub
    Private Sub ZoneTexteMotdePasse_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMotdePasse.KeyPress
        ' Both password boxes apply the same character replacement, so the two entries are
        ' transformed alike before they are compared on save.
        If (Asc(e.KeyChar) <> 8) Then
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteMotdePasse_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMotdePasse.KeyUp
    End Sub
    Private Sub ZoneTexteComfirmerMotdePasse_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteComfirmerMotdePasse.GotFocus
        Affichage_Avec_Curseur(ZoneTexteComfirmerMotdePasse, EtiquetteZoneTexteComfirmerMotdePasse, "confirmation le mot de passe", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteComfirmerMotdePasse_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteComfirmerMotdePasse.LostFocus
        Affichage_Sons_Curseur(ZoneTexteComfirmerMotdePasse, EtiquetteZoneTexteComfirmerMotdePasse, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteComfirmerMotdePasse_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteComfirmerMotdePasse.KeyDown
        ' The confirmation box hands off to the save button, which ends the text-entry chain.
        Deplacer_Curseur(ZoneTexteMotdePasse, BoutonEnregistrer, e.KeyCode)
    End Sub
    Private Sub ZoneTexteComfirmerMotdePasse_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteComfirmerMotdePasse.KeyPress
        If (Asc(e.KeyChar) <> 8) Then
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
        ' From the button, only a way back to the confirmation box is given, through
        ' Deplacer_Curseur_Echap.
        Deplacer_Curseur_Echap(ZoneTexteComfirmerMotdePasse, e.KeyCode)
    End Sub
    Private Sub ZoneTexteComfirmerMotdePasse_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteComfirmerMotdePasse.KeyUp

    End Sub
    Private Sub Etiquetteidentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Etiquetteidentification.TextChanged
        ' Whenever the identification text changes, the three labels are recoloured by mode:
        ' yellow when the title contains "Modifier", GreenYellow otherwise. InStr returns a
        ' 1-based position and 0 when the text is absent, hence the > 0 test.
        If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
            Etiquetteidentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            Etiquetteidentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Dim TestChampsVrai As Boolean = True
        Dim ChampsReusit As Boolean
        Dim ComfirmerMotdePasseOk As Boolean
        ' These prompt strings serve both as the message shown to the user and as Select Case keys
        ' for choosing which box to focus.
        Dim ComfirmerMotdePasse As String = "confirmation le mot de passe"
        Dim MotdePasseOk As Boolean
        Dim MotdePasse As String = "Taper le mot de passe"
        Dim PrenomOk As Boolean
        Dim Prenom As String = "Taper le prenom de l'utilisateur"
        Dim NomOk As Boolean
        Dim Nom As String = "Taper le nom de l'utilisateur"
        Dim IdentificationOK As Boolean
        Dim Identification As String = ("Identificateur utiliateur Auto. calcluer par le system")
        Dim Erreur As String = ""
        ' Checks run from the confirmation box back up to the name, then the identification, and
        ' each failure overwrites Erreur. For example, if both the name and the password fail,
        ' Erreur ends as Nom and the name box receives focus.
        If Texte_Texte(ZoneTexteComfirmerMotdePasse.Text, 50) = TestChampsVrai Then
            ComfirmerMotdePasseOk = True
        Else
            ComfirmerMotdePasseOk = False
            Erreur = ComfirmerMotdePasse
        End If
        If Texte_Texte(ZoneTexteMotdePasse.Text, 50) = TestChampsVrai Then
            MotdePasseOk = True
        Else
            MotdePasseOk = False
            Erreur = MotdePasse
        End If
        ' Equality is tested only when both passwords passed their own check, and a mismatch is
        ' charged to the confirmation box. For example, "ABC" against "ABD" sets
        ' ComfirmerMotdePasseOk to False.
        If MotdePasseOk And ComfirmerMotdePasseOk And ZoneTexteMotdePasse.Text <> ZoneTexteComfirmerMotdePasse.Text Then
            ComfirmerMotdePasseOk = False
            Erreur = ComfirmerMotdePasse
        End If
        If Texte_Texte(ZoneTextePrenom.Text, 50) = TestChampsVrai Then
            PrenomOk = True
        Else
            PrenomOk = False
            Erreur = Prenom
        End If
        If Texte_Texte(ZoneTexteNom.Text, 50) = TestChampsVrai Then
            NomOk = True
        Else
            NomOk = False
            Erreur = Nom
        End If
        ' The identification label is checked with 10 instead of 50. Because it is checked last,
        ' its failure outranks every other field in Erreur.
        If Texte_Texte(Etiquetteidentification.Text, 10) = TestChampsVrai Then
            IdentificationOK = True
        Else
            IdentificationOK = False
            Erreur = Identification
        End If
        ChampsReusit = IdentificationOK And NomOk And PrenomOk And MotdePasseOk And ComfirmerMotdePasseOk
        If ChampsReusit = False Then
            ' No branch matches the identification message, so in that case only the message box
            ' appears and focus stays where it was.
            Select Case Erreur
                Case ComfirmerMotdePasse
                    ZoneTexteComfirmerMotdePasse.Focus()
                Case MotdePasse
                    ZoneTexteMotdePasse.Focus()
                Case Prenom
                    ZoneTextePrenom.Focus()
                Case Nom
                    ZoneTexteNom.Focus()
            End Select
            MsgBox(Erreur)
        Else
            ' Fields are copied straight from the boxes. The confirmation text is not stored,
            ' since it served only for the equality check.
            Dim UnUtilisateur As Utilisateur
            With UnUtilisateur
                .MotdePasse = ZoneTexteMotdePasse.Text
                .Prenom = ZoneTextePrenom.Text
                .Nom = ZoneTexteNom.Text
                .Identification = Etiquetteidentification.Text
            End With
            ' The same "Modifier" test used for the label colours chooses between updating and
            ' adding. The form is disposed after either call, which closes it.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Un_Utilisateur(UnUtilisateur)
                Me.Dispose()
            Else
                Ajouter_Un_Utilisateur(UnUtilisateur)
                Me.Dispose()
            End If
        End If
    End Sub
    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancelling disposes the form without storing anything.
        Me.Dispose()
    End Sub
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form however it was closed, so this instance cannot be shown again
        ' afterwards.
        Me.Dispose()
    End Sub
End Class
