' Payment mandates, behind the trial check: the windows take only dates within 90 days of today.
Public Class Mondats
    ''' <summary>
    ''' Read once, when the class is first used. It is the year that Derriere_Le_Controle gives the
    ''' session, so the listings and totals below ask for the same year the windows work in.
    ''' </summary>
    Private Shared ReadOnly Annee As Integer = Today.Year

    Private Shared Sub Mondat(Montant As Double)
        ' Each call adds one mandate for establishment 00001, numbered 1 and dated today, which
        ' keeps it within the windows' 90-day range. The totals below add the gross amounts: calls
        ' of 1 000 and 2 000 give 3 000.
        Ajouter_Un_Mondat_Budgetaire(New MondatBudgetaire With {.ID_Etablissement = "00001", .Numero = 1, .DateMondat = Today, .MontantBrut = Montant})
    End Sub

    ' A mandate of 3 000 with a detail of 1 000 and a credited operation of 3 000, listed as the refresh does.
    Private Shared Function Mondat_Detaille() As FenetreGestionBudgetEtablissementsPublics
        Mondat(3000)
        ' On a fresh database the mandate just added is 00001. This detail charges 1 000 of it to
        ' article 00001, for the same year that Montant_Sizer_Mondat is asked about later.
        Ajouter_Un_Detail_Mondat_Budgetaire(New DetailMondatBudgetaire With {.ID_Mondat = "00001", .ID_Article = "00001", .Montant = 1000, .ID_Etablissement = "00001", .AnneGestion = CStr(Annee)})
        ' The credited operation equals the gross 3 000, so the mandate is fully credited. The
        ' deletion test then checks what is left of this row.
        Ajouter_Une_Operation_sur_Compte_a_Credite(New OperationsurCompteaCredite With {.ID_Mondat = "00001", .ID_CompteaCredite = "00001", .Montant = 3000, .ID_Etablissement = "00001"})
        Return Liste_Des_Mondats()
    End Function

    Private Shared Function Liste_Des_Mondats() As FenetreGestionBudgetEtablissementsPublics
        Dim Principale = Derriere_Le_Controle()
        ' The main window is never shown, so no activation refreshes it. This call fills the
        ' mandates grid and the tab caption that the tests read.
        Afficher_Mondat_Dudgetaires("00001", Principale.GridMondats, Principale.CahierGestionEtablissement, Annee)
        Return Principale
    End Function

    <Fact>
    Public Sub Clic_Sur_Un_Mondat_Liste_Ses_Details_Et_Ses_Comptes()
        Executer(Sub()
                     Dim Principale = Mondat_Detaille()
                     ' Tab 4's caption carries the mandates' total, formatted by Chaine_Montant.
                     Assert.Contains(Chaine_Montant(3000), Principale.CahierGestionEtablissement.TabPages(4).Text)
                     ' Row 1 is the single mandate listed. Clicking it fills the details grid and
                     ' the credited accounts grid.
                     Cliquer_La_Ligne(Principale.GridMondats, 1)
                     Assert.Contains("00001", Colonne(Principale.GridDetailsMondat, 0))
                     Assert.Contains("00001", Colonne(Principale.GridComptesCreditesMondat, 0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Nouveau_Mondat_Dans_L_Etat_Du_Compte()
        Executer(Sub()
                     ' A recovery of 5 000 is recorded first. The test then expects a mandate of 9
                     ' 000 to be refused and one of 3 000 to be saved.
                     Titres.Recouvrement(5000, Today)
                     Dim Principale = Liste_Des_Mondats()
                     Puis(Sub(F)
                              Dim M = CType(F, FenetreAjouterModifierUnMondatBudgetaire)
                              M.ZoneTexteNumero.Text = "7" : M.ZoneTexteDateMondat.Text = Today.ToString("dd/MM/yyyy")
                              M.ZoneTexteMontantBrut.Text = "9000"
                              M.BoutonEnregistrer.PerformClick()
                              M.ZoneTexteMontantBrut.Text = "3000"
                              ' The first save, at 9 000, raises the one message box asserted
                              ' below and leaves the window open. The second, at 3 000, saves, so
                              ' the total is 3 000.
                              M.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.Button5)
                     Assert.Equal({"taper le montant brut"}, Messages)
                     Assert.Equal(3000.0, Mondats_Etablissement("00001", Annee))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Modifier_Le_Mondat_Selectionne()
        ' Set on the window thread inside the action, and checked only after Executer has joined
        ' that thread.
        Dim Charge As String = ""
        Executer(Sub()
                     Titres.Recouvrement(5000, Today) : Mondat(1000) : Mondat(2000)
                     Dim Principale = Liste_Des_Mondats()
                     Puis(Sub(F)
                              Dim M = CType(F, FenetreAjouterModifierUnMondatBudgetaire)
                              Charge = M.EtiquetteIdentification.Text
                              M.ZoneTexteMontantBrut.Text = "2500"
                              M.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' Row 2 holds the second mandate, of 2 000. The window must load it as 00002,
                     ' and raising it to 2 500 gives 1 000 + 2 500 = 3 500.
                     Cliquer_La_Ligne(Principale.GridMondats, 2)
                     Cliquer(Principale.Button6)
                     Assert.Empty(Messages)
                     Assert.Equal(3500.0, Mondats_Etablissement("00001", Annee))
                 End Sub)
        Assert.Equal("00002", Charge)
    End Sub

    <Fact>
    Public Sub Supprimer_Un_Mondat_Ou_Annuler()
        Executer(Sub()
                     Dim Principale = Mondat_Detaille()
                     ' The first click is cancelled and must leave the 3 000 untouched. The next
                     ' queued action confirms the deletion in the same kind of window.
                     Puis(Sub(F) CType(F, FenetreSupprimerMondatBudgetaire).BoutonAnnuler.PerformClick())
                     Cliquer(Principale.Button12)
                     Assert.Equal(3000.0, Mondats_Etablissement("00001", Annee))
                     Puis(Sub(F) CType(F, FenetreSupprimerMondatBudgetaire).BoutonEnregistrer.PerformClick())
                     Cliquer(Principale.Button12)
                     Assert.Equal(0.0, Mondats_Etablissement("00001", Annee))
                     Assert.Equal(0.0, Montant_Sizer_Mondat("00001", Annee, "00001"))
                     Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer("Select * From Operations_sur_Comptes_a_Credites")
                     ' The single credited operation is still in the table, but its establishment
                     ' id now reads A00001.
                     Assert.Equal("A00001", RecordsetOperationssurComptesaCreditesFiltrer.Fields("ID_Etablissement").Value)
                 End Sub)
    End Sub
    <Fact>
    Public Sub Details_D_Un_Mondat()
        Dim Reste As String = ""
        Executer(Sub()
                     ' The nomenclature from the Budgets tests and a budget detail of 10 000 on
                     ' article 00001 give the detail window an article to pick.
                     Budgets.Nomenclature()
                     Ajouter_Un_Detail_Budget(New DetailBudget With {.ID_Budget = "00001", .ID_Article = "00001", .Montant = 10000, .Type = "Depense", .AnneGestion = Annee, .ID_Etablissement = "00001"})
                     Mondat(3000)
                     Dim Principale = Liste_Des_Mondats()
                     Puis(Sub(F)
                              Dim D = CType(F, FenetreAjouterModifierUnDetailMondatBudgetaire)
                              D.ListeZoneTexteArticles.SelectedIndex = 0
                              D.ZoneTexteMontant.Text = "5000"
                              D.BoutonEnregistrer.PerformClick()
                              D.ZoneTexteMontant.Text = "1000"
                              ' A detail of 5 000 is more than the 3 000 mandate and is refused
                              ' with one message. 1 000 is saved, which leaves 3 000 - 1 000 = 2
                              ' 000 shown as the rest.
                              D.BoutonEnregistrer.PerformClick()
                              ' The window must still be open after saving for the final assert to
                              ' pass. The action disposes it itself so that the modal call
                              ' returns.
                              Reste = If(D.IsDisposed, "fermee", D.EtiquetteMontantReste.Text)
                              D.Dispose()
                          End Sub)
                     Cliquer(Principale.Button10)
                     Assert.Equal({"Taper le montant article"}, Messages)
                     Assert.Equal(1000.0, Montant_Sizer_Mondat("00001", Annee, "00001"))
                 End Sub)
        Assert.Equal(Chaine_Montant(2000), Reste)
    End Sub

    <Fact>
    Public Sub Crediter_Un_Mondat_Et_Les_Comptes()
        Executer(Sub()
                     Mondat(3000)
                     Ajouter_Un_Compte_a_credite(New Compteacredite With {.Codification = "C1", .Compte = "Fournisseur", .Type = "CCP"})
                     Dim Principale = Liste_Des_Mondats()
                     ' Actions are handed out in the order the windows open: this operation window
                     ' first, then the window for modifying the account, then the window for
                     ' adding one.
                     Puis(Sub(F)
                              Dim O = CType(F, FenetreAjouterModifierUneOperationsurCompteaCredite)
                              O.ListeZoneTexteComptesaCredites.SelectedIndex = 0
                              ' The account window this opens is answered by the second queued
                              ' action, which renames it Banque. Attendre lets pending work run
                              ' before the next click.
                              Cliquer(O.BoutonModifierCompte)
                              Attendre()
                              Cliquer(O.BoutonAjouterUnCompte)
                              Attendre()
                              O.ZoneTexteMontant.Text = "3000"
                              O.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreAjouterModifierUnCompteacredite)
                              C.ZoneTexteCompte.Text = "Banque"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreAjouterModifierUnCompteacredite)
                              C.ZoneTexteCompte.Text = "Caisse centrale" : C.ZoneTexteCodification.Text = "C2"
                              C.ListeZoneTexteType.Text = "Autre"
                              ' The type Autre is refused with the message asserted below.
                              ' Choosing Caisse from the list then saves account C2.
                              C.BoutonEnregistrer.PerformClick()
                              C.ListeZoneTexteType.SelectedItem = "Caisse"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.Button11)
                     Assert.Equal({"selectionner le type compe (CPP. Order extrene. Ordre interne)"}, Messages)
                     Assert.Equal(3000.0, Montant_Mondat_Credite("00001"))
                     ' And, unlike AndAlso, evaluates both operands left to right. So
                     ' Charger_Un_Compte_a_credite runs and fills CompteacrediteCharger before its
                     ' field is compared.
                     Assert.True(Charger_Un_Compte_a_credite("00001") And CompteacrediteCharger.Compte = "Banque")
                     Assert.True(Charger_Un_Compte_a_credite("00002") And CompteacrediteCharger.Type = "Caisse")
                 End Sub)
    End Sub
End Class
