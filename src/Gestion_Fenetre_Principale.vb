''' <summary>
''' Fills the main window's views of one establishment: a summary of carry-over, receipts, expenses
''' and balance for budget and off-budget operations, plus the grids and tab captions for perception
''' titles, budgets, recoveries, mandates and off-budget receipts and expenses. Each grid routine
''' builds a query filtered on the establishment, with single quotes doubled, sizes the grid and
''' passes the query to a fill routine. Totals come from shared objects that the Recouvrements,
''' Mondats and Gestion routines fill for a date, so those calls must run before their Reliquat and
''' Gestion fields are read. Tab captions are set by fixed page index, so the TabControl must hold
''' at least eight pages.
''' </summary>
Module Gestion_Fenetre_Principale
    ''' <summary>
    ''' Fills two groups of four labels, budget first and off-budget second, and follows the same
    ''' order in each: refresh the shared totals, write the raw amounts, compute the balance, then
    ''' format every label.
    ''' </summary>
    Public Sub Etat_Recapitulatif_Etablissement(ByVal ID_Etablissement As String, ByVal DateEtat As Date, ByVal EtiquetteReliquat As Label,
                                                ByVal EtiquetteRecette As Label, ByVal EtiquetteDepenses As Label, ByVal EtiquetteSolde As Label,
                                                ByVal EtiquetteReliquatOHB As Label, ByVal EtiquetteRecetteOHB As Label, ByVal EtiquetteDepensesOHB As Label,
                                                ByVal EtiquetteSoldeOHB As Label)
        Recouvrements_Gestion_Etablissement(ID_Etablissement, DateEtat)
        Mondats_Gestion_Etablissement(ID_Etablissement, DateEtat)
        ' The shown carry-over is the receipts carry-over minus the mandates carry-over. For
        ' example, 500 minus 200 gives 300. The Double is converted to text implicitly.
        EtiquetteReliquat.Text = RecouvrementGestion.Reliquat - MondatGestion.Reliquat
        EtiquetteRecette.Text = RecouvrementGestion.Gestion
        EtiquetteDepenses.Text = MondatGestion.Gestion
        ' CDbl reads the raw texts in the current culture, so the balance is summed from the raw
        ' texts. It must stay before the Chaine_Montant formatting below. Example: carry-over 300,
        ' receipts 1000, expenses 400 give 900.
        EtiquetteSolde.Text = CDbl(EtiquetteReliquat.Text) + CDbl(EtiquetteRecette.Text) - CDbl(EtiquetteDepenses.Text)


        ' Formatting runs only after the balance is computed, so the balance is taken from the
        ' unformatted amounts.
        EtiquetteReliquat.Text = Chaine_Montant(EtiquetteReliquat.Text)
        EtiquetteRecette.Text = Chaine_Montant(EtiquetteRecette.Text)
        EtiquetteDepenses.Text = Chaine_Montant(EtiquetteDepenses.Text)
        EtiquetteSolde.Text = Chaine_Montant(EtiquetteSolde.Text)

        ' These calls refresh the off-budget shared totals for the same date. The next lines read
        ' those totals, so the calls must come first.
        Gestion_Recette_Hort_Budget(ID_Etablissement, DateEtat)
        Gestion_Depenses_Horts_Budgets(ID_Etablissement, DateEtat)
        EtiquetteReliquatOHB.Text = GestionRecettesHortsBudgets.Reliquat - GestionDepensesHortsBudgets.Reliquat
        EtiquetteRecetteOHB.Text = GestionRecettesHortsBudgets.Gestion
        EtiquetteDepensesOHB.Text = GestionDepensesHortsBudgets.Gestion
        ' Like the budget balance above, this is summed from the raw texts and must stay before
        ' the formatting calls below.
        EtiquetteSoldeOHB.Text = CDbl(EtiquetteReliquatOHB.Text) + CDbl(EtiquetteRecetteOHB.Text) - CDbl(EtiquetteDepensesOHB.Text)

        EtiquetteReliquatOHB.Text = Chaine_Montant(EtiquetteReliquatOHB.Text)
        EtiquetteRecetteOHB.Text = Chaine_Montant(EtiquetteRecetteOHB.Text)
        EtiquetteDepensesOHB.Text = Chaine_Montant(EtiquetteDepensesOHB.Text)
        EtiquetteSoldeOHB.Text = Chaine_Montant(EtiquetteSoldeOHB.Text)

    End Sub
    Public Sub Afficher_Titres_Perceptions_Emis(ByVal ID_Etablissement As String, ByVal GridTitresPerceptionsEmis As AxMSFlexGridLib.AxMSFlexGrid,
                                                ByVal CahierGestionEtablissement As TabControl)
        ' Single quotes in the ID are doubled so the value stays inside the SQL string literal.
        Dim Requette As String = "Select * From Titres_Perceptions_Emis where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"
        Redimonsionner_Grid_Pour_Tableau_Titres_Perceptions_Emis(GridTitresPerceptionsEmis)
        Afficher_Tableau_Titres_Perceptions_Emis_Filtrer(Requette, GridTitresPerceptionsEmis, False)
        ' Runs after the grid is filled because it rewrites the identifiers already placed in
        ' column 2.
        Replace_Identificateur_Chapitre_Recette_Sur_Grid(GridTitresPerceptionsEmis, 2)

        ' The count is read after the fill call. The caption shows it only when it is positive:
        ' three titles give "Titres Perceptions Emis(3)", and zero gives the bare caption.
        Dim NbreTitresPerceptionsEmis As Integer = TitresPerceptionsEmisEtablissementChargre.Instanses
        If NbreTitresPerceptionsEmis > 0 Then
            CahierGestionEtablissement.TabPages.Item(2).Text = "Titres Perceptions Emis(" & TitresPerceptionsEmisEtablissementChargre.Instanses & ")"
        Else
            CahierGestionEtablissement.TabPages.Item(2).Text = "Titres Perceptions Emis"
        End If

    End Sub

    ''' <summary>
    ''' Recoveries and cancellation titles for one perception title go into the same grid. It is
    ''' resized first, then filled with recoveries, then with cancellation titles.
    ''' </summary>
    Public Sub Afficher_Recouvrements_et_Titre_Annulation_Titre_Perception_Emis(ByVal GridRecouvrementsTitrePerceptionEmis As AxMSFlexGridLib.AxMSFlexGrid,
                                                                                ByVal ID_TitrePerceptionEmis As String)
        Redimonsionner_Grid_Pour_Tableau_Recouvrements_Titre_Perception_Emis(GridRecouvrementsTitrePerceptionEmis)
        Afficher_Tableau_Recouvrements_Titre_Perception_Emis(ID_TitrePerceptionEmis, GridRecouvrementsTitrePerceptionEmis)
        Afficher_Tableau_Titres_Annulations_Titre_Perception_Emis(ID_TitrePerceptionEmis, GridRecouvrementsTitrePerceptionEmis)
    End Sub


    Public Sub Afficher_Budgets(ByVal ID_Etablissement As String, ByVal GridBudgets As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl, ByVal AnneGestion As Integer)
        ' Rows are limited to the given management year. The tab caption below shows the budget's
        ' Depense amount for that same year.
        Dim Requette As String = "Select * From Budgets where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and AnneeGestion = " & AnneGestion
        Redimonsionner_Grid_Pour_Tableau_Budgets(GridBudgets)
        Afficher_Tableau_Budgets_Filtrer(Requette, GridBudgets)

        CahierGestionEtablissement.TabPages.Item(1).Text = "Budget: " & Chaine_Montant(Budget_Etablissement(ID_Etablissement, AnneGestion).Depense)
    End Sub
    Public Sub Afficher_Details_Budgets(ByVal ID_Etablissement As String, ByVal GridDetailsBudgets As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl, ByVal AnneGestion As Integer)
        ' Detail rows use the same establishment and year filter as the budgets. This routine does
        ' not change any tab caption.
        Dim Requette As String = "Select * From Details_Budgets where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and AnneGestion = " & AnneGestion
        Redimonsionner_Grid_Pour_Tableau_Details_Budgets(GridDetailsBudgets)
        Afficher_Tableau_Details_Budgets_Filtrer(Requette, GridDetailsBudgets)
    End Sub
    Public Sub Afficher_Recouvrements(ByVal ID_Etablissement As String, ByVal GridRecouvrements As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl, ByVal AnneGestion As Integer)
        ' Only recoveries dated in the given year are kept. Ordering by title ID places the
        ' recoveries of the same title next to each other.
        Dim Requette As String = "Select * From Recouvrements WHERE ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and year(DateRecouvrement) = " & AnneGestion & " Order By ID_TitrePerceptionEmis"
        Redimonsionner_Grid_Pour_Tableau_Recouvrements(GridRecouvrements)
        Afficher_Tableau_Recouvrements_Filtrer_Par_Titre(Requette, GridRecouvrements)
        ' Runs after the fill so it can rewrite the title identifiers in column 2.
        Replace_Identificateur_Titre_Perception_Emis_Sur_Grid(GridRecouvrements, 2)
        ' The caption is this year's recoveries plus earlier recoveries minus earlier mandates.
        ' For example, 1000 + 300 - 100 shows 1200.
        CahierGestionEtablissement.TabPages.Item(3).Text = "Recouvrement: " & Chaine_Montant(Recouvrement_Etablissement(ID_Etablissement, AnneGestion) +
                                                                                             Ancien_Recouvrement_Etablissement(ID_Etablissement, AnneGestion) -
                                                                                             Ancien_Mondats_Etablissement(ID_Etablissement, AnneGestion))
    End Sub
    Public Sub Afficher_Mondat_Dudgetaires(ByVal ID_Etablissement As String, ByVal Gridmondats As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl, ByVal AnneGestion As Integer)
        ' Mandates are filtered on the year of DateMondat, and the caption total uses the same
        ' year.
        Dim Requette As String = "Select * From Mondats_Budgetaires Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and Year(DateMondat) =" & AnneGestion & ""
        Redimonsionner_Grid_Pour_Tableau_Mondats_Budgetaires(Gridmondats)
        Afficher_Tableau_Mondats_Budgetaires_Filtrer(Requette, Gridmondats)
        CahierGestionEtablissement.TabPages.Item(4).Text = "Mondats" & Chaine_Montant(Mondats_Etablissement(ID_Etablissement, AnneGestion))
    End Sub
    Public Sub Afficher_Recettes_Horts_Budgetaites(ByVal ID_Etablissement As String, ByVal DateGestion As Date, ByVal GridRecettesHortsBudgetaires As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl)
        ' No date filter is applied here, so the grid lists every off-budget receipt of the
        ' establishment, grouped by rubric.
        Dim Requette As String = "Select * From Recettes_Horts_Budgetaires Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' Order By ID_Rubrique"
        Redimonsionner_Grid_Pour_Tableau_Recettes_Horts_Budgetaires(GridRecettesHortsBudgetaires)
        Afficher_Tableau_Recettes_Horts_Budgetaires_Filtrer(Requette, GridRecettesHortsBudgetaires)
        ' Both totals are refreshed because the caption needs the expenses carry-over as well as
        ' the receipts figures.
        Gestion_Recette_Hort_Budget(ID_Etablissement, DateGestion)
        Gestion_Depenses_Horts_Budgets(ID_Etablissement, DateGestion)
        Dim SoldeRecettesHortsBudgets As Double = 0
        ' Receipts carry-over minus expenses carry-over, plus this period's receipts. For example,
        ' 500 - 200 + 800 gives 1100.
        SoldeRecettesHortsBudgets = GestionRecettesHortsBudgets.Reliquat - GestionDepensesHortsBudgets.Reliquat + GestionRecettesHortsBudgets.Gestion
        CahierGestionEtablissement.TabPages.Item(6).Text = "Recettes OHB: " & Chaine_Montant(SoldeRecettesHortsBudgets)
    End Sub
    Public Sub Afficher_Depenses_Horts_Budgetaites(ByVal ID_Etablissement As String, ByVal DateGestion As Date, ByVal GridDepensesHortsBudgetaires As AxMSFlexGridLib.AxMSFlexGrid, ByVal CahierGestionEtablissement As TabControl)
        Dim Requette As String = "Select * From Depenses_Horts_Budgetaires Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' Order By ID_Rubrique"
        Redimonsionner_Grid_Pour_Tableau_Depenses_Horts_Budgetaires(GridDepensesHortsBudgetaires)
        Afficher_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette, GridDepensesHortsBudgetaires)
        ' Only the expenses totals are refreshed. The caption shows this period's expenses without
        ' any carry-over.
        Gestion_Depenses_Horts_Budgets(ID_Etablissement, DateGestion)
        CahierGestionEtablissement.TabPages.Item(7).Text = "Depenses OHB: " & Chaine_Montant(GestionDepensesHortsBudgets.Gestion)
    End Sub
End Module
