''' <summary>
''' Collects one budget article in a form and saves it. The editable fields are the section and
''' chapter combo boxes, the type combo, the article name and its code; labels hold the minister,
''' section and chapter data that come from the caller or from list selections. Add versus modify
''' mode is decided only by whether the title label EtiquetteFenetre contains "Modifier", and that
''' same test colours the labels and picks the save routine. Loading fills the section lists for the
''' minister in EtiquetteID_Minister, choosing a section refills the chapter lists, and choosing a
''' chapter fills the chapter labels. Keyboard and focus handlers pass each field, its neighbours
''' and the hint label EtiquetteExplication to shared helpers, while section and chapter sub-forms
''' are prepared and then opened modally.
''' </summary>
Public Class FenetreAjouterModifierUnArticleBudgetaire

#Region "gestion curseur"

#Region "ListeZoneTexteSections"
    Private Sub ListeZoneTexteSections_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteSections.GotFocus
        ' On focus, the combo, its caption label, a hint and the shared EtiquetteExplication label
        ' go to Affichage_Avec_Curseur; this hint is the same text as Message_Champ_ListeSection
        ' in BoutonEnregistrer_Click.
        Affichage_Avec_Curseur(ListeZoneTexteSections, EtiquetteListeZoneTexteSections, "Selectionner la chapitre article", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteSections_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteSections.LostFocus
        ' Pairs with the GotFocus call above, passing the same control and labels but no hint to
        ' Affichage_Sons_Curseur.
        Affichage_Sons_Curseur(ListeZoneTexteSections, EtiquetteListeZoneTexteSections, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteSections_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteSections.KeyDown
        ' First field of the keyboard chain Sections, Chapitres, Type, Article, Codification,
        ' Enregistrer; unlike the other fields it passes the form itself, not a previous field, to
        ' Deplacer_Curseur_Fermer_Fenetre, with ListeZoneTexteChapitres as the next field.
        Deplacer_Curseur_Fermer_Fenetre(Me, ListeZoneTexteChapitres, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteSections_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteSections.KeyPress
        ' Keys.Back is 8, the backspace character code, so a backspace keystroke returns here
        ' unchanged and only other characters reach Majuscule_Caractaire.
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        ' Assigning e.KeyChar replaces the typed character with the value Majuscule_Caractaire
        ' returns, before the control receives it; every KeyPress handler in this form repeats
        ' this backspace test and replacement.
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteSections_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteSections.KeyUp
    End Sub
#End Region

#Region "ListeZoneTexteID_Sections"
    Private Sub ListeZoneTexteID_Sections_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Sections.GotFocus
        ' The section ID list shows the same hint as the section name list, because both describe
        ' one section choice.
        Affichage_Avec_Curseur(ListeZoneTexteID_Sections, EtiquetteListeZoneTexteID_Sections, "Selectionner la chapitre article", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Sections_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Sections.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_Sections, EtiquetteListeZoneTexteID_Sections, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Sections_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Sections.KeyDown
        ' The ID list has no place of its own in the chain: it passes ListeZoneTexteSections as
        ' the field before and ListeZoneTexteChapitres as the field after.
        Deplacer_Curseur(ListeZoneTexteSections, ListeZoneTexteChapitres, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteID_Sections_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Sections.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteID_Sections_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Sections.KeyUp
    End Sub
#End Region

#Region "ListeZoneTexteChapitres"
    Private Sub ListeZoneTexteChapitres_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitres.GotFocus
        ' This hint equals Message_Champ_ListeChapitre, which the save handler uses when the
        ' chapter name list fails its check.
        Affichage_Avec_Curseur(ListeZoneTexteChapitres, EtiquetteListeZoneTexteChapitres, "taper le nom d'article", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteChapitres_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitres.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteChapitres, EtiquetteListeZoneTexteChapitres, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteChapitres_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitres.KeyDown
        ' Passes ListeZoneTexteSections as the field before and ListeZoneTexteType as the field
        ' after.
        Deplacer_Curseur(ListeZoneTexteSections, ListeZoneTexteType, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteChapitres_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteChapitres.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteChapitres_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteChapitres.KeyUp
    End Sub
#End Region

#Region "ListeZoneTexteID_Chapitres"
    Private Sub ListeZoneTexteID_Chapitres_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Chapitres.GotFocus
        ' This hint equals Message_Champ_ListeID_Chapitre, the only chapter message written with
        ' "le" rather than "la", so the Select Case in the save handler can tell it apart from the
        ' section messages.
        Affichage_Avec_Curseur(ListeZoneTexteID_Chapitres, EtiquetteListeZoneTexteID_Chapitres, "Selectionner le chapitre article", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Chapitres_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Chapitres.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_Chapitres, EtiquetteListeZoneTexteID_Chapitres, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Chapitres_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Chapitres.KeyDown
        ' Like the section ID list, it takes the chapter name list's place in the chain, passing
        ' ListeZoneTexteChapitres as the field before and ListeZoneTexteType as the field after.
        Deplacer_Curseur(ListeZoneTexteChapitres, ListeZoneTexteType, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteID_Chapitres_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Chapitres.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteID_Chapitres_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Chapitres.KeyUp
    End Sub
#End Region

#Region "ListeZoneTexteType"
    Private Sub ListeZoneTexteType_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteType.GotFocus
        ' The hint equals Message_Champ_ListeType in the save handler.
        Affichage_Avec_Curseur(ListeZoneTexteType, EtiquetteListeZoneTexteType, "Selectionner le type de ce article", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteType_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteType.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteType, EtiquetteListeZoneTexteType, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteType_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteType.KeyDown
        ' Passes ListeZoneTexteChapitres as the field before and ZoneTexteArticle as the field
        ' after.
        Deplacer_Curseur(ListeZoneTexteChapitres, ZoneTexteArticle, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteType_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteType.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteType_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteType.KeyUp
    End Sub
#End Region

#Region "ZoneTexteArticle"
    Private Sub ZoneTexteArticle_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteArticle.GotFocus
        ' The hint equals Message_Champ_Article, so the message shown in a failed save reads the
        ' same as this focus hint.
        Affichage_Avec_Curseur(ZoneTexteArticle, EtiquetteZoneTexteArticle, "taper la nomination article", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteArticle_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteArticle.LostFocus
        Affichage_Sons_Curseur(ZoneTexteArticle, EtiquetteZoneTexteArticle, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteArticle_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteArticle.KeyDown
        ' Passes ListeZoneTexteType as the field before and ZoneTexteCodification as the field
        ' after.
        Deplacer_Curseur(ListeZoneTexteType, ZoneTexteCodification, e.KeyCode)
    End Sub
    Private Sub ZoneTexteArticle_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteArticle.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ZoneTexteArticle_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteArticle.KeyUp
    End Sub
#End Region

#Region "ZoneTexteCodification"
    Private Sub ZoneTexteCodification_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.GotFocus
        ' The hint keeps the double space that is also in Message_Champ_Codification, so the two
        ' strings remain identical.
        Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, "taper le code  article", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteCodification_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteCodification.LostFocus
        Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodification, EtiquetteExplication)
    End Sub

#Region "Boutton"
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The button takes the button helper, which receives no caption label; its hint asks the
        ' user to check the fields and press Enter.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The button ends the chain and has no next field, so only ZoneTexteCodification, the
        ' field before it, goes to Deplacer_Curseur_Echap.
        Deplacer_Curseur_Echap(ZoneTexteCodification, e.KeyCode)
    End Sub

#End Region

    Private Sub ZoneTexteCodification_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyDown
        ' Passes ZoneTexteArticle as the field before and BoutonEnregistrer as the field after,
        ' which leads into the end of the keyboard chain.
        Deplacer_Curseur(ZoneTexteArticle, BoutonEnregistrer, e.KeyCode)
    End Sub

    Private Sub ZoneTexteCodification_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then Exit Sub

        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ZoneTexteCodification_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteCodification.KeyUp
    End Sub
#End Region

#End Region

#Region "Variable Etiquette"
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        ' InStr returns the 1-based position of "Modifier" in the title, or 0 when the word is
        ' absent. A title such as "Modifier un article" gives n = 1 and yellow; a title without
        ' the word gives 0 and GreenYellow.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            ' The hint label and the title label are recoloured along with the changed label, so
            ' whichever label changed last sets the colour of those two shared labels.
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteID_Minister_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Minister.TextChanged
        ' Applies the same mode test and colours to the minister ID label, whose text comes from
        ' the caller or from the selection helpers.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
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
        ' The minister name label follows the same yellow or GreenYellow rule.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

#Region "Variable Section"
    Private Sub EtiquetteID_Section_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Section.TextChanged
        ' Section labels recolour here whenever the section synchronisation or
        ' Selection_Une_Section_Mixte changes their text.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteID_Section.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Section.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteCodificationSection_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodificationSection.TextChanged
        ' Applies the same mode test, and recolours the shared labels as well.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteCodificationSection.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodificationSection.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteSection_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteSection.TextChanged
        ' Applies the same rule to the section name label.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteSection.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteSection.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
#End Region

#Region "Variable Chaptire"
    Private Sub EtiquetteID_Chapitre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Chapitre.TextChanged
        ' Chapter labels recolour here whenever the chapter synchronisation or
        ' Selection_Un_Chapitre_Mixte writes them.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteID_Chapitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Chapitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteCodificationChapitre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodificationChapitre.TextChanged
        ' Applies the same mode test to the chapter code label.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteCodificationChapitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodificationChapitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteChapitre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteChapitre.TextChanged
        ' Applies the same mode test to the chapter name label.
        Dim n As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If n > 0 Then
            EtiquetteChapitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteChapitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

#End Region


#End Region

#Region "Enregistrement/Modification Article_Budgetaire"
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        ' Affichage keeps the message of a failing field. Avec_Erreur stays True throughout, so
        ' each ElseIf below runs only after a passing check and leaves its flag True.
        Dim Affichage As String, Avec_Erreur As Boolean = True

        Affichage = ""


        Dim Champ_Codification_Validite As Boolean
        Dim Message_Champ_Codification As String = "taper le code  article"
        ' Checks run in a fixed order and each failure overwrites Affichage, so the message shown
        ' is the one from the last failing check. For example, if the code and article checks both
        ' fail, Affichage ends as the article message and focus goes to ZoneTexteArticle.
        ' Texte_Texte gets 10 here and for the other code and identifier checks, and 50 for the
        ' article, chapter, section and minister names.
        Champ_Codification_Validite = Texte_Texte(ZoneTexteCodification.Text, 10)
        If Champ_Codification_Validite = False Then
            Champ_Codification_Validite = False : Affichage = Message_Champ_Codification
        ElseIf Champ_Codification_Validite = Avec_Erreur Then
            Champ_Codification_Validite = True
        End If


        Dim Champ_Article_Validite As Boolean
        Dim Message_Champ_Article As String = "taper la nomination article"

        Champ_Article_Validite = Texte_Texte(ZoneTexteArticle.Text, 50)

        If Champ_Article_Validite = False Then
            Champ_Article_Validite = False : Affichage = Message_Champ_Article
        ElseIf Champ_Article_Validite = Avec_Erreur Then
            Champ_Article_Validite = True
        End If


        Dim Champ_ListeType_Validite As Boolean
        Dim Message_Champ_ListeType As String = "Selectionner le type de ce article"

        ' Texte_Liste receives both the combo's text and the combo itself, and the four list
        ' checks use the same call shape.
        Champ_ListeType_Validite = Texte_Liste(ListeZoneTexteType.Text, ListeZoneTexteType)
        If Champ_ListeType_Validite = False Then
            Champ_ListeType_Validite = False : Affichage = Message_Champ_ListeType
        ElseIf Champ_ListeType_Validite = Avec_Erreur Then
            Champ_ListeType_Validite = True
        End If


        Dim Champ_ListeID_Chapitre_Validite As Boolean
        Dim Message_Champ_ListeID_Chapitre As String = "Selectionner le chapitre article"

        Champ_ListeID_Chapitre_Validite = Texte_Liste(ListeZoneTexteID_Chapitres.Text, ListeZoneTexteID_Chapitres)
        If Champ_ListeID_Chapitre_Validite = False Then
            Champ_ListeID_Chapitre_Validite = False : Affichage = Message_Champ_ListeID_Chapitre
        ElseIf Champ_ListeID_Chapitre_Validite = Avec_Erreur Then
            Champ_ListeID_Chapitre_Validite = True
        End If

        Dim Champ_ListeChapitre_Validite As Boolean
        Dim Message_Champ_ListeChapitre As String = "taper le nom d'article"

        Champ_ListeChapitre_Validite = Texte_Liste(ListeZoneTexteChapitres.Text, ListeZoneTexteChapitres)
        If Champ_ListeChapitre_Validite = False Then
            Champ_ListeChapitre_Validite = False : Affichage = Message_Champ_ListeChapitre
        ElseIf Champ_ListeChapitre_Validite = Avec_Erreur Then
            Champ_ListeChapitre_Validite = True
        End If

        Dim Champ_ListeID_Section_Validite As Boolean
        ' This is the same text as Message_Champ_ListeSection and Message_Champ_Chapitre. The
        ' Select Case below takes the first equal Case, so a failure of any of the three moves
        ' focus to ListeZoneTexteID_Sections.
        Dim Message_Champ_ListeID_Section As String = "Selectionner la chapitre article"

        Champ_ListeID_Section_Validite = Texte_Liste(ListeZoneTexteID_Sections.Text, ListeZoneTexteID_Sections)
        If Champ_ListeID_Section_Validite = False Then
            Champ_ListeID_Section_Validite = False : Affichage = Message_Champ_ListeID_Section
        ElseIf Champ_ListeID_Section_Validite = Avec_Erreur Then
            Champ_ListeID_Section_Validite = True
        End If

        Dim Champ_ListeSectionr_Validite As Boolean
        Dim Message_Champ_ListeSection As String = "Selectionner la chapitre article"

        Champ_ListeSectionr_Validite = Texte_Liste(ListeZoneTexteSections.Text, ListeZoneTexteSections)
        If Champ_ListeSectionr_Validite = False Then
            Champ_ListeSectionr_Validite = False : Affichage = Message_Champ_ListeSection
        ElseIf Champ_ListeSectionr_Validite = Avec_Erreur Then
            Champ_ListeSectionr_Validite = True
        End If

        Dim Champ_Chapitre_Validite As Boolean
        Dim Message_Champ_Chapitre As String = "Selectionner la chapitre article"

        ' From here the checks read labels filled by list selection or by the caller, not typed
        ' fields. Apart from this shared section text, their messages have no Case below and lead
        ' only to the MsgBox.
        Champ_Chapitre_Validite = Texte_Texte(EtiquetteChapitre.Text, 50)

        If Champ_Chapitre_Validite = False Then
            Champ_Chapitre_Validite = False : Affichage = Message_Champ_Chapitre
        ElseIf Champ_Chapitre_Validite = Avec_Erreur Then
            Champ_Chapitre_Validite = True
        End If

        Dim Champ_CodificationChapitre_Validite As Boolean
        Dim Message_Champ_CodificationChapitre As String = "taper le code de article"

        Champ_CodificationChapitre_Validite = Texte_Texte(EtiquetteCodificationChapitre.Text, 10)

        If Champ_CodificationChapitre_Validite = False Then
            Champ_CodificationChapitre_Validite = False : Affichage = Message_Champ_CodificationChapitre
        ElseIf Champ_CodificationChapitre_Validite = Avec_Erreur Then
            Champ_CodificationChapitre_Validite = True
        End If

        Dim Champ_ID_Chapitre_Validite As Boolean
        Dim Message_Champ_ID_Chapitre As String = "Identificateur Auto. importer par system"

        ' The chapter ID label is filled by Synchroniser_Listes_Zone_de_Texte_Chapitres when a
        ' chapter is chosen.
        Champ_ID_Chapitre_Validite = Texte_Texte(EtiquetteID_Chapitre.Text, 10)

        If Champ_ID_Chapitre_Validite = False Then
            Champ_ID_Chapitre_Validite = False : Affichage = Message_Champ_ID_Chapitre
        ElseIf Champ_ID_Chapitre_Validite = Avec_Erreur Then
            Champ_ID_Chapitre_Validite = True
        End If

        Dim Champ_Section_Validite As Boolean
        Dim Message_Champ_Section As String = "Selectionner la section article"

        Champ_Section_Validite = Texte_Texte(EtiquetteSection.Text, 50)

        If Champ_Section_Validite = False Then
            Champ_Section_Validite = False : Affichage = Message_Champ_Section
        ElseIf Champ_Section_Validite = Avec_Erreur Then
            Champ_Section_Validite = True
        End If

        Dim Champ_CodificationSection_Validite As Boolean
        Dim Message_Champ_CodificationSection As String = "taper le code section"

        Champ_CodificationSection_Validite = Texte_Texte(EtiquetteCodificationSection.Text, 10)

        If Champ_CodificationSection_Validite = False Then
            Champ_CodificationSection_Validite = False : Affichage = Message_Champ_CodificationSection
        ElseIf Champ_CodificationSection_Validite = Avec_Erreur Then
            Champ_CodificationSection_Validite = True
        End If

        Dim Champ_ID_Section_Validite As Boolean
        Dim Message_Champ_ID_Section As String = "Selectionner la section d'article"

        Champ_ID_Section_Validite = Texte_Texte(EtiquetteID_Section.Text, 10)

        If Champ_ID_Section_Validite = False Then
            Champ_ID_Section_Validite = False : Affichage = Message_Champ_ID_Section
        ElseIf Champ_ID_Section_Validite = Avec_Erreur Then
            Champ_ID_Section_Validite = True
        End If

        Dim Champ_Minister_Validite As Boolean
        Dim Message_Champ_Minister As String = "Selectionner le minister"

        Champ_Minister_Validite = Texte_Texte(EtiquetteMinister.Text, 50)

        If Champ_Minister_Validite = False Then
            Champ_Minister_Validite = False : Affichage = Message_Champ_Minister
        ElseIf Champ_Minister_Validite = Avec_Erreur Then
            Champ_Minister_Validite = True
        End If

        Dim Champ_ID_Minister_Validite As Boolean
        Dim Message_Champ_ID_Minister As String = "Identificateur minister auto importer"

        ' The minister ID is also the value Load used to filter the sections.
        Champ_ID_Minister_Validite = Texte_Texte(EtiquetteID_Minister.Text, 10)

        If Champ_ID_Minister_Validite = False Then
            Champ_ID_Minister_Validite = False : Affichage = Message_Champ_ID_Minister
        ElseIf Champ_ID_Minister_Validite = Avec_Erreur Then
            Champ_ID_Minister_Validite = True
        End If

        Dim Champ_Identification_Validite As Boolean
        Dim Message_Champ_Identification As String = "Identificateur Auto. claculer par system"

        ' Identification is checked last, so when it fails its message replaces any earlier one.
        Champ_Identification_Validite = Texte_Texte(EtiquetteIdentification.Text, 10)

        If Champ_Identification_Validite = False Then
            Champ_Identification_Validite = False : Affichage = Message_Champ_Identification
        ElseIf Champ_Identification_Validite = Avec_Erreur Then
            Champ_Identification_Validite = True
        End If

        Dim Valider As Boolean
        ' All 16 flags are combined with And, which does not short-circuit. Every check above has
        ' already run in any case, and a single False rejects the save.
        Valider = Champ_Identification_Validite And Champ_ID_Minister_Validite And Champ_Minister_Validite And Champ_ID_Section_Validite And Champ_ListeSectionr_Validite And Champ_ListeID_Section_Validite And Champ_CodificationSection_Validite And Champ_Section_Validite And Champ_ID_Chapitre_Validite And Champ_CodificationChapitre_Validite And Champ_ListeChapitre_Validite And Champ_ListeID_Chapitre_Validite And Champ_Chapitre_Validite And Champ_ListeType_Validite And Champ_Article_Validite And Champ_Codification_Validite
        If Valider = False Then
            ' Focus moves only when Affichage equals one of these Case values; any other message
            ' falls to Case Else and leaves focus where it was.
            Select Case Affichage
                Case Message_Champ_Codification : ZoneTexteCodification.Focus()
                Case Message_Champ_Article : ZoneTexteArticle.Focus()
                Case Message_Champ_ListeType : ListeZoneTexteType.Focus()
                Case Message_Champ_ListeID_Chapitre : ListeZoneTexteID_Chapitres.Focus()
                Case Message_Champ_ListeChapitre : ListeZoneTexteChapitres.Focus()

                Case Message_Champ_ListeID_Section : ListeZoneTexteID_Sections.Focus()
                Case Message_Champ_ListeSection : ListeZoneTexteSections.Focus()
                Case Else

            End Select
            ' The message appears after focus has moved, and the form stays open for correction.
            MsgBox(Affichage)
        Else
            ' Fields are assigned directly on the declared variable. The code, name and type come
            ' from editable controls and the four identifiers from labels; the section and chapter
            ' names and codes are validated above but not copied.
            Dim NouvelleArticle As ArticleBudgetaire

            NouvelleArticle.Codification = ZoneTexteCodification.Text
            NouvelleArticle.Article = ZoneTexteArticle.Text
            NouvelleArticle.Type = ListeZoneTexteType.Text
            NouvelleArticle.ID_Chapitre = EtiquetteID_Chapitre.Text
            NouvelleArticle.ID_Section = EtiquetteID_Section.Text
            NouvelleArticle.ID_Minister = EtiquetteID_Minister.Text
            NouvelleArticle.Identification = EtiquetteIdentification.Text

            ' Uses the same "Modifier" test as the label colouring: a title containing the word
            ' sends the record to Modifier_Un_Article_Budgetaire, and any other title sends it to
            ' Ajouter_Un_Article_Budgetaire.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Un_Article_Budgetaire(NouvelleArticle)
                ' Nothing from either call is read before the form is disposed, so the window
                ' closes once the record has been handed over.
                Me.Dispose()
            Else
                Ajouter_Un_Article_Budgetaire(NouvelleArticle)
                Me.Dispose()
            End If

        End If
    End Sub
#End Region

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancelling disposes the form without validating or saving anything.
        Me.Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window by any other means also disposes it, the same as the two buttons
        ' above.
        Me.Dispose()
    End Sub

    Private Sub BoutonAjouterUneSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAjouterUneSection.Click
        ' The default instance of the section form is set up before it opens: a title without
        ' "Modifier", the identification label set to "00000", and the current minister ID passed
        ' to Selection_Un_Minister_Mixte.
        FenetreAjouterModifierUneSection.EtiquetteFenetre.Text = "Ajouter une nouvelle section"
        FenetreAjouterModifierUneSection.EtiquetteIdentification.Text = "00000"
        Selection_Un_Minister_Mixte(EtiquetteID_Minister.Text, FenetreAjouterModifierUneSection)

        ' ShowDialog blocks this form until the section form closes.
        FenetreAjouterModifierUneSection.ShowDialog()
    End Sub

    Private Sub BoutonModifierSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonModifierSection.Click
        ' The title is set before loading, so it stays "Modifier une section" even when
        ' Charger_Une_Section_A_Modifier returns False and no dialog opens.
        FenetreAjouterModifierUneSection.EtiquetteFenetre.Text = "Modifier une section"

        If Charger_Une_Section_A_Modifier(EtiquetteID_Section.Text, FenetreAjouterModifierUneSection) Then
            Selection_Un_Minister_Mixte(EtiquetteID_Minister.Text, FenetreAjouterModifierUneSection)

            FenetreAjouterModifierUneSection.ShowDialog()
        End If
    End Sub

    Private Sub FenetreAjouterModifierUnArticleBudgetaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim condition As String
        ' Runs on load, so EtiquetteID_Minister must already hold the minister ID when the form is
        ' shown. Single quotes are doubled, so an ID A'1 becomes 'A''1' inside the literal; only
        ' quotes are changed, and without % or _ in the ID, Like compares as equality.
        condition = "Select * From Sections where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"
        ' One query fills the section ID list and the section name list together.
        Filtere_TABLEAU_Sections_Sur_Liste_Zone_Texte(ListeZoneTexteID_Sections, ListeZoneTexteSections, condition)
    End Sub

    Private Sub ListeZoneTexteSections_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteSections.SelectedIndexChanged
        ' Order matters: Initialisation_Un_Chapitre_Selectionner runs first, then the sync writes
        ' the chosen section ID and name into the labels, and only after that are those labels
        ' read.
        Initialisation_Un_Chapitre_Selectionner(Me)
        Synchroniser_Listes_Zone_de_Texte_Sections(ListeZoneTexteID_Sections, ListeZoneTexteSections, EtiquetteID_Section, EtiquetteSection)
        Selection_Une_Section_Mixte(EtiquetteID_Section.Text, Me)
        Dim condition As String
        ' The chapter query reads EtiquetteID_Section after the sync above; moving it earlier
        ' would filter on the previously chosen section.
        condition = "Select * From Chapitres Where ID_Section Like '" & Replace(EtiquetteID_Section.Text, "'", "''") & "'"
        Filtere_TABLEAU_Chapitres_Sur_Liste_Zone_Texte(ListeZoneTexteID_Chapitres, ListeZoneTexteChapitres, condition)
    End Sub

    Private Sub ListeZoneTexteChapitres_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteChapitres.SelectedIndexChanged
        ' The sync runs first so that Selection_Un_Chapitre_Mixte receives the newly chosen
        ' chapter ID rather than the previous one.
        Synchroniser_Listes_Zone_de_Texte_Chapitres(ListeZoneTexteID_Chapitres, ListeZoneTexteChapitres, EtiquetteID_Chapitre, EtiquetteChapitre)
        Selection_Un_Chapitre_Mixte(EtiquetteID_Chapitre.Text, Me)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAjouterChapitre.Click
        FenetreAjouterModifierUnChapitre.EtiquetteFenetre.Text = "Ajouter un chapitre"
        ' SectionCharger is read only after Charger_Une_Section has returned True for the current
        ' section ID. The literal "xxxx" goes to Charger_Un_Chapitre_A_Modifier as the chapter ID,
        ' and its result is not checked.
        If Charger_Une_Section(EtiquetteID_Section.Text) Then
            Charger_Un_Chapitre_A_Modifier("xxxx", FenetreAjouterModifierUnChapitre)
            ' The section's minister and identification are copied into the chapter form's labels
            ' before it opens modally.
            FenetreAjouterModifierUnChapitre.EtiquetteID_Minister.Text = SectionCharger.ID_Minister
            FenetreAjouterModifierUnChapitre.EtiquetteID_Section.Text = SectionCharger.Identification
            FenetreAjouterModifierUnChapitre.ShowDialog()

        Else
            ' When the section cannot be loaded, no dialog opens and the user is asked to choose a
            ' section.
            MsgBox("selectionner une section")
        End If
    End Sub

    Private Sub BoutonModifierChapitre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonModifierChapitre.Click
        FenetreAjouterModifierUnChapitre.EtiquetteFenetre.Text = "Modifier un chapitre"
        ' Both the chapter and its section must load before the dialog opens. Either failure shows
        ' the same message, and the title set above remains.
        If Charger_Un_Chapitre_A_Modifier(EtiquetteID_Chapitre.Text, FenetreAjouterModifierUnChapitre) Then
            If Charger_Une_Section(EtiquetteID_Section.Text) Then
                ' Minister and section IDs come from SectionCharger, not from this form's labels,
                ' once the section has loaded.
                FenetreAjouterModifierUnChapitre.EtiquetteID_Minister.Text = SectionCharger.ID_Minister
                FenetreAjouterModifierUnChapitre.EtiquetteID_Section.Text = SectionCharger.Identification
                FenetreAjouterModifierUnChapitre.ShowDialog()
            Else
                MsgBox("selectionner un chapitre a modifier")
            End If
        Else
            MsgBox("selectionner un chapitre a modifier")
        End If

    End Sub

    Private Sub ListeZoneTexteType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteType.SelectedIndexChanged

    End Sub

End Class
