Option Strict Off
Option Explicit On

Partial Public Class FenetreGestionBudgetEtablissementsPublics
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the add-budget-detail dialog for the budget selected in GridBudgets.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteFenetre.Text = "Ajouter les details budgetaires"

        'A : on charge dans une variable "BudgetCharger " le budget dont la légende précise tell est sélectionnée
        'dans le grid Budgets
        If Operations_Sur_Tableau_Budgets.Charger_Un_Budget(GridBudgets.TextMatrix(GridBudgets.Row, 0)) = False Then
            ' Stops before any dialog label is touched, so no amount is computed from a budget
            ' that failed to load.
            MsgBox("Selectionner un budget", MsgBoxStyle.OkOnly)
            Return
        End If

        ' The return value is ignored, so the dialog opens whether or not a detail record is
        ' found.
        Operations_Sur_Tableau_Details_Budgets.Charger_Un_Detail_Budget_A_Modifier("xxxxxx", My.Forms.FenetreAjouterModifierUnDetailBudget)
        'D : on affiche l année de gestion du budget charger ou sélectionner par l'utilisateur
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteAnneGestion.Text = Operations_Sur_Tableau_Budgets.BudgetCharger.AnneeGestion
        'F : on donne dans cette case le montant du budget montant acordé pour cet établissement
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteMontantBudgetSizer.Text = Chaine_Montant(Operations_Sur_Tableau_Details_Budgets.Montant_Details_Budget(EtiquetteID_Etablissement.Text, Operations_Sur_Tableau_Budgets.BudgetCharger.AnneeGestion).Depense)
        'G : On affiche le montant du reste du budget acordé, pour cette année , à cet établissement, par l'état
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteMontantBudgetReste.Text = Chaine_Montant(Operations_Sur_Tableau_Budgets.Budget_Etablissement(EtiquetteID_Etablissement.Text, Operations_Sur_Tableau_Budgets.BudgetCharger.AnneeGestion).Depense - Operations_Sur_Tableau_Details_Budgets.Montant_Details_Budget(EtiquetteID_Etablissement.Text, Operations_Sur_Tableau_Budgets.BudgetCharger.AnneeGestion).Depense)
        'H : on donne le ministre en cours à la fenêtre "fenetre_ajouter_modifier_un_detail_budget"
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteID_Minister.Text = EtiquetteId_Minister.Text
        'I : on donne le numéro du budget charger à la fenetre "fenetre_ajouter_modifier_un_detail_budget"
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteID_Budget.Text = GridBudgets.TextMatrix(GridBudgets.Row, 0)
        'J : on donne le numéro de l'établissement en cours à la fenetre "fenetre_ajouter_modifier_un_detail_budget"
        My.Forms.FenetreAjouterModifierUnDetailBudget.EtiquetteID_Etablissement.Text = EtiquetteId_Etablissement.Text

        ' The dialog is shown modally only after every label is filled. The remaining amount
        ' is the establishment's yearly budget less the sum of its detail entries for that
        ' year. For example, 500000 - 320000 shows 180000.
        My.Forms.FenetreAjouterModifierUnDetailBudget.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        'A : on titre la fenètre fenetre_ajouter_modifier_un_detail_mondat_budgetaire
        My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire.EtiquetteFenetre.Text = "Ajouter détails mondats"

        'B : on charge la variable DetailMondatBudgetaireCharger de la fenêtre "fenetre_ajouter_modifier_un_mondat_mixte"
        If Operations_Sur_Tableau_Details_Mondats_Budgetaires.Charger_Un_Detail_Mondat_Budgetaire_A_Modifier("xxxxx", My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire) Then
            ' Exits when this call returns True; the dialog opens only when it returns False
            ' and the mandate selection below succeeds.
            Exit Sub
        End If

        'C : on se positionne sur un ligne du grid mondat et on selectionne et charge le mondat budgetaire, ceci afin 
        'de connaitre le id du mondat
        If Operations_Sur_Tableau_Mondats_Budgetaires.Selection_Un_Mondat_Budgetaire_Mixte(GridMondats.TextMatrix(GridMondats.Row, 0), My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire) = False Then
            ' Without a mandate row that selects, the dialog is not shown.
            Exit Sub
        End If

        'D : on donne le ministre en cours à la fenêtre "fenetre_ajouter_modifier_un_detail_mondat_budgetaire"
        My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire.EtiquetteID_Minister.Text = EtiquetteId_Minister.Text
        'D' : on donne le numéro de l'établissement en cours à la fenetre "fenetre_ajouter_modifier_un_detail_mondat_budgetaire"
        My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire.EtiquetteID_Etablissement.Text = EtiquetteId_Etablissement.Text
        'E : on fait apparaitre le montant de sizer du mondat
        My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire.EtiquetteMontantSizer.Text = Chaine_Montant(Operations_Sur_Tableau_Details_Mondats_Budgetaires.Montant_Sizer_Mondat(GridMondats.TextMatrix(GridMondats.Row, 0), EtiquetteAnneGestion.Text, EtiquetteID_Etablissement.Text))
        ' EtiquetteMontantSizer holds the amount for the selected mandate, management year and
        ' establishment, formatted by Chaine_Montant.
        My.Forms.FenetreAjouterModifierUnDetailMondatBudgetaire.ShowDialog()
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

    ''' <summary>
    ''' Opens the credited account dialog for the mandate in the current row. The establishment
    ''' and identification labels are set before the load, even when the load then fails.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        'A : on titre la fenètre fenetre_ajouter_modifier_un_detail_mondat_budgetaire
        My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteFenetre.Text = "Ajouter compte a credites modats"

        'on charge tout dans chaque cadre par le même cheminement utilisé pour la fenetre detail_budget
        'A on attribue l'identification de l'établissement sur lequel on travaille, à la fenêtre fenetre_ajouter_modifier_un_detail_compte_a_credite
        My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text
        'B on attribue , par défaut, au cadre identification de la fenêtre fenetre_ajouter_modifier_un_detail_compte_a_credite, une str vide
        My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteIdentification.Text = "....."


        'C : on charge le mondat charger
        If Operations_Sur_Tableau_Mondats_Budgetaires.Charger_Un_Mondat_Budgetaire(GridMondats.TextMatrix(GridMondats.Row, 0)) = True Then

            'B : Getion entre tableau de la legende de l'identification du mondat
            My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteID_Mondat.Text = Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.Identification
            'C : on donne le montant du mondat
            My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteMontantMondat.Text = Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.MontantBrut
            'D : on donne le montant montant sizer a crediter
            My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteMontantSizer.Text = Operations_Sur_Tableau_Operations_sur_Comptes_a_Credites.Montant_Mondat_Credite(Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.Identification)
            'E : on donne le montant reste mondat
            My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteMontantReste.Text = My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteMontantMondat.Text - My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.EtiquetteMontantSizer.Text
            ' The remaining amount is computed by subtracting the text of two labels. With
            ' Option Strict Off, Visual Basic converts both strings to numbers at run time
            ' using the current culture, so these labels must hold raw numeric text, unlike
            ' the labels formatted with Chaine_Montant. A non-numeric value throws
            ' InvalidCastException. For example, "1500" - "400" gives 1100. The dialog opens
            ' only when the mandate loads; otherwise the click does nothing.
            My.Forms.FenetreAjouterModifierUneOperationsurCompteaCredite.ShowDialog()
        End If
    End Sub


    Private Sub GridMondats_Enter(sender As Object, e As EventArgs) Handles GridMondats.Enter

    End Sub

    ''' <summary>
    ''' Clicking a mandate refreshes both dependent grids, details and credited account
    ''' operations, using the same mandate id from column 0.
    ''' </summary>
    Private Sub GridMondats_ClickEvent(sender As Object, e As EventArgs) Handles GridMondats.ClickEvent
        Dim requette As String
        requette = ""
        ' Single quotes in the grid value are doubled so an apostrophe cannot end the SQL
        ' string literal.
        requette = "Select * From Details_Mondats_Budgetaires Where ID_Mondat Like '" & Replace(GridMondats.TextMatrix(GridMondats.Row, 0), "'", "''") & "'"
        ' The grid is reshaped before each fill so the same grid can be reused for every
        ' selected mandate.
        Operations_Sur_Tableau_Details_Mondats_Budgetaires.Redimonsionner_Grid_Pour_Tableau_Details_Mondats_Budgetaires(GridDetailsMondat)
        Operations_Sur_Tableau_Details_Mondats_Budgetaires.Afficher_Tableau_Details_Mondats_Budgetaires_Filtrer(requette, GridDetailsMondat)
        requette = "Select * From Operations_sur_Comptes_a_Credites Where ID_Mondat Like '" & Replace(GridMondats.TextMatrix(GridMondats.Row, 0), "'", "''") & "'"
        Operations_Sur_Tableau_Operations_sur_Comptes_a_Credites.Redimonsionner_Grid_Pour_Tableau_Operations_sur_Comptes_a_Credites(GridComptesCreditesMondat)
        Operations_Sur_Tableau_Operations_sur_Comptes_a_Credites.Afficher_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(requette, GridComptesCreditesMondat)
    End Sub

    ''' <summary>
    ''' Fills the deletion dialog from the loaded mandate; nothing is deleted in this handler.
    ''' If the mandate does not load, the dialog is not opened.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        'A : pour les mondat budgetaire mixtes
        If Operations_Sur_Tableau_Mondats_Budgetaires.Charger_Un_Mondat_Budgetaire(GridMondats.TextMatrix(GridMondats.Row, 0)) = False Then Exit Sub
        'C : on affiche les informations du venement dans les étiquettes de la fenêtre de suppression
        '    C 1 : onn affiche l étiquette identification me la fenetre de suppresion
        My.Forms.FenetreSupprimerMondatBudgetaire.EtiquetteIdentification.Text = Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.Identification
        '    C 2 : on affiche l étiquette date mondat me la fenetre de suppression
        My.Forms.FenetreSupprimerMondatBudgetaire.EtiquetteDateMondat.Text = Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.DateMondat
        '    C 3 : onn affiche l étiquette numero me la fenetre de suppresion
        My.Forms.FenetreSupprimerMondatBudgetaire.EtiquetteNumero.Text = Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.Numero
        '    C 4 : onn affiche l étiquette montant brut me la fenetre de suppresion
        My.Forms.FenetreSupprimerMondatBudgetaire.EtiquetteMontantBrut.Text = Chaine_Montant(Operations_Sur_Tableau_Mondats_Budgetaires.MondatBudgetaireCharger.MontantBrut)

        'Affichage du dialog de suppression
        My.Forms.FenetreSupprimerMondatBudgetaire.ShowDialog()
    End Sub

    Private Sub BoutonModifierDepenseHortBudget_Click(sender As Object, e As EventArgs) Handles BoutonModifierDepenseHortBudget.Click

        My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteFenetre.Text = "Modifier la depense hort budget"

        If Charger_Une_Depense_Hort_Budgetaire_A_Modifier(GridDepensesHortsBudgetaires.TextMatrix(GridDepensesHortsBudgetaires.Row, 0), My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire) = True Then

            Selection_Une_Rubrique_Mixte(My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteID_Rubrique.Text, My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire)

            Selection_Une_Recette_Hort_Budgetaire_Mixte(My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteID_Recette.Text, My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire)

            My.Forms.FenetreAjouterModifierUneDepenseHortBudgetaire.ShowDialog()

        End If

    End Sub

    Private Sub SplitContainer10_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer10.Paint

    End Sub

    Private Sub BoutonModifierTitrePercetionEmis_Click(sender As Object, e As EventArgs) Handles BoutonModifierTitrePercetionEmis.Click
        My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis.EtiquetteFenetre.Text = "Modifier le titre de perception emis"
        ' The title must load first, because the chapter selection below reads
        ' TitrePerceptionEmisCharger.ID_ChapitreRecette.
        If Not Operations_Sur_Tableau_Titres_Perceptions_Emis.Charger_Un_Titre_Perception_Emis_A_Modifier(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0), My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis) Then Return
        Operations_Sur_Tableau_Titres_Perceptions_Emis.Charger_Un_Titre_Perception_Emis(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0))
        ' The return values of the minister and establishment selections are ignored, so the
        ' dialog opens even if they find nothing.
        Operations_Sur_Tableau_Ministers.Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis)
        Operations_Sur_Tableau_Etablissements.Selection_Un_Etablissement_Mixte(EtiquetteID_Etablissement.Text, My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis)
        Operations_Sur_Tableau_Chapitres_Recettes.Selection_Un_Chapitre_Recette_Mixte(Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.ID_ChapitreRecette, My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis)

        'B : on charge la valeur de zone de texte Liste chapitreRecette pour connaitre la legende de cette chapitre et les afficher dans la case correspondante dans la fenetre
        Operations_Sur_Tableau_Chapitres_Recettes.Charger_Un_Chapitre_Recette(Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.ID_ChapitreRecette)
        My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis.ListeZoneTexteChapitresRecettes.Text = Operations_Sur_Tableau_Chapitres_Recettes.ChapitreRecetteCharger.Libelle
        My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis.ListeZoneTexteID_ChapitresRecettes.Text = Operations_Sur_Tableau_Chapitres_Recettes.ChapitreRecetteCharger.Identification

        My.Forms.FenetreAjouterModifierUnTitrePerceptionEmis.ShowDialog()
    End Sub

    Private Sub GridTitresPersptionEmis_Enter(sender As Object, e As EventArgs) Handles GridTitresPerceptionsEmis.Enter
    End Sub

    Private Sub GridTitresPersptionEmis_ClickEvent(sender As Object, e As EventArgs) Handles GridTitresPerceptionsEmis.ClickEvent
        ' Shows the recoveries of the clicked title, keyed by the id in column 0.
        Gestion_Fenetre_Principale.Afficher_Recouvrements_et_Titre_Annulation_Titre_Perception_Emis(GridRecouvrementsTitrePerceptionEmis, GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0))
    End Sub

    ''' <summary>
    ''' Loads the recovery first and returns if it fails, so no field is filled for a missing
    ''' recovery.
    ''' </summary>
    Private Sub BoutonModifierRecouvrement_Click(sender As Object, e As EventArgs) Handles BoutonModifierRecouvrementTitreAnnulation.Click
        My.Forms.FenetreAjouterModifierUnRecouvrement.EtiquetteFenetre.Text = "Modifier un recouvrement"

        '1 on charge le recouvrement à modifier dans le variable RecouvrementCharger
        If Not Operations_Sur_Tableau_Recouvrements.Charger_Un_Recouvrement_A_Modifier(GridRecouvrementsTitrePerceptionEmis.TextMatrix(GridRecouvrementsTitrePerceptionEmis.Row, 0), My.Forms.FenetreAjouterModifierUnRecouvrement) Then Return

        '2 on transfert,sur la partie transparente de la fenêtre, le ministre et l'établissement pour lequel,on débloqie cette page
        My.Forms.FenetreAjouterModifierUnRecouvrement.EtiquetteID_Minister.Text = EtiquetteId_Minister.Text
        ' The current minister and establishment are copied from this window's labels into the
        ' dialog.
        My.Forms.FenetreAjouterModifierUnRecouvrement.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text
        '3 - On fait apparaitre sur la page fenetre_ajouter_modifier_un_recouvrement,le titre percetion emis ainsi que ID_TitrePerceptionEmis et Liste
        Operations_Sur_Tableau_Titres_Perceptions_Emis.Selection_Un_Titre_Perception_Emis_Mixte(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0), My.Forms.FenetreAjouterModifierUnRecouvrement)
        ' This must run before the lines below read TitrePerceptionEmisCharger. The title id
        ' comes from the current row of the titles grid, which is the row whose recoveries
        ' fill GridRecouvrementsTitrePerceptionEmis.
        Operations_Sur_Tableau_Titres_Perceptions_Emis.Charger_Un_Titre_Perception_Emis(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0))
        My.Forms.FenetreAjouterModifierUnRecouvrement.ListeZoneTexteTitresPerceptionsEmis.Text = Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.i
        My.Forms.FenetreAjouterModifierUnRecouvrement.ListeZoneTexteID_TitresPerceptionsEmis.Text = Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.Identification

        'D : on charge la valeur de zone de texte ID_ChapitreRecette pour connaitre le Id de cette chapitre et les afficher dans la case correspondante dans la fenetre
        Operations_Sur_Tableau_Chapitres_Recettes.Selection_Un_Chapitre_Recette_Mixte(Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.ID_ChapitreRecette, My.Forms.FenetreAjouterModifierUnRecouvrement)
        'B : on charge la valeur de zone de texte Liste chapitreRecette pour connaitre la legende de cette chapitre et les afficher dans la case correspondante dans la fenetre
        Operations_Sur_Tableau_Chapitres_Recettes.Charger_Un_Chapitre_Recette(Operations_Sur_Tableau_Titres_Perceptions_Emis.TitrePerceptionEmisCharger.ID_ChapitreRecette)
        ' Here the chapter is loaded from the title's ID_ChapitreRecette, not from a grid
        ' column.
        My.Forms.FenetreAjouterModifierUnRecouvrement.ListeZoneTexteID_ChapitresRecettes.Text = Operations_Sur_Tableau_Chapitres_Recettes.ChapitreRecetteCharger.Identification
        My.Forms.FenetreAjouterModifierUnRecouvrement.ListeZoneTexteChapitresRecettes.Text = Operations_Sur_Tableau_Chapitres_Recettes.ChapitreRecetteCharger.Libelle
        '5 - On montre la page
        My.Forms.FenetreAjouterModifierUnRecouvrement.ShowDialog()

    End Sub

    Private Sub GridTitresPerceptionsEmis_RowColChange(sender As Object, e As EventArgs) Handles GridTitresPerceptionsEmis.RowColChange
        ' The same refresh as on click, so moving between rows with the keyboard also updates
        ' the recoveries grid.
        Gestion_Fenetre_Principale.Afficher_Recouvrements_et_Titre_Annulation_Titre_Perception_Emis(GridRecouvrementsTitrePerceptionEmis, GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0))
    End Sub

    ''' <summary>
    ''' components is disposed only on explicit disposal; the base Dispose runs in Finally even
    ''' if that throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
