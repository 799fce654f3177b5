' Off-budget headings, revenues and expenses, on a session of 2019: their windows ask no year.
Public Class HorsBudget
    Private Shared Sub Rubrique(Nom As String)
        ' Every heading gets codification "R1"; the tests call this once, so the heading is
        ' "00001".
        Ajouter_Une_Rubrique(New Operations_Sur_Tableau_Rubriques.Rubrique With {.Codification = "R1", .Rubrique = Nom})
    End Sub

    Private Shared Sub Recette(Montant As Integer, Le As Date)
        ' Gestion is the year of the date and DateSizer its day/month/year text; every revenue
        ' points to heading and establishment "00001".
        Ajouter_Une_Recette_Hort_Budgetaire(New RecetteHortBudgetaire With {.ID_Rubrique = "00001", .ID_Etablissement = "00001", .Gestion = CStr(Le.Year), .Recette = "Dons " & Montant, .DateSizer = Le.ToString("dd/MM/yyyy"), .Montant = Montant})
    End Sub

    Private Shared Sub Depense(Recette As String, Montant As Double, Le As Date)
        ' Recette is the ID of the revenue spent; the expense's year and date come from Le as for
        ' a revenue.
        Ajouter_Une_Depense_Hort_Budgetaire(New DepenseHortBudgetaire With {.ID_Rubrique = "00001", .ID_Recette = Recette, .ID_Etablissement = "00001", .Gestion = CStr(Le.Year), .DateSizer = Le.ToString("dd/MM/yyyy"), .MontantDepense = Montant})
    End Sub

    <Fact>
    Public Sub Onglets_Hors_Budget_Et_Etat_Recapitulatif()
        Executer(Sub()
                     ' Revenue 00001 of 5000 dated 2018, revenue 00002 of 3000 dated 2019, and one
                     ' expense of 5000 spending revenue 00001.
                     Rubrique("Dons") : Recette(5000, #3/1/2018#) : Recette(3000, #3/1/2019#) : Depense("00001", 5000, #4/1/2019#)
                     Dim Principale = Session()
                     ' The Like pattern keeps only five-digit IDs from column 0; only 00002
                     ' remains, 00001 being the revenue the expense spends.
                     Assert.Equal({"00002"}, Colonne(Principale.GridRecettesHortBudgetaires, 0).Where(Function(T) T Like "0000#"))
                     Assert.Contains("00001", Colonne(Principale.GridDepensesHortsBudgetaires, 0))
                     ' 8000 is 5000 + 3000: the tab sums the 2018 revenue as well as the 2019 one.
                     Assert.Equal("Recettes OHB: " & Chaine_Montant(8000), Principale.CahierGestionEtablissement.TabPages(6).Text)
                     Assert.Equal("Depenses OHB: " & Chaine_Montant(5000), Principale.CahierGestionEtablissement.TabPages(7).Text)
                     ' Reliquat 5000 is the 2018 revenue, recette 3000 the 2019 one, depense 5000
                     ' the expense, and solde 3000 = 5000 + 3000 - 5000.
                     Assert.Equal({Chaine_Montant(5000), Chaine_Montant(3000), Chaine_Montant(5000), Chaine_Montant(3000)},
                                  {Principale.EtiquetteReliquatHortBudget.Text, Principale.EtiquetteRecetteHortBudget.Text, Principale.EtiquetteDepenseHortBudget.Text, Principale.EtiquetteSoldeHortBudget.Text})
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nouvelle_Recette_Et_Ses_Rubriques()
        Executer(Sub()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim R = CType(F, FenetreAjouterModifierUneRecetteHortBudgetaire)
                              ' Button2 edits the selected heading; with none selected it only
                              ' warns, the first expected message.
                              R.Button2.PerformClick()
                              ' Button1 adds a heading through the window handled next; this
                              ' revenue window is then disposed unsaved.
                              R.Button1.PerformClick()
                              Attendre()
                              R.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim U = CType(F, FenetreAjouterModifierUneRubrique)
                              U.ZoneTexteCodification.Text = "R1" : U.ZoneTexteRubrique.Text = "Dons"
                              U.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' This click opens the revenue window whose handlers were queued above; the
                     ' next two handlers are queued only after it, for the second click.
                     Cliquer(Principale.BoutonNouvelleRecetteHortBudgetaire)
                     Attendre()
                     Puis(Sub(F)
                              Dim R = CType(F, FenetreAjouterModifierUneRecetteHortBudgetaire)
                              R.ListeZoneTexteRubriques.SelectedIndex = 0
                              ' With the heading selected, Button2 opens it for renaming in the
                              ' window handled next.
                              R.Button2.PerformClick()
                              Attendre()
                              R.ZoneTexteRecette.Text = "Dons des parents" : R.ZoneTexteDateSizer.Text = "01/03/2019"
                              ' "12,7" is refused with "Taper le montant de recette"; the whole
                              ' number then saves.
                              R.ZoneTexteMontant.Text = "12,7"
                              R.BoutonEnregistrer.PerformClick()
                              R.ZoneTexteMontant.Text = "1000"
                              R.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim U = CType(F, FenetreAjouterModifierUneRubrique)
                              U.ZoneTexteRubrique.Text = "Dons et legs"
                              U.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonNouvelleRecetteHortBudgetaire)
                     Attendre()
                     Assert.Equal({"Selectionner un rubrique a modfier", "Taper le montant de recette"}, Messages)
                     ' The rename kept ID 00001 instead of adding a second heading.
                     Assert.True(Charger_Une_Rubrique("00001") And RubriqueCharger.Rubrique = "Dons et legs")
                     ' The saved revenue is the first recorded here, so its ID is 00001.
                     Assert.Contains("00001", Colonne(Principale.GridRecettesHortBudgetaires, 0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Modifier_La_Recette_Selectionnee()
        Executer(Sub()
                     Rubrique("Dons") : Recette(3000, #3/1/2019#) : Recette(4000, #3/2/2019#)
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim R = CType(F, FenetreAjouterModifierUneRecetteHortBudgetaire)
                              ' The window shows the heading as labels: it is picked from the list.
                              R.ListeZoneTexteRubriques.SelectedIndex = 0
                              R.ZoneTexteMontant.Text = "4500"
                              R.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' The row is found by the ID in column 0, so the test clicks revenue 00002
                     ' whatever the grid order.
                     Cliquer_La_Ligne(Principale.GridRecettesHortBudgetaires, Colonne(Principale.GridRecettesHortBudgetaires, 0).IndexOf("00002"))
                     Cliquer(Principale.BoutonModfierRecetteHortBudgetaire)
                     Assert.Empty(Messages)
                     Assert.True(Charger_Une_Recette_Hort_Budgetaire("00002"))
                     ' Montant of revenue 00002 goes from 4000 to the 4500 typed, with no message.
                     Assert.Equal(4500, RecetteHortBudgetaireCharger.Montant)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nouvelle_Depense_Sort_La_Recette_De_La_Liste()
        Executer(Sub()
                     Rubrique("Dons") : Recette(3000, #3/1/2019#)
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUneDepenseHortBudgetaire)
                              D.ListeZoneTexteRubriques.SelectedIndex = 0
                              D.ListeZoneTexteRecettes.SelectedIndex = 0
                              ' No amount is typed; the saved expense still holds 3000, the amount
                              ' of the revenue picked.
                              D.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonNouveauDepenseHortBudget)
                     Attendre()
                     Assert.Empty(Messages)
                     Assert.True(Charger_Une_Depense_Hort_Budgetaire("00001"))
                     Assert.Equal(3000.0, DepenseHortBudgetaireCharger.MontantDepense)
                     ' Once spent, revenue 00001 leaves the revenue grid.
                     Assert.DoesNotContain("00001", Colonne(Principale.GridRecettesHortBudgetaires, 0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Modifier_La_Depense_Selectionnee()
        Dim Charge As String = ""
        Executer(Sub()
                     Rubrique("Dons") : Recette(3000, #3/1/2019#) : Recette(2000, #3/2/2019#) : Depense("00001", 3000, Today)
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUneDepenseHortBudgetaire)
                              ' The window opened on expense 00001 with its 3000 as plain text,
                              ' checked after Executer.
                              Charge = D.EtiquetteIdentification.Text & " " & D.ZoneTexteMontantDepense.Text
                              ' The heading and the revenue are picked from the lists, which offer the revenues not yet spent.
                              D.ListeZoneTexteRubriques.SelectedIndex = 0
                              ' With 00001 spent, index 0 is revenue 00002; the expense then takes
                              ' its 2000 as its amount.
                              D.ListeZoneTexteRecettes.SelectedIndex = 0
                              D.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer_La_Ligne(Principale.GridDepensesHortsBudgetaires, Colonne(Principale.GridDepensesHortsBudgetaires, 0).IndexOf("00001"))
                     Cliquer(Principale.BoutonModifierDepenseHortBudget)
                     Assert.Empty(Messages)
                     Assert.True(Charger_Une_Depense_Hort_Budgetaire("00001"))
                     ' ID_Recette moves to 00002 and the amount follows it, 2000 as text through
                     ' CStr.
                     Assert.Equal({"00002", "2000"}, {DepenseHortBudgetaireCharger.ID_Recette, CStr(DepenseHortBudgetaireCharger.MontantDepense)})
                 End Sub)
        Assert.Equal("00001 3000", Charge)
    End Sub
End Class
