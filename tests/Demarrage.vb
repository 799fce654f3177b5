''' <summary>
''' On a first start, Demarrer shows the add-user window titled "Ajouter un utilisateur"; the first
''' handler records its name and title and disposes it, and the second closes the program.
''' </summary>
Public Class Demarrage
    <Fact>
    Public Sub Premier_Demarrage_Montre_La_Fenetre_Utilisateur()
        Dim Vue As String = ""
        Executer(Sub()
                     Puis(Sub(F)
                              Vue = F.Name & ":" & CType(F, FenetreAjouterModifierUnUtilisateur).EtiquetteFenetre.Text
                              F.Dispose()
                          End Sub)
                     Puis(AddressOf Fermer_Le_Programme)
                     Demarrer()
                 End Sub)
        Assert.Equal("FenetreAjouterModifierUnUtilisateur:Ajouter un utilisateur", Vue)
    End Sub
End Class
