' Budgets and the budget nomenclature, behind the trial check: a session of 2019.
Public Class Budgets
    ''' <summary>
    ''' Sets depense and recette to the same figure and always targets establishment "00001", so a
    ''' test gives one amount and a year per budget; IDs follow the call order, "00001" first.
    ''' </summary>
    Private Shared Sub Budget(Depense As Double, Annee As Integer)
        Ajouter_Un_Budget(New Operations_Sur_Tableau_Budgets.Budget With {.ID_Etablissement = "00001", .AnneeGestion = Annee, .MontantGlobalDepense = Depense, .MontantGlobalRecette = Depense})
    End Sub

    ' A section, a chapter and an article of the session's minister, each "00001".
    Friend Shared Sub Nomenclature()
        Ajouter_Une_Section(New Section With {.Codification = "1", .Section = "Fonctionnement", .ID_Minister = "00001"})
        Ajouter_Un_Chapitre(New Chapitre With {.Codification = "11", .Chapitre = "Personnel", .ID_Section = "00001", .ID_Minister = "00001"})
        ' The article names its chapter, section and minister all as "00001": the records made on
        ' the two lines above and the session's minister.
        Ajouter_Un_Article_Budgetaire(New ArticleBudgetaire With {.Codification = "111", .Article = "Salaires", .Type = "Normal", .ID_Chapitre = "00001", .ID_Section = "00001", .ID_Minister = "00001"})
    End Sub

    <Fact>
    Public Sub Onglet_Budgets_Liste_Les_Budgets_De_L_Annee()
        Executer(Sub()
                     ' Two budgets of 2019 and one of 2018; the session year is 2019, so the grid
                     ' and the tab total must leave out the 70000.
                     Budget(100000, 2019) : Budget(50000, 2019) : Budget(70000, 2018)
                     ' The detail is added before Session, so it must appear when the main window
                     ' first fills its grids.
                     Ajouter_Un_Detail_Budget(New DetailBudget With {.ID_Budget = "00001", .ID_Article = "00001", .Montant = 1500, .Type = "Depense", .AnneGestion = 2019, .ID_Etablissement = "00001"})
                     Dim Principale = Session()
                     ' Three rows: the header plus the two 2019 budgets.
                     Assert.Equal(3, Principale.GridBudgets.Rows)
                     Assert.Equal({"00001", "00002"}, {Principale.GridBudgets.TextMatrix(1, 0), Principale.GridBudgets.TextMatrix(2, 0)})
                     ' Column 0 holds the ID at width zero: hidden on screen yet read through
                     ' TextMatrix above.
                     Assert.Equal(0, Principale.GridBudgets.ColWidth(0))
                     ' 150000 is 100000 + 50000; Chaine_Montant formats it the same way the tab
                     ' caption does.
                     Assert.Equal("Budget: " & Chaine_Montant(150000), Principale.CahierGestionEtablissement.TabPages(1).Text)
                     Assert.Contains("00001", Colonne(Principale.GridDetailsBudgets, 0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nouveau_Budget_Enregistre_Et_Liste()
        Executer(Sub()
                     ' The amounts typed are the year's totals: the new budget takes what the year's budgets lack of each.
                     Ajouter_Un_Budget(New Operations_Sur_Tableau_Budgets.Budget With {.ID_Etablissement = "00001", .AnneeGestion = 2019, .MontantGlobalDepense = 100000, .MontantGlobalRecette = 120000})
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim B = CType(F, FenetreAjouterModifierUnBudget)
                              B.ZoneTexteMontantGlobalDepense.Text = "180000"
                              ' A recette that is not a number is refused with one message, and
                              ' the same window takes the second save.
                              B.ZoneTexteMontantGlobalRecette.Text = "abc"
                              B.BoutonEnregistrer.PerformClick()
                              B.ZoneTexteMontantGlobalRecette.Text = "200000"
                              B.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' The click opens the budget window handed to the handler queued above.
                     Cliquer(Principale.BoutonAjouterBudget)
                     Attendre()
                     Assert.Equal({"Taper le montant des recettes"}, Messages)
                     ' The year now totals 180000 and 200000: the new budget holds 80000 of each
                     ' on top of the 100000 and 120000 already there.
                     Assert.Equal({180000.0, 200000.0}, {Budget_Etablissement("00001", 2019).Depense, Budget_Etablissement("00001", 2019).Recette})
                     Assert.Equal("00001", Principale.GridBudgets.TextMatrix(1, 0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Modifier_Le_Budget_De_La_Ligne_Cliquee()
        Dim Titre As String = ""
        Executer(Sub()
                     Budget(100000, 2019) : Budget(50000, 2019)
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim B = CType(F, FenetreAjouterModifierUnBudget)
                              Titre = B.EtiquetteIdentification.Text & " " & B.ZoneTexteMontantGlobalDepense.Text
                              B.ZoneTexteMontantGlobalDepense.Text = "90000"
                              B.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' Row 2 is the second budget, 00002 of 50000; the edit button opens that
                     ' record, not the first.
                     Cliquer_La_Ligne(Principale.GridBudgets, 2)
                     Cliquer(Principale.BoutonModifierBudget)
                     Assert.Empty(Messages)
                     Assert.True(Charger_Un_Budget("00002"))
                     Assert.Equal(90000.0, BudgetCharger.MontantGlobalDepense)
                 End Sub)
        ' Titre shows the window came loaded from row 2: its ID label and the depense as plain
        ' text, 50000 without separators.
        Assert.Equal("00002 50000", Titre)
    End Sub

    <Fact>
    Public Sub Details_D_Un_Budget()
        Dim Montants As String = ""
        Executer(Sub()
                     Dim Principale = Session()
                     ' With no budget in the grid, the details button stops at a warning, the only
                     ' message this test expects.
                     Cliquer(Principale.Button9)
                     Assert.Equal({"Selectionner un budget"}, Messages)
                     Budget(200000, 2019) : Nomenclature()
                     ' Redraws the grid for 2019, since this budget was added after the session
                     ' had filled it; without it there is no row 1 to click.
                     Afficher_Budgets("00001", Principale.GridBudgets, Principale.CahierGestionEtablissement, 2019)
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUnDetailBudget)
                              D.ListeZoneTexteArticles.SelectedIndex = 0
                              D.ZoneTexteMontant.Text = "1500"
                              D.BoutonEnregistrer.PerformClick()
                              ' Read after saving: 1500 placed and 198500 left, the 200000 budget
                              ' less this detail.
                              Montants = D.EtiquetteMontantBudgetSizer.Text & " " & D.EtiquetteMontantBudgetReste.Text
                              D.Dispose()
                          End Sub)
                     Cliquer_La_Ligne(Principale.GridBudgets, 1)
                     Cliquer(Principale.Button9)
                     ' The detail is stored against budget year 2019, totalling 1500 in depense.
                     Assert.Equal(1500.0, Montant_Details_Budget("00001", 2019).Depense)
                 End Sub)
        Assert.Equal("1500 198500", Montants)
    End Sub
    <Fact>
    Public Sub Nouvel_Article_Avec_Sa_Section_Et_Son_Chapitre()
        Dim Articles As String = ""
        Executer(Sub()
                     Budget(200000, 2019)
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUnDetailBudget)
                              ' Two article windows open in turn from these clicks; with the
                              ' section and chapter windows they open, the handlers below take
                              ' them as article, section, article, chapter.
                              Cliquer(D.BoutonAjouterUnArticle)
                              Attendre()
                              Cliquer(D.BoutonAjouterUnArticle)
                              Attendre()
                              D.ListeZoneTexteArticles.Text = "1"
                              ' Salaires in this list shows the article saved in the second
                              ' article window reached the details window.
                              Articles = String.Join(",", D.ListeZoneTexteArticles.Items.Cast(Of Object)())
                              D.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim A = CType(F, FenetreAjouterModifierUnArticleBudgetaire)
                              ' No section is selected yet, so adding a chapter stops at
                              ' "selectionner une section".
                              A.BoutonAjouterChapitre.PerformClick()
                              ' A section is created first; this article window is then disposed
                              ' without saving.
                              A.BoutonAjouterUneSection.PerformClick()
                              Attendre()
                              A.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim S = CType(F, FenetreAjouterModifierUneSection)
                              S.ZoneTexteCodification.Text = "1" : S.ZoneTexteSection.Text = "Fonctionnement"
                              S.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim A = CType(F, FenetreAjouterModifierUnArticleBudgetaire)
                              A.ListeZoneTexteSections.SelectedIndex = 0
                              A.BoutonAjouterChapitre.PerformClick()
                              Attendre()
                              ' Setting -1 then 0 changes the selection twice, so the same section
                              ' counts as newly chosen after its chapter exists, and chapter 0 can
                              ' be picked.
                              A.ListeZoneTexteSections.SelectedIndex = -1
                              A.ListeZoneTexteSections.SelectedIndex = 0
                              A.ListeZoneTexteChapitres.SelectedIndex = 0
                              A.ListeZoneTexteType.SelectedIndex = 0
                              A.ZoneTexteCodification.Text = "111"
                              ' No article name yet: refused with "taper la nomination article";
                              ' the second save carries it.
                              A.BoutonEnregistrer.PerformClick()
                              A.ZoneTexteArticle.Text = "Salaires"
                              A.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreAjouterModifierUnChapitre)
                              C.ZoneTexteCodification.Text = "11" : C.ZoneTexteChapitre.Text = "Personnel"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' Button9 opens the details window, which starts the whole chain of handlers
                     ' above.
                     Cliquer(Principale.Button9)
                     Assert.Equal({"selectionner une section", "taper la nomination article"}, Messages)
                     Assert.True(Charger_Un_Article_Budgetaire("00001"))
                     ' The article points to chapter 00001, the chapter created from its own
                     ' window.
                     Assert.Equal("00001", ArticleBudgetaireCharger.ID_Chapitre)
                 End Sub)
        Assert.Contains("Salaires", Articles)
    End Sub
    <Fact>
    Public Sub Modifier_Article_Section_Et_Chapitre()
        Executer(Sub()
                     Budget(200000, 2019) : Nomenclature()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUnDetailBudget)
                              D.ListeZoneTexteArticles.SelectedIndex = 0
                              ' The selected article opens for editing with its section and
                              ' chapter already set, as the lack of any message shows.
                              Cliquer(D.BoutonModifierArticle)
                              D.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim A = CType(F, FenetreAjouterModifierUnArticleBudgetaire)
                              A.BoutonModifierSection.PerformClick()
                              Attendre()
                              A.BoutonModifierChapitre.PerformClick()
                              Attendre()
                              A.ZoneTexteArticle.Text = "Primes"
                              A.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim S = CType(F, FenetreAjouterModifierUneSection)
                              S.ZoneTexteSection.Text = "Equipement"
                              S.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreAjouterModifierUnChapitre)
                              C.ZoneTexteChapitre.Text = "Materiel"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.Button9)
                     Assert.Empty(Messages)
                     ' And, not AndAlso: all three loads run, each filling its own loaded record
                     ' read on the next line.
                     Assert.True(Charger_Un_Article_Budgetaire("00001") And Charger_Une_Section("00001") And Charger_Un_Chapitre("00001"))
                     Assert.Equal({"Primes", "Equipement", "Materiel"}, {ArticleBudgetaireCharger.Article, SectionCharger.Section, ChapitreCharger.Chapitre})
                 End Sub)
    End Sub
End Class
