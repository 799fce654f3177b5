' Revenue titles, recoveries and reductions. The windows take only dates within 90 days of today,
' so the jobs that save run behind the trial check.
Public Class Titres
    ''' <summary>
    ''' Each call adds a chapter coded 70 for minister 00001, and the grid shows code and label
    ''' joined, as in 70.Droits. On a fresh database two calls give chapters 00001 and 00002.
    ''' </summary>
    Private Shared Sub Chapitre_Recette(Libelle As String)
        Ajouter_Un_Chapitre_Recette(New ChapitreRecette With {.ID_Minister = "00001", .Codification = "70", .Libelle = Libelle, .ID_ArticleBudgetaire = "00000"})
    End Sub

    Private Shared Sub Titre(Chapitre As String, Libelle As String, Montant As Double, Le As Date)
        ' The title's label goes into the field i. Every title is numbered 1 for establishment
        ' 00001, and Le sets its date, which may fall outside the windows' 90-day range because
        ' nothing here checks it.
        Ajouter_Un_Titre_Perception_Emis(New TitrePerceptionEmis With {.ID_Etablissement = "00001", .ID_ChapitreRecette = Chapitre, .Numero = 1, .dateTitre = Le, .i = Libelle, .Montant = Montant})
    End Sub

    Friend Shared Sub Recouvrement(Montant As Double, Le As Date)
        ' Shared with the mandate tests. Every recovery is made against title 00001 of
        ' establishment 00001.
        Ajouter_Un_Recouvrement(New Operations_Sur_Tableau_Recouvrements.Recouvrement With {.ID_Etablissement = "00001", .ID_TitrePerceptionEmis = "00001", .DateRecouvrement = Le, .Montant = Montant})
    End Sub

    ' A title "Loyer" of 10 000 issued Age days ago, listed as the refresh does.
    Private Shared Function Titre_Liste(Optional Recouvre As Double = 0, Optional Age As Integer = 0) As FenetreGestionBudgetEtablissementsPublics
        ' With Age set to 100, the title is dated before the 90-day range. It is still stored,
        ' because it is added directly rather than through a window.
        Chapitre_Recette("Droits") : Titre("00001", "Loyer", 10000, Today.AddDays(-Age))
        If Recouvre > 0 Then Recouvrement(Recouvre, Today)
        Dim Principale = Derriere_Le_Controle()
        ' The main window is never shown. This call fills the titles grid and its tab caption in
        ' place of the refresh.
        Afficher_Titres_Perceptions_Emis("00001", Principale.GridTitresPerceptionsEmis, Principale.CahierGestionEtablissement)
        Return Principale
    End Function

    <Fact>
    Public Sub Onglets_Titres_Et_Recouvrements_Et_Etat_Recapitulatif()
        Executer(Sub()
                     ' The 2019 dates match the year 2019 that Session sets, with one recovery a
                     ' year earlier. Session shows the window, so its activation fills the grids.
                     Chapitre_Recette("Droits") : Titre("00001", "Loyer", 10000, #3/1/2019#) : Recouvrement(4000.5, #4/1/2019#) : Recouvrement(0.5, #4/1/2018#)
                     Dim Principale = Session()
                     ' The row is looked up by id rather than assumed, since Colonne includes row
                     ' 0.
                     Dim Ligne = Colonne(Principale.GridTitresPerceptionsEmis, 0).IndexOf("00001")
                     Assert.Equal("70.Droits", Principale.GridTitresPerceptionsEmis.TextMatrix(Ligne, 2))
                     ' Tab 2's caption counts the titles listed: one here.
                     Assert.Equal("Titres Perceptions Emis(1)", Principale.CahierGestionEtablissement.TabPages(2).Text)
                     ' Selecting the title lists its recoveries. GridRecouvrements names them by
                     ' the title's label, Loyer.
                     Cliquer_La_Ligne(Principale.GridTitresPerceptionsEmis, Ligne)
                     Assert.Contains("00001", Colonne(Principale.GridRecouvrementsTitrePerceptionEmis, 0))
                     Assert.Contains("Loyer", Colonne(Principale.GridRecouvrements, 2))
                     ' The tab caption totals both recoveries whatever their year: 4 000,5 + 0,5 =
                     ' 4 001.
                     Assert.Equal("Recouvrement: " & Chaine_Montant(4001), Principale.CahierGestionEtablissement.TabPages(3).Text)
                     ' The balance adds last year's 0,5 to this year's 4 000,5.
                     Assert.Equal({Chaine_Montant(4000.5), Chaine_Montant(4001)}, {Principale.EtiquetteRecette.Text, Principale.EtiquetteSolde.Text})
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nouveau_Titre_Et_Nouveau_Chapitre_Recette()
        Executer(Sub()
                     ' No chapter exists yet. The title window's Button1 opens the chapter window,
                     ' which the second queued action answers by creating chapter 70 Droits.
                     Dim Principale = Derriere_Le_Controle()
                     Puis(Sub(F)
                              Dim T = CType(F, FenetreAjouterModifierUnTitrePerceptionEmis)
                              Cliquer(T.Button1)
                              Attendre()
                              ' Typing Dr and then picking index 0 selects the chapter just
                              ' created.
                              T.ListeZoneTexteChapitresRecettes.Text = "Dr"
                              T.ListeZoneTexteChapitresRecettes.SelectedIndex = 0
                              T.ZoneTexteNumero.Text = "1" : T.ZoneTexteTitrePerceptionEmis.Text = "Loyer" : T.ZoneTexteMontant.Text = "10000"
                              T.ZoneTexteDateTitre.Text = "01/01/2019"
                              ' 01/01/2019 is outside the 90-day range and is refused with a
                              ' message starting "taper la date du titre". Today's date then saves
                              ' title 00001 on chapter 00001.
                              T.BoutonEnregistrer.PerformClick()
                              T.ZoneTexteDateTitre.Text = Today.ToString("dd/MM/yyyy")
                              T.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreAjouterModifierUnChapitreRecette)
                              C.ZoneTexteCodification.Text = "70" : C.ZoneTexteChapitreRecette.Text = "Droits"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonAjouterTitredePerceptionEmis)
                     Assert.Single(Messages)
                     Assert.StartsWith("taper la date du titre", Messages(0))
                     Assert.True(Charger_Un_Titre_Perception_Emis("00001"))
                     Assert.Equal({"Loyer", "00001"}, {TitrePerceptionEmisCharger.i, TitrePerceptionEmisCharger.ID_ChapitreRecette})
                 End Sub)
    End Sub

    <Fact>
    Public Sub Modifier_Le_Titre_Selectionne()
        Dim Charge As String = ""
        Executer(Sub()
                     Chapitre_Recette("Droits") : Chapitre_Recette("Ventes")
                     ' On a fresh database these titles become 00001 and 00002, tied to chapters
                     ' Droits and Ventes.
                     Titre("00001", "Loyer", 10000, Today) : Titre("00002", "Cantine", 5000, Today)
                     Dim Principale = Derriere_Le_Controle()
                     Afficher_Titres_Perceptions_Emis("00001", Principale.GridTitresPerceptionsEmis, Principale.CahierGestionEtablissement)
                     Puis(Sub(F)
                              Dim T = CType(F, FenetreAjouterModifierUnTitrePerceptionEmis)
                              ' Read as soon as the window opens, so it records what the window
                              ' loaded for the selected row: 00002 and Ventes.
                              Charge = T.EtiquetteIdentification.Text & " " & T.ListeZoneTexteChapitresRecettes.Text
                              ' Under Mono the window's lists lose the text set before they were filled: pick again.
                              T.ListeZoneTexteChapitresRecettes.SelectedItem = "Ventes"
                              T.ZoneTexteTitrePerceptionEmis.Text = "Cantine scolaire"
                              T.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer_La_Ligne(Principale.GridTitresPerceptionsEmis, Colonne(Principale.GridTitresPerceptionsEmis, 0).IndexOf("00002"))
                     Cliquer(Principale.BoutonModifierTitrePercetionEmis)
                     Assert.Empty(Messages)
                     Assert.True(Charger_Un_Titre_Perception_Emis("00002"))
                     ' Only the label changes. The title stays on chapter 00002.
                     Assert.Equal({"Cantine scolaire", "00002"}, {TitrePerceptionEmisCharger.i, TitrePerceptionEmisCharger.ID_ChapitreRecette})
                 End Sub)
        Assert.Equal("00002 Ventes", Charge)
    End Sub

    <Fact>
    Public Sub Nouveau_Recouvrement_Puis_Modifie()
        Executer(Sub()
                     Dim Principale = Titre_Liste()
                     Puis(Sub(F)
                              Dim R = CType(F, FenetreAjouterModifierUnRecouvrement)
                              R.ListeZoneTexteChapitresRecettes.SelectedIndex = 0
                              R.ListeZoneTexteTitresPerceptionsEmis.SelectedIndex = 0
                              R.ZoneTexteDateRecouvrement.Text = Today.ToString("dd/MM/yyyy")
                              ' 20 000 is more than the title's 10 000 and is refused with one
                              ' message. 4 000 is then saved.
                              R.ZoneTexteMontant.Text = "20000"
                              R.BoutonEnregistrer.PerformClick()
                              R.ZoneTexteMontant.Text = "4000"
                              R.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonAjouterRecouvrement)
                     Assert.Equal({"Taper le montant recouvrer"}, Messages)
                     Assert.Equal(4000.0, Recouvrement_Un_Titre_de_Perception_Emis("00001"))
                     Puis(Sub(F)
                              Dim R = CType(F, FenetreAjouterModifierUnRecouvrement)
                              ' The window shows the recovery's chapter and title as text: they are picked from the lists.
                              R.ListeZoneTexteChapitresRecettes.SelectedIndex = 0
                              R.ListeZoneTexteTitresPerceptionsEmis.SelectedIndex = 0
                              R.ZoneTexteMontant.Text = "5000"
                              R.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' The title row and then its recovery row are selected, so the modify button
                     ' acts on recovery 00001. The total becomes 5 000, which replaces the 4 000
                     ' rather than adding to it.
                     Cliquer_La_Ligne(Principale.GridTitresPerceptionsEmis, Colonne(Principale.GridTitresPerceptionsEmis, 0).IndexOf("00001"))
                     Cliquer_La_Ligne(Principale.GridRecouvrementsTitrePerceptionEmis, Colonne(Principale.GridRecouvrementsTitrePerceptionEmis, 0).IndexOf("00001"))
                     Cliquer(Principale.BoutonModifierRecouvrementTitreAnnulation)
                     Assert.Equal(5000.0, Recouvrement_Un_Titre_de_Perception_Emis("00001"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Titre_De_Reduction_Au_Dela_Du_Reste()
        Executer(Sub()
                     ' A title of 10 000 dated 100 days ago, with 8 000 recovered today, so 2 000
                     ' remains due.
                     Dim Principale = Titre_Liste(8000, 100)
                     Puis(Sub(F)
                              Dim A = CType(F, FenetreAjouterModifierUnTitreAnnulation)
                              A.ZoneTexteNumero.Text = "1" : A.ZoneTexteDateTitre.Text = Today.ToString("dd/MM/yyyy")
                              ' A reduction of 3 000 is more than the 2 000 left, yet the asserts
                              ' below expect it to save without a message.
                              A.ZoneTexteMontant.Text = "3000"
                              A.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer_La_Ligne(Principale.GridTitresPerceptionsEmis, Colonne(Principale.GridTitresPerceptionsEmis, 0).IndexOf("00001"))
                     Cliquer(Principale.BoutonTitreAnnulation)
                     Assert.Empty(Messages)
                     Assert.Equal(3000.0, Reduction_Titre_Perception_Emis("00001"))
                     ' The title's recovery now reads 10 000 - 3 000 = 7 000. The 8 000 - 7 000 =
                     ' 1 000 recovered beyond that is found as revenue 00001 outside the budget.
                     Assert.Equal(7000.0, Recouvrement_Un_Titre_de_Perception_Emis("00001"))
                     Assert.True(Charger_Une_Recette_Hort_Budgetaire("00001"))
                     Assert.Equal(1000, RecetteHortBudgetaireCharger.Montant)
                 End Sub)
    End Sub
End Class
