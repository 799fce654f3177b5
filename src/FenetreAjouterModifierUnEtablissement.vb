' Runs the dialog that adds or edits one establishment record. The caption label EtiquetteFenetre
' sets the mode: if its text contains "Modifier", the record is updated, otherwise it is added. On
' entry, each input control shows a prompt and has its typed characters converted. Keyboard
' handlers chain the fields from the minister list down to the save button. On save, all nine
' values are checked, the first six controls can take focus back after a failure, and the form
' disposes itself only after a successful save. The two minister lists are reloaded from the
' Ministers table on Load and again on every Activated event.
Imports Gestion_Budget_Etablissements_Publics.Operations_Sur_Tableau_Etablissements
Imports Gestion_Budget_Etablissements_Publics.Operations_Sur_Tableau_Ministers
Imports Gestion_Budget_Etablissements_Publics.Modules_Substanse_Commune

''' <summary>
''' Only the caption text set by the caller separates add mode from edit mode, so callers must set
''' EtiquetteFenetre.Text before the form is shown.
''' </summary>
Public Class FenetreAjouterModifierUnEtablissement


    ''' <summary>
    ''' Each GotFocus handler passes its control, that control's own label, a prompt string and the
    ''' shared explanation label to Affichage_Avec_Curseur; the matching LostFocus handler passes
    ''' the same control and labels to Affichage_Sons_Curseur.
    ''' </summary>
    Private Sub ListeZoneTexteID_Ministers_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Ministers.GotFocus

        Affichage_Avec_Curseur(ListeZoneTexteID_Ministers, EtiquetteListeZoneTexteID_Ministers, "Selectionner identification minister", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Ministers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Ministers.LostFocus
        ' Gets the same control and labels as the GotFocus call above, so the pair stays
        ' symmetric.
        Affichage_Sons_Curseur(ListeZoneTexteID_Ministers, EtiquetteListeZoneTexteID_Ministers, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' This handler makes no cursor-moving call, so the identifier list has no place in the
    ''' key-driven chain that the other fields use.
    ''' </summary>
    Private Sub ListeZoneTexteID_Ministers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Ministers.KeyDown


    End Sub

    Private Sub ListeZoneTexteID_Ministers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Ministers.KeyPress

        ' Asc gives 8 for a backspace, which equals the Keys.Back value, so backspace is let
        ' through untouched instead of going to the conversion below; every KeyPress handler in
        ' this form uses this same guard.
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        ' Replaces the typed character with the result of Majuscule_Caractaire before the control
        ' receives it.
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)


    End Sub

    Private Sub ListeZoneTexteID_Ministers_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Ministers.KeyUp

    End Sub

    Private Sub ListeZoneTexteMinister_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteMinisters.GotFocus

        Affichage_Avec_Curseur(ListeZoneTexteMinisters, EtiquetteListeZoneTexteMinister, "Selectionner le minister de l'etablissement", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteMinister_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteMinisters.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteMinisters, EtiquetteListeZoneTexteMinister, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' The minister name list heads the chain, so its KeyDown gets the form itself instead of a
    ''' previous control, with the codification box as the next field.
    ''' </summary>
    Private Sub ListeZoneTexteMinister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteMinisters.KeyDown
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteCodification, e.KeyCode)

    End Sub

    Private Sub ListeZoneTexteMinister_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteMinisters.KeyPress


        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)

    End Sub

    Private Sub ListeZoneTexteMinister_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteMinisters.KeyUp

    End Sub
    Private Sub ZoneTexteCodification_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus
        Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, "Taper le code etablissement", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteCodification_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus

        Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteCodification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown

        ' Arguments are (previous, next, key): from codification, the neighbours are the minister
        ' list before it and the establishment name after it.
        Deplacer_Curseur(ListeZoneTexteMinisters, ZoneTexteEtablissement, e.KeyCode)
    End Sub

    Private Sub ZoneTexteCodification_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress

        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)

    End Sub

    Private Sub ZoneTexteCodification_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyUp

    End Sub
    Private Sub ZoneTexteEtablissement_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteEtablissement.GotFocus
        Affichage_Avec_Curseur(ZoneTexteEtablissement, EtiquetteZoneTexteEtablissement, "Taper le nom de l'etablissement", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteEtablissement_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteEtablissement.LostFocus
        Affichage_Sons_Curseur(ZoneTexteEtablissement, EtiquetteZoneTexteEtablissement, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteEtablissement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteEtablissement.KeyDown

        ' The chain goes on with codification before and address after the establishment name.
        Deplacer_Curseur(ZoneTexteCodification, ZoneTexteAdresse, e.KeyCode)
    End Sub

    Private Sub ZoneTexteEtablissement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteEtablissement.KeyPress

        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)

    End Sub

    Private Sub ZoneTexteEtablissement_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteEtablissement.KeyUp

    End Sub
    Private Sub ZoneTexteAdresse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteAdresse.GotFocus
        Affichage_Avec_Curseur(ZoneTexteAdresse, EtiquetteZoneTexteAdresse, "Taper l'adresse etablissement", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteAdresse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteAdresse.LostFocus
        Affichage_Sons_Curseur(ZoneTexteAdresse, EtiquetteZoneTexteAdresse, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteAdresse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteAdresse.KeyDown

        ' The address sits between the establishment name and the general account number.
        Deplacer_Curseur(ZoneTexteEtablissement, ZoneTexteCompteGeneral, e.KeyCode)
    End Sub

    Private Sub ZoneTexteAdresse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteAdresse.KeyPress

        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)

    End Sub

    Private Sub ZoneTexteAdresse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteAdresse.KeyUp

    End Sub
    Private Sub ZoneTexteCompteGeneral_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCompteGeneral.GotFocus
        Affichage_Avec_Curseur(ZoneTexteCompteGeneral, EtiquetteZoneTexteCompteGeneral, "Taper le numero du compte general de l'etablissement", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteCompteGeneral_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteCompteGeneral.LostFocus
        Affichage_Sons_Curseur(ZoneTexteCompteGeneral, EtiquetteZoneTexteCompteGeneral, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteCompteGeneral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCompteGeneral.KeyDown

        ' The last text field hands on to the save button, so the user can move from the fields to
        ' saving with the keyboard.
        Deplacer_Curseur(ZoneTexteAdresse, BoutonEnregistrer, e.KeyCode)
    End Sub

    Private Sub ZoneTexteCompteGeneral_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCompteGeneral.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)

    End Sub


    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The button has no label of its own, so only the button and the explanation label are
        ' passed with the prompt.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown

        ' The save button's key handling can send the cursor back only to the general account
        ' field, the last field in the chain.
        Deplacer_Curseur_Echap(ZoneTexteCompteGeneral, e.KeyCode)
    End Sub

    Private Sub ZoneTexteCompteGeneral_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCompteGeneral.KeyUp
    End Sub

    ''' <summary>
    ''' Whenever the caller fills this label, the mode is read again from the caption: InStr returns
    ''' the 1-based position of "Modifier" or 0, so "Modifier un etablissement" gives 1 and the
    ''' labels turn yellow, while any caption without it gives GreenYellow.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim Position As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position > 0 Then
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
    ''' This repeats the caption test; the minister name label is also recoloured here because the
    ''' two minister labels are filled together.
    ''' </summary>
    Private Sub EtiquetteId_Minister_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteId_Minister.TextChanged
        Dim Position As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position > 0 Then
            EtiquetteId_Minister.BackColor = Color.Yellow
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            EtiquetteId_Minister.BackColor = Color.GreenYellow
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' This is the same colour rule for the minister name label alone.
    ''' </summary>
    Private Sub EtiquetteMinister_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMinister.TextChanged
        Dim Position As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position > 0 Then
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub


    ''' <summary>
    ''' Checks every value in a fixed order, saves only if all checks pass, and otherwise reports a
    ''' single message and moves focus to the matching control where one exists.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        Dim Validation As Boolean = True
        Dim validationzonetext As Boolean
        Dim Message As String = ""
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::


        
        Dim ReponseValidationZoneTextCompteGeneral As Boolean
        ' Each error text is also the key for the Select Case below, so every message string must
        ' stay different from the others for its focus mapping to work.
        Dim MessageErreurZoneTextCompteGeneral As String = "Taper le numero du compte general de l'etablissement"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationZoneTextAdresse As Boolean
        Dim MessageErreurZoneTextAdresse As String = "Taper l'adresse etablissement"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationZoneTextEtablissement As Boolean
        Dim MessageErreurZoneTextEtablissement As String = "Taper le nom de l'etablissement"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationZoneTexteCodification As Boolean
        Dim MessageErreurZoneTextCodification As String = "Taper le code etablissement"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationListeZoneText_Ministers As Boolean
        Dim MessageErreurListeZoneText_Ministers As String = "Selectionner le minister de l'etablissement"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationListeZoneTextID_Ministers As Boolean
        Dim MessageErreurListeZoneTextID_Ministers As String = "Selectionner identification minister"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationZoneTextMinister As Boolean
        ' The last three messages belong to labels that the user does not type into; no Case
        ' matches them, so a failure there shows the message without moving focus.
        Dim MessageErreurZoneTextMinister As String = "Identificateur minister Auto. importer par le system"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Dim ReponseValidationZoneTextId_Minister As Boolean
        Dim MessageErreurZoneTextId_Minister As String = "Identificateur Auto. importer par le system"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        Dim ReponseValidationZoneText_Identification As Boolean
        Dim MessageErreurZoneText_Identification As String = "Identificateur etablissement Auto. calcluer par le system"
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::


        validationzonetext = Texte_Texte(ZoneTexteCompteGeneral.Text, 10)
        If validationzonetext = False Then
            ReponseValidationZoneTextCompteGeneral = False
            Message = MessageErreurZoneTextCompteGeneral
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTextCompteGeneral = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(ZoneTexteAdresse.Text, 50)
        If validationzonetext = False Then
            ReponseValidationZoneTextAdresse = False
            Message = MessageErreurZoneTextAdresse
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTextAdresse = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(ZoneTexteEtablissement.Text, 50)
        If validationzonetext = False Then
            ReponseValidationZoneTextEtablissement = False
            Message = MessageErreurZoneTextEtablissement
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTextEtablissement = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(ZoneTexteCodification.Text, 10)
        If validationzonetext = False Then
            ReponseValidationZoneTexteCodification = False
            Message = MessageErreurZoneTextCodification
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTexteCodification = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Liste(ListeZoneTexteMinisters.Text, ListeZoneTexteMinisters)
        If validationzonetext = False Then
            ReponseValidationListeZoneText_Ministers = False
            Message = MessageErreurListeZoneText_Ministers
        ElseIf validationzonetext = True Then
            ReponseValidationListeZoneText_Ministers = True

        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Liste(ListeZoneTexteID_Ministers.Text, ListeZoneTexteID_Ministers)
        If validationzonetext = False Then
            ReponseValidationListeZoneTextID_Ministers = False
            Message = MessageErreurListeZoneTextID_Ministers
        ElseIf validationzonetext = True Then
            ReponseValidationListeZoneTextID_Ministers = True

        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(EtiquetteMinister.Text, 50)
        If validationzonetext = False Then
            ReponseValidationZoneTextMinister = False
            Message = MessageErreurZoneTextMinister
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTextMinister = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(EtiquetteId_Minister.Text, 10)
        If validationzonetext = False Then
            ReponseValidationZoneTextId_Minister = False
            Message = MessageErreurZoneTextId_Minister
        ElseIf validationzonetext = True Then
            ReponseValidationZoneTextId_Minister = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        validationzonetext = Texte_Texte(EtiquetteIdentification.Text, 10)
        If validationzonetext = False Then
            ReponseValidationZoneText_Identification = False
            Message = MessageErreurZoneText_Identification
        ElseIf validationzonetext = True Then
            ReponseValidationZoneText_Identification = True
        End If
        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        Validation = ReponseValidationZoneText_Identification And ReponseValidationZoneTexteCodification And _
        ReponseValidationZoneTextEtablissement And ReponseValidationZoneTextAdresse _
        And ReponseValidationZoneTextCompteGeneral And ReponseValidationZoneTextId_Minister _
        And ReponseValidationZoneTextMinister And ReponseValidationListeZoneTextID_Ministers _
        And ReponseValidationListeZoneText_Ministers

        '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::


        If Validation = False Then
            ' Select Case compares the final Message against the error constants to pick the
            ' control that receives focus.
            Select Case Message
                Case MessageErreurZoneTextCompteGeneral : ZoneTexteCompteGeneral.Focus()
                Case MessageErreurZoneTextAdresse : ZoneTexteAdresse.Focus()
                Case MessageErreurZoneTextEtablissement : ZoneTexteEtablissement.Focus()
                Case MessageErreurZoneTextCodification : ZoneTexteCodification.Focus()
                Case MessageErreurListeZoneText_Ministers : ListeZoneTexteMinisters.Focus()
                Case MessageErreurListeZoneTextID_Ministers : ListeZoneTexteID_Ministers.Focus()
                ' Messages from the three label checks end up here, and focus stays where it was.
                Case Else


            End Select

            ' This single box reports only the last failure, so the user may need several save
            ' attempts to see all problems.
            MsgBox(Message)
        Else
            ' The record is built from the current control texts; the minister id comes from the
            ' synchronised label rather than from either list, and the identifier comes from the
            ' label the caller filled.
            Dim Etablssment As Etablissement
            Etablssment.CompteGeneral = ZoneTexteCompteGeneral.Text
            Etablssment.Adresse = ZoneTexteAdresse.Text
            Etablssment.Etablissement = ZoneTexteEtablissement.Text
            Etablssment.Codification = ZoneTexteCodification.Text
            Etablssment.Id_Minister = EtiquetteId_Minister.Text
            Etablssment.Identification = EtiquetteIdentification.Text

            ' The same caption test as the colour handlers decides between update and insert, so
            ' the colours and the save action always agree.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Un_Etablissement(Etablssment)
                ' The form is disposed right after the save call, in both branches, so a later
                ' reopen needs a fresh instance.
                Me.Dispose()
            Else
                Ajouter_Un_Etablissement(Etablssment)
                Me.Dispose()
            End If
        End If


    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancel disposes the form without running any of the checks or saving anything.
        Me.Dispose()
    End Sub


    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close applies the same end to the window's close button as to the buttons
        ' above.
        Me.Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnEtablissement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ReqToListeMinister As String = "Select * From Ministers"
        ' Loads both minister lists in one pass from the same query, so entries at the same
        ' position in each list should describe the same minister.
        Filtere_TABLEAU_Ministers_Sur_Liste_Zone_Texte(ListeZoneTexteID_Ministers, ListeZoneTexteMinisters, ReqToListeMinister)
    End Sub

    Private Sub ListeZoneTexteMinister_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteMinisters.SelectedIndexChanged

        ' Changing the selected name passes both lists and both minister labels to the
        ' synchroniser, and this fills the labels read by the save checks.
        Synchroniser_Listes_Zone_de_Texte_Ministers(ListeZoneTexteID_Ministers, ListeZoneTexteMinisters, EtiquetteId_Minister, EtiquetteMinister)
    End Sub

    Private Sub EtiquetteId_Minister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteId_Minister.Click

    End Sub

    ''' <summary>
    ''' Selecting in the identifier list triggers nothing, so only the name list drives the minister
    ''' labels.
    ''' </summary>
    Private Sub ListeZoneTexteID_Ministers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Ministers.SelectedIndexChanged

    End Sub

    Private Sub EtiquetteId_Minister_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteId_Minister.TabIndexChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        'Modifier un minister

        FenetreAjouterModifierUnMinister.EtiquetteFenetre.Text = "Modifier un minister"

        ' Sets the minister dialog's caption to edit mode first, then asks
        ' Charger_Un_Minister_A_Modifier to load the minister from the id label into that dialog's
        ' default instance.
        Dim reponseminister As Boolean
        reponseminister = Charger_Un_Minister_A_Modifier(EtiquetteId_Minister.Text, FenetreAjouterModifierUnMinister)
        ' A False result is treated as having no minister to edit, so the user is told to select
        ' one and the dialog stays closed.
        If reponseminister = False Then

            MsgBox("Selectionner le minister a modifier")

        ElseIf reponseminister = True Then

            ' The dialog is modal; when it closes, this form is activated again and the Activated
            ' handler reloads the lists with any changes.
            FenetreAjouterModifierUnMinister.ShowDialog()

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        'Ajouter un minister

        FenetreAjouterModifierUnMinister.EtiquetteFenetre.Text = "Ajouter un minister"

        ' Add mode uses the same loader with a fixed id string, and the outcome is read the other
        ' way round from the edit button.
        Dim reponseminister As Boolean
        reponseminister = Charger_Un_Minister_A_Modifier("xxxxxxxxxxx", FenetreAjouterModifierUnMinister)
        ' A True result here means a record was loaded for that fixed string, which this code
        ' reports as an unknown error instead of opening the dialog.
        If reponseminister = True Then

            MsgBox("Erreur inconnu")

        ElseIf reponseminister = False Then

            ' The normal add path: the dialog opens with its caption already set to "Ajouter un
            ' minister".
            FenetreAjouterModifierUnMinister.ShowDialog()

        End If

    End Sub

    Private Sub FenetreAjouterModifierUnEtablissement_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Repeats the load query on every activation so that ministers added or changed in the
        ' modal minister dialog show up when focus comes back; each call may also reset the
        ' current list selection.
        Dim ReqToListeMinister As String = "Select * From Ministers"
        Filtere_TABLEAU_Ministers_Sur_Liste_Zone_Texte(ListeZoneTexteID_Ministers, ListeZoneTexteMinisters, ReqToListeMinister)
    End Sub
End Class
