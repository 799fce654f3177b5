''' <summary>
''' Form for adding or modifying a section, in which the user types a section name and code while
''' the minister name, minister ID and section identifier arrive through labels. Focus handlers show
''' a per-field hint in the shared EtiquetteExplication label, and KeyDown handlers pass each
''' field's neighbours to helpers that move the cursor along the chain codification, section, save
''' button. On save, each value is checked, the last failing check decides the error message, and a
''' valid record goes to Modifier_Une_Section or Ajouter_Une_Section. The mode is chosen by whether
''' EtiquetteFenetre's text contains "Modifier".
''' </summary>
Public Class FenetreAjouterModifierUneSection

  '----------------------------------------------------------------------------
  ' Operate when user want to type a section
  '----------------------------------------------------------------------------
  Private Sub ZoneTexteCodification_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus

    ' The helper gets the box, its own label and the hint text, plus EtiquetteExplication, which
    ' every field and the save button share for their messages.
    Call Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, "taper le code de section", EtiquetteExplication)

  End Sub

  Private Sub ZoneTexteCodification_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus

    ' Called with the same box and labels as on focus, so the hint shown on entry is handed back
    ' to the helper when the cursor leaves.
    Call Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, EtiquetteExplication)

  End Sub

  Private Sub ZoneTexteCodification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown

    ' Unlike the section box, this handler passes the form itself (Me) as well as
    ' ZoneTexteSection, the next field in the chain, so the helper has the window available along
    ' with the key.
    Call Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteSection, e.KeyCode)

  End Sub

  Private Sub ZoneTexteCodification_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress

    ' Backspace arrives as character code 8, which equals Keys.Back, so it is left alone; every
    ' other typed character is replaced by what Majuscule_Caractaire returns before the box
    ' receives it.
    If Asc(e.KeyChar) = Keys.Back Then
    Else
      e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End If
  End Sub

  Private Sub ZoneTexteCodification_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyUp

  End Sub

  Private Sub ZoneTexteSection_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteSection.GotFocus

    ' Same hint text as the error message Message_Section_Inexistant in BoutonEnregistrer_Click,
    ' so the prompt and the validation message read alike.
    Call Affichage_Avec_Curseur(ZoneTexteSection, EtiquetteZoneTexteSection, "taper le nom du section", EtiquetteExplication)

  End Sub

  Private Sub ZoneTexteSection_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteSection.LostFocus

    Call Affichage_Sons_Curseur(ZoneTexteSection, EtiquetteZoneTexteSection, EtiquetteExplication)

  End Sub

  Private Sub ZoneTexteSection_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteSection.KeyDown

    ' The section box sits in the middle of the chain, so it passes both its neighbours:
    ' ZoneTexteCodification before it and BoutonEnregistrer after it.
    Call Deplacer_Curseur(ZoneTexteCodification, BoutonEnregistrer, e.KeyCode)

  End Sub

  Private Sub ZoneTexteSection_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteSection.KeyPress

    ' Same rule as the code box: backspace passes unchanged, any other character goes through
    ' Majuscule_Caractaire.
    If Asc(e.KeyChar) = Keys.Back Then
    Else
      e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End If
  End Sub

  '----------------------------------------------------------------------------
  ' Operate when user want to validate new section
  '----------------------------------------------------------------------------
  Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus

    Call Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)

  End Sub

  Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus

    Call Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)

  End Sub

  Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown

    ' The save button only knows ZoneTexteSection, the field before it, and hands the key code to
    ' the helper.
    Call Deplacer_Curseur_Echap(ZoneTexteSection, e.KeyCode)

  End Sub
  '--------------------------------------------------------------
  'private sub
  '--------------------------------------------------------------
  Private Sub ZoneTexteSection_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteSection.KeyUp

  End Sub

  Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
    Dim Resultat As Integer
    ' InStr with CompareMethod.Binary is case-sensitive and returns a 1-based position, or 0 when
    ' absent; for example "Modifier une section" gives 1 (yellow) while "Ajouter une section"
    ' gives 0 (GreenYellow).
    Resultat = InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)

    ' Each of the three label TextChanged handlers repeats this test and colours its own label
    ' plus the two shared labels, so any label set by the caller recolours the window for its
    ' mode.
    If Resultat > 0 Then
      EtiquetteIdentification.BackColor = Color.Yellow
      EtiquetteExplication.BackColor = Color.Yellow
      EtiquetteFenetre.BackColor = Color.Yellow
    Else
      EtiquetteIdentification.BackColor = Color.GreenYellow
      EtiquetteExplication.BackColor = Color.GreenYellow
      EtiquetteFenetre.BackColor = Color.GreenYellow

    End If
  End Sub

  Private Sub EtiquetteID_Minister_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Minister.TextChanged

    Dim Resultat As Integer
    Resultat = InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)

    If Resultat > 0 Then
      EtiquetteID_Minister.BackColor = Color.Yellow
      EtiquetteExplication.BackColor = Color.Yellow
      EtiquetteFenetre.BackColor = Color.Yellow
    Else
      EtiquetteID_Minister.BackColor = Color.GreenYellow
      EtiquetteExplication.BackColor = Color.GreenYellow
      EtiquetteFenetre.BackColor = Color.GreenYellow

    End If
  End Sub

  Private Sub EtiquetteMinister_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMinister.TextChanged

    Dim Resultat As Integer
    Resultat = InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)

    If Resultat > 0 Then
      EtiquetteMinister.BackColor = Color.Yellow
      EtiquetteExplication.BackColor = Color.Yellow
      EtiquetteFenetre.BackColor = Color.Yellow
    Else
      EtiquetteMinister.BackColor = Color.GreenYellow
      EtiquetteExplication.BackColor = Color.GreenYellow
      EtiquetteFenetre.BackColor = Color.GreenYellow

    End If
  End Sub

  Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
    'verifier si les variables respecte bien leur contraintes
    ' et affiche un message d'erreur si par hasard une ou plusieurs donnees sont pas valides
    Dim Existence_Champs As Boolean = "TRUE"
    Dim Validation_Champs As Boolean
    Dim Message_Erreur As String = ""

    Dim Existence_Section As Boolean
    Dim Message_Section_Inexistant As String = "taper le nom du section"
    Dim Existence_Codification_Section As Boolean
    Dim Message_Codification_Section_Inexistant As String = "taper le code de section"
    Dim Existence_Minister As Boolean
    Dim Message_Minister_Inexistant As String = "Taper la nomination minister"
    Dim Existence_ID_Minister As Boolean
    Dim Message_ID_Minister_Inexistant As String = "Identificateur Auto. importer par le system"
    Dim Existence_Identification_Section As Boolean
    Dim Message_Identifiant_Section_Inexistant As String = "Identificateur Auto. claculer par system"
    '
    'verifier l'existence est la validite de ZoneTexteSection
    Select Case Texte_Texte(ZoneTexteSection.Text, 50)
      Case False
        Existence_Section = False
        Message_Erreur = Message_Section_Inexistant
      Case Existence_Champs
        Existence_Section = True
    End Select
    '
    'verification d'existence de codification
    Select Case Texte_Texte(ZoneTexteCodification.Text, 10)
      Case False
        Existence_Codification_Section = False
        Message_Erreur = Message_Codification_Section_Inexistant
      Case Existence_Champs
        Existence_Codification_Section = True
    End Select
    '
    'verification d'existence de minister
    Select Case Texte_Texte(EtiquetteMinister.Text, 50)
      Case False
        Existence_Minister = False
        Message_Erreur = Message_Minister_Inexistant
      Case Existence_Champs
        Existence_Minister = True
    End Select
    '
    'verification de l'existence de ID_Minister
    Select Case Texte_Texte(EtiquetteID_Minister.Text, 10)
      Case False
        Existence_ID_Minister = False
        Message_Erreur = Message_ID_Minister_Inexistant
      Case Existence_Champs
        Existence_ID_Minister = True
    End Select
    '
    'verification de l'existence de l'Identificateur de section
    Select Case Texte_Texte(EtiquetteIdentification.Text, 10)
      ' Because every failing check overwrites Message_Erreur, the last one in order wins; for
      ' example an empty section name and an empty identifier leave the identifier message, so no
      ' field gets focus.
      Case False
        Existence_Identification_Section = False
        Message_Erreur = Message_Identifiant_Section_Inexistant
      Case Existence_Champs
        Existence_Identification_Section = True
    End Select
    '
    'verification global de l'existence de variables
    Validation_Champs = Existence_Identification_Section _
                      And Existence_Codification_Section _
                      And Existence_Section _
                      And Existence_ID_Minister _
                      And Existence_Minister

    'verification global de la validite de variables
    If Validation_Champs = False Then
      ' Only the two editable boxes can receive focus; a failure on a label-backed field just
      ' shows the message.
      Select Case Message_Erreur
        Case Message_Section_Inexistant
          ZoneTexteSection.Focus()
        Case Message_Codification_Section_Inexistant
          ZoneTexteCodification.Focus()
        Case Else

      End Select
      MsgBox(Message_Erreur)
    Else
      ' ajout/modfier dans le tableau automaticalemnt
      Dim Section As Operations_Sur_Tableau_Sections.Section
      Section.Section = ZoneTexteSection.Text
      Section.Codification = ZoneTexteCodification.Text
      Section.ID_Minister = EtiquetteID_Minister.Text
      Section.Identification = EtiquetteIdentification.Text


      ' Same "Modifier" test that drives the colouring, so the mode shown on screen is the mode
      ' used to save.
      Select Case InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)
        Case Is > 0
          'cas du mode modification
          Call Modifier_Une_Section(Section)
          ' The form is disposed only after the table call returns, and only on this valid path;
          ' an invalid entry keeps the window open.
          Dispose()
        Case Else
          'cas du mode ajout
          Call Ajouter_Une_Section(Section)
          Dispose()
      End Select

    End If
  End Sub

  Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
    ' Cancelling disposes the form without calling either table operation, so typed values are
    ' discarded.
    Dispose()
  End Sub

  Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Closing the window by any means also disposes it, with nothing saved.
    Dispose()
  End Sub
End Class
