''' <summary>
''' Records a title cancellation (a TitreAnnulation) in either add or modify mode, and the mode is
''' set by whether the EtiquetteFenetre caption contains "Modifier". The user types a number, a date
''' and an amount into three text boxes. Keyboard navigation chains them to the save button, each
''' box filters keystrokes, and the focused box shows its prompt in the shared EtiquetteExplication
''' label. The window only reads its other labels, which hold the title's identifiers, date and
''' amounts; each change to one of them recolours it and the shared labels to show the mode, so the
''' caption must hold its final text before those labels are filled. Saving checks both the typed
''' fields and the labels. If the typed amount exceeds the remaining amount, it first posts a
''' negative recouvrement and an off-budget receipt. It then adds or updates the cancellation record
''' and disposes the window.
''' </summary>
Public Class FenetreAjouterModifierUnTitreAnnulation

    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************* Les Zones De Textes De Caracteres Juste Numero/Alphabet ****************************************************************************


    Private Sub ZoneTexteNumero_GotFocus(sender As Object, e As EventArgs) Handles ZoneTexteNumero.GotFocus
        ' On entry, hands the box, its caption label, its prompt and the shared explanation label
        ' to Affichage_Avec_Curseur; the same prompt text is reused as this field's error message
        ' in the save handler, so both should be changed together.
        Affichage_Avec_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, "Taper le numero du titre", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteNumero_LostFocus(sender As Object, e As EventArgs) Handles ZoneTexteNumero.LostFocus
        ' Counterpart of the GotFocus call: the same box and labels go to Affichage_Sons_Curseur,
        ' without a prompt.
        Affichage_Sons_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles ZoneTexteNumero.KeyDown
        ' The number box is first in the chain Numero, DateTitre, Montant, Enregistrer, so instead
        ' of a previous field it passes the form itself to Deplacer_Curseur_Fermer_Fenetre,
        ' together with the next field and the key.
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteDateTitre, e.KeyCode)
    End Sub

    ' Caractaire_Numero
    Private Sub ZoneTexteNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ZoneTexteNumero.KeyPress
        ' Character code 8 is Backspace, which is let through untouched so the user can erase;
        ' every other character is replaced by what Caractaire_Numero returns, and assigning
        ' e.KeyChar changes the character the TextBox actually receives.
        If Asc(e.KeyChar) = 8 Then

        Else
            e.KeyChar = Caractaire_Numero(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteNumero_KeyUp(sender As Object, e As KeyEventArgs) Handles ZoneTexteNumero.KeyUp

    End Sub


    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************************************************************************************************************************************************** 



    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************* Les Zones De Textes De Caracteres Juste Numero/Alphabet ****************************************************************************

    Private Sub ZoneTexteDateTitre_GotFocus(sender As Object, e As EventArgs) Handles ZoneTexteDateTitre.GotFocus
        ' This prompt is also the start of the date error message that the save handler composes
        ' for this box.
        Affichage_Avec_Curseur(ZoneTexteDateTitre, EtiquetteZoneTexteDateTitre, "taper la date du titre", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteDateTitre_LostFocus(sender As Object, e As EventArgs) Handles ZoneTexteDateTitre.LostFocus
        Affichage_Sons_Curseur(ZoneTexteDateTitre, EtiquetteZoneTexteDateTitre, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteDateTitre_KeyDown(sender As Object, e As KeyEventArgs) Handles ZoneTexteDateTitre.KeyDown
        ' Middle of the chain: the field before it (number) and the field after it (amount) are
        ' passed with the key to Deplacer_Curseur.
        Deplacer_Curseur(ZoneTexteNumero, ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ZoneTexteDateTitre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ZoneTexteDateTitre.KeyPress
        ' Backspace passes unchanged; any other character is swapped for the result of
        ' Caractaire_Date before the box sees it.
        If Asc(e.KeyChar) = 8 Then

        Else
            e.KeyChar = Caractaire_Date(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteDateTitre_KeyUp(sender As Object, e As KeyEventArgs) Handles ZoneTexteDateTitre.KeyUp
    End Sub


    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************************************************************************************************************************************************** 


    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************* Les Zones De Textes De Caracteres Juste Numero/Alphabet ****************************************************************************


    Private Sub ZoneTexteMontant_GotFocus(sender As Object, e As EventArgs) Handles ZoneTexteMontant.GotFocus
        ' The prompt equals MessageDerreure_Montant_Versement, and that is the string the save
        ' handler matches to send focus back to this box.
        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "Taper le montant du TP", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMontant_LostFocus(sender As Object, e As EventArgs) Handles ZoneTexteMontant.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMontant_KeyDown(sender As Object, e As KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        ' Last text box of the chain, so its successor is the save button rather than another
        ' field.
        Deplacer_Curseur(ZoneTexteDateTitre, BoutonEnregistrer, e.KeyCode)
    End Sub
    Private Sub ZoneTexteMontant_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        ' Backspace passes unchanged; other characters go through Caractaire_Chifre.
        If Asc(e.KeyChar) = 8 Then

        Else
            e.KeyChar = Caractaire_Chifre(e.KeyChar)
        End If
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(sender As Object, e As EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The button form of the display helper takes no caption label, only the button, the
        ' prompt and the explanation label.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(sender As Object, e As EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(sender As Object, e As KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The save button has no next field, so only the amount box and the key are passed to
        ' Deplacer_Curseur_Echap.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)
    End Sub
    Private Sub ZoneTexteMontant_KeyUp(sender As Object, e As KeyEventArgs) Handles ZoneTexteMontant.KeyUp
    End Sub

    '********************************************************************************************************************************************************************************************************************
    '********************************************************************************************************************************************************************************************************************
    '******************************************************************************************************************************************************************************************************************** 


    Private Sub EtiquetteID_TitrePerceptionEmi_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteID_TitrePerceptionEmi.TextChanged

        ' InStr gives the 1-based position of "Modifier" in the window caption, or 0 when it is
        ' absent. A positive value therefore means modify mode and shows yellow, while add mode
        ' shows GreenYellow. The caption is read at the moment the label text changes.
        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteID_TitrePerceptionEmi.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_TitrePerceptionEmi.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring, applied to the number label and the two shared labels.
    ''' </summary>
    Private Sub EtiquetteNumero_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteNumero.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteNumero.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteNumero.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the title date label.
    ''' </summary>
    Private Sub EtiquettedateTitre_TextChanged(sender As Object, e As EventArgs) Handles EtiquettedateTitre.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquettedateTitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquettedateTitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the label that holds the title's name.
    ''' </summary>
    Private Sub EtiquetteTitrePerceptionEmis_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteTitrePerceptionEmis.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteTitrePerceptionEmis.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteTitrePerceptionEmis.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the title amount label.
    ''' </summary>
    Private Sub EtiquetteMontant_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteMontant.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteMontant.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontant.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the recovered amount label.
    ''' </summary>
    Private Sub EtiquetteMontantRecouvrer_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteMontantRecouvrer.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteMontantRecouvrer.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantRecouvrer.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to three labels, but whichever one fires, only EtiquetteMontantReste
    ''' and the two shared labels are recoloured; the chapter and establishment identifier labels
    ''' get no colour of their own here.
    ''' </summary>
    Private Sub EtiquetteMontantReste_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteMontantReste.TextChanged, EtiquetteID_ChapitreRecette.TextChanged, EtiquetteID_Etablissement.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteMontantReste.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantReste.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the identification label.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteIdentification.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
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
    ''' EtiquetteID_TitrePerceptionEmis is a different label from EtiquetteID_TitrePerceptionEmi
    ''' above; each one has its own handler with the same mode colouring.
    ''' </summary>
    Private Sub EtiquetteID_TitrePerceptionEmis_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteID_TitrePerceptionEmis.TextChanged

        Dim DonnerPrise As Integer
        DonnerPrise = InStr(EtiquetteFenetre.Text, "Modifier",)
        If DonnerPrise > 0 Then
            EtiquetteID_TitrePerceptionEmis.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_TitrePerceptionEmis.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub BoutonEnregistrer_Click(sender As Object, e As EventArgs) Handles BoutonEnregistrer.Click
        ' Each check below compares its result with this True value in the ElseIf, so a check that
        ' passes sets its flag; a flag that is never set keeps the Boolean default False, which
        ' counts as a failure.
        Dim BoolValeurJusteVerifieParTouch As Boolean = True

        Dim Donner As Boolean

        ' Every failing check overwrites MessageError, so only the message of the last failure, in
        ' the order of the checks below, is shown; for example, a bad typed amount and a bad
        ' number label together report the number message.
        Dim MessageError As String = ""
        Dim Donner_Montant As Boolean
        Dim ValeurTexteMontantJuste As Boolean
        Dim MessageDerreure_Montant_Versement As String

        MessageDerreure_Montant_Versement = "Taper le montant du TP"
        ' Val reads the leading number from the text with '.' as the decimal separator and returns
        ' 0 when there is none; the minimum and maximum taken here are that same value.
        Dim MinMontant_Montant_Versement As Double = Val(ZoneTexteMontant.Text)
        Dim MaxMontant_Montant_Versement As Double = Val(ZoneTexteMontant.Text)
        ValeurTexteMontantJuste = Texte_Chifre(ZoneTexteMontant.Text, MinMontant_Montant_Versement, MinMontant_Montant_Versement, True, True).Juste
        If ValeurTexteMontantJuste = False Then
            Donner_Montant = False
            MessageError = MessageDerreure_Montant_Versement
        ElseIf ValeurTexteMontantJuste = BoolValeurJusteVerifieParTouch Then
            Donner_Montant = True
        End If

        Dim Donner_DateTitre1 As Boolean
        Dim ValeurTexteDateTitreJuste As Boolean
        Dim MessageDerreure_DateTitre1 As String = "taper la date du titre"
        ' The typed date is checked against a window from 90 days before today to 90 days after
        ' it; Texte_date takes the maximum before the minimum.
        Dim Max90jours_DateTitre As Date = DateAdd(DateInterval.Day, 90, Date.Today)
        Dim Min90jours_DateTitre As Date = DateAdd(DateInterval.Day, -90, Date.Today)
        ' Texte_date is called twice with the same arguments: once here for its Message, which is
        ' appended to the prompt, and once below for Juste. The composed string is what the date
        ' Case in the Select compares against.
        MessageDerreure_DateTitre1 = MessageDerreure_DateTitre1 & Texte_date(ZoneTexteDateTitre.Text, Max90jours_DateTitre, Min90jours_DateTitre, True, True).Message
        ValeurTexteDateTitreJuste = Texte_date(ZoneTexteDateTitre.Text, Max90jours_DateTitre, Min90jours_DateTitre, True, True).Juste
        If ValeurTexteDateTitreJuste = False Then
            Donner_DateTitre1 = False
            MessageError = MessageDerreure_DateTitre1
        ElseIf ValeurTexteDateTitreJuste = BoolValeurJusteVerifieParTouch Then
            Donner_DateTitre1 = True
        End If

        Dim Donner_NumeroTitre As Boolean
        Dim ValeurTexteNumeroTitreJuste As Boolean
        Dim MessageDerreure_NumeroTitre As String = "Taper le numero du titre"
        ' Texte_Numero returns a Boolean directly, unlike the amount and date helpers, whose
        ' result structure is read through Juste.
        ValeurTexteNumeroTitreJuste = Texte_Numero(ZoneTexteNumero.Text)
        If ValeurTexteNumeroTitreJuste = False Then
            Donner_NumeroTitre = False
            MessageError = MessageDerreure_NumeroTitre
        ElseIf ValeurTexteNumeroTitreJuste = BoolValeurJusteVerifieParTouch Then
            Donner_NumeroTitre = True
        End If

        '&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

        ' Verification Des EtiquetteS Modifier/Ajouter  Champs Crier


        Dim Donner_ID_TitrePerceptionEmis As Boolean
        ' From here on the checks re-examine labels the user cannot edit in this window; a failure
        ' still blocks the save and shows its message.
        Dim ValeurTexteClefAutoIncrimentExysiteDeja_ID_TitrePerceptionEmis_Juste As Boolean
        Dim MessageDerreure_ID_TitrePerceptionEmis As String = "Identificateur chapitre auto. importer"
        ' Texte_Texte returns a Boolean for the identifier label text; its second argument differs
        ' between the identifier labels and the name label below.
        ValeurTexteClefAutoIncrimentExysiteDeja_ID_TitrePerceptionEmis_Juste = Texte_Texte(EtiquetteID_TitrePerceptionEmis.Text, 10)
        If ValeurTexteClefAutoIncrimentExysiteDeja_ID_TitrePerceptionEmis_Juste = False Then
            Donner_ID_TitrePerceptionEmis = False
            MessageError = MessageDerreure_ID_TitrePerceptionEmis
        ElseIf ValeurTexteClefAutoIncrimentExysiteDeja_ID_TitrePerceptionEmis_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_ID_TitrePerceptionEmis = True
        End If


        Dim Donner_Identification As Boolean
        Dim ValeurTexteClefAutoIncrimentExysiteDeja_Identification_Juste As Boolean
        ' This message text is the same as the one for EtiquetteID_TitrePerceptionEmi further
        ' down, and neither has a Case in the Select, so both only show the message box.
        Dim MessageDerreure_Identification As String = "Identificateur titre auto calculer par le system"
        ValeurTexteClefAutoIncrimentExysiteDeja_Identification_Juste = Texte_Texte(EtiquetteIdentification.Text, 10)
        If ValeurTexteClefAutoIncrimentExysiteDeja_Identification_Juste = False Then
            Donner_Identification = False
            MessageError = MessageDerreure_Identification
        ElseIf ValeurTexteClefAutoIncrimentExysiteDeja_Identification_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_Identification = True
        End If

        '#######################################################################################################################################################################################################################
        '=======================================================================================================================================================================================================================

        Dim Donner_MontantReste As Boolean
        Dim ValeurTexteMontantReste_Juste As Boolean
        Dim MessageDerreure_Montant_Versement_Juste_MontantReste As String

        MessageDerreure_Montant_Versement_Juste_MontantReste = "Taper le montant du TP"
        ' The label amounts follow the same pattern as the typed amount and share its message
        ' "Taper le montant du TP"; a failure in any of them therefore matches the first Case and
        ' sends focus to ZoneTexteMontant.
        Dim MinMontant_Montant_Versement_Juste_MontantReste As Double = Val(EtiquetteMontantReste.Text)
        Dim MaxMontant_Montant_Versement_Juste_MontantReste As Double = Val(EtiquetteMontantReste.Text)
        ValeurTexteMontantReste_Juste = Texte_Chifre(EtiquetteMontantReste.Text, MinMontant_Montant_Versement_Juste_MontantReste, MinMontant_Montant_Versement_Juste_MontantReste, True, True).Juste
        If ValeurTexteMontantReste_Juste = False Then
            Donner_MontantReste = False
            MessageError = MessageDerreure_Montant_Versement_Juste_MontantReste
        ElseIf ValeurTexteMontantReste_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_MontantReste = True
        End If

        '#######################################################################################################################################################################################################################
        '=======================================================================================================================================================================================================================
        Dim Donner_MontantRecouvrer As Boolean
        Dim ValeurTexteMontantRecouvrer_Juste As Boolean
        Dim MessageDerreure_Montant_Versement_Juste_MontantRecouvrer As String

        MessageDerreure_Montant_Versement_Juste_MontantRecouvrer = "Taper le montant du TP"
        ' Same amount check, applied to the recovered amount label.
        Dim MinMontant_Montant_Versement_Juste_MontantRecouvrer As Double = Val(EtiquetteMontantRecouvrer.Text)
        Dim MaxMontant_Montant_Versement_Juste_MontantRecouvrer As Double = Val(EtiquetteMontantRecouvrer.Text)
        ValeurTexteMontantRecouvrer_Juste = Texte_Chifre(EtiquetteMontantRecouvrer.Text, MinMontant_Montant_Versement_Juste_MontantRecouvrer, MinMontant_Montant_Versement_Juste_MontantRecouvrer, True, True).Juste
        If ValeurTexteMontantRecouvrer_Juste = False Then
            Donner_MontantRecouvrer = False
            MessageError = MessageDerreure_Montant_Versement_Juste_MontantRecouvrer
        ElseIf ValeurTexteMontantRecouvrer_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_MontantRecouvrer = True
        End If

        '#######################################################################################################################################################################################################################
        '=======================================================================================================================================================================================================================

        Dim Donner_Montant_Juste As Boolean
        Dim ValeurTexteMontant_Juste As Boolean
        Dim MessageDerreure_Montant_Versement_Juste_Montant As String

        MessageDerreure_Montant_Versement_Juste_Montant = "Taper le montant du TP"
        ' Same amount check, applied to the title amount label.
        Dim MinMontant_Montant_Versement_Juste_Montant As Double = Val(EtiquetteMontant.Text)
        Dim MaxMontant_Montant_Versement_Juste_Montant As Double = Val(EtiquetteMontant.Text)
        ValeurTexteMontant_Juste = Texte_Chifre(EtiquetteMontant.Text, MinMontant_Montant_Versement_Juste_Montant, MinMontant_Montant_Versement_Juste_Montant, True, True).Juste
        If ValeurTexteMontant_Juste = False Then
            Donner_Montant_Juste = False
            MessageError = MessageDerreure_Montant_Versement_Juste_Montant
        ElseIf ValeurTexteMontant_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_Montant_Juste = True
        End If

        '=======================================================================================================================================================================================================================

        Dim Donner_TitrePerceptionEmis As Boolean
        Dim ValeurTexteTitrePerceptionEmis_Juste As Boolean
        Dim MessageDerreure_TitrePerceptionEmis As String = "taper la nomination de titre de perception emis"
        ' Checks the label that holds the title's name, with its own message that no Case handles.
        ValeurTexteTitrePerceptionEmis_Juste = Texte_Texte(EtiquetteTitrePerceptionEmis.Text, 50)
        If ValeurTexteTitrePerceptionEmis_Juste = False Then
            Donner_TitrePerceptionEmis = False
            MessageError = MessageDerreure_TitrePerceptionEmis
        ElseIf ValeurTexteTitrePerceptionEmis_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_TitrePerceptionEmis = True
        End If

        Dim Donner_DateTitre As Boolean
        Dim ValeurTexteDateTitre_Juste As Boolean
        Dim MessageDerreure_DateTitre As String = "taper la date du titre"
        ' The title's existing date label must be a valid date no later than 90 days after today,
        ' with no lower limit, so an older title can still be cancelled from this window.
        Dim Max90jours_DateTitre_Juste As Date = DateAdd(DateInterval.Day, 90, Date.Today)
        Dim Min90jours_DateTitre_Juste As Date = Date.MinValue
        ' This check composes its own message variable, so a label date failure reaches the typed
        ' date's Case only if the two composed strings happen to be equal.
        MessageDerreure_DateTitre = MessageDerreure_DateTitre & Texte_date(EtiquettedateTitre.Text, Max90jours_DateTitre_Juste, Min90jours_DateTitre_Juste, True, True).Message
        ValeurTexteDateTitre_Juste = Texte_date(EtiquettedateTitre.Text, Max90jours_DateTitre_Juste, Min90jours_DateTitre_Juste, True, True).Juste
        If ValeurTexteDateTitre_Juste = False Then
            Donner_DateTitre = False
            MessageError = MessageDerreure_DateTitre
        ElseIf ValeurTexteDateTitre_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_DateTitre = True
        End If

        Dim Donner_Numero As Boolean
        Dim ValeurTexteNumero_Juste As Boolean
        Dim MessageDerreure_Numero As String = "Taper le numero du titre"
        ' This check shares the typed number's prompt text, so a failing number label also sends
        ' focus to ZoneTexteNumero.
        ValeurTexteNumero_Juste = Texte_Numero(EtiquetteNumero.Text)
        If ValeurTexteNumero_Juste = False Then
            Donner_Numero = False
            MessageError = MessageDerreure_Numero
        ElseIf ValeurTexteNumero_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_Numero = True
        End If

        Dim Donner_ID_TitrePerceptionEmi As Boolean
        Dim ValeurTexte_ID_TitrePerceptionEmi_Juste As Boolean
        Dim MessageDerreure_ID_TitrePerceptionEmi_Juste As String = "Identificateur titre auto calculer par le system"
        ' The ID_TitrePerceptionEmi label is checked the same way as the other identifier labels.
        ValeurTexte_ID_TitrePerceptionEmi_Juste = Texte_Texte(EtiquetteID_TitrePerceptionEmi.Text, 10)
        If ValeurTexte_ID_TitrePerceptionEmi_Juste = False Then
            Donner_ID_TitrePerceptionEmi = False
            MessageError = MessageDerreure_ID_TitrePerceptionEmi_Juste
        ElseIf ValeurTexte_ID_TitrePerceptionEmi_Juste = BoolValeurJusteVerifieParTouch Then
            Donner_ID_TitrePerceptionEmi = True
        End If

        ' All twelve flags must be True; And evaluates every operand, which is harmless here
        ' because each operand is a plain Boolean.
        Donner = Donner_ID_TitrePerceptionEmi And Donner_Numero And Donner_DateTitre And Donner_TitrePerceptionEmis And Donner_Montant_Juste And Donner_MontantRecouvrer And Donner_MontantReste And Donner_Identification And Donner_ID_TitrePerceptionEmis And Donner_NumeroTitre And Donner_DateTitre1 And Donner_Montant

        If Donner = False Then
            ' Select Case tests string equality and the first matching Case wins; a message with
            ' no matching Case shows the box without moving focus.
            Select Case MessageError
                Case MessageDerreure_Montant_Versement
                    ZoneTexteMontant.Focus()

                Case MessageDerreure_DateTitre1
                    ZoneTexteDateTitre.Focus()

                Case MessageDerreure_NumeroTitre
                    ZoneTexteNumero.Focus()
            End Select
            ' The box appears after focus has moved, so once it is dismissed the user is back in
            ' the field to correct.
            MsgBox(MessageError)
        Else


            Dim Differance_Montant As Double = 0
            Dim Titres_Annulations As TitreAnnulation
            Dim Reductions As Recouvrement
            Dim RecetteHort As RecetteHortBudgetaire

            ' Excess of the typed amount over the remaining amount label; unlike Val above, CDbl
            ' follows the current culture and throws an exception on text it cannot read.
            Differance_Montant = CDbl(ZoneTexteMontant.Text) - CDbl(EtiquetteMontantReste.Text)

            ' Only a positive excess produces the two extra entries. For example, typed 1500
            ' against a remaining 1000 gives 500, so a recouvrement of -500 and a receipt of 500
            ' are added; typed 800 against 1000 gives -200, and nothing extra is written.
            If Differance_Montant > 0 Then

                Reductions.Identification = ""
                Reductions.ID_Etablissement = EtiquetteID_Etablissement.Text
                Reductions.ID_TitrePerceptionEmis = EtiquetteID_TitrePerceptionEmis.Text
                ' The recouvrement stores the excess as a negative amount, dated by the typed date
                ' converted with CDate.
                Reductions.Montant = -1 * Differance_Montant
                Reductions.DateRecouvrement = CDate(ZoneTexteDateTitre.Text)
                ' The reduction and the receipt are written before the cancellation record itself,
                ' so they already exist when the later add or modify call runs.
                Ajouter_Un_Recouvrement(Reductions)

                ' DateSizer receives the typed text as it stands, while the recouvrement above
                ' received it converted to a Date.
                RecetteHort.DateSizer = ZoneTexteDateTitre.Text
                ' Gestion is the current calendar year taken from the system clock, not the year
                ' of the typed date.
                RecetteHort.Gestion = CStr(Year(Date.Today))
                RecetteHort.Identification = ""
                RecetteHort.ID_Etablissement = EtiquetteID_Etablissement.Text
                ' CInt rounds to the nearest integer, with halves going to the even number, so an
                ' excess of 500.5 is stored as 500 and 501.5 as 502; the recouvrement above keeps
                ' the full Double.
                RecetteHort.Montant = CInt(Differance_Montant)
                RecetteHort.Recette = "Reduction Titre de perception emis"
                RecetteHort.ID_Rubrique = "00001"
                Ajouter_Une_Recette_Hort_Budgetaire(RecetteHort)
            Else

            End If

            ' The record is built from the three typed fields plus two identifier labels; CDbl,
            ' CDate and CInt throw an exception on text they cannot convert.
            Titres_Annulations.Montant = CDbl(ZoneTexteMontant.Text)
            Titres_Annulations.DateTitre = CDate(ZoneTexteDateTitre.Text)
            Titres_Annulations.Numero = CInt(ZoneTexteNumero.Text)
            Titres_Annulations.ID_TitrePerceptionEmis = EtiquetteID_TitrePerceptionEmis.Text
            Titres_Annulations.Identification = EtiquetteIdentification.Text
            ' The mode is tested again from the caption, with the same rule as the colouring:
            ' modify updates the existing record and add creates one, and both paths then dispose
            ' the window so nothing more runs on it.
            If InStr(EtiquetteFenetre.Text, "Modifier",) > 0 Then
                Modifier_Un_Titre_Annulation(Titres_Annulations)
                Me.Dispose()
            Else
                Ajouter_Un_Titre_Annulation(Titres_Annulations)
                Me.Dispose()
            End If
        End If
    End Sub

    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        ' Closes and releases the window without writing anything.
        Me.Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed also releases the window when it is shut through its own close
        ' box rather than through one of the buttons.
        Me.Dispose()
    End Sub

    Private Sub EtiquetteEtiquettedateTitre_Click(sender As Object, e As EventArgs) Handles EtiquetteEtiquettedateTitre.Click

    End Sub
End Class
