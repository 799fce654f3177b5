' Entry and edit dialog for one titre de perception record. The record is tied to a chapitre
' recette, an établissement and a ministère, and the form shows these in labels. Every input field
' has the same handler set: GotFocus and LostFocus pass the field, its caption and a hint to
' shared display helpers, KeyDown moves along a fixed chain of fields, and KeyPress filters each
' typed character. On Load the chapter combo boxes are filled by a SQL query limited to the
' ministry ID label, and they are filtered again as the user types a chapter name. On save, every
' field and label is validated. The dialog then either reports the failure or builds a record and
' passes it to the add or modify routine, chosen by whether the window caption contains
' "Modifier".
Imports ADODB
Imports ADODB.DataTypeEnum
Imports MSFlexGridLib


''' <summary>
''' The class declares no fields of its own. All state lives in the designer controls, and the text
''' of EtiquetteFenetre serves as the add/modify mode flag read by the colouring handlers and by the
''' save button.
''' </summary>
Public Class FenetreAjouterModifierUnTitrePerceptionEmis

    ''' <summary>
    ''' Passes the control, its caption label, the hint text and the shared EtiquetteExplication
    ''' label to Affichage_Avec_Curseur. Each field repeats this pattern with its own hint, and
    ''' LostFocus calls Affichage_Sons_Curseur with the same controls but no hint.
    ''' </summary>
    Private Sub ListeZoneTexteChapitresRecettes_GotFocus(sender As Object, e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteChapitresRecettes, EtiquetteListeZoneTexteChapitresRecettes, "selectionner le chapitre recette", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_LostFocus(sender As Object, e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteChapitresRecettes, EtiquetteListeZoneTexteChapitresRecettes, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' This is the only field whose KeyDown uses Deplacer_Curseur_Fermer_Fenetre. It passes the
    ''' form itself with the titre box, where the other fields pass a neighbouring field.
    ''' </summary>
    Private Sub ListeZoneTexteChapitresRecettes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyDown
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteTitrePerceptionEmis, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyPress
        ' Asc value 8 is Backspace, so it is left untouched and deletion keeps working. Every
        ' other character is replaced with the result of Majuscule_Caractaire, because assigning
        ' e.KeyChar changes the character the box receives.
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End Select
    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyUp

    End Sub

    Private Sub ListeZoneTexteID_ChapitresRecettes_GotFocus(sender As Object, e As System.EventArgs) Handles ListeZoneTexteID_ChapitresRecettes.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteID_ChapitresRecettes, EtiquetteListeZoneTexteID_ChapitresRecettes, "selectionner l'identificateur chapitre recette", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_ChapitresRecettes_LostFocus(sender As Object, e As System.EventArgs) Handles ListeZoneTexteID_ChapitresRecettes.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_ChapitresRecettes, EtiquetteListeZoneTexteID_ChapitresRecettes, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_ChapitresRecettes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_ChapitresRecettes.KeyDown
        ' Passes the chapter-name list and the titre box, the same following field that the name
        ' list uses, so both combos lead to the titre box.
        Deplacer_Curseur(ListeZoneTexteChapitresRecettes, ZoneTexteTitrePerceptionEmis, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteID_ChapitresRecettes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_ChapitresRecettes.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End Select
    End Sub

    Private Sub ListeZoneTexteID_ChapitresRecettes_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_ChapitresRecettes.KeyUp

    End Sub


    Private Sub ZoneTexteTitrePerceptionEmis_GotFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteTitrePerceptionEmis.GotFocus
        Affichage_Avec_Curseur(ZoneTexteTitrePerceptionEmis, EtiquetteZoneTexteTitrePerceptionEmis, "taper le titre de perception emis", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteTitrePerceptionEmis_LostFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteTitrePerceptionEmis.LostFocus
        Affichage_Sons_Curseur(ZoneTexteTitrePerceptionEmis, EtiquetteZoneTexteTitrePerceptionEmis, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteTitrePerceptionEmis_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteTitrePerceptionEmis.KeyDown
        ' The KeyDown chain runs: chapter list, titre, numero, date, montant, then the save
        ' button. Each handler passes the field before and the field after it, so reordering
        ' fields means updating both neighbours' calls.
        Deplacer_Curseur(ListeZoneTexteChapitresRecettes, ZoneTexteNumero, e.KeyCode)
    End Sub

    Private Sub ZoneTexteTitrePerceptionEmis_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteTitrePerceptionEmis.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End Select
    End Sub

    Private Sub ZoneTexteTitrePerceptionEmis_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteTitrePerceptionEmis.KeyUp

    End Sub


    Private Sub ZoneTexteNumero_GotFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteNumero.GotFocus
        Affichage_Avec_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, "Taper le numero du titre", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteNumero_LostFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteNumero.LostFocus
        Affichage_Sons_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteNumero_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNumero.KeyDown
        Deplacer_Curseur(ZoneTexteTitrePerceptionEmis, ZoneTexteDateTitre, e.KeyCode)
    End Sub

    Private Sub ZoneTexteNumero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteNumero.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                ' Same Backspace exemption as above, but the numero box routes characters through
                ' Caractaire_Numero instead of forcing capitals.
                e.KeyChar = Caractaire_Numero(e.KeyChar)
        End Select
    End Sub

    Private Sub ZoneTexteNumero_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNumero.KeyUp

    End Sub


    Private Sub ZoneTexteDateTitre_GotFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteDateTitre.GotFocus
        Affichage_Avec_Curseur(ZoneTexteDateTitre, EtiquetteZoneTexteDateTitre, "taper la date du titre", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteDateTitre_LostFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteDateTitre.LostFocus
        Affichage_Sons_Curseur(ZoneTexteDateTitre, EtiquetteZoneTexteDateTitre, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteDateTitre_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateTitre.KeyDown
        Deplacer_Curseur(ZoneTexteNumero, ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ZoneTexteDateTitre_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteDateTitre.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                ' The date box filters characters with Caractaire_Date. Backspace is again passed
                ' through unchanged.
                e.KeyChar = Caractaire_Date(e.KeyChar)
        End Select
    End Sub

    Private Sub ZoneTexteDateTitre_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateTitre.KeyUp

    End Sub


    Private Sub ZoneTexteMontant_GotFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteMontant.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "Taper le montant du TP", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_LostFocus(sender As Object, e As System.EventArgs) Handles ZoneTexteMontant.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        Deplacer_Curseur(ZoneTexteDateTitre, BoutonEnregistrer, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontant_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8
            Case Else
                ' The montant box filters characters with Caractaire_Chifre. This is the last
                ' typed field before the save button in the KeyDown chain.
                e.KeyChar = Caractaire_Chifre(e.KeyChar)
        End Select
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(sender As Object, e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(sender As Object, e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The save button passes only one field, montant, so from the button focus can only move
        ' back to that field.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontant_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyUp

    End Sub
    ''' <summary>
    ''' InStr returns the 1-based position of "Modifier" in the caption, or 0 when it is absent. For
    ''' example, a caption of "Modifier un titre" gives 1 and turns the labels yellow, while
    ''' "Nouveau titre" gives 0 and turns them green-yellow. Every label handler below repeats this
    ''' test on its own label plus the explanation and window labels.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteID_ChapitreRecette_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteID_ChapitreRecette.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteID_ChapitreRecette.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_ChapitreRecette.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteID_Minister_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteID_Minister.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteID_Minister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Minister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteMinister_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteMinister.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteID_Etablissement_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteCodificationEtablissement_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteCodificationEtablissement.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteCodificationEtablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodificationEtablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteEtablissement_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteEtablissement.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteEtablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteEtablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteAdresse_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteAdresse.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteAdresse.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteAdresse.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteCompteGeneral_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteCompteGeneral.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteCompteGeneral.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCompteGeneral.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    ''' <summary>
    ''' This handler is wired to two labels' TextChanged events, but in both cases it recolours
    ''' EtiquetteCodification together with the shared labels.
    ''' </summary>
    Private Sub EtiquetteCodificationChapitreRecette_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteCodification.TextChanged, EtiquetteID_ArticleBudgetaire.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    Private Sub EtiquetteChapitreRecette_TextChanged(sender As Object, e As System.EventArgs) Handles EtiquetteChapitreRecette.TextChanged
        Dim Message As Integer
        Message = InStr(EtiquetteFenetre.Text, "Modifier")
        If Message > 0 Then
            EtiquetteChapitreRecette.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteChapitreRecette.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub


    ''' <summary>
    ''' Runs seventeen checks in a fixed order, keeps one flag per check and one shared message,
    ''' then either shows the message or saves the record and closes the dialog.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(sender As Object, e As System.EventArgs) Handles BoutonEnregistrer.Click
        ' This value is always True, so each ElseIf comparison below reduces to "the check
        ' passed".
        Dim Identification_TP_Juste As Boolean = True
        ' Each failing check overwrites this variable, so it ends up holding the hint of the last
        ' failing check in code order. For example, if montant and the identification label both
        ' fail, the identification hint is shown.
        Dim Message As String = ""

        ' Each *_Est_Juste flag starts False and is set True only in the passing branch.
        Dim Montant_Est_Juste As Boolean
        Dim Montant_Message As String = "Taper le montant du TP"
        ' Val reads the leading numeric part of the text, so "1500" gives 1500 and an empty box
        ' gives 0.
        Dim Montant_Min As Double = Val(ZoneTexteMontant.Text)
        Dim Montant_Max As Double = Val(ZoneTexteMontant.Text)
        Dim Champ_Montant_Juste As Boolean = Texte_Chifre(ZoneTexteMontant.Text, Montant_Min, Montant_Min, True, True).Juste
        If Not Champ_Montant_Juste Then
            Montant_Est_Juste = False
            Message = Montant_Message
        ElseIf Champ_Montant_Juste = Identification_TP_Juste Then
            Montant_Est_Juste = True
        End If

        Dim Date_Est_Juste As Boolean
        Dim Date_Message As String = "taper la date du titre"
        ' The date bounds are computed 90 days either side of today and passed to Texte_date
        ' together with the typed text.
        Dim Date_Days_Min As Date = DateAdd(DateInterval.Day, +90, Date.Today)
        Dim Date_Days_Max As Date = DateAdd(DateInterval.Day, -90, Date.Today)
        ' Texte_date is called twice: once to append its explanation to the hint and once to get
        ' its Juste result. The Select Case below still matches a date failure because it compares
        ' against this same variable after the append.
        Date_Message &= Texte_date(ZoneTexteDateTitre.Text, Date_Days_Min, Date_Days_Max, True, True).Message
        Dim Champ_Date_Juste As Boolean = Texte_date(ZoneTexteDateTitre.Text, Date_Days_Min, Date_Days_Max, True, True).Juste
        If Not Champ_Date_Juste Then
            Date_Est_Juste = False
            Message = Date_Message
        ElseIf Champ_Date_Juste = Identification_TP_Juste Then
            Date_Est_Juste = True
        End If

        Dim Numero_Est_Juste As Boolean
        Dim Numero_Message As String = "Taper le numero du titre"
        ' Texte_Numero returns a Boolean directly, unlike the montant and date validators, which
        ' return a result whose Juste member is read.
        Dim Champ_Numero_Juste As Boolean = Texte_Numero(ZoneTexteNumero.Text)
        If Not Champ_Numero_Juste Then
            Numero_Est_Juste = False
            Message = Numero_Message
        ElseIf Champ_Numero_Juste = Identification_TP_Juste Then
            Numero_Est_Juste = True
        End If

        Dim Texte_Est_Juste As Boolean
        Dim Texte_Message As String = "taper le titre de perception emis"
        ' The second argument is 50 for name, title and address values and 10 for code and ID
        ' values.
        Dim Champ_Texte_Juste As Boolean = Texte_Texte(ZoneTexteTitrePerceptionEmis.Text, 50)
        If Not Champ_Texte_Juste Then
            Texte_Est_Juste = False
            Message = Texte_Message
        ElseIf Champ_Texte_Juste = Identification_TP_Juste Then
            Texte_Est_Juste = True
        End If

        Dim Liste_Zone_Texte_Id_Chapitre_Recette_Est_Juste As Boolean
        Dim Liste_Zone_Texte_Id_Chapitre_Recette_Message As String = "selectionner l'identificateur chapitre recette"
        ' Texte_Liste receives both the typed text and the combo box itself, so the check can use
        ' the combo's own items.
        Dim Champ_Liste_Zone_Texte_Id_Chapitre_Juste As Boolean = Texte_Liste(ListeZoneTexteID_ChapitresRecettes.Text, ListeZoneTexteID_ChapitresRecettes)
        If Not Champ_Liste_Zone_Texte_Id_Chapitre_Juste Then
            Liste_Zone_Texte_Id_Chapitre_Recette_Est_Juste = False
            Message = Liste_Zone_Texte_Id_Chapitre_Recette_Message
        ElseIf Champ_Liste_Zone_Texte_Id_Chapitre_Juste = Identification_TP_Juste Then
            Liste_Zone_Texte_Id_Chapitre_Recette_Est_Juste = True
        End If

        Dim Liste_Zone_Texte_Chapitre_Recette_Est_Juste As Boolean
        Dim Liste_Zone_Texte_Chapitre_Recette_Message As String = "selectionner le chapitre recette"
        Dim Champ_Liste_Zone_Texte_Chapitre_Juste As Boolean = Texte_Liste(ListeZoneTexteChapitresRecettes.Text, ListeZoneTexteChapitresRecettes)
        If Not Champ_Liste_Zone_Texte_Chapitre_Juste Then
            Liste_Zone_Texte_Chapitre_Recette_Est_Juste = False
            Message = Liste_Zone_Texte_Chapitre_Recette_Message
        ElseIf Champ_Liste_Zone_Texte_Chapitre_Juste = Identification_TP_Juste Then
            Liste_Zone_Texte_Chapitre_Recette_Est_Juste = True
        End If

        ' From here on the checks cover labels filled by chapter selection or by other code, not
        ' typed by the user. A failure here still blocks saving but moves focus nowhere, since the
        ' Select Case below has no case for these messages.
        Dim Text_Chapitre_Recette_Est_Juste As Boolean
        Dim Text_Chapitre_Recette_Message As String = "Selectionner la nomination du chapitre recette"
        Dim Champ_Text_Chapitre_Juste As Boolean = Texte_Texte(EtiquetteChapitreRecette.Text, 50)
        If Not Champ_Text_Chapitre_Juste Then
            Text_Chapitre_Recette_Est_Juste = False
            Message = Text_Chapitre_Recette_Message
        ElseIf Champ_Text_Chapitre_Juste = Identification_TP_Juste Then
            Text_Chapitre_Recette_Est_Juste = True
        End If

        Dim Chapitre_Codification_Est_Juste As Boolean
        Dim Chapitre_Codification_Message As String = "Taper le code chapitre recette"
        Dim Champ_Codification_Chapitre_Juste As Boolean = Texte_Texte(EtiquetteCodification.Text, 10)
        If Not Champ_Codification_Chapitre_Juste Then
            Chapitre_Codification_Est_Juste = False
            Message = Chapitre_Codification_Message
        ElseIf Champ_Codification_Chapitre_Juste = Identification_TP_Juste Then
            Chapitre_Codification_Est_Juste = True
        End If

        Dim Compte_General_Est_Juste As Boolean
        Dim Compte_General_Message As String = "Taper le numero du compte general de l'etablissement"
        Dim Champ_Compte_General_Juste As Boolean = Texte_Texte(EtiquetteCompteGeneral.Text, 10)
        If Not Champ_Compte_General_Juste Then
            Compte_General_Est_Juste = False
            Message = Compte_General_Message
        ElseIf Champ_Compte_General_Juste = Identification_TP_Juste Then
            Compte_General_Est_Juste = True
        End If

        Dim Adresse_Est_Juste As Boolean
        Dim Adresse_Message As String = "Taper l'adresse etablissement"
        Dim Champ_Adresse_Juste As Boolean = Texte_Texte(EtiquetteAdresse.Text, 50)
        If Not Champ_Adresse_Juste Then
            Adresse_Est_Juste = False
            Message = Adresse_Message
        ElseIf Champ_Adresse_Juste = Identification_TP_Juste Then
            Adresse_Est_Juste = True
        End If

        Dim Etablissement_Est_Juste As Boolean
        Dim Etablissement_Message As String = "Taper le nom de l'etablissement"
        Dim Champ_Etablissement_Juste As Boolean = Texte_Texte(EtiquetteEtablissement.Text, 50)
        If Not Champ_Etablissement_Juste Then
            Etablissement_Est_Juste = False
            Message = Etablissement_Message
        ElseIf Champ_Etablissement_Juste = Identification_TP_Juste Then
            Etablissement_Est_Juste = True
        End If

        Dim Code_Etablissement_Est_Juste As Boolean
        Dim Code_Etablissement_Message As String = "Taper le code etablissement"
        Dim Champ_Code_Etablissement_Juste As Boolean = Texte_Texte(EtiquetteCodificationEtablissement.Text, 10)
        If Not Champ_Code_Etablissement_Juste Then
            Code_Etablissement_Est_Juste = False
            Message = Code_Etablissement_Message
        ElseIf Champ_Code_Etablissement_Juste = Identification_TP_Juste Then
            Code_Etablissement_Est_Juste = True
        End If

        Dim Id_Etablissement_Est_Juste As Boolean
        Dim Id_Etablissement_Message As String = "Selectionner un etablissement"
        Dim Champ_Id_Etablissement_Juste As Boolean = Texte_Texte(EtiquetteID_Etablissement.Text, 10)
        If Not Champ_Id_Etablissement_Juste Then
            Id_Etablissement_Est_Juste = False
            Message = Id_Etablissement_Message
        ElseIf Champ_Id_Etablissement_Juste = Identification_TP_Juste Then
            Id_Etablissement_Est_Juste = True
        End If

        Dim Minister_Est_Juste As Boolean
        Dim Minister_Message As String = "nom minister Auto. calcluer par le system"
        Dim Champ_Minister_Juste As Boolean = Texte_Texte(EtiquetteMinister.Text, 50)
        If Not Champ_Minister_Juste Then
            Minister_Est_Juste = False
            Message = Minister_Message
        ElseIf Champ_Minister_Juste = Identification_TP_Juste Then
            Minister_Est_Juste = True
        End If

        Dim Id_Minister_Est_Juste As Boolean
        Dim Id_Minister_Message As String = "Identificateur minister auto. importer par le system"
        Dim Champ_Id_Minister_Juste As Boolean = Texte_Texte(EtiquetteID_Minister.Text, 10)
        If Not Champ_Id_Minister_Juste Then
            Id_Minister_Est_Juste = False
            Message = Id_Minister_Message
        ElseIf Champ_Id_Minister_Juste = Identification_TP_Juste Then
            Id_Minister_Est_Juste = True
        End If

        Dim Id_Chapitre_Recette_Est_Juste As Boolean
        Dim Id_Chapitre_Recette_Message As String = "Identificateur chapitre Auto. claculer par system"
        Dim Champ_Id_Chapitre_Recette_Juste As Boolean = Texte_Texte(EtiquetteID_ChapitreRecette.Text, 10)
        If Not Champ_Id_Chapitre_Recette_Juste Then
            Id_Chapitre_Recette_Est_Juste = False
            Message = Id_Chapitre_Recette_Message
        ElseIf Champ_Id_Chapitre_Recette_Juste = Identification_TP_Juste Then
            Id_Chapitre_Recette_Est_Juste = True
        End If

        Dim Identification_Est_Juste As Boolean
        Dim Identification_Message As String = "Identificateur titre auto calculer par le system"
        Dim Champ_Identification_Juste As Boolean = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Not Champ_Identification_Juste Then
            Identification_Est_Juste = False
            Message = Identification_Message
        ElseIf Champ_Identification_Juste = Identification_TP_Juste Then
            Identification_Est_Juste = True
        End If


        Dim Tout_Juste As Boolean
        ' True only when all seventeen flags are True, that is, when every check took its passing
        ' branch.
        Tout_Juste = Identification_Est_Juste And Liste_Zone_Texte_Chapitre_Recette_Est_Juste And Liste_Zone_Texte_Id_Chapitre_Recette_Est_Juste And Texte_Est_Juste And Numero_Est_Juste And Date_Est_Juste And Montant_Est_Juste And Id_Chapitre_Recette_Est_Juste And Id_Minister_Est_Juste And Minister_Est_Juste And Id_Etablissement_Est_Juste And Code_Etablissement_Est_Juste And Etablissement_Est_Juste And Adresse_Est_Juste And Compte_General_Est_Juste And Chapitre_Codification_Est_Juste And Text_Chapitre_Recette_Est_Juste

        If Not Tout_Juste Then
            ' Focus moves only for the six editable controls. Messages from label checks fall to
            ' Case Else, and the user sees just the message box.
            Select Case Message
                Case Montant_Message
                    ZoneTexteMontant.Focus()
                Case Date_Message
                    ZoneTexteDateTitre.Focus()
                Case Numero_Message
                    ZoneTexteNumero.Focus()
                Case Texte_Message
                    ZoneTexteTitrePerceptionEmis.Focus()
                Case Liste_Zone_Texte_Id_Chapitre_Recette_Message
                    ListeZoneTexteID_ChapitresRecettes.Focus()
                Case Liste_Zone_Texte_Chapitre_Recette_Message
                    ListeZoneTexteChapitresRecettes.Focus()
                Case Else

            End Select
            MsgBox(Message)
        Else
            ' The record takes its values straight from the control text. Only seven values are
            ' copied, so the ministry, establishment name, code, address, account and chapter-code
            ' labels are validated but not stored here.
            Dim TP As TitrePerceptionEmis
            TP.Montant = ZoneTexteMontant.Text
            TP.dateTitre = ZoneTexteDateTitre.Text
            TP.Numero = ZoneTexteNumero.Text
            ' The i member receives the typed titre text.
            TP.i = ZoneTexteTitrePerceptionEmis.Text
            TP.ID_Etablissement = EtiquetteID_Etablissement.Text
            TP.ID_ChapitreRecette = EtiquetteID_ChapitreRecette.Text
            TP.Identification = EtiquetteIdentification.Text

            Dim Message_Fenetre As Integer
            ' This is the same caption test the colouring handlers use, so the colour the user
            ' sees matches the routine chosen here.
            Message_Fenetre = InStr(EtiquetteFenetre.Text, "Modifier")

            If Message_Fenetre > 0 Then
                Modifier_Un_Titre_Perception_Emis(TP)
                ' Disposing the form after either routine closes the dialog once the record has
                ' been handed off.
                Dispose()
            Else
                Ajouter_Un_Titre_Perception_Emis(TP)
                Dispose()
            End If
        End If
    End Sub

    Private Sub BoutonAnnuler_Click(sender As Object, e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancelling disposes the form without running any check or save.
        Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form once it has closed, releasing its controls.
        Dispose()
    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.SelectedIndexChanged
        '_____________________________________________________________________
        'Pour synchroniser la liste et la liste zone texte des chapitres recettes
        Synchroniser_Listes_Zone_de_Texte_Chapitres_Recettes(ListeZoneTexteID_ChapitresRecettes, ListeZoneTexteChapitresRecettes, EtiquetteID_ChapitreRecette, EtiquetteChapitreRecette)
        ' The sync call receives EtiquetteID_ChapitreRecette as an argument, and this lookup then
        ' reads that label's text. The lookup must therefore stay after the sync.
        Selection_Un_Chapitre_Recette_Mixte(EtiquetteID_ChapitreRecette.Text, Me)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Setting this caption before loading leaves the chapter dialog without "Modifier" in its
        ' caption.
        FenetreAjouterModifierUnChapitreRecette.EtiquetteFenetre.Text = "Nouveau chapitre recette"

        ' Defaults are filled in and the dialog opened only when
        ' Charger_Un_Chapitre_Recette_A_Modifier returns False. A True result skips both.
        If Charger_Un_Chapitre_Recette_A_Modifier("xxxx", FenetreAjouterModifierUnChapitreRecette) = False Then

            ' Carries this form's ministry ID into the chapter dialog, so the new chapter falls
            ' under the same ministry as the chapter lists here.
            Selection_Un_Minister_Mixte(EtiquetteID_Minister.Text, FenetreAjouterModifierUnChapitreRecette)
            FenetreAjouterModifierUnChapitreRecette.ListeZoneTexteArticlesBudgetaires.Text = "Recette etablissement"
            FenetreAjouterModifierUnChapitreRecette.ListeZoneTexteID_ArticlesBudgetaires.Text = "00000"

            ' The article ID, codification and name labels are set to fixed values that match the
            ' combo texts set just above.
            FenetreAjouterModifierUnChapitreRecette.EtiquetteID_Article.Text = "00000"
            FenetreAjouterModifierUnChapitreRecette.EtiquetteCodificationArticleBudgetaire.Text = "0.0.0"
            FenetreAjouterModifierUnChapitreRecette.EtiquetteArticle.Text = "Recette etablissement"

            ' ShowDialog blocks until the chapter dialog closes. The chapter lists here are not
            ' refreshed afterwards by this handler.
            FenetreAjouterModifierUnChapitreRecette.ShowDialog()

        End If
    End Sub

    Private Sub ZoneTexteTitrePerceptionEmis_TextChanged(sender As System.Object, e As System.EventArgs) Handles ZoneTexteTitrePerceptionEmis.TextChanged

    End Sub

    Private Sub FenetreAjouterModifierUnTitrePerceptionEmis_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim RequeteSql As String

        ' Replace doubles each single quote, so an ID containing an apostrophe stays inside the
        ' SQL string literal. With no % in the pattern, Like matches the whole ID value only.
        RequeteSql = "Select * From Chapitres_Recettes Where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"
        ' Fills both chapter combos, the IDs and the names, from the same result set so their
        ' items line up.
        Filtere_TABLEAU_Chapitres_Recettes_Sur_Liste_Zone_Texte(ListeZoneTexteID_ChapitresRecettes, ListeZoneTexteChapitresRecettes, RequeteSql)
    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_TextChanged(sender As System.Object, e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.TextChanged
        Dim RequeteSql As String

        ' When an item is selected, nothing is refiltered, so the lists are not rebuilt under the
        ' current selection. When SelectedIndex is negative, the typed text narrows the list to
        ' that ministry's chapters containing it anywhere. For example, typing EAU produces
        ' ChapitreRecette Like '%EAU%'.
        If ListeZoneTexteChapitresRecettes.SelectedIndex >= 0 Then
        Else
            RequeteSql = "Select * From Chapitres_Recettes Where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "' and ChapitreRecette Like '%" & Replace(ListeZoneTexteChapitresRecettes.Text, "'", "''") & "%'"
            Filtere_TABLEAU_Chapitres_Recettes_Sur_Liste_Zone_Texte(ListeZoneTexteID_ChapitresRecettes, ListeZoneTexteChapitresRecettes, RequeteSql)

        End If
    End Sub

End Class
