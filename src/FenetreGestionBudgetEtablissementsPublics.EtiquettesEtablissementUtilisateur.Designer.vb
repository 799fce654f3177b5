Partial Class FenetreGestionBudgetEtablissementsPublics
    Inherits System.Windows.Forms.Form


    Public WithEvents CahierGestionEtablissement As System.Windows.Forms.TabControl
    Public WithEvents EtiquetteCodificationEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteCompteGeneral As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteId_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteAdresse As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Public WithEvents EtiquetteNomUtilisateur As System.Windows.Forms.Label
    Public WithEvents EtiquettePrenomUtilisateur As System.Windows.Forms.Label
    Public WithEvents EtiquetteId_Utilisateur As System.Windows.Forms.Label
End Class
