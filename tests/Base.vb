' The database through the program's own modules (the ADODB stand-in over SQLite).
Public Class Base
    <Fact>
    Public Sub Ajout_Chargement_Modification_Et_Numerotation()
        Executer(Sub()
                     Ajouter_Un_Utilisateur(New Utilisateur With {.Nom = "Alami", .Prenom = "Said", .MotdePasse = "secret"})
                     Ajouter_Un_Utilisateur(New Utilisateur With {.Nom = "Benali", .Prenom = "Nadia", .MotdePasse = "mdp"})
                     ' Identifiers are handed out in insertion order as five-digit zero-padded
                     ' strings, so the second user added is "00002".
                     Assert.True(Charger_Un_Utilisateur("00002"))
                     Assert.Equal("Benali", UtilisateurCharger.Nom)
                     Modifier_Un_Utilisateur(New Utilisateur With {.Identification = "00001", .Nom = "Alaoui", .Prenom = "Said", .MotdePasse = "secret"})
                     Assert.True(Charger_Un_Utilisateur("00001"))
                     Assert.Equal("Alaoui", UtilisateurCharger.Nom)
                     ' Name and first name are given in lowercase, so this login passes only if
                     ' their match ignores case; the password keeps its case.
                     Assert.True(Connecter_Un_Utilisateur("alaoui", "said", "secret"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Mondats_De_L_Annee_Seule_Dans_La_Grille()
        Executer(Sub()
                     Dim Principale = Session()
                     ' Dated the last day of 2018, one day before the other, so the 2019 filter
                     ' below must leave it out.
                     Ajouter_Un_Mondat_Budgetaire(New MondatBudgetaire With {.ID_Etablissement = "00001", .Numero = 7, .DateMondat = #12/31/2018#, .MontantBrut = 1000})
                     Ajouter_Un_Mondat_Budgetaire(New MondatBudgetaire With {.ID_Etablissement = "00001", .Numero = 8, .DateMondat = #1/1/2019#, .MontantBrut = 2500})
                     Afficher_Mondat_Dudgetaires("00001", Principale.GridMondats, Principale.CahierGestionEtablissement, 2019)
                     ' Two rows are the header plus the single 2019 order.
                     Assert.Equal(2, Principale.GridMondats.Rows)
                     Assert.Equal("00002", Principale.GridMondats.TextMatrix(1, 0))
                     Assert.Equal("8", Principale.GridMondats.TextMatrix(1, 2))
                     ' The tab 4 caption carries the year's total, 2500, written with a space
                     ' between the thousands.
                     Assert.Contains("2 500", Principale.CahierGestionEtablissement.TabPages(4).Text)
                 End Sub)
    End Sub
End Class
