''' <summary>
''' Form for entering or editing one budget expense line: the user picks a budget article by code or
''' identifier, types an amount and saves. Edit mode versus add mode is decided everywhere by
''' whether EtiquetteFenetre's text contains "Modifier". The TextChanged handlers color labels from
''' that text and the save handler branches on it, so the caller must set the title before filling
''' the labels. Load fills the article lists and a grid of existing detail lines from labels that
''' must already hold the ministry, establishment and AnneGestion. Choosing an article loads the
''' amount already recorded for it. Saving validates every field and stores the difference from that
''' amount, then closes the form (edit) or updates the remaining and entered totals and waits for
''' another line (add).
''' </summary>
Public Class FenetreAjouterModifierUnDetailBudget

    ''' <summary>
    ''' Each field passes itself, its label, a hint text and the shared EtiquetteExplication label
    ''' to Affichage_Avec_Curseur on focus. LostFocus passes the same control and labels, without
    ''' the hint, to Affichage_Sons_Curseur, so GotFocus and LostFocus handlers come in matching
    ''' pairs.
    ''' </summary>
    Private Sub ListeZoneTexteArticles_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteArticles, EtiquetteListeZoneTexteArticles, "Selectionner un article budgetaire", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteArticles_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteArticles, EtiquetteListeZoneTexteArticles, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Unlike the other fields, this list also hands the form itself to
    ''' Deplacer_Curseur_Fermer_Fenetre. ZoneTexteMontant is its next field in the key-driven order:
    ''' article list, amount, save button.
    ''' </summary>
    Private Sub ListeZoneTexteArticles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteArticles.KeyDown
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteArticles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteArticles.KeyPress
        ' Character code 8 is Backspace; it passes through untouched so editing still works. Every
        ' other typed character is replaced by what Majuscule_Caractaire returns for it.
        If Asc(e.KeyChar) = 8 Then Return
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteArticles_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteArticles.KeyUp
    End Sub

    Private Sub ListeZoneTexteID_Articles_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Articles.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteID_Articles, EtiquetteListeZoneTexteID_Articles, "Selectionner un identificateur article budgetaire", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Articles_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Articles.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_Articles, EtiquetteListeZoneTexteID_Articles, EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_Articles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Articles.KeyDown
        ' The identifier list is outside the forward chain: its neighbours are the article list
        ' before it and the amount field after it, the same next field as the article list.
        Deplacer_Curseur(ListeZoneTexteArticles, ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteID_Articles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Articles.KeyPress
        If Asc(e.KeyChar) = 8 Then Return
        e.KeyChar = Majuscule_Caractaire(e.KeyChar)
    End Sub

    Private Sub ListeZoneTexteID_Articles_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Articles.KeyUp
    End Sub

    Private Sub ZoneTexteMontant_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "sizer le montant article budgetaire", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        ' The amount field sits between the article list and the save button in key navigation.
        Deplacer_Curseur(ListeZoneTexteArticles, BoutonEnregistrer, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        ' Backspace passes through here too; other characters are replaced by Caractaire_Chifre's
        ' result, so the amount field filters keystrokes differently from the two lists.
        If Asc(e.KeyChar) = 8 Then Return
        e.KeyChar = Caractaire_Chifre(e.KeyChar)
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The save button uses the button variants of the display helpers, which take no label of
        ' their own, only the shared explanation label.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' The save button only has a way back, to the amount field; saving itself is done by the
        ' Click handler.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontant_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyUp

    End Sub

    ''' <summary>
    ''' The colors reflect the mode at the moment this label's text changes. EtiquetteFenetre must
    ''' be set before the label is filled; changing the title afterwards does not recolor anything.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim t As Integer
        ' InStr gives the 1-based position of "Modifier" in the title label, or 0 if it is absent.
        ' Example: "Modifier un detail" gives 1, so yellow; "Ajouter un detail" gives 0, so
        ' GreenYellow.
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
            EtiquetteMontantBudgetReste.BackColor = Color.Yellow
            EtiquetteMontantBudgetSizer.BackColor = Color.Yellow
            EtiquetteType.BackColor = Color.Yellow
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteAnneGestion.BackColor = Color.Yellow
            EtiquetteArticle.BackColor = Color.Yellow
            EtiquetteAncienMontant.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
            EtiquetteMontantBudgetReste.BackColor = Color.GreenYellow
            EtiquetteMontantBudgetSizer.BackColor = Color.GreenYellow
            EtiquetteType.BackColor = Color.GreenYellow
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteAnneGestion.BackColor = Color.GreenYellow
            EtiquetteArticle.BackColor = Color.GreenYellow
            EtiquetteAncienMontant.BackColor = Color.GreenYellow
        End If

    End Sub

    ''' <summary>
    ''' One handler serves six labels but always recolors EtiquetteID_Budget and the two shared
    ''' labels, whichever label raised the event. EtiquetteID_Minister and EtiquetteID_Etablissement
    ''' are recolored by no handler here.
    ''' </summary>
    Private Sub EtiquetteID_Budget_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Budget.TextChanged, EtiquetteID_Minister.TextChanged, EtiquetteMontantBudgetSizer.TextChanged, EtiquetteMontantBudgetReste.TextChanged, EtiquetteAnneGestion.TextChanged, EtiquetteID_Etablissement.TextChanged
        Dim t As Integer
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
            EtiquetteID_Budget.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Budget.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteID_Section_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Section.TextChanged
        Dim t As Integer
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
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
    ''' Also shared: changes to Codification, AncienMontant or Type recolor only
    ''' EtiquetteID_Chapitre and the shared labels; those three are colored themselves only in
    ''' EtiquetteIdentification_TextChanged.
    ''' </summary>
    Private Sub EtiquetteID_Chapitre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Chapitre.TextChanged, EtiquetteCodification.TextChanged, EtiquetteAncienMontant.TextChanged, EtiquetteType.TextChanged
        Dim t As Integer
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
            EtiquetteID_Chapitre.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Chapitre.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteID_Article_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Article.TextChanged
        Dim t As Integer
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
            EtiquetteID_Article.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Article.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteArticle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteArticle.TextChanged
        Dim t As Integer
        t = InStr(EtiquetteFenetre.Text, "Modifier")
        If t > 0 Then
            EtiquetteArticle.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteArticle.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Validation runs in a fixed order: amount, identifier list, article list, article label, then
    ''' the article, chapter, section, budget and identification labels. Each check overwrites
    ''' Statut, and on failure overwrites Explication. Afterwards Statut reflects only the last
    ''' check, and Explication holds the message of the last field that failed.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Dim j, Statut As Boolean
        Dim Explication As String = ""
        Dim ZoneTexteMontantValue As Boolean
        Dim ZoneTexteMontantMessageErreur As String = "sizer le montant article budgetaire"
        ' Val reads the leading number of the text and gives 0 when there is none; "250.5" gives
        ' 250.5 and "12abc" gives 12. Both bounds get this same value and go to Texte_Chifre
        ' together with the raw text.
        Dim MontantMin As Double = Val(ZoneTexteMontant.Text)
        Dim MontantMax As Double = Val(ZoneTexteMontant.Text)
        Dim ListeZoneTexteID_ArticlesValue As Boolean
        Dim ListeZoneTexteID_ArticlesMessageErreur As String = "Selectionner un identificateur article budgetaire"
        Dim ListeZoneTexteArticlesValue As Boolean
        Dim ListeZoneTexteArticlesMessageErreur As String = "Selectionner un article budgetaire"
        Dim EtiquetteArticleValue As Boolean
        ' This is the same string as the article list's message, so a failing article label falls
        ' into the article list's focus case below.
        Dim EtiquetteArticleMessageErreur As String = "Selectionner un article budgetaire"
        Dim EtiquetteID_ArticleValue As Boolean
        Dim EtiquetteID_ArticleMessageErreur As String = "Identification auto. importer par le system"
        Dim EtiquetteID_ChapitreValue As Boolean
        Dim EtiquetteID_ChapitreMessageErreur As String = "Identification auto. importer par le system"
        Dim EtiquetteID_SectionValue As Boolean
        Dim EtiquetteID_SectionMessageErreur As String = "Identification auto. importer par le system"
        Dim EtiquetteID_BudgetValue As Boolean
        Dim EtiquetteID_BudgetMessageErreur As String = "Identification auto. importer par le system"
        Dim EtiquetteIdentificationValue As Boolean
        Dim EtiquetteIdentificationMessageErreur As String = "Identification auto. calaculer par le system"
        ZoneTexteMontantValue = Texte_Chifre(ZoneTexteMontant.Text, MontantMin, MontantMax, True, True) _
        .Juste
        If ZoneTexteMontantValue = False Then
            Statut = False
            Explication = ZoneTexteMontantMessageErreur
        Else
            If ZoneTexteMontantValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        ListeZoneTexteID_ArticlesValue = Texte_Liste(ListeZoneTexteID_Articles.Text, ListeZoneTexteID_Articles)
        If ListeZoneTexteID_ArticlesValue = False Then
            Statut = False
            Explication = ListeZoneTexteID_ArticlesMessageErreur
        Else
            If ListeZoneTexteID_ArticlesValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        ListeZoneTexteArticlesValue = Texte_Liste(ListeZoneTexteArticles.Text, ListeZoneTexteArticles)
        If ListeZoneTexteArticlesValue = False Then
            Statut = False
            Explication = ListeZoneTexteArticlesMessageErreur
        Else
            If ListeZoneTexteArticlesValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        EtiquetteArticleValue = Texte_Texte(EtiquetteArticle.Text, 50)
        If EtiquetteArticleValue = False Then
            Statut = False
            Explication = EtiquetteArticleMessageErreur
        Else
            If EtiquetteArticleValue = True Then ' Si le contenie du champs est ok.
                Statut = True
            End If
        End If
        EtiquetteID_ArticleValue = Texte_Texte(EtiquetteID_Article.Text, 10)
        If EtiquetteID_ArticleValue = False Then
            Statut = False
            Explication = EtiquetteID_ArticleMessageErreur
        Else
            If EtiquetteID_ArticleValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        EtiquetteID_ChapitreValue = Texte_Texte(EtiquetteID_Chapitre.Text, 10)
        If EtiquetteID_ChapitreValue = False Then
            Statut = False
            Explication = EtiquetteID_ChapitreMessageErreur
        Else
            If EtiquetteID_ChapitreValue = True Then ' Si le contenie du champs est juste.
                Statut = True

            End If
        End If
        EtiquetteID_SectionValue = Texte_Texte(EtiquetteID_Section.Text, 10)
        If EtiquetteID_SectionValue = False Then
            Statut = False
            Explication = EtiquetteID_SectionMessageErreur
        Else
            If EtiquetteID_SectionValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        EtiquetteID_BudgetValue = Texte_Texte(EtiquetteID_Budget.Text, 10)
        If EtiquetteID_BudgetValue = False Then
            Statut = False
            Explication = EtiquetteID_BudgetMessageErreur
        Else
            If EtiquetteID_BudgetValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If
        EtiquetteIdentificationValue = Texte_Texte(EtiquetteIdentification.Text, 10)
        If EtiquetteIdentificationValue = False Then
            Statut = False
            Explication = EtiquetteIdentificationMessageErreur
        Else
            If EtiquetteIdentificationValue = True Then ' Si le contenie du champs est juste.
                Statut = True
            End If
        End If

        ' Statut on its own only reflects the last check, so j ANDs every individual flag and any
        ' single failure blocks saving. Example: with a valid amount but an invalid article list,
        ' that flag is False, so j is False even if every later check sets Statut back to True.
        j = Statut And EtiquetteIdentificationValue And EtiquetteID_BudgetValue And EtiquetteID_SectionValue _
            And EtiquetteID_ChapitreValue And EtiquetteID_ArticleValue And EtiquetteArticleValue And ListeZoneTexteArticlesValue _
            And ListeZoneTexteID_ArticlesValue And ZoneTexteMontantValue
        If j = False Then
            ' Matching is on the message text. Only the amount, identifier list and article list
            ' get focus; the article label reaches the list's case through its shared message.
            ' Example: if the amount and the budget identifier both fail, the budget message was
            ' written last, so the message box appears and focus does not move.
            Select Case Explication
                Case ZoneTexteMontantMessageErreur
                    ZoneTexteMontant.Focus()
                Case ListeZoneTexteID_ArticlesMessageErreur
                    ListeZoneTexteID_Articles.Focus()
                Case ListeZoneTexteArticlesMessageErreur
                    ListeZoneTexteArticles.Focus()

            End Select
            MsgBox(Explication)
        Else
            Dim V As DetailBudget
            ' Both texts are converted to numbers by implicit conversion, so the stored amount is
            ' the change from the amount already recorded for this article, not the typed total.
            ' Example: typing 1500 while EtiquetteAncienMontant shows 1000 stores 500.
            V.Montant = ZoneTexteMontant.Text - EtiquetteAncienMontant.Text
            V.Type = "Depense"
            V.ID_Article = EtiquetteID_Article.Text
            V.ID_Chapitre = EtiquetteID_Chapitre.Text
            V.ID_Section = EtiquetteID_Section.Text
            V.ID_Budget = EtiquetteID_Budget.Text
            V.Identification = EtiquetteIdentification.Text
            V.AnneGestion = EtiquetteAnneGestion.Text
            V.ID_Etablissement = EtiquetteID_Etablissement.Text
            Dim t As Integer
            ' Same mode test as the color handlers, read again at save time.
            t = InStr(EtiquetteFenetre.Text, "Modifier")
            If t > 0 Then
                Modifier_Un_Detail_Budget(V)
                ' In edit mode the form is disposed right after saving, so each opening performs
                ' at most one edit.
                Dispose()
            Else
                Ajouter_Un_Detail_Budget(V)
                ' In add mode the totals are updated in place by implicit string-to-number
                ' conversion using the stored difference. With Reste 10000, Sizer 2000 and Montant
                ' 500, Reste becomes 9500 and Sizer 2500. The form stays open and focus returns to
                ' the article list for the next line.
                EtiquetteMontantBudgetReste.Text = EtiquetteMontantBudgetReste.Text - V.Montant
                EtiquetteMontantBudgetSizer.Text = EtiquetteMontantBudgetSizer.Text + V.Montant
                ListeZoneTexteArticles.Focus()
            End If
        End If
    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancel disposes the form without saving. The FormClosed handler disposes it as well, so
        ' closing by any route releases it.
        Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub BoutonAjouterUnArticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAjouterUnArticle.Click
        ' The default instance of the article form is reused, and its title is set before any of
        ' its fields are filled.
        FenetreAjouterModifierUnArticleBudgetaire.EtiquetteFenetre.Text = "Ajouter un nouveau article"
        ' The literal key "xxxxxx" is passed to Charger_Un_Article_Budgetaire_A_Modifier, and the
        ' dialog is prepared and shown only when that call returns False. The ministry label is
        ' copied across before Selection_Un_Minister_Mixte runs, so both forms carry the same
        ' ministry.
        If Charger_Un_Article_Budgetaire_A_Modifier("xxxxxx", FenetreAjouterModifierUnArticleBudgetaire) = False Then
            Selection_Une_Section_Mixte("xxxxxx", FenetreAjouterModifierUnArticleBudgetaire)
            Selection_Un_Chapitre_Mixte("xxxxxx", FenetreAjouterModifierUnArticleBudgetaire)
            FenetreAjouterModifierUnArticleBudgetaire.EtiquetteID_Minister.Text = EtiquetteID_Minister.Text
            Selection_Un_Minister_Mixte(EtiquetteID_Minister.Text, FenetreAjouterModifierUnArticleBudgetaire)
            FenetreAjouterModifierUnArticleBudgetaire.ShowDialog()
        End If
    End Sub

    Private Sub FenetreAjouterModifierUnDetailBudget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SQL_Requete As String
        ' Load reads EtiquetteID_Minister, EtiquetteID_Etablissement and EtiquetteAnneGestion, so
        ' the caller must fill them before showing the form. Apostrophes are doubled so the quoted
        ' values stay intact inside the SQL string literals.
        SQL_Requete = "Select * From Articles_Budgetaires Where Id_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"
        Filtere_TABLEAU_Articles_Budgetaires_Sur_Liste_Zone_Texte(ListeZoneTexteID_Articles, ListeZoneTexteArticles, SQL_Requete)
        Redimonsionner_Grid_Pour_Tableau_Details_Budgets(GridDetailsBudgets)
        ' AnneGestion is inserted without quotes and so is compared as a number. Rows come ordered
        ' by section, chapter, then article, and the grid with column index 4 is then handed to
        ' Replace_Identificateur_Article_Budgetaire_Sur_Grid.
        SQL_Requete = "Select * From Details_Budgets Where ID_Etablissement Like '" & Replace(EtiquetteID_Etablissement.Text, "'", "''") & "' And AnneGestion =" & EtiquetteAnneGestion.Text & " Order By ID_Section , ID_Chapitre, ID_Article"
        Afficher_Tableau_Details_Budgets_Filtrer(SQL_Requete, GridDetailsBudgets)
        Replace_Identificateur_Article_Budgetaire_Sur_Grid(GridDetailsBudgets, 4)
    End Sub

    Private Sub ListeZoneTexteArticles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.SelectedIndexChanged
        ' Synchroniser runs first because the next two calls read EtiquetteID_Article.Text, a
        ' label it is handed. EtiquetteAncienMontant is then loaded for this establishment, year
        ' and article; it is the value the save handler subtracts.
        Synchroniser_Listes_Zone_de_Texte_Articles_Budgetaires(ListeZoneTexteID_Articles, ListeZoneTexteArticles, EtiquetteID_Article, EtiquetteArticle)
        Selection_Un_Article_Budgetaire_Mixte(EtiquetteID_Article.Text, Me)
        EtiquetteAncienMontant.Text = Montant_Details_Dugetaire_D_Un_Article(EtiquetteID_Etablissement.Text, EtiquetteAnneGestion.Text, EtiquetteID_Article.Text)
    End Sub

    Private Sub BoutonModifierArticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonModifierArticle.Click
        Dim SQL_Requete As String
        FenetreAjouterModifierUnArticleBudgetaire.EtiquetteFenetre.Text = "Modifier un article budgetaire"
        ' The dialog opens only when the current article loads (True). The section and chapter
        ' list texts are copied from the dialog's own labels after the matching Selection call has
        ' run for each.
        If Charger_Un_Article_Budgetaire_A_Modifier(EtiquetteID_Article.Text, FenetreAjouterModifierUnArticleBudgetaire) = True Then
            Selection_Une_Section_Mixte(EtiquetteID_Section.Text, FenetreAjouterModifierUnArticleBudgetaire)
            FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteSections.Text = FenetreAjouterModifierUnArticleBudgetaire.EtiquetteSection.Text
            FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteID_Sections.Text = FenetreAjouterModifierUnArticleBudgetaire.EtiquetteID_Section.Text
            Selection_Un_Chapitre_Mixte(EtiquetteID_Chapitre.Text, FenetreAjouterModifierUnArticleBudgetaire)
            FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteID_Chapitres.Text = FenetreAjouterModifierUnArticleBudgetaire.EtiquetteID_Chapitre.Text
            FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteChapitres.Text = FenetreAjouterModifierUnArticleBudgetaire.EtiquetteChapitre.Text
            FenetreAjouterModifierUnArticleBudgetaire.EtiquetteID_Minister.Text = EtiquetteID_Minister.Text
            Selection_Un_Minister_Mixte(EtiquetteID_Minister.Text, FenetreAjouterModifierUnArticleBudgetaire)
            ' Sections are filtered by this form's ministry, and chapters by the section
            ' identifier currently held in the dialog's label. Apostrophes are doubled as in Load.
            SQL_Requete = "Select * From Sections where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"
            Filtere_TABLEAU_Sections_Sur_Liste_Zone_Texte(FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteID_Sections, FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteSections, SQL_Requete)
            SQL_Requete = "Select * From Chapitres Where ID_Section Like '" & Replace(FenetreAjouterModifierUnArticleBudgetaire.EtiquetteID_Section.Text, "'", "''") & "'"
            Filtere_TABLEAU_Chapitres_Sur_Liste_Zone_Texte(FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteID_Chapitres, FenetreAjouterModifierUnArticleBudgetaire.ListeZoneTexteChapitres, SQL_Requete)
            FenetreAjouterModifierUnArticleBudgetaire.ShowDialog()

        End If
    End Sub

    Private Sub ListeZoneTexteArticles_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.TextChanged
        ' A negative SelectedIndex means the text was typed rather than picked from the list. The
        ' lists are then refiltered to this ministry's articles whose Codification starts with the
        ' typed text; typing "61" queries Codification Like '61%'. Once an item is selected,
        ' nothing is refiltered.
        If ListeZoneTexteArticles.SelectedIndex < 0 Then
            Dim SQL_Requete As String
            SQL_Requete = "Select * From Articles_Budgetaires Where Id_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "' and Codification Like '" & Replace(ListeZoneTexteArticles.Text, "'", "''") & "%'"
            Filtere_TABLEAU_Articles_Budgetaires_Sur_Liste_Zone_Texte(ListeZoneTexteID_Articles, ListeZoneTexteArticles, SQL_Requete)
        Else

        End If
    End Sub

    Private Sub ZoneTexteMontant_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.TextChanged
    End Sub

    Private Sub EtiquetteAncienMontant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteAncienMontant.Click

    End Sub

    Private Sub EtiquetteIdentification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.Click

    End Sub

    Private Sub GridDetailsBudgets_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridDetailsBudgets.Enter

    End Sub
End Class
