''' <summary>
''' Declares the class with no members, fields or logic of its own.
''' </summary>
Public Class FenetreAjouterModifierUneChapitre

End Class
