' Users, login, establishment and year: the program's way in.
Public Class Entree
    <Fact>
    Public Sub Premier_Utilisateur_Est_Enregistre()
        Executer(Sub()
                     Puis(Sub(F)
                              Dim U = CType(F, FenetreAjouterModifierUnUtilisateur)
                              U.ZoneTexteNom.Text = "Alami" : U.ZoneTextePrenom.Text = "Said"
                              ' The confirmation differs, so the first save is refused with
                              ' "confirmation le mot de passe" and the same window takes the
                              ' retry.
                              U.ZoneTexteMotdePasse.Text = "secret" : U.ZoneTexteComfirmerMotdePasse.Text = "autre"
                              U.BoutonEnregistrer.PerformClick()
                              U.ZoneTexteComfirmerMotdePasse.Text = "secret"
                              U.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' The window that follows the saved user goes to Fermer_Le_Programme, so
                     ' Demarrer returns and the checks below run.
                     Puis(AddressOf Fermer_Le_Programme)
                     Demarrer()
                     ' Only the mismatch produces a message; the matching save is silent.
                     Assert.Equal({"confirmation le mot de passe"}, Messages)
                     ' The first user recorded gets ID 00001.
                     Assert.True(Charger_Un_Utilisateur("00001"))
                     Assert.Equal("Alami", UtilisateurCharger.Nom)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Connexion_Remplit_La_Fenetre_Principale()
        Dim Nom As String = ""
        Executer(Sub()
                     Ajouter_Un_Utilisateur(New Utilisateur With {.Nom = "Alami", .Prenom = "Said", .MotdePasse = "secret"})
                     ' With a user recorded, the first window shown is only disposed; the login
                     ' window comes next.
                     Puis(Sub(F) F.Dispose())
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreConnexionUtilisateur)
                              ' Empty password, then a wrong one, then the right one: the first
                              ' two give the two messages in that order.
                              C.ZoneTexteNom.Text = "Alami" : C.ZoneTextePrenom.Text = "Said" : C.ZoneTexteMotdePasse.Text = ""
                              C.BoutonEnregistrer.PerformClick()
                              C.ZoneTexteMotdePasse.Text = "faux"
                              C.BoutonEnregistrer.PerformClick()
                              C.ZoneTexteMotdePasse.Text = "secret"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              ' After login the establishment choice opens, and the main window's
                              ' user label already reads Alami.
                              Nom = F.Name & ":" & Fenetres.FenetreGestionBudgetEtablissementsPublics.EtiquetteNomUtilisateur.Text
                              Fermer_Le_Programme(F)
                          End Sub)
                     Demarrer()
                     Assert.Equal({"Taper le mot de passe", "Utilisateur invalide"}, Messages)
                 End Sub)
        Assert.Equal("FenetreSelectionnerUnEtablissement:Alami", Nom)
    End Sub

    <Fact>
    Public Sub Changer_Utilisateur_Connecte_Un_Autre()
        Executer(Sub()
                     Dim Principale = Session()
                     Ajouter_Un_Utilisateur(New Utilisateur With {.Nom = "Benali", .Prenom = "Nadia", .MotdePasse = "mdp"})
                     Puis(Sub(F)
                              Dim C = CType(F, FenetreConnexionUtilisateur)
                              C.ZoneTexteNom.Text = "Benali" : C.ZoneTextePrenom.Text = "Nadia" : C.ZoneTexteMotdePasse.Text = "mdp"
                              C.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' Button1 opens the login handled above; logging in as Benali replaces the
                     ' name in the main window already open.
                     Cliquer(Principale.Button1)
                     Assert.Empty(Messages)
                     Assert.Equal("Benali", Principale.EtiquetteNomUtilisateur.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Choix_De_L_Etablissement_Et_De_L_Annee()
        Executer(Sub()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim S = CType(F, FenetreSelectionnerUnEtablissement)
                              S.ListeZoneTexteEtablissements.SelectedIndex = 0
                              ' Validating before any year is picked gives "selectionner un
                              ' gestion".
                              S.BoutonValider.PerformClick()
                              ' Index 1 of the year list is the current year, as the last check
                              ' shows.
                              S.ListeZoneTexteAnneGestion.SelectedIndex = 1
                              ' The session ends here: past the choice, this year lies after the trial.
                              Principale.Hide()
                              S.BoutonValider.PerformClick()
                          End Sub)
                     ' The change button opens the selection window handled above.
                     Cliquer(Principale.BoutonChangerEtablissement)
                     Assert.Equal({"selectionner un gestion"}, Messages)
                     ' The labels take the first establishment's name, its minister's name and the
                     ' year picked.
                     Assert.Equal("Lycee Ibn Sina", Principale.EtiquetteEtablissement.Text)
                     Assert.Equal("Education", Principale.EtiquetteMinister.Text)
                     Assert.Equal(CStr(Today.Year), Principale.EtiquetteAnneGestion.Text)
                 End Sub)
    End Sub

End Class
