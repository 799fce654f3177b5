Partial Public Class FenetreSupprimerMondatBudgetaire

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' All three deletions use the hidden identification label's text as their key, so the caller
    ''' must set it before this button is clicked; the window closes afterwards.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        ' Supprimer Le Mondat Budgetaire

        Supprimer_Mondat_Budgetaire(EtiquetteIdentification.Text)

        ' Supprimer  Les Details Mondat Budgetaire

        Supprimer_Details_Mondat_Budgetaire(EtiquetteIdentification.Text)

        ' Supprimer Les Donnees Enregistrees Sur Table Operatrions Sur Comptes a Credites

        Supprimer_Operatrions_sur_Comptes_a_Credites_Mondat(EtiquetteIdentification.Text)

        Dispose()
    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        Dispose()
    End Sub
End Class
