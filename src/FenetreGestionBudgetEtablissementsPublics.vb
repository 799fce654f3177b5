' Main window for working with one establishment's budget records for a single management year. On
' Load and on every activation it reads the user and establishment labels, where "." marks a value
' not yet chosen, and either prompts for a user, opens the establishment picker, or reloads every
' grid and the summary labels. Each button opens a shared add/edit dialog after first calling a
' loader: add paths pass a placeholder ID and continue only when the loader returns False, while
' edit paths pass the first-column value of the grid's current row and continue only when it
' returns True. The year label drives both the year-scoped queries and the 31 December cut-off
' dates. Data passes to the dialogs through the labels of their default instances and through
' module-level loaded records.
Partial Public Class FenetreGestionBudgetEtablissementsPublics
    Inherits System.Windows.Forms.Form

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub FenetreGestionBudgetEtablissementsPublics_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The connection is opened before the labels are checked, so every branch below runs with
        ' it open.
        Ouvrir_La_Connexion()

        ' And binds tighter than Or, so this reads (establishment "." and user ".") or
        ' (establishment not "." and user "."), which reduces to "user label is '.'". Both sides
        ' are always evaluated because And and Or do not short-circuit. For example, establishment
        ' "12" with user "." takes this branch.
        If (EtiquetteID_Etablissement.Text = ".") And (EtiquetteId_Utilisateur.Text = ".") Or (EtiquetteID_Etablissement.Text <> ".") And (EtiquetteId_Utilisateur.Text = ".") Then

            FenetreAjouterModifierUnUtilisateur.EtiquetteFenetre.Text = "Ajouter un utilisateur"

            FenetreAjouterModifierUnUtilisateur.Etiquetteidentification.Text = "00000"

            ' ShowDialog is modal, so Load does not finish until this dialog closes.
            FenetreAjouterModifierUnUtilisateur.ShowDialog()


        ElseIf (EtiquetteID_Etablissement.Text = ".") And (EtiquetteId_Utilisateur.Text <> ".") Then

            ' The user is known but no establishment is chosen yet.
            FenetreSelectionnerUnEtablissement.ShowDialog()

        Else

            ' Both labels are set here. Each loader receives the establishment ID, its target grid
            ' and CahierGestionEtablissement.
            Afficher_Titres_Perceptions_Emis(EtiquetteID_Etablissement.Text, GridTitresPerceptionsEmis, CahierGestionEtablissement)

            ' The recovery grid is resized only here on Load, not on each activation.
            Redimonsionner_Grid_Pour_Tableau_Recouvrements_Titre_Perception_Emis(GridRecouvrementsTitrePerceptionEmis)

            ' The cut-off date is built as text, for example year "2018" gives "31/12/2018". CDate
            ' parses it with the current culture, so it needs a day-first format and a full year
            ' in the label.
            Afficher_Recettes_Horts_Budgetaites(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), GridRecettesHortBudgetaires, CahierGestionEtablissement)

            Afficher_Depenses_Horts_Budgetaites(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), GridDepensesHortsBudgetaires, CahierGestionEtablissement)

            ' CInt throws an InvalidCastException if the year label is not integer text.
            Afficher_Recouvrements(EtiquetteID_Etablissement.Text, GridRecouvrements, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Mondat_Dudgetaires(EtiquetteID_Etablissement.Text, GridMondats, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Budgets(EtiquetteID_Etablissement.Text, GridBudgets, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Details_Budgets(EtiquetteID_Etablissement.Text, GridDetailsBudgets, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            ' Receives eight labels: reliquat, recette, depense and solde for the budget side,
            ' then the same four for the HortBudget side.
            Etat_Recapitulatif_Etablissement(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), EtiquetteReliquat, EtiquetteRecette, EtiquetteDepense, EtiquetteSolde, EtiquetteReliquatHortBudget, EtiquetteRecetteHortBudget, EtiquetteDepenseHortBudget, EtiquetteSoldeHortBudget)


        End If


    End Sub

    Private Sub FenetreGestionBudgetEtablissementsPublics_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate

    End Sub

    ''' <summary>
    ''' Activated fires each time this form becomes active again, including when a modal dialog
    ''' opened from it closes. The label checks and grid reloads therefore rerun after every dialog.
    ''' </summary>
    Private Sub FenetreGestionBudgetEtablissementsPublics_Activated(sender As Object, e As EventArgs) Handles Me.Activated


        ' This is the same test as on Load. Here it reopens the connection and shows the login
        ' dialog rather than the user-creation dialog.
        If (EtiquetteID_Etablissement.Text = ".") And (EtiquetteId_Utilisateur.Text = ".") Or (EtiquetteID_Etablissement.Text <> ".") And (EtiquetteId_Utilisateur.Text = ".") Then

            Ouvrir_La_Connexion()

            FenetreConnexionUtilisateur.EtiquetteFenetre.Text = "Connecter"

            FenetreConnexionUtilisateur.Etiquetteidentification.Text = "00000"

            FenetreConnexionUtilisateur.ShowDialog()


        ElseIf (EtiquetteID_Etablissement.Text = ".") And (EtiquetteId_Utilisateur.Text <> ".") Then

            FenetreSelectionnerUnEtablissement.ShowDialog()

        Else

            Afficher_Titres_Perceptions_Emis(EtiquetteID_Etablissement.Text, GridTitresPerceptionsEmis, CahierGestionEtablissement)


            Afficher_Recettes_Horts_Budgetaites(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), GridRecettesHortBudgetaires, CahierGestionEtablissement)

            Afficher_Depenses_Horts_Budgetaites(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), GridDepensesHortsBudgetaires, CahierGestionEtablissement)

            Afficher_Recouvrements(EtiquetteID_Etablissement.Text, GridRecouvrements, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Mondat_Dudgetaires(EtiquetteID_Etablissement.Text, GridMondats, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Budgets(EtiquetteID_Etablissement.Text, GridBudgets, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Afficher_Details_Budgets(EtiquetteID_Etablissement.Text, GridDetailsBudgets, CahierGestionEtablissement, CInt(EtiquetteAnneGestion.Text))

            Etat_Recapitulatif_Etablissement(EtiquetteID_Etablissement.Text, CDate("31/12/" & EtiquetteAnneGestion.Text), EtiquetteReliquat, EtiquetteRecette, EtiquetteDepense, EtiquetteSolde, EtiquetteReliquatHortBudget, EtiquetteRecetteHortBudget, EtiquetteDepenseHortBudget, EtiquetteSoldeHortBudget)

            ' This runs only after all the grids are reloaded. The year label text is compared
            ' with the number 2019, and End stops the whole application at once, without the
            ' normal form-closing events.
            Select Case EtiquetteAnneGestion.Text

                Case Is > 2019

                    MsgBox("Fin periode d'essai")

                    End

                Case Else


            End Select


        End If


    End Sub

    Private Sub FenetreGestionBudgetEtablissementsPublics_MouseCaptureChanged(sender As Object, e As EventArgs) Handles Me.MouseCaptureChanged

    End Sub

    Private Sub BoutonFermerEtablissement_Click(sender As Object, e As EventArgs) Handles BoutonChangerEtablissement.Click


        ' Both selectors receive a literal ID of x's and this form as their target before the
        ' picker opens.
        Selection_Un_Etablissement_Mixte("xxxxxxxxx", Me)

        Selection_Un_Minister_Mixte("xxxxxxxxxx", Me)

        FenetreSelectionnerUnEtablissement.ShowDialog()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Setting the user back to "." makes the next Activated treat the session as having no
        ' user.
        EtiquetteId_Utilisateur.Text = "."

        EtiquetteNomUtilisateur.Text = ""

        EtiquettePrenomUtilisateur.Text = ""

        FenetreConnexionUtilisateur.EtiquetteFenetre.Text = "Connecter"

        ' These are the same title and "00000" identification that Activated sets before its login
        ' dialog.
        FenetreConnexionUtilisateur.Etiquetteidentification.Text = "00000"

        FenetreConnexionUtilisateur.ShowDialog()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BoutonAjouterTitredePerceptionEmis.Click


        FenetreAjouterModifierUnTitrePerceptionEmis.EtiquetteFenetre.Text = "Nouveau titre de perception emis"

        ' This is the add path. The loader gets a placeholder ID, and the dialog opens only when
        ' it returns False. On True nothing is shown.
        If Charger_Un_Titre_Perception_Emis_A_Modifier("xxxx", FenetreAjouterModifierUnTitrePerceptionEmis) = False Then

            ' The ministry and establishment are selected on the dialog only after the loader has
            ' run, so they are applied on top of whatever it filled.
            Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, FenetreAjouterModifierUnTitrePerceptionEmis)

            Selection_Un_Etablissement_Mixte(EtiquetteID_Etablissement.Text, FenetreAjouterModifierUnTitrePerceptionEmis)

            FenetreAjouterModifierUnTitrePerceptionEmis.ShowDialog()

        End If

    End Sub

    Private Sub BoutonNouvelleRecetteHortBudgetaire_Click(sender As Object, e As EventArgs) Handles BoutonNouvelleRecetteHortBudgetaire.Click

        FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteFenetre.Text = "Ajouter nouvelle recette hort budgetaire"

        ' The establishment and year are copied into the dialog only when the loader returns False
        ' for the placeholder.
        If Charger_Une_Recette_Hort_Budgetaire_A_Modifier("xxxxxx", FenetreAjouterModifierUneRecetteHortBudgetaire) = False Then

            FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text
            FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteGestion.Text = EtiquetteAnneGestion.Text

            Selection_Une_Rubrique_Mixte("xxxxx", FenetreAjouterModifierUneRecetteHortBudgetaire)

            FenetreAjouterModifierUneRecetteHortBudgetaire.ShowDialog()

        Else

        End If

    End Sub

    Private Sub BoutonModfierRecetteHortBudgetaire_Click(sender As Object, e As EventArgs) Handles BoutonModfierRecetteHortBudgetaire.Click

        FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteFenetre.Text = "Modifier la recette hort budgetaire"

        ' The ID comes from the first column of the grid's current row. The dialog opens only if
        ' the loader returns True for it.
        If Charger_Une_Recette_Hort_Budgetaire_A_Modifier(GridRecettesHortBudgetaires.TextMatrix(GridRecettesHortBudgetaires.Row, 0), FenetreAjouterModifierUneRecetteHortBudgetaire) = True Then

            FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

            FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteGestion.Text = EtiquetteAnneGestion.Text

            ' The rubrique is reselected using the ID that the loader has just written into the
            ' dialog, so this line must follow the load.
            Selection_Une_Rubrique_Mixte(FenetreAjouterModifierUneRecetteHortBudgetaire.EtiquetteID_Rubrique.Text, FenetreAjouterModifierUneRecetteHortBudgetaire)

            FenetreAjouterModifierUneRecetteHortBudgetaire.ShowDialog()

        Else

        End If


    End Sub

    Private Sub BoutonNouveauDepenseHortBudget_Click(sender As Object, e As EventArgs) Handles BoutonNouveauDepenseHortBudget.Click


        FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteFenetre.Text = "Nouveau depense hort budget"

        ' Unlike the recette path, the establishment and year are set before the loader runs and
        ' regardless of its result.
        FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

        FenetreAjouterModifierUneDepenseHortBudgetaire.EtiquetteGestion.Text = EtiquetteAnneGestion.Text


        If Charger_Une_Depense_Hort_Budgetaire_A_Modifier("xxxxx", FenetreAjouterModifierUneDepenseHortBudgetaire) = False Then

            Selection_Une_Rubrique_Mixte("xxxxx", FenetreAjouterModifierUneDepenseHortBudgetaire)


            ' Both selectors get placeholder IDs, so the new dépense starts with no rubrique or
            ' recette chosen.
            Selection_Une_Recette_Hort_Budgetaire_Mixte("xxxx", FenetreAjouterModifierUneDepenseHortBudgetaire)

            FenetreAjouterModifierUneDepenseHortBudgetaire.ShowDialog()

        Else

        End If


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BoutonAjouterRecouvrement.Click


        FenetreAjouterModifierUnRecouvrement.EtiquetteFenetre.Text = "Ajouter un recouvrement"

        If Charger_Un_Recouvrement_A_Modifier("xxxx", FenetreAjouterModifierUnRecouvrement) = False Then

            ' The ministry and establishment are copied from this form's labels after the loader
            ' returns False.
            FenetreAjouterModifierUnRecouvrement.EtiquetteID_Minister.Text = EtiquetteId_Minister.Text

            FenetreAjouterModifierUnRecouvrement.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

            FenetreAjouterModifierUnRecouvrement.ShowDialog()

        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

        FenetreAjouterModifierUnRecouvrement.EtiquetteFenetre.Text = "Modifier un recouvrement"

        ' This is the edit path, so the real work happens in the Else branch when the loader
        ' returns True.
        If Charger_Un_Recouvrement_A_Modifier(GridRecouvrements.TextMatrix(GridRecouvrements.Row, 0), FenetreAjouterModifierUnRecouvrement) = False Then


        Else

            FenetreAjouterModifierUnRecouvrement.EtiquetteID_Minister.Text = EtiquetteId_Minister.Text

            FenetreAjouterModifierUnRecouvrement.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

            ' Column 2 of the current recouvrement row holds the titre ID. The same value feeds
            ' both the selector and the loader below.
            Selection_Un_Titre_Perception_Emis_Mixte(GridRecouvrements.TextMatrix(GridRecouvrements.Row, 2), FenetreAjouterModifierUnRecouvrement)

            ' This fills the module-level TitrePerceptionEmisCharger, so the reads on the next
            ' lines depend on this call coming first.
            Charger_Un_Titre_Perception_Emis(GridRecouvrements.TextMatrix(GridRecouvrements.Row, 2))

            FenetreAjouterModifierUnRecouvrement.ListeZoneTexteTitresPerceptionsEmis.Text = TitrePerceptionEmisCharger.i

            FenetreAjouterModifierUnRecouvrement.ListeZoneTexteID_TitresPerceptionsEmis.Text = TitrePerceptionEmisCharger.Identification

            Selection_Un_Chapitre_Recette_Mixte(TitrePerceptionEmisCharger.ID_ChapitreRecette, FenetreAjouterModifierUnRecouvrement)

            ' ChapitreRecetteCharger is filled from the chapitre ID of the titre loaded above.
            ' This order is needed before its Identification and Libelle are read.
            Charger_Un_Chapitre_Recette(TitrePerceptionEmisCharger.ID_ChapitreRecette)

            FenetreAjouterModifierUnRecouvrement.ListeZoneTexteID_ChapitresRecettes.Text = ChapitreRecetteCharger.Identification

            FenetreAjouterModifierUnRecouvrement.ListeZoneTexteChapitresRecettes.Text = ChapitreRecetteCharger.Libelle

            FenetreAjouterModifierUnRecouvrement.ShowDialog()

        End If

    End Sub

    Private Sub BoutonTitreAnnulation_Click(sender As Object, e As EventArgs) Handles BoutonTitreAnnulation.Click

        FenetreAjouterModifierUnTitreAnnulation.EtiquetteFenetre.Text = "Ajouter un titre de reduction (annulation)"

        ' The identification and parent-titre labels are reset before each opening so no earlier
        ' values carry over.
        FenetreAjouterModifierUnTitreAnnulation.EtiquetteIdentification.Text = "00000"

        FenetreAjouterModifierUnTitreAnnulation.EtiquetteID_TitrePerceptionEmi.Text = "....."

        ' The dialog opens only when the titre on the current grid row is selected successfully.
        ' EtiquetteMontant is read afterwards, from what that call left in the dialog.
        If Selection_Un_Titre_Perception_Emis_Mixte(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0), FenetreAjouterModifierUnTitreAnnulation) = True Then

            FenetreAjouterModifierUnTitreAnnulation.EtiquetteMontantRecouvrer.Text = CStr(Recouvrement_Un_Titre_de_Perception_Emis(GridTitresPerceptionsEmis.TextMatrix(GridTitresPerceptionsEmis.Row, 0)))

            ' The remainder is the titre amount minus what has been recovered, for example 1000 −
            ' 600 = 400. Both labels must hold numeric text; CStr and CDbl both use the current
            ' culture, so the round trip stays consistent.
            FenetreAjouterModifierUnTitreAnnulation.EtiquetteMontantReste.Text = CStr(CDbl(FenetreAjouterModifierUnTitreAnnulation.EtiquetteMontant.Text) - CDbl(FenetreAjouterModifierUnTitreAnnulation.EtiquetteMontantRecouvrer.Text))

            FenetreAjouterModifierUnTitreAnnulation.ShowDialog()

        Else

        End If

    End Sub

    Private Sub SplitContainer3_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer3.Paint


    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        FenetreAjouterModifierUnMondatBudgetaire.EtiquetteFenetre.Text = "Ajouter un mondat budgetaire"

        ' This is the add path for a mondat, so the dialog opens only when the loader returns
        ' False for the placeholder.
        If Charger_Un_Mondat_Budgetaire_A_Modifier("xxxxxx", FenetreAjouterModifierUnMondatBudgetaire) = False Then

            Selection_Un_Etablissement_Mixte(EtiquetteID_Etablissement.Text, FenetreAjouterModifierUnMondatBudgetaire)

            ' The account state is year recouvrements minus year mondats, plus the Ancien_
            ' recouvrements minus the Ancien_ mondats. For example, 500 − 200 + 100 − 50 = 350,
            ' which is then formatted by Chaine_Montant.
            FenetreAjouterModifierUnMondatBudgetaire.EtiquetteEtatCompte.Text = Chaine_Montant(CStr(Recouvrement_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) - Mondats_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) + Ancien_Recouvrement_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) - Ancien_Mondats_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text))))

            FenetreAjouterModifierUnMondatBudgetaire.ShowDialog()

        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        FenetreAjouterModifierUnMondatBudgetaire.EtiquetteFenetre.Text = "Modifier un mondat budgetaire"

        ' The mondat ID comes from the first column of the current row of GridMondats.
        If Charger_Un_Mondat_Budgetaire_A_Modifier(GridMondats.TextMatrix(GridMondats.Row, 0), FenetreAjouterModifierUnMondatBudgetaire) = True Then

            Selection_Un_Etablissement_Mixte(EtiquetteID_Etablissement.Text, FenetreAjouterModifierUnMondatBudgetaire)

            ' The Ancien_ terms are included as on the add path, and the edited mandate's gross amount
            ' is added back, e.g. 500 − 200 + 100 − 50 + 80 = 430. That amount comes from the text box filled
            ' by the loader above, so this line must follow it. Because one operand is a Double, +
            ' adds numerically, and the text must parse as a number.
            FenetreAjouterModifierUnMondatBudgetaire.EtiquetteEtatCompte.Text = Chaine_Montant(CStr(Recouvrement_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) - Mondats_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) + Ancien_Recouvrement_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) - Ancien_Mondats_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)) + FenetreAjouterModifierUnMondatBudgetaire.ZoneTexteMontantBrut.Text))

            FenetreAjouterModifierUnMondatBudgetaire.ShowDialog()

        Else



        End If

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles BoutonAjouterBudget.Click


        FenetreAjouterModifierUnBudget.EtiquetteFenetre.Text = "Ajouter un nouveau budget"

        If Charger_Un_Budget_A_Modifier("xxxx", FenetreAjouterModifierUnBudget) = False Then

            ' Budget_Etablissement is called once here for Depense and again below for Recette, so
            ' the establishment and year are looked up twice.
            FenetreAjouterModifierUnBudget.EtiquetteMontantGlobalDepense.Text = CStr(Budget_Etablissement(CStr(EtiquetteID_Etablissement.Text), CInt(EtiquetteAnneGestion.Text)).Depense)

            FenetreAjouterModifierUnBudget.EtiquetteMontantGlobalRecette.Text = CStr(Budget_Etablissement(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text)).Recette)

            FenetreAjouterModifierUnBudget.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

            ' The year is written into an editable text box here. The edit path below does not set
            ' it.
            FenetreAjouterModifierUnBudget.ZoneTexteAnneeGestion.Text = EtiquetteAnneGestion.Text

            FenetreAjouterModifierUnBudget.ShowDialog()


        Else

        End If


    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles BoutonModifierBudget.Click

        FenetreAjouterModifierUnBudget.EtiquetteFenetre.Text = "Modifier un budget"

        ' On edit, only the establishment label is copied. All other fields come from whatever the
        ' loader filled for the selected row's ID.
        If Charger_Un_Budget_A_Modifier(GridBudgets.TextMatrix(GridBudgets.Row, 0), FenetreAjouterModifierUnBudget) = True Then

            FenetreAjouterModifierUnBudget.EtiquetteID_Etablissement.Text = EtiquetteID_Etablissement.Text

            FenetreAjouterModifierUnBudget.ShowDialog()

        Else

        End If

    End Sub

End Class
