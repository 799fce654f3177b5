' Budgets, behind the trial check: a session of 2019.
Public Class Budgets
    <Fact>
    Public Sub Nouveau_Budget_Enregistre_Et_Liste()
        Executer(Sub()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim B = CType(F, FenetreAjouterModifierUnBudget)
                              B.ZoneTexteMontantGlobalDepense.Text = "180000"
                              B.ZoneTexteMontantGlobalRecette.Text = "abc"
                              B.BoutonEnregistrer.PerformClick()
                              B.ZoneTexteMontantGlobalRecette.Text = "200000"
                              B.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonAjouterBudget)
                     Attendre()
                     Assert.Equal({"Taper le montant des recettes"}, Messages)
                     Assert.Equal(200000.0, Budget_Etablissement("00001", 2019).Recette)
                     Assert.Equal("00001", Principale.GridBudgets.TextMatrix(0, 0))
                 End Sub)
    End Sub
End Class
