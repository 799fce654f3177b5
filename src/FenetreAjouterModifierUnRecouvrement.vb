''' <summary>
''' Lets the user record a recovery against an issued collection title, as a new entry or as a
''' change to an existing one, depending on whether the caption label EtiquetteFenetre contains
''' "Modifier". On load, the revenue-chapter list is filled for the ministry in
''' EtiquetteID_Minister. Choosing a chapter refills the title list for that chapter and
''' establishment, and choosing a title fills the title labels and works out the amount still to
''' recover. Focus and key handlers link the four inputs and the save button into one chain and
''' filter each typed character, while every label TextChanged handler colours labels yellow in edit
''' mode and green-yellow in add mode. The save button runs fourteen checks, shows the last failing
''' one, or otherwise builds a Recouvrement and passes it to the modify or add routine before
''' disposing the window.
''' </summary>
Public Class FenetreAjouterModifierUnRecouvrement

    '    En utilisant ElseIf, les expressions sont évaluées dans l’ordre jusqu’à ce qu’une soit déterminée True. Une fois qu’une Elseif est déterminée True, aucune autre expression n’est évaluée.

    Private Sub ListeZoneTexteChapitresRecettes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.GotFocus

        ' Every GotFocus and LostFocus pair hands over the control, its own caption label and the
        ' one shared EtiquetteExplication label, so all four fields write their hint into the same
        ' place; this hint matches TITRE_CHAMP_CHAPITRE_RECETTE at 459 word for word.
        Affichage_Avec_Curseur(ListeZoneTexteChapitresRecettes, EtiquetteListeZoneTexteChapitresRecettes, "Selectionner le chapitre recette", EtiquetteExplication)

    End Sub
    Private Sub ListeZoneTexteChapitresRecettes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.LostFocus

        Affichage_Sons_Curseur(ListeZoneTexteChapitresRecettes, EtiquetteListeZoneTexteChapitresRecettes, EtiquetteExplication)

    End Sub
    Private Sub ListeZoneTexteChapitresRecettes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyDown

        ' First link of the focus chain: unlike the other fields it passes the form itself plus
        ' only a next control, the title list, since nothing comes before the chapter list.
        Deplacer_Curseur_Fermer_Fenetre(Me, ListeZoneTexteTitresPerceptionsEmis, e.KeyCode)

    End Sub
    Private Sub ListeZoneTexteChapitresRecettes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyPress

        ' Code 8 is backspace and is let through untouched, so the character helper in the Else
        ' branch never sees it and deleting still works; every other key is replaced by whatever
        ' the helper returns.
        If Asc(e.KeyChar) = 8 Then

            'RETOUR ARRIERE

        Else

            ' Assigning e.KeyChar changes the character the list's text box actually receives, so
            ' text typed here goes through the same helper as the title list at 62.
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)

        End If

    End Sub
    Private Sub ListeZoneTexteChapitresRecettes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitresRecettes.KeyUp


    End Sub

    Private Sub ListeZoneTexteTitresPerceptionsEmis_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.GotFocus

        Affichage_Avec_Curseur(ListeZoneTexteTitresPerceptionsEmis, EtiquetteListeZoneTexteTitresPerceptionsEmis, "Selectioner le titre de perception emis", EtiquetteExplication)

    End Sub
    Private Sub ListeZoneTexteTitresPerceptionsEmis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.LostFocus

        Affichage_Sons_Curseur(ListeZoneTexteTitresPerceptionsEmis, EtiquetteListeZoneTexteTitresPerceptionsEmis, EtiquetteExplication)

    End Sub
    Private Sub ListeZoneTexteTitresPerceptionsEmis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.KeyDown

        ' Middle links pass the previous control first and the next second; with 84 and 117 this
        ' gives the order chapters, titles, date, amount, save button, so inserting a field means
        ' changing the calls of both its neighbours.
        Deplacer_Curseur(ListeZoneTexteChapitresRecettes, ZoneTexteDateRecouvrement, e.KeyCode)

    End Sub
    Private Sub ListeZoneTexteTitresPerceptionsEmis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.KeyPress

        If Asc(e.KeyChar) = 8 Then

            'RETOUR ARRIERE

        Else

            e.KeyChar = Majuscule_Caractaire(e.KeyChar)

        End If

    End Sub
    Private Sub ListeZoneTexteTitresPerceptionsEmis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.KeyUp


    End Sub

    Private Sub ZoneTexteDateRecouvrement_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateRecouvrement.GotFocus

        Affichage_Avec_Curseur(ZoneTexteDateRecouvrement, EtiquetteZoneTexteDateRecouvrement, "taper la date de recouvrement", EtiquetteExplication)

    End Sub
    Private Sub ZoneTexteDateRecouvrement_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateRecouvrement.LostFocus

        Affichage_Sons_Curseur(ZoneTexteDateRecouvrement, EtiquetteZoneTexteDateRecouvrement, EtiquetteExplication)

    End Sub
    Private Sub ZoneTexteDateRecouvrement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateRecouvrement.KeyDown

        Deplacer_Curseur(ListeZoneTexteTitresPerceptionsEmis, ZoneTexteMontant, e.KeyCode)

    End Sub
    Private Sub ZoneTexteDateRecouvrement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteDateRecouvrement.KeyPress

        If Asc(e.KeyChar) = 8 Then

            'RETOUR ARRIERE

        Else

            ' Date characters go through Caractaire_Date instead of the upper-case helper; the
            ' resulting text is checked by Texte_date at 424 against the last 90 days.
            e.KeyChar = Caractaire_Date(e.KeyChar)

        End If

    End Sub
    Private Sub ZoneTexteDateRecouvrement_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateRecouvrement.KeyUp


    End Sub

    Private Sub ZoneTexteMontant_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.GotFocus

        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "Taper le montant recouvrer", EtiquetteExplication)

    End Sub
    Private Sub ZoneTexteMontant_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.LostFocus

        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)

    End Sub
    Private Sub ZoneTexteMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown

        Deplacer_Curseur(ZoneTexteDateRecouvrement, BoutonEnregistrer, e.KeyCode)

    End Sub
    Private Sub ZoneTexteMontant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress

        If Asc(e.KeyChar) = 8 Then

            'RETOUR ARRIERE

        Else

            ' Amount characters go through Caractaire_Chifre; the resulting text is checked at 401
            ' against the range 0.01 to the remaining amount.
            e.KeyChar = Caractaire_Chifre(e.KeyChar)

        End If

    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus

        ' The button has no caption label, so the button helpers take only the control, the hint
        ' and EtiquetteExplication.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)

    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus

        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)

    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown

        ' Last link: only a previous control, the amount box, is given, because nothing follows
        ' the button.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)

    End Sub

    Private Sub ZoneTexteMontant_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyUp


    End Sub

    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged

        Dim EMPLACEMENT As Integer

        ' InStr returns the 1-based position of "Modifier" in the caption, or 0 when it is absent
        ' or the caption is empty, so any positive value means edit mode; the same test recurs in
        ' every handler below and at 713 and 780.
        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            ' A change of the recovery identifier recolours every data label at once, together
            ' with the explanation and caption labels; the other TextChanged handlers below
            ' recolour only their own label plus those two.
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

            EtiquetteMontantRecouvrement.BackColor = Color.Yellow
            EtiquetteMontantResteRecouvrement.BackColor = Color.Yellow
            EtiquetteChapitreRecette.BackColor = Color.Yellow
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteTitrePerceptionEmis.BackColor = Color.Yellow
            EtiquetteMontant.BackColor = Color.Yellow
            EtiquetteNumero.BackColor = Color.Yellow
            EtiquettedateTitre.BackColor = Color.Yellow

        Else

            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

            EtiquetteMontantRecouvrement.BackColor = Color.GreenYellow
            EtiquetteMontantResteRecouvrement.BackColor = Color.GreenYellow
            EtiquetteChapitreRecette.BackColor = Color.GreenYellow
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteTitrePerceptionEmis.BackColor = Color.GreenYellow
            EtiquetteMontant.BackColor = Color.GreenYellow
            EtiquetteNumero.BackColor = Color.GreenYellow
            EtiquettedateTitre.BackColor = Color.GreenYellow

        End If

    End Sub
    ''' <summary>
    ''' Wired to both the establishment and ministry identifier labels, and whichever of the two
    ''' raises the event, the label recoloured is EtiquetteID_Etablissement.
    ''' </summary>
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged, EtiquetteID_Minister.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquetteID_TitrePerceptionEmis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteID_TitrePerceptionEmis.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteID_TitrePerceptionEmis.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteID_TitrePerceptionEmis.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub

    Private Sub EtiquetteID_ChapitreRecette_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteID_ChapitreRecette.TextChanged


        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteID_ChapitreRecette.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteID_ChapitreRecette.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquetteNumero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteNumero.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteNumero.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteNumero.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquettedateTitre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquettedateTitre.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquettedateTitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquettedateTitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquetteTitrePerceptionEmis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteTitrePerceptionEmis.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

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
    ''' Wired to the amount, remaining-amount and recovered-amount labels, but only EtiquetteMontant
    ''' is recoloured here, so the other two get their colour only from the handler at 155;
    ''' assignments at 772 to 786 raise this handler several times per title choice.
    ''' </summary>
    Private Sub EtiquetteMontantTP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteMontant.TextChanged, EtiquetteMontantResteRecouvrement.TextChanged, EtiquetteMontantRecouvrement.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteMontant.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteMontant.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteCodification.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else

            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If

    End Sub
    Private Sub EtiquetteChapitreRecette_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteChapitreRecette.TextChanged

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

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
    ''' Every check below runs whatever the earlier ones returned, and a failing check overwrites
    ''' RESULTAT_CONTROLE, so the message finally shown names the last failing check in source
    ''' order; for example, a bad amount together with no chosen chapter reports "Selectionner le
    ''' chapitre recette".
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        Dim VRAI_OU_FAUX As Boolean
        Dim VERIFIER_TOUS_LES_CHAMPS As Boolean = True

        Dim RESULTAT_CONTROLE As String = ""
        Dim VERIFIER_CHAMP_NOMBRE As Boolean
        Dim TITRE_CHAMP As String
        ' The upper bound is the remaining-amount label read with Val, which keeps only the
        ' leading numeric part and gives 0 for text that does not start with a number; Val(0.01)
        ' turns the literal into a string and back, giving 0.01. Example: a remaining 1500 means
        ' the typed amount is checked against 0.01 and 1500.
        Dim MONTANT_MAXIMUM As Double = Val(EtiquetteMontantResteRecouvrement.Text)
        Dim MONTANT_MINIMUM As Double = Val(0.01)

        '''''''''''''''''''''''''''''''

        TITRE_CHAMP = "Taper le montant recouvrer"

        ' Only the Juste member of the result is kept, and no message is appended, so
        ' RESULTAT_CONTROLE equals TITRE_CHAMP exactly and the Case at 676 can match it.
        VERIFIER_CHAMP_NOMBRE = Texte_Chifre(ZoneTexteMontant.Text, MONTANT_MAXIMUM, MONTANT_MINIMUM, True, True).Juste

        If VERIFIER_CHAMP_NOMBRE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP

        ElseIf VERIFIER_CHAMP_NOMBRE = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        '''''''''''''''''''''''''''

        Dim VERIFIER_CHAMP_DATE As Boolean
        Dim PREMIERE_DATE As Date
        Dim DERNIERE_DATE As Date
        Dim TITRE_CHAMP_DATE As String

        TITRE_CHAMP_DATE = "taper la date de recouvrement"

        ' The recovery date window runs from 90 days ago up to today, with today passed first as
        ' the later bound; Date.Today has no time part, so the window is counted in whole calendar
        ' days.
        PREMIERE_DATE = Date.Today

        DERNIERE_DATE = DateAdd(DateInterval.Day, -90, Date.Today)

        ' Texte_date is called twice with the same arguments, once for Message and once for Juste;
        ' since TITRE_CHAMP_DATE itself now holds the combined text, the Case at 680 still matches
        ' RESULTAT_CONTROLE after a failure.
        TITRE_CHAMP_DATE = TITRE_CHAMP_DATE & Texte_date(ZoneTexteDateRecouvrement.Text, PREMIERE_DATE, DERNIERE_DATE, True, True).Message

        VERIFIER_CHAMP_DATE = Texte_date(ZoneTexteDateRecouvrement.Text, PREMIERE_DATE, DERNIERE_DATE, True, True).Juste

        If VERIFIER_CHAMP_DATE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_DATE

        ElseIf VERIFIER_CHAMP_DATE = VERIFIER_TOUS_LES_CHAMPS Then


        End If

        '''''''''''''''''''

        Dim VERIFIER_CHAMP_TITRES_PERCEPTIONS_EMIS As Boolean
        Dim TITRE_CHAMP_TITRE_PERCEPTION_EMIS As String

        TITRE_CHAMP_TITRE_PERCEPTION_EMIS = "Selectioner le titre de perception emis"

        ' Both the list's current text and the list itself are passed, and Texte_Liste returns a
        ' plain Boolean rather than a result with Juste; the chapter list at 461 is checked the
        ' same way.
        VERIFIER_CHAMP_TITRES_PERCEPTIONS_EMIS = Texte_Liste(ListeZoneTexteTitresPerceptionsEmis.Text, ListeZoneTexteTitresPerceptionsEmis)

        If VERIFIER_CHAMP_TITRES_PERCEPTIONS_EMIS = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TITRE_PERCEPTION_EMIS

        ElseIf VERIFIER_CHAMP_TITRES_PERCEPTIONS_EMIS = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''''''''''''''''''

        Dim VERIFIER_CHAMP_CHAPITRES_RECETTES As Boolean
        Dim TITRE_CHAMP_CHAPITRE_RECETTE As String

        TITRE_CHAMP_CHAPITRE_RECETTE = "Selectionner le chapitre recette"

        VERIFIER_CHAMP_CHAPITRES_RECETTES = Texte_Liste(ListeZoneTexteChapitresRecettes.Text, ListeZoneTexteChapitresRecettes)

        If VERIFIER_CHAMP_CHAPITRES_RECETTES = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_CHAPITRE_RECETTE

        ElseIf VERIFIER_CHAMP_CHAPITRES_RECETTES = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''''''''''

        Dim VERIFIER_CHAMP_TEXTE As Boolean
        Dim TITRE_CHAMP_TEXTE As String
        ' This limit of 50 is shared by the chapter name here and the title name at 538.
        Dim TAILLE_NAME_CATEGORIE As Int16 = 50

        TITRE_CHAMP_TEXTE = "chapitre recette"

        ' The chapter name and code labels are not typed by the user; they are handed to the
        ' synchronisation and selection calls at 756 and 758 when a chapter is chosen, and are
        ' only read here.
        VERIFIER_CHAMP_TEXTE = Texte_Texte(EtiquetteChapitreRecette.Text, TAILLE_NAME_CATEGORIE)

        If VERIFIER_CHAMP_TEXTE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE

        ElseIf VERIFIER_CHAMP_TEXTE = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''

        Dim VERIFIER_CHAMP_TEXTE_CODE As Boolean
        Dim TITRE_CHAMP_TEXTE_CODE As String
        ' The chapter code label is limited to 10, like the three identifier labels checked
        ' further down.
        Dim TAILLE_CODE_CHAPITRE_RECETTE As Int16 = 10

        TITRE_CHAMP_TEXTE_CODE = "Taper le code chapitre recette"

        VERIFIER_CHAMP_TEXTE_CODE = Texte_Texte(EtiquetteCodification.Text, TAILLE_CODE_CHAPITRE_RECETTE)

        If VERIFIER_CHAMP_TEXTE_CODE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_CODE

        ElseIf VERIFIER_CHAMP_TEXTE_CODE = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''''''''''

        Dim VERIFIER_CHAMP_NOMBRE_MONTANT As Boolean
        Dim TITRE_CHAMP_MONTANT As String
        Dim MONTANT As Double
        Dim MONTANT_CONTRAIRE As Double

        TITRE_CHAMP_MONTANT = "Taper le montant du TP"

        ' MONTANT is read from the title amount label, which 772 has already reduced; it is passed
        ' as both the upper and the lower bound, so the label's text is checked against its own
        ' value.
        MONTANT = Val(EtiquetteMontant.Text)

        MONTANT_CONTRAIRE = Val(EtiquetteMontant.Text)

        VERIFIER_CHAMP_NOMBRE_MONTANT = Texte_Chifre(EtiquetteMontant.Text, MONTANT, MONTANT, True, True).Juste

        If VERIFIER_CHAMP_NOMBRE_MONTANT = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_MONTANT

        ElseIf VERIFIER_CHAMP_NOMBRE_MONTANT = VERIFIER_TOUS_LES_CHAMPS Then


        End If

        ''''''''''''

        Dim VERIFIER_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS As Boolean
        Dim TITRE_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS As String

        TITRE_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS = "taper la nomination de titre de perception emis"

        VERIFIER_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS = Texte_Texte(EtiquetteTitrePerceptionEmis.Text, TAILLE_NAME_CATEGORIE)

        If VERIFIER_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS

        ElseIf VERIFIER_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''''''''''''''''

        Dim VERIFIER_CHAMP_DATE_TITRE As Boolean
        Dim PREMIERE_DATE_TITRE As Date
        Dim DERNIERE_DATE_TITRE As Date
        Dim TITRE_CHAMP_DATE_TITRE As String

        TITRE_CHAMP_DATE_TITRE = "taper la date du titre"

        ' The title date may lie anywhere up to 90 days after today, with no lower limit, so an
        ' older title can still be recovered. As above, the later bound is passed first.
        DERNIERE_DATE_TITRE = DateAdd(DateInterval.Day, 90, Date.Today)

        ' Date.MinValue as the earlier bound leaves the title date effectively open toward the
        ' past.
        PREMIERE_DATE_TITRE = Date.MinValue

        ' Like the recovery date, the message is appended to the title, but no Case at 674 names
        ' this field, so a failure here shows the message without moving focus.
        TITRE_CHAMP_DATE_TITRE = TITRE_CHAMP_DATE_TITRE & Texte_date(EtiquettedateTitre.Text, DERNIERE_DATE_TITRE, PREMIERE_DATE_TITRE, True, True).Message

        VERIFIER_CHAMP_DATE_TITRE = Texte_date(EtiquettedateTitre.Text, DERNIERE_DATE_TITRE, PREMIERE_DATE_TITRE, True, True).Juste

        If VERIFIER_CHAMP_DATE_TITRE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_DATE_TITRE

        ElseIf VERIFIER_CHAMP_DATE_TITRE = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        '''''''''''

        Dim VERIFIER_CHAMP_NUMERO As Boolean
        Dim TITRE_CHAMP_NUMERO As String

        TITRE_CHAMP_NUMERO = "Taper le numero du titre"

        ' Texte_Numero receives only the text; no length or range limit is passed for the title
        ' number.
        VERIFIER_CHAMP_NUMERO = Texte_Numero(EtiquetteNumero.Text)

        If VERIFIER_CHAMP_NUMERO = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_NUMERO

        ElseIf VERIFIER_CHAMP_NUMERO = VERIFIER_TOUS_LES_CHAMPS Then


        End If

        ''''''''''

        Dim VERIFIER_CHAMP_TEXTE_ID_CHAPITRE_RECETTE As Boolean
        Dim TITRE_CHAMP_TEXTE_ID_CHAPITRE_RECETTE As String
        Dim TAILLE_ID_CHAPITRE_RECETTE As Int16 = 10

        TITRE_CHAMP_TEXTE_ID_CHAPITRE_RECETTE = "Identificateur chapitre auto. importer"

        ' The chapter identifier label is checked here but is not copied into the Recouvrement
        ' built at 705.
        VERIFIER_CHAMP_TEXTE_ID_CHAPITRE_RECETTE = Texte_Texte(EtiquetteID_ChapitreRecette.Text, TAILLE_ID_CHAPITRE_RECETTE)

        If VERIFIER_CHAMP_TEXTE_ID_CHAPITRE_RECETTE = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_ID_CHAPITRE_RECETTE

        ElseIf VERIFIER_CHAMP_TEXTE_ID_CHAPITRE_RECETTE = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''''''

        Dim VERIFIER_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS As Boolean
        Dim TITRE_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS As String
        Dim TAILLE_ID_TITRE_PERCEPTION_EMIS As Int16 = 10

        TITRE_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS = "Identificateur Titre de perception emis auto. importer"

        VERIFIER_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS = Texte_Texte(EtiquetteID_TitrePerceptionEmis.Text, TAILLE_ID_TITRE_PERCEPTION_EMIS)

        If VERIFIER_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS

        ElseIf VERIFIER_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''

        Dim VERIFIER_CHAMP_TEXTE_ID_ETABLISSEMENT As Boolean
        Dim TITRE_CHAMP_TEXTE_ID_ETABLISSEMENT As String
        Dim TAILLE_ID_ETABLISSEMENT As Int16 = 10

        TITRE_CHAMP_TEXTE_ID_ETABLISSEMENT = "Identificateur etablissement auto. importer par le system"

        VERIFIER_CHAMP_TEXTE_ID_ETABLISSEMENT = Texte_Texte(EtiquetteID_Etablissement.Text, TAILLE_ID_ETABLISSEMENT)

        If VERIFIER_CHAMP_TEXTE_ID_ETABLISSEMENT = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_ID_ETABLISSEMENT

        ElseIf VERIFIER_CHAMP_TEXTE_ID_ETABLISSEMENT = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        ''''''''''

        Dim VERIFIER_CHAMP_TEXTE_ID_RECOUVREMENT As Boolean
        Dim TITRE_CHAMP_TEXTE_ID_RECOUVREMENT As String
        Dim TAILLE_ID_RECOUVREMENT As Int16 = 10

        TITRE_CHAMP_TEXTE_ID_RECOUVREMENT = "Identificateur recouvrement calculer par le system"

        ' The recovery identifier is checked in both add and edit modes, since no test of the
        ' caption comes before it, so EtiquetteIdentification must hold text accepted with a limit
        ' of 10 even for a new entry.
        VERIFIER_CHAMP_TEXTE_ID_RECOUVREMENT = Texte_Texte(EtiquetteIdentification.Text, TAILLE_ID_RECOUVREMENT)

        If VERIFIER_CHAMP_TEXTE_ID_RECOUVREMENT = False Then

            RESULTAT_CONTROLE = TITRE_CHAMP_TEXTE_ID_RECOUVREMENT

        ElseIf VERIFIER_CHAMP_TEXTE_ID_RECOUVREMENT = VERIFIER_TOUS_LES_CHAMPS Then

        End If

        '''''''''''''''

        VRAI_OU_FAUX = VERIFIER_CHAMP_TEXTE_ID_RECOUVREMENT And VERIFIER_CHAMP_TEXTE_ID_ETABLISSEMENT And VERIFIER_CHAMP_TEXTE_ID_TITRE_PERCEPTION_EMIS _
       And VERIFIER_CHAMP_CHAPITRES_RECETTES And VERIFIER_CHAMP_TITRES_PERCEPTIONS_EMIS And VERIFIER_CHAMP_DATE And VERIFIER_CHAMP_NOMBRE _
       And VERIFIER_CHAMP_TEXTE_ID_CHAPITRE_RECETTE And VERIFIER_CHAMP_NUMERO And VERIFIER_CHAMP_DATE_TITRE And VERIFIER_CHAMP_NOMBRE_MONTANT _
       And VERIFIER_CHAMP_TEXTE_CODE And VERIFIER_CHAMP_TEXTE And VERIFIER_CHAMP_TEXTE_TITRE_PERCEPTION_EMIS

        ' VRAI_OU_FAUX is the And of all fourteen flags, and any single False blocks saving; VB's
        ' And evaluates every operand, which here just reads Booleans computed above.
        If VRAI_OU_FAUX = False Then

            ' Only the four user-editable fields have a Case that moves focus to them; failures in
            ' the label checks fall to Case Else, which leaves focus where it is but still shows
            ' the message.
            Select Case RESULTAT_CONTROLE

                Case TITRE_CHAMP

                    ZoneTexteMontant.Focus()

                Case TITRE_CHAMP_DATE

                    ZoneTexteDateRecouvrement.Focus()

                Case TITRE_CHAMP_TITRE_PERCEPTION_EMIS

                    ListeZoneTexteTitresPerceptionsEmis.Focus()

                Case TITRE_CHAMP_CHAPITRE_RECETTE

                    ListeZoneTexteChapitresRecettes.Focus()

                Case Else


            End Select

            ' The message is the stored field title, with Texte_date's message appended for the
            ' two date checks; Exit Sub leaves the window open and nothing is saved.
            MsgBox(RESULTAT_CONTROLE)

            Exit Sub

        End If

        Dim EMPLACEMENT As Integer

        ' Five members are filled from the form: amount, recovery date, title identifier,
        ' establishment identifier and recovery identifier; the text values are assigned directly,
        ' so any conversion depends on the member types.
        Dim Recouvrement As Recouvrement

        Recouvrement.Montant = ZoneTexteMontant.Text
        Recouvrement.DateRecouvrement = ZoneTexteDateRecouvrement.Text
        Recouvrement.ID_TitrePerceptionEmis = EtiquetteID_TitrePerceptionEmis.Text
        Recouvrement.ID_Etablissement = EtiquetteID_Etablissement.Text
        Recouvrement.Identification = EtiquetteIdentification.Text

        ' The same "Modifier" test used for colouring decides whether the record goes to
        ' Modifier_Un_Recouvrement or Ajouter_Un_Recouvrement.
        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            ' Both branches dispose the window right after the call returns, so it closes once the
            ' record has been passed on.
            Modifier_Un_Recouvrement(Recouvrement)

            Me.Dispose()

        Else

            Ajouter_Un_Recouvrement(Recouvrement)

            Me.Dispose()

        End If

    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click

        ' Cancel disposes the window without building or passing any Recouvrement.
        Me.Dispose()

    End Sub
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Closing through the window frame disposes it too, the same way the two buttons do.
        Me.Dispose()

    End Sub

    Private Sub FenetreAjouterModifierUnRecouvrement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim CHAINE_SQL As String

        ' EtiquetteID_Minister must already hold the ministry identifier when Load runs, because
        ' the query is built from it here; single quotes are doubled so the value stays inside the
        ' SQL literal, and Like with no wildcard added here compares against the identifier as
        ' given.
        CHAINE_SQL = "Select * From Chapitres_Recettes where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"

        ' The identifier list and the visible name list are filled from the same query, and 756
        ' later reads both of them together with the two chapter labels.
        Filtere_TABLEAU_Chapitres_Recettes_Sur_Liste_Zone_Texte(ListeZoneTexteID_ChapitresRecettes, ListeZoneTexteChapitresRecettes, CHAINE_SQL)

    End Sub

    Private Sub ListeZoneTexteChapitresRecettes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitresRecettes.SelectedIndexChanged

        Dim CHAINE_SQL1 As String

        ' Runs first because the two statements after it read EtiquetteID_ChapitreRecette, which
        ' is handed to it here along with both chapter lists.
        Synchroniser_Listes_Zone_de_Texte_Chapitres_Recettes(ListeZoneTexteID_ChapitresRecettes, ListeZoneTexteChapitresRecettes, EtiquetteID_ChapitreRecette, EtiquetteChapitreRecette)

        Selection_Un_Chapitre_Recette_Mixte(EtiquetteID_ChapitreRecette.Text, Me)

        ' Titles are narrowed to both the establishment and the chapter just chosen, so each
        ' chapter change refills the title list; quotes are doubled as at 746.
        CHAINE_SQL1 = "Select * From Titres_Perceptions_Emis Where ID_etablissement Like '" & Replace(EtiquetteID_Etablissement.Text, "'", "''") & "' And ID_ChapitreRecette Like '" & Replace(EtiquetteID_ChapitreRecette.Text, "'", "''") & "'"

        Filtere_TABLEAU_Titres_Perceptions_Emis_Sur_Liste_Zone_Texte(ListeZoneTexteID_TitresPerceptionsEmis, ListeZoneTexteTitresPerceptionsEmis, CHAINE_SQL1)

    End Sub

    Private Sub ListeZoneTexteTitresPerceptionsEmis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteTitresPerceptionsEmis.SelectedIndexChanged

        ' As at 756, this comes first because every statement below reads
        ' EtiquetteID_TitrePerceptionEmis and the amount label that are passed to it or to the
        ' selection call after it.
        Synchroniser_Listes_Zone_de_Texte_Titres_Perceptions_Emis(ListeZoneTexteID_TitresPerceptionsEmis, ListeZoneTexteTitresPerceptionsEmis, EtiquetteID_TitrePerceptionEmis, EtiquetteTitrePerceptionEmis)

        Selection_Un_Titre_Perception_Emis_Mixte(EtiquetteID_TitrePerceptionEmis.Text, Me)

        ' Subtracting a number from the label text relies on VB's implicit string-to-number
        ' conversion, and Chaine_Montant turns the result back into text. Example: a title of 1000
        ' with a reduction of 200 gives 800 here.
        EtiquetteMontant.Text = Chaine_Montant(EtiquetteMontant.Text - Reduction_Titre_Perception_Emis(EtiquetteID_TitrePerceptionEmis.Text))

        EtiquetteMontantRecouvrement.Text = Chaine_Montant(Recouvrement_Un_Titre_de_Perception_Emis(EtiquetteID_TitrePerceptionEmis.Text))

        ' Remaining equals the reduced amount minus the total already recovered; continuing the
        ' example, 800 minus 300 recovered leaves 500.
        EtiquetteMontantResteRecouvrement.Text = Chaine_Montant(EtiquetteMontant.Text - EtiquetteMontantRecouvrement.Text)

        Dim EMPLACEMENT As Integer

        EMPLACEMENT = InStr(EtiquetteFenetre.Text, "Modifier")

        If EMPLACEMENT > 0 Then

            Charger_Un_Recouvrement(EtiquetteIdentification.Text)

            ' In edit mode Charger_Un_Recouvrement is called first and RecouvrementCharger.Montant
            ' is read after it, then added back to the remaining amount; with the numbers above
            ' and an edited recovery of 100, the remaining becomes 600, which becomes the upper
            ' bound at 394.
            EtiquetteMontantResteRecouvrement.Text = Chaine_Montant(EtiquetteMontantResteRecouvrement.Text + RecouvrementCharger.Montant)

        Else

        End If

    End Sub

    Private Sub EtiquetteIdentification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.Click

    End Sub

End Class
