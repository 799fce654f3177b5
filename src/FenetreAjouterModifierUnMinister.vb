''' <summary>
''' Form for entering a minister designation and saving it as a new entry or as a change to an
''' existing one. The mode is read from the caption label EtiquetteFenetre. When its text contains
''' "Modifier", the labels turn yellow and saving goes through Modifier_Un_Minister. Otherwise they
''' turn GreenYellow and Ajouter_Un_Minister is used. Focus and key handlers on the text box and the
''' save button pass these controls and EtiquetteExplication to shared helpers. Saving checks both
''' the text box and the identification label with Texte_Texte, builds the record, then disposes the
''' form.
''' </summary>
Public Class FenetreAjouterModifierUnMinister


   Private Sub ZoneTexteMinister_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMinister.GotFocus
      Affichage_Avec_Curseur(ZoneTexteMinister, EtiquetteZoneTexteMinister, "Taper la nomination minister", EtiquetteExplication)
   End Sub

   Private Sub ZoneTexteMinister_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMinister.LostFocus
      Affichage_Sons_Curseur(ZoneTexteMinister, EtiquetteZoneTexteMinister, EtiquetteExplication)
   End Sub

   Private Sub ZoneTexteMinister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMinister.KeyDown
      ' The form and the save button are passed along with the key code, so the helper decides
      ' from the key whether to move on or close.
      Deplacer_Curseur_Fermer_Fenetre(Me, BoutonEnregistrer, e.KeyCode)
   End Sub

   Private Sub ZoneTexteMinister_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMinister.KeyPress

      ' Character code 8 is Backspace; it is left untouched so deletion still works, while every
      ' other typed character is replaced by what Majuscule_Caractaire returns.
      If (Asc(e.KeyChar)) = 8 Then
      Else
      e.KeyChar = Majuscule_Caractaire(e.KeyChar)
      End If

   End Sub

   Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
      Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
   End Sub

   Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
      Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
   End Sub

   Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
      ' Key codes on the button are handed to the helper with the text box as the target control.
      Deplacer_Curseur_Echap(ZoneTexteMinister, e.KeyCode)
   End Sub

   Private Sub ZoneTexteMinister_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMinister.KeyUp


   End Sub


   Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
      ' InStr is 1-based and returns 0 when the word is absent, so a caption such as "Modifier un
      ' minister" gives 1 and selects the yellow edit colours.
      Dim identification As Integer = InStr(EtiquetteFenetre.Text, "Modifier")

      If identification > 0 Then
      EtiquetteIdentification.BackColor = Color.Yellow
      EtiquetteExplication.BackColor = Color.Yellow
      EtiquetteFenetre.BackColor = Color.Yellow

      Else
      EtiquetteIdentification.BackColor = Color.GreenYellow
      EtiquetteExplication.BackColor = Color.GreenYellow
      EtiquetteFenetre.BackColor = Color.GreenYellow
      End If
   End Sub

   Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
      Dim Champs_ok As Boolean = True, maChaine As String = "", VarteLibImprame As Boolean
      Dim message_Minister As String = "Taper la nomination minister"
      Dim message_identification As String = "Identificateur Auto. calcluer par le system"
      Dim valide_Minister As Boolean, valide_identification As Boolean

      'Verification minister
      valide_Minister = Texte_Texte(ZoneTexteMinister.Text, 50)
      If valide_Minister = False Then
      VarteLibImprame = False
      maChaine = message_Minister
      Else
         If valide_Minister = True Then
         VarteLibImprame = True
         End If
      End If


      'Verification identification minister 
      valide_identification = Texte_Texte(EtiquetteIdentification.Text, 10)
      If valide_identification = False Then
      valide_identification = False
      ' Because this runs after the designation check, when both fail the identification message
      ' is the one shown.
      maChaine = message_identification
      Else
         If valide_identification = True Then
         valide_identification = True
         End If
      End If

      'faisons la jointure

      Champs_ok = valide_identification And VarteLibImprame
      If Champs_ok = False Then
         Select Case maChaine
            ' Only the designation message moves focus, since the identification label is not
            ' typed into.
            Case message_Minister : ZoneTexteMinister.Focus()
            Case Else
         End Select
      MsgBox(maChaine)
      Else
         Dim unMinister As Operations_Sur_Tableau_Ministers.Minister
         'DONC CHAMPS OK ON A LE DROIIT D'ENREGISTRER
         unMinister.Designation = ZoneTexteMinister.Text
         unMinister.Identification = EtiquetteIdentification.Text
         ' The same caption test as the colour handler picks the operation, so the caption must be
         ' set before saving.
         If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
            'Modifier 
            Modifier_Un_Minister(unMinister)
            Me.Dispose()
         Else
            'Ajouter 
            Ajouter_Un_Minister(unMinister)
            Me.Dispose()
         End If
      End If
   End Sub

   Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
      Me.Dispose()
   End Sub

   ''' <summary>
   ''' Disposing on close releases the form's resources whichever way it was closed.
   ''' </summary>
   Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
      Me.Dispose()
   End Sub

   Private Sub EtiquetteIdentification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.Click

   End Sub
End Class
