Partial Class FenetreGestionBudgetEtablissementsPublics
    Inherits System.Windows.Forms.Form

    Public WithEvents EtiquetteAnneGestion As System.Windows.Forms.Label
    Public WithEvents EtiquetteSolde As System.Windows.Forms.Label
    Public WithEvents EtiquetteDepense As System.Windows.Forms.Label
    Public WithEvents EtiquetteRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteReliquat As System.Windows.Forms.Label
    Public WithEvents EtiquetteSoldeHortBudget As System.Windows.Forms.Label
    Public WithEvents EtiquetteDepenseHortBudget As System.Windows.Forms.Label
    Public WithEvents EtiquetteRecetteHortBudget As System.Windows.Forms.Label
    Public WithEvents EtiquetteReliquatHortBudget As System.Windows.Forms.Label
End Class
