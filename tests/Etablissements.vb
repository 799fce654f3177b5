' Establishments and ministers, from the selection window of a session.
Public Class Etablissements
    <Fact>
    Public Sub Nouvel_Etablissement_Et_Nouveau_Minister()
        Dim Liste As String = ""
        Executer(Sub()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim S = CType(F, FenetreSelectionnerUnEtablissement)
                              ' Button1 opens the new-establishment window handled next; after
                              ' Attendre this list already holds the establishment saved there.
                              Cliquer(S.Button1)
                              Attendre()
                              Liste = String.Join(",", S.ListeZoneTexteEtablissements.Items.Cast(Of Object)())
                              Principale.Hide()
                              S.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim E = CType(F, FenetreAjouterModifierUnEtablissement)
                              ' E.Button1 adds a minister through the window handled next, before
                              ' this establishment is saved.
                              Cliquer(E.Button1)
                              Attendre()
                              ' Selecting "Sante" by name works once the minister window has saved
                              ' it.
                              E.ListeZoneTexteMinisters.SelectedItem = "Sante"
                              E.ZoneTexteCodification.Text = "C02" : E.ZoneTexteAdresse.Text = "Rue 2" : E.ZoneTexteCompteGeneral.Text = "4002"
                              ' No establishment name yet: refused with "Taper le nom de
                              ' l'etablissement", the second message since the minister window ran
                              ' first.
                              E.BoutonEnregistrer.PerformClick()
                              E.ZoneTexteEtablissement.Text = "College Atlas"
                              E.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim M = CType(F, FenetreAjouterModifierUnMinister)
                              ' An empty name is refused with "Taper la nomination minister"; the
                              ' retry with a name saves.
                              M.BoutonEnregistrer.PerformClick()
                              M.ZoneTexteMinister.Text = "Sante"
                              M.BoutonEnregistrer.PerformClick()
                          End Sub)
                     ' The change button opens the selection window and starts the chain:
                     ' selection, establishment, minister.
                     Cliquer(Principale.BoutonChangerEtablissement)
                     Assert.Equal({"Taper la nomination minister", "Taper le nom de l'etablissement"}, Messages)
                     Assert.True(Charger_Un_Etablissement("00002"))
                     ' Sante is the second minister recorded, so the new establishment keeps
                     ' "00002" as its minister ID; the establishment itself is "00002" too.
                     Assert.Equal("00002", EtablissementCharger.Id_Minister)
                 End Sub)
        Assert.Contains("College Atlas", Liste)
    End Sub

    <Fact>
    Public Sub Modifier_L_Etablissement_Et_Son_Minister()
        Executer(Sub()
                     Dim Principale = Session()
                     Puis(Sub(F)
                              Dim S = CType(F, FenetreSelectionnerUnEtablissement)
                              S.ListeZoneTexteEtablissements.SelectedIndex = 0
                              ' Button2 opens the selected establishment for editing in the window
                              ' handled next.
                              Cliquer(S.Button2)
                              Principale.Hide()
                              S.Dispose()
                          End Sub)
                     Puis(Sub(F)
                              Dim E = CType(F, FenetreAjouterModifierUnEtablissement)
                              ' E.Button2 edits the minister already linked, so the rename keeps
                              ' ID 00001 rather than adding one.
                              Cliquer(E.Button2)
                              Attendre()
                              ' Chooses the minister by the new name given in the minister window.
                              E.ListeZoneTexteMinisters.SelectedItem = "Enseignement"
                              E.ZoneTexteAdresse.Text = "Rue 9"
                              E.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Puis(Sub(F)
                              Dim M = CType(F, FenetreAjouterModifierUnMinister)
                              M.ZoneTexteMinister.Text = "Enseignement"
                              M.BoutonEnregistrer.PerformClick()
                          End Sub)
                     Cliquer(Principale.BoutonChangerEtablissement)
                     Assert.Empty(Messages)
                     Assert.True(Charger_Un_Etablissement("00001"))
                     Assert.Equal("Rue 9", EtablissementCharger.Adresse)
                     Assert.True(Charger_Un_Minister("00001"))
                     ' Designation holds the new name typed in the minister window.
                     Assert.Equal("Enseignement", MinisterCharger.Designation)
                 End Sub)
    End Sub
End Class
