Partial Class FenetreGestionBudgetEtablissementsPublics
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenetreGestionBudgetEtablissementsPublics))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupeDetailsEtablissement = New System.Windows.Forms.GroupBox
        Me.BoutonChangerEtablissement = New System.Windows.Forms.Button
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteCodificationEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteCompteGeneral = New System.Windows.Forms.Label
        Me.EtiquetteCompteGeneral = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteId_Minister = New System.Windows.Forms.Label
        Me.EtiquetteId_Minister = New System.Windows.Forms.Label
        Me.EtiquetteAdresse = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteAdresseEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label
        Me.EtiquetteEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteMinister = New System.Windows.Forms.Label
        Me.GroupeDetailsUtilisateur = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.EtiquetteEtiquetteAnneGestion = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteNomUtilisateur = New System.Windows.Forms.Label
        Me.EtiquetteEtiquettePrenomUtilisateur = New System.Windows.Forms.Label
        Me.EtiquetteAnneGestion = New System.Windows.Forms.Label
        Me.EtiquetteNomUtilisateur = New System.Windows.Forms.Label
        Me.EtiquettePrenomUtilisateur = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteId_Utilisateur = New System.Windows.Forms.Label
        Me.EtiquetteId_Utilisateur = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.CahierGestionEtablissement = New System.Windows.Forms.TabControl
        Me.PagePrincipale = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.EtiquetteSoldeHortBudget = New System.Windows.Forms.Label
        Me.EtiquetteDepenseHortBudget = New System.Windows.Forms.Label
        Me.EtiquetteRecetteHortBudget = New System.Windows.Forms.Label
        Me.EtiquetteReliquatHortBudget = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EtiquetteEtiquetteSolde = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteDepense = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteRecette = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteReliquat = New System.Windows.Forms.Label
        Me.EtiquetteSolde = New System.Windows.Forms.Label
        Me.EtiquetteDepense = New System.Windows.Forms.Label
        Me.EtiquetteRecette = New System.Windows.Forms.Label
        Me.EtiquetteReliquat = New System.Windows.Forms.Label
        Me.PageBudgets = New System.Windows.Forms.TabPage
        Me.SplitContainer10 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer12 = New System.Windows.Forms.SplitContainer
        Me.GridBudgets = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonAjouterBudget = New System.Windows.Forms.Button
        Me.BoutonModifierBudget = New System.Windows.Forms.Button
        Me.SplitContainer13 = New System.Windows.Forms.SplitContainer
        Me.GridDetailsBudgets = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button9 = New System.Windows.Forms.Button
        Me.PageTitresPerceptionEmis = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer14 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer15 = New System.Windows.Forms.SplitContainer
        Me.GridTitresPerceptionsEmis = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonModifierTitrePercetionEmis = New System.Windows.Forms.Button
        Me.BoutonTitreAnnulation = New System.Windows.Forms.Button
        Me.BoutonAjouterTitredePerceptionEmis = New System.Windows.Forms.Button
        Me.SplitContainer17 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer18 = New System.Windows.Forms.SplitContainer
        Me.GridRecouvrementsTitrePerceptionEmis = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonModifierRecouvrementTitreAnnulation = New System.Windows.Forms.Button
        Me.PageRecouvrements = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer16 = New System.Windows.Forms.SplitContainer
        Me.GridRecouvrements = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonAjouterRecouvrement = New System.Windows.Forms.Button
        Me.PageModats = New System.Windows.Forms.TabPage
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer
        Me.GridMondats = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.CahierDetailsMondats = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GridDetailsMondat = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button10 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GridComptesCreditesMondat = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button11 = New System.Windows.Forms.Button
        Me.PageOHB = New System.Windows.Forms.TabPage
        Me.PageRecettesOHB = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.GridRecettesHortBudgetaires = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonModfierRecetteHortBudgetaire = New System.Windows.Forms.Button
        Me.BoutonNouvelleRecetteHortBudgetaire = New System.Windows.Forms.Button
        Me.PageDepensesOHB = New System.Windows.Forms.TabPage
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.GridDepensesHortsBudgetaires = New AxMSFlexGridLib.AxMSFlexGrid
        Me.BoutonModifierDepenseHortBudget = New System.Windows.Forms.Button
        Me.BoutonNouveauDepenseHortBudget = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupeDetailsEtablissement.SuspendLayout()
        Me.GroupeDetailsUtilisateur.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.CahierGestionEtablissement.SuspendLayout()
        Me.PagePrincipale.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PageBudgets.SuspendLayout()
        Me.SplitContainer10.Panel2.SuspendLayout()
        Me.SplitContainer10.SuspendLayout()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        Me.SplitContainer12.Panel1.SuspendLayout()
        Me.SplitContainer12.Panel2.SuspendLayout()
        Me.SplitContainer12.SuspendLayout()
        CType(Me.GridBudgets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer13.Panel1.SuspendLayout()
        Me.SplitContainer13.Panel2.SuspendLayout()
        Me.SplitContainer13.SuspendLayout()
        CType(Me.GridDetailsBudgets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageTitresPerceptionEmis.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer14.Panel2.SuspendLayout()
        Me.SplitContainer14.SuspendLayout()
        Me.SplitContainer15.Panel1.SuspendLayout()
        Me.SplitContainer15.Panel2.SuspendLayout()
        Me.SplitContainer15.SuspendLayout()
        CType(Me.GridTitresPerceptionsEmis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer17.Panel2.SuspendLayout()
        Me.SplitContainer17.SuspendLayout()
        Me.SplitContainer18.Panel1.SuspendLayout()
        Me.SplitContainer18.Panel2.SuspendLayout()
        Me.SplitContainer18.SuspendLayout()
        CType(Me.GridRecouvrementsTitrePerceptionEmis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageRecouvrements.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.SplitContainer16.Panel1.SuspendLayout()
        Me.SplitContainer16.Panel2.SuspendLayout()
        Me.SplitContainer16.SuspendLayout()
        CType(Me.GridRecouvrements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageModats.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        CType(Me.GridMondats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CahierDetailsMondats.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GridDetailsMondat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.GridComptesCreditesMondat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageRecettesOHB.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.GridRecettesHortBudgetaires, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageDepensesOHB.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.GridDepensesHortsBudgetaires, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupeDetailsEtablissement)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupeDetailsUtilisateur)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1563, 680)
        Me.SplitContainer1.SplitterDistance = 240
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupeDetailsEtablissement
        '
        Me.GroupeDetailsEtablissement.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupeDetailsEtablissement.Controls.Add(Me.BoutonChangerEtablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteCodificationEtablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteCompteGeneral)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteCompteGeneral)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteId_Minister)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteId_Minister)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteAdresse)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteAdresseEtablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteEtablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtiquetteMinister)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteEtablissement)
        Me.GroupeDetailsEtablissement.Controls.Add(Me.EtiquetteMinister)
        Me.GroupeDetailsEtablissement.Location = New System.Drawing.Point(106, 24)
        Me.GroupeDetailsEtablissement.Name = "GroupeDetailsEtablissement"
        Me.GroupeDetailsEtablissement.Size = New System.Drawing.Size(667, 197)
        Me.GroupeDetailsEtablissement.TabIndex = 16
        Me.GroupeDetailsEtablissement.TabStop = False
        Me.GroupeDetailsEtablissement.Text = "Etablissement:"
        '
        'BoutonChangerEtablissement
        '
        Me.BoutonChangerEtablissement.BackColor = System.Drawing.Color.Cyan
        Me.BoutonChangerEtablissement.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonChangerEtablissement.Location = New System.Drawing.Point(335, 144)
        Me.BoutonChangerEtablissement.Name = "BoutonChangerEtablissement"
        Me.BoutonChangerEtablissement.Size = New System.Drawing.Size(152, 46)
        Me.BoutonChangerEtablissement.TabIndex = 15
        Me.BoutonChangerEtablissement.Text = "Changer l'etablissement"
        Me.BoutonChangerEtablissement.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(15, 160)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(131, 32)
        Me.EtiquetteEtiquetteCodification.TabIndex = 11
        Me.EtiquetteEtiquetteCodification.Text = "Code:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodificationEtablissement
        '
        Me.EtiquetteCodificationEtablissement.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteCodificationEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodificationEtablissement.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodificationEtablissement.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteCodificationEtablissement.Location = New System.Drawing.Point(147, 158)
        Me.EtiquetteCodificationEtablissement.Name = "EtiquetteCodificationEtablissement"
        Me.EtiquetteCodificationEtablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCodificationEtablissement.TabIndex = 12
        '
        'EtiquetteEtiquetteCompteGeneral
        '
        Me.EtiquetteEtiquetteCompteGeneral.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCompteGeneral.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCompteGeneral.Location = New System.Drawing.Point(15, 125)
        Me.EtiquetteEtiquetteCompteGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCompteGeneral.Name = "EtiquetteEtiquetteCompteGeneral"
        Me.EtiquetteEtiquetteCompteGeneral.Size = New System.Drawing.Size(131, 32)
        Me.EtiquetteEtiquetteCompteGeneral.TabIndex = 13
        Me.EtiquetteEtiquetteCompteGeneral.Text = "Compte general:"
        Me.EtiquetteEtiquetteCompteGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCompteGeneral
        '
        Me.EtiquetteCompteGeneral.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteCompteGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCompteGeneral.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteCompteGeneral.Location = New System.Drawing.Point(147, 123)
        Me.EtiquetteCompteGeneral.Name = "EtiquetteCompteGeneral"
        Me.EtiquetteCompteGeneral.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCompteGeneral.TabIndex = 14
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(496, 125)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(48, 32)
        Me.EtiquetteEtiquetteID_Etablissement.TabIndex = 7
        Me.EtiquetteEtiquetteID_Etablissement.Text = "ID_E:"
        Me.EtiquetteEtiquetteID_Etablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(544, 125)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(51, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 8
        Me.EtiquetteID_Etablissement.Text = "."
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteId_Minister
        '
        Me.EtiquetteEtiquetteId_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteId_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteId_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteId_Minister.Location = New System.Drawing.Point(496, 88)
        Me.EtiquetteEtiquetteId_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteId_Minister.Name = "EtiquetteEtiquetteId_Minister"
        Me.EtiquetteEtiquetteId_Minister.Size = New System.Drawing.Size(48, 32)
        Me.EtiquetteEtiquetteId_Minister.TabIndex = 7
        Me.EtiquetteEtiquetteId_Minister.Text = "ID_M:"
        Me.EtiquetteEtiquetteId_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteId_Minister.Visible = False
        '
        'EtiquetteId_Minister
        '
        Me.EtiquetteId_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteId_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteId_Minister.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteId_Minister.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteId_Minister.Location = New System.Drawing.Point(544, 88)
        Me.EtiquetteId_Minister.Name = "EtiquetteId_Minister"
        Me.EtiquetteId_Minister.Size = New System.Drawing.Size(51, 32)
        Me.EtiquetteId_Minister.TabIndex = 8
        Me.EtiquetteId_Minister.Text = "."
        Me.EtiquetteId_Minister.Visible = False
        '
        'EtiquetteAdresse
        '
        Me.EtiquetteAdresse.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteAdresse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAdresse.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteAdresse.Location = New System.Drawing.Point(147, 88)
        Me.EtiquetteAdresse.Name = "EtiquetteAdresse"
        Me.EtiquetteAdresse.Size = New System.Drawing.Size(342, 32)
        Me.EtiquetteAdresse.TabIndex = 10
        '
        'EtiquetteEtiquetteAdresseEtablissement
        '
        Me.EtiquetteEtiquetteAdresseEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAdresseEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAdresseEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAdresseEtablissement.Location = New System.Drawing.Point(15, 90)
        Me.EtiquetteEtiquetteAdresseEtablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteAdresseEtablissement.Name = "EtiquetteEtiquetteAdresseEtablissement"
        Me.EtiquetteEtiquetteAdresseEtablissement.Size = New System.Drawing.Size(131, 32)
        Me.EtiquetteEtiquetteAdresseEtablissement.TabIndex = 9
        Me.EtiquetteEtiquetteAdresseEtablissement.Text = "Adresse:"
        Me.EtiquetteEtiquetteAdresseEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteEtablissement
        '
        Me.EtiquetteEtiquetteEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteEtablissement.Location = New System.Drawing.Point(15, 55)
        Me.EtiquetteEtiquetteEtablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteEtablissement.Name = "EtiquetteEtiquetteEtablissement"
        Me.EtiquetteEtiquetteEtablissement.Size = New System.Drawing.Size(131, 32)
        Me.EtiquetteEtiquetteEtablissement.TabIndex = 9
        Me.EtiquetteEtiquetteEtablissement.Text = "Etablissement:"
        Me.EtiquetteEtiquetteEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMinister
        '
        Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(15, 20)
        Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
        Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(131, 32)
        Me.EtiquetteEtiquetteMinister.TabIndex = 9
        Me.EtiquetteEtiquetteMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtablissement
        '
        Me.EtiquetteEtablissement.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtablissement.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteEtablissement.Location = New System.Drawing.Point(147, 53)
        Me.EtiquetteEtablissement.Name = "EtiquetteEtablissement"
        Me.EtiquetteEtablissement.Size = New System.Drawing.Size(509, 32)
        Me.EtiquetteEtablissement.TabIndex = 10
        '
        'EtiquetteMinister
        '
        Me.EtiquetteMinister.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMinister.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteMinister.Location = New System.Drawing.Point(147, 18)
        Me.EtiquetteMinister.Name = "EtiquetteMinister"
        Me.EtiquetteMinister.Size = New System.Drawing.Size(509, 32)
        Me.EtiquetteMinister.TabIndex = 10
        '
        'GroupeDetailsUtilisateur
        '
        Me.GroupeDetailsUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.Button1)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteEtiquetteAnneGestion)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteEtiquetteNomUtilisateur)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteEtiquettePrenomUtilisateur)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteAnneGestion)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteNomUtilisateur)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquettePrenomUtilisateur)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteEtiquetteId_Utilisateur)
        Me.GroupeDetailsUtilisateur.Controls.Add(Me.EtiquetteId_Utilisateur)
        Me.GroupeDetailsUtilisateur.Location = New System.Drawing.Point(779, 24)
        Me.GroupeDetailsUtilisateur.Name = "GroupeDetailsUtilisateur"
        Me.GroupeDetailsUtilisateur.Size = New System.Drawing.Size(438, 197)
        Me.GroupeDetailsUtilisateur.TabIndex = 17
        Me.GroupeDetailsUtilisateur.TabStop = False
        Me.GroupeDetailsUtilisateur.Text = "Utilisateur"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.BackColor = System.Drawing.Color.Cyan
        Me.Button1.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(152, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 46)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Changer l'Utilisateur"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteAnneGestion
        '
        Me.EtiquetteEtiquetteAnneGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteAnneGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAnneGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAnneGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAnneGestion.Location = New System.Drawing.Point(38, 21)
        Me.EtiquetteEtiquetteAnneGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteAnneGestion.Name = "EtiquetteEtiquetteAnneGestion"
        Me.EtiquetteEtiquetteAnneGestion.Size = New System.Drawing.Size(79, 32)
        Me.EtiquetteEtiquetteAnneGestion.TabIndex = 13
        Me.EtiquetteEtiquetteAnneGestion.Text = "Gestion:"
        Me.EtiquetteEtiquetteAnneGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteNomUtilisateur
        '
        Me.EtiquetteEtiquetteNomUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteNomUtilisateur.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNomUtilisateur.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNomUtilisateur.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNomUtilisateur.Location = New System.Drawing.Point(38, 56)
        Me.EtiquetteEtiquetteNomUtilisateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNomUtilisateur.Name = "EtiquetteEtiquetteNomUtilisateur"
        Me.EtiquetteEtiquetteNomUtilisateur.Size = New System.Drawing.Size(79, 32)
        Me.EtiquetteEtiquetteNomUtilisateur.TabIndex = 13
        Me.EtiquetteEtiquetteNomUtilisateur.Text = "Nom:"
        Me.EtiquetteEtiquetteNomUtilisateur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquettePrenomUtilisateur
        '
        Me.EtiquetteEtiquettePrenomUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquettePrenomUtilisateur.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquettePrenomUtilisateur.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquettePrenomUtilisateur.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquettePrenomUtilisateur.Location = New System.Drawing.Point(38, 91)
        Me.EtiquetteEtiquettePrenomUtilisateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquettePrenomUtilisateur.Name = "EtiquetteEtiquettePrenomUtilisateur"
        Me.EtiquetteEtiquettePrenomUtilisateur.Size = New System.Drawing.Size(79, 32)
        Me.EtiquetteEtiquettePrenomUtilisateur.TabIndex = 11
        Me.EtiquetteEtiquettePrenomUtilisateur.Text = "Prenom:"
        Me.EtiquetteEtiquettePrenomUtilisateur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAnneGestion
        '
        Me.EtiquetteAnneGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteAnneGestion.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteAnneGestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAnneGestion.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAnneGestion.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteAnneGestion.Location = New System.Drawing.Point(124, 21)
        Me.EtiquetteAnneGestion.Name = "EtiquetteAnneGestion"
        Me.EtiquetteAnneGestion.Size = New System.Drawing.Size(260, 32)
        Me.EtiquetteAnneGestion.TabIndex = 14
        '
        'EtiquetteNomUtilisateur
        '
        Me.EtiquetteNomUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteNomUtilisateur.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteNomUtilisateur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNomUtilisateur.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNomUtilisateur.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteNomUtilisateur.Location = New System.Drawing.Point(124, 56)
        Me.EtiquetteNomUtilisateur.Name = "EtiquetteNomUtilisateur"
        Me.EtiquetteNomUtilisateur.Size = New System.Drawing.Size(260, 32)
        Me.EtiquetteNomUtilisateur.TabIndex = 14
        '
        'EtiquettePrenomUtilisateur
        '
        Me.EtiquettePrenomUtilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquettePrenomUtilisateur.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquettePrenomUtilisateur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquettePrenomUtilisateur.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquettePrenomUtilisateur.ForeColor = System.Drawing.Color.Blue
        Me.EtiquettePrenomUtilisateur.Location = New System.Drawing.Point(124, 91)
        Me.EtiquettePrenomUtilisateur.Name = "EtiquettePrenomUtilisateur"
        Me.EtiquettePrenomUtilisateur.Size = New System.Drawing.Size(260, 32)
        Me.EtiquettePrenomUtilisateur.TabIndex = 12
        '
        'EtiquetteEtiquetteId_Utilisateur
        '
        Me.EtiquetteEtiquetteId_Utilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteId_Utilisateur.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteId_Utilisateur.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteId_Utilisateur.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteId_Utilisateur.Location = New System.Drawing.Point(38, 133)
        Me.EtiquetteEtiquetteId_Utilisateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteId_Utilisateur.Name = "EtiquetteEtiquetteId_Utilisateur"
        Me.EtiquetteEtiquetteId_Utilisateur.Size = New System.Drawing.Size(48, 32)
        Me.EtiquetteEtiquetteId_Utilisateur.TabIndex = 7
        Me.EtiquetteEtiquetteId_Utilisateur.Text = "ID_U:"
        Me.EtiquetteEtiquetteId_Utilisateur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteId_Utilisateur.Visible = False
        '
        'EtiquetteId_Utilisateur
        '
        Me.EtiquetteId_Utilisateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteId_Utilisateur.BackColor = System.Drawing.Color.White
        Me.EtiquetteId_Utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteId_Utilisateur.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteId_Utilisateur.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteId_Utilisateur.Location = New System.Drawing.Point(86, 133)
        Me.EtiquetteId_Utilisateur.Name = "EtiquetteId_Utilisateur"
        Me.EtiquetteId_Utilisateur.Size = New System.Drawing.Size(51, 32)
        Me.EtiquetteId_Utilisateur.TabIndex = 8
        Me.EtiquetteId_Utilisateur.Text = "."
        Me.EtiquetteId_Utilisateur.Visible = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.CahierGestionEtablissement)
        Me.SplitContainer2.Size = New System.Drawing.Size(1563, 436)
        Me.SplitContainer2.SplitterDistance = 340
        Me.SplitContainer2.TabIndex = 0
        '
        'CahierGestionEtablissement
        '
        Me.CahierGestionEtablissement.AllowDrop = True
        Me.CahierGestionEtablissement.Controls.Add(Me.PagePrincipale)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageBudgets)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageTitresPerceptionEmis)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageRecouvrements)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageModats)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageOHB)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageRecettesOHB)
        Me.CahierGestionEtablissement.Controls.Add(Me.PageDepensesOHB)
        Me.CahierGestionEtablissement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CahierGestionEtablissement.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CahierGestionEtablissement.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CahierGestionEtablissement.Location = New System.Drawing.Point(0, 0)
        Me.CahierGestionEtablissement.Name = "CahierGestionEtablissement"
        Me.CahierGestionEtablissement.RightToLeftLayout = True
        Me.CahierGestionEtablissement.SelectedIndex = 0
        Me.CahierGestionEtablissement.ShowToolTips = True
        Me.CahierGestionEtablissement.Size = New System.Drawing.Size(1563, 340)
        Me.CahierGestionEtablissement.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.CahierGestionEtablissement.TabIndex = 0
        '
        'PagePrincipale
        '
        Me.PagePrincipale.Controls.Add(Me.GroupBox2)
        Me.PagePrincipale.Controls.Add(Me.GroupBox1)
        Me.PagePrincipale.ForeColor = System.Drawing.Color.Red
        Me.PagePrincipale.Location = New System.Drawing.Point(4, 28)
        Me.PagePrincipale.Name = "PagePrincipale"
        Me.PagePrincipale.Padding = New System.Windows.Forms.Padding(3)
        Me.PagePrincipale.Size = New System.Drawing.Size(1555, 308)
        Me.PagePrincipale.TabIndex = 0
        Me.PagePrincipale.Text = "Situation recap"
        Me.PagePrincipale.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.EtiquetteSoldeHortBudget)
        Me.GroupBox2.Controls.Add(Me.EtiquetteDepenseHortBudget)
        Me.GroupBox2.Controls.Add(Me.EtiquetteRecetteHortBudget)
        Me.GroupBox2.Controls.Add(Me.EtiquetteReliquatHortBudget)
        Me.GroupBox2.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(779, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(482, 198)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Situation financiere hort Budget:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(26, 155)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 32)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Solde:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(26, 117)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 32)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Depenses:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(26, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 32)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Recette:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(26, 41)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 32)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Reliquat:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteSoldeHortBudget
        '
        Me.EtiquetteSoldeHortBudget.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiquetteSoldeHortBudget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteSoldeHortBudget.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteSoldeHortBudget.ForeColor = System.Drawing.Color.Navy
        Me.EtiquetteSoldeHortBudget.Location = New System.Drawing.Point(118, 155)
        Me.EtiquetteSoldeHortBudget.Name = "EtiquetteSoldeHortBudget"
        Me.EtiquetteSoldeHortBudget.Size = New System.Drawing.Size(358, 32)
        Me.EtiquetteSoldeHortBudget.TabIndex = 14
        Me.EtiquetteSoldeHortBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteDepenseHortBudget
        '
        Me.EtiquetteDepenseHortBudget.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiquetteDepenseHortBudget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDepenseHortBudget.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDepenseHortBudget.ForeColor = System.Drawing.Color.Navy
        Me.EtiquetteDepenseHortBudget.Location = New System.Drawing.Point(118, 117)
        Me.EtiquetteDepenseHortBudget.Name = "EtiquetteDepenseHortBudget"
        Me.EtiquetteDepenseHortBudget.Size = New System.Drawing.Size(358, 32)
        Me.EtiquetteDepenseHortBudget.TabIndex = 14
        Me.EtiquetteDepenseHortBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteRecetteHortBudget
        '
        Me.EtiquetteRecetteHortBudget.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiquetteRecetteHortBudget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteRecetteHortBudget.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteRecetteHortBudget.ForeColor = System.Drawing.Color.Navy
        Me.EtiquetteRecetteHortBudget.Location = New System.Drawing.Point(118, 78)
        Me.EtiquetteRecetteHortBudget.Name = "EtiquetteRecetteHortBudget"
        Me.EtiquetteRecetteHortBudget.Size = New System.Drawing.Size(358, 32)
        Me.EtiquetteRecetteHortBudget.TabIndex = 14
        Me.EtiquetteRecetteHortBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteReliquatHortBudget
        '
        Me.EtiquetteReliquatHortBudget.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiquetteReliquatHortBudget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteReliquatHortBudget.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteReliquatHortBudget.ForeColor = System.Drawing.Color.Navy
        Me.EtiquetteReliquatHortBudget.Location = New System.Drawing.Point(118, 41)
        Me.EtiquetteReliquatHortBudget.Name = "EtiquetteReliquatHortBudget"
        Me.EtiquetteReliquatHortBudget.Size = New System.Drawing.Size(358, 32)
        Me.EtiquetteReliquatHortBudget.TabIndex = 14
        Me.EtiquetteReliquatHortBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteSolde)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteDepense)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteRecette)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteReliquat)
        Me.GroupBox1.Controls.Add(Me.EtiquetteSolde)
        Me.GroupBox1.Controls.Add(Me.EtiquetteDepense)
        Me.GroupBox1.Controls.Add(Me.EtiquetteRecette)
        Me.GroupBox1.Controls.Add(Me.EtiquetteReliquat)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(264, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 198)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Situation financiere budgetaire:"
        '
        'EtiquetteEtiquetteSolde
        '
        Me.EtiquetteEtiquetteSolde.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteSolde.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteSolde.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteSolde.Location = New System.Drawing.Point(26, 155)
        Me.EtiquetteEtiquetteSolde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteSolde.Name = "EtiquetteEtiquetteSolde"
        Me.EtiquetteEtiquetteSolde.Size = New System.Drawing.Size(91, 32)
        Me.EtiquetteEtiquetteSolde.TabIndex = 13
        Me.EtiquetteEtiquetteSolde.Text = "Solde:"
        Me.EtiquetteEtiquetteSolde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteDepense
        '
        Me.EtiquetteEtiquetteDepense.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteDepense.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteDepense.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteDepense.Location = New System.Drawing.Point(26, 117)
        Me.EtiquetteEtiquetteDepense.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteDepense.Name = "EtiquetteEtiquetteDepense"
        Me.EtiquetteEtiquetteDepense.Size = New System.Drawing.Size(91, 32)
        Me.EtiquetteEtiquetteDepense.TabIndex = 13
        Me.EtiquetteEtiquetteDepense.Text = "Depenses:"
        Me.EtiquetteEtiquetteDepense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteRecette
        '
        Me.EtiquetteEtiquetteRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteRecette.Location = New System.Drawing.Point(26, 78)
        Me.EtiquetteEtiquetteRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteRecette.Name = "EtiquetteEtiquetteRecette"
        Me.EtiquetteEtiquetteRecette.Size = New System.Drawing.Size(91, 32)
        Me.EtiquetteEtiquetteRecette.TabIndex = 13
        Me.EtiquetteEtiquetteRecette.Text = "Recette:"
        Me.EtiquetteEtiquetteRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteReliquat
        '
        Me.EtiquetteEtiquetteReliquat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteReliquat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteReliquat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteReliquat.Location = New System.Drawing.Point(26, 41)
        Me.EtiquetteEtiquetteReliquat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteReliquat.Name = "EtiquetteEtiquetteReliquat"
        Me.EtiquetteEtiquetteReliquat.Size = New System.Drawing.Size(91, 32)
        Me.EtiquetteEtiquetteReliquat.TabIndex = 13
        Me.EtiquetteEtiquetteReliquat.Text = "Reliquat:"
        Me.EtiquetteEtiquetteReliquat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteSolde
        '
        Me.EtiquetteSolde.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteSolde.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteSolde.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteSolde.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteSolde.Location = New System.Drawing.Point(118, 155)
        Me.EtiquetteSolde.Name = "EtiquetteSolde"
        Me.EtiquetteSolde.Size = New System.Drawing.Size(375, 32)
        Me.EtiquetteSolde.TabIndex = 14
        Me.EtiquetteSolde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteDepense
        '
        Me.EtiquetteDepense.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteDepense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDepense.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDepense.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteDepense.Location = New System.Drawing.Point(118, 117)
        Me.EtiquetteDepense.Name = "EtiquetteDepense"
        Me.EtiquetteDepense.Size = New System.Drawing.Size(375, 32)
        Me.EtiquetteDepense.TabIndex = 14
        Me.EtiquetteDepense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteRecette
        '
        Me.EtiquetteRecette.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteRecette.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteRecette.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteRecette.Location = New System.Drawing.Point(118, 78)
        Me.EtiquetteRecette.Name = "EtiquetteRecette"
        Me.EtiquetteRecette.Size = New System.Drawing.Size(375, 32)
        Me.EtiquetteRecette.TabIndex = 14
        Me.EtiquetteRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteReliquat
        '
        Me.EtiquetteReliquat.BackColor = System.Drawing.Color.GreenYellow
        Me.EtiquetteReliquat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteReliquat.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteReliquat.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetteReliquat.Location = New System.Drawing.Point(118, 41)
        Me.EtiquetteReliquat.Name = "EtiquetteReliquat"
        Me.EtiquetteReliquat.Size = New System.Drawing.Size(375, 32)
        Me.EtiquetteReliquat.TabIndex = 14
        Me.EtiquetteReliquat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PageBudgets
        '
        Me.PageBudgets.Controls.Add(Me.SplitContainer10)
        Me.PageBudgets.Location = New System.Drawing.Point(4, 28)
        Me.PageBudgets.Name = "PageBudgets"
        Me.PageBudgets.Size = New System.Drawing.Size(1555, 308)
        Me.PageBudgets.TabIndex = 5
        Me.PageBudgets.Text = "Budget"
        Me.PageBudgets.UseVisualStyleBackColor = True
        '
        'SplitContainer10
        '
        Me.SplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer10.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer10.Name = "SplitContainer10"
        Me.SplitContainer10.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer10.Panel2
        '
        Me.SplitContainer10.Panel2.Controls.Add(Me.SplitContainer11)
        Me.SplitContainer10.Size = New System.Drawing.Size(1555, 308)
        Me.SplitContainer10.SplitterDistance = 36
        Me.SplitContainer10.TabIndex = 5
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer11.Name = "SplitContainer11"
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.SplitContainer12)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.Controls.Add(Me.SplitContainer13)
        Me.SplitContainer11.Size = New System.Drawing.Size(1555, 268)
        Me.SplitContainer11.SplitterDistance = 778
        Me.SplitContainer11.TabIndex = 0
        '
        'SplitContainer12
        '
        Me.SplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer12.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer12.Name = "SplitContainer12"
        Me.SplitContainer12.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer12.Panel1
        '
        Me.SplitContainer12.Panel1.Controls.Add(Me.GridBudgets)
        '
        'SplitContainer12.Panel2
        '
        Me.SplitContainer12.Panel2.Controls.Add(Me.BoutonAjouterBudget)
        Me.SplitContainer12.Panel2.Controls.Add(Me.BoutonModifierBudget)
        Me.SplitContainer12.Size = New System.Drawing.Size(778, 268)
        Me.SplitContainer12.SplitterDistance = 194
        Me.SplitContainer12.TabIndex = 0
        '
        'GridBudgets
        '
        Me.GridBudgets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBudgets.Location = New System.Drawing.Point(0, 0)
        Me.GridBudgets.Name = "GridBudgets"
        Me.GridBudgets.OcxState = CType(resources.GetObject("GridBudgets.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridBudgets.Size = New System.Drawing.Size(778, 194)
        Me.GridBudgets.TabIndex = 0
        '
        'BoutonAjouterBudget
        '
        Me.BoutonAjouterBudget.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BoutonAjouterBudget.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAjouterBudget.ForeColor = System.Drawing.Color.Black
        Me.BoutonAjouterBudget.Location = New System.Drawing.Point(257, 18)
        Me.BoutonAjouterBudget.Name = "BoutonAjouterBudget"
        Me.BoutonAjouterBudget.Size = New System.Drawing.Size(130, 44)
        Me.BoutonAjouterBudget.TabIndex = 1
        Me.BoutonAjouterBudget.Text = "Ajouter un budget"
        Me.BoutonAjouterBudget.UseVisualStyleBackColor = True
        '
        'BoutonModifierBudget
        '
        Me.BoutonModifierBudget.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BoutonModifierBudget.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModifierBudget.ForeColor = System.Drawing.Color.Black
        Me.BoutonModifierBudget.Location = New System.Drawing.Point(392, 19)
        Me.BoutonModifierBudget.Name = "BoutonModifierBudget"
        Me.BoutonModifierBudget.Size = New System.Drawing.Size(129, 43)
        Me.BoutonModifierBudget.TabIndex = 2
        Me.BoutonModifierBudget.Text = "Modifier budget"
        Me.BoutonModifierBudget.UseVisualStyleBackColor = True
        '
        'SplitContainer13
        '
        Me.SplitContainer13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer13.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer13.Name = "SplitContainer13"
        Me.SplitContainer13.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer13.Panel1
        '
        Me.SplitContainer13.Panel1.Controls.Add(Me.GridDetailsBudgets)
        '
        'SplitContainer13.Panel2
        '
        Me.SplitContainer13.Panel2.Controls.Add(Me.Button9)
        Me.SplitContainer13.Size = New System.Drawing.Size(773, 268)
        Me.SplitContainer13.SplitterDistance = 194
        Me.SplitContainer13.TabIndex = 0
        '
        'GridDetailsBudgets
        '
        Me.GridDetailsBudgets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetailsBudgets.Location = New System.Drawing.Point(0, 0)
        Me.GridDetailsBudgets.Name = "GridDetailsBudgets"
        Me.GridDetailsBudgets.OcxState = CType(resources.GetObject("GridDetailsBudgets.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridDetailsBudgets.Size = New System.Drawing.Size(773, 194)
        Me.GridDetailsBudgets.TabIndex = 4
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button9.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(121, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(148, 43)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Ajouter les details budgetaires"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PageTitresPerceptionEmis
        '
        Me.PageTitresPerceptionEmis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PageTitresPerceptionEmis.Controls.Add(Me.SplitContainer4)
        Me.PageTitresPerceptionEmis.ForeColor = System.Drawing.Color.Lime
        Me.PageTitresPerceptionEmis.Location = New System.Drawing.Point(4, 28)
        Me.PageTitresPerceptionEmis.Name = "PageTitresPerceptionEmis"
        Me.PageTitresPerceptionEmis.Padding = New System.Windows.Forms.Padding(3)
        Me.PageTitresPerceptionEmis.Size = New System.Drawing.Size(1555, 308)
        Me.PageTitresPerceptionEmis.TabIndex = 1
        Me.PageTitresPerceptionEmis.Text = "Titres de perceptions emis"
        Me.PageTitresPerceptionEmis.ToolTipText = "Titres"
        Me.PageTitresPerceptionEmis.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer14)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer17)
        Me.SplitContainer4.Panel2.ForeColor = System.Drawing.Color.Black
        Me.SplitContainer4.Size = New System.Drawing.Size(1545, 298)
        Me.SplitContainer4.SplitterDistance = 1022
        Me.SplitContainer4.TabIndex = 0
        '
        'SplitContainer14
        '
        Me.SplitContainer14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer14.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer14.Name = "SplitContainer14"
        Me.SplitContainer14.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer14.Panel2
        '
        Me.SplitContainer14.Panel2.Controls.Add(Me.SplitContainer15)
        Me.SplitContainer14.Size = New System.Drawing.Size(1022, 298)
        Me.SplitContainer14.SplitterDistance = 80
        Me.SplitContainer14.TabIndex = 1
        '
        'SplitContainer15
        '
        Me.SplitContainer15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer15.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer15.Name = "SplitContainer15"
        Me.SplitContainer15.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer15.Panel1
        '
        Me.SplitContainer15.Panel1.Controls.Add(Me.GridTitresPerceptionsEmis)
        '
        'SplitContainer15.Panel2
        '
        Me.SplitContainer15.Panel2.Controls.Add(Me.BoutonModifierTitrePercetionEmis)
        Me.SplitContainer15.Panel2.Controls.Add(Me.BoutonTitreAnnulation)
        Me.SplitContainer15.Panel2.Controls.Add(Me.BoutonAjouterTitredePerceptionEmis)
        Me.SplitContainer15.Size = New System.Drawing.Size(1022, 214)
        Me.SplitContainer15.SplitterDistance = 150
        Me.SplitContainer15.TabIndex = 0
        '
        'GridTitresPerceptionsEmis
        '
        Me.GridTitresPerceptionsEmis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTitresPerceptionsEmis.Location = New System.Drawing.Point(0, 0)
        Me.GridTitresPerceptionsEmis.Name = "GridTitresPerceptionsEmis"
        Me.GridTitresPerceptionsEmis.OcxState = CType(resources.GetObject("GridTitresPerceptionsEmis.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridTitresPerceptionsEmis.Size = New System.Drawing.Size(1022, 150)
        Me.GridTitresPerceptionsEmis.TabIndex = 0
        '
        'BoutonModifierTitrePercetionEmis
        '
        Me.BoutonModifierTitrePercetionEmis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonModifierTitrePercetionEmis.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BoutonModifierTitrePercetionEmis.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModifierTitrePercetionEmis.ForeColor = System.Drawing.Color.Black
        Me.BoutonModifierTitrePercetionEmis.Location = New System.Drawing.Point(590, 11)
        Me.BoutonModifierTitrePercetionEmis.Name = "BoutonModifierTitrePercetionEmis"
        Me.BoutonModifierTitrePercetionEmis.Size = New System.Drawing.Size(217, 38)
        Me.BoutonModifierTitrePercetionEmis.TabIndex = 2
        Me.BoutonModifierTitrePercetionEmis.Text = "Modifier le titre de percetion emis"
        Me.BoutonModifierTitrePercetionEmis.UseVisualStyleBackColor = False
        '
        'BoutonTitreAnnulation
        '
        Me.BoutonTitreAnnulation.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonTitreAnnulation.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BoutonTitreAnnulation.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonTitreAnnulation.ForeColor = System.Drawing.Color.Black
        Me.BoutonTitreAnnulation.Location = New System.Drawing.Point(390, 10)
        Me.BoutonTitreAnnulation.Name = "BoutonTitreAnnulation"
        Me.BoutonTitreAnnulation.Size = New System.Drawing.Size(194, 39)
        Me.BoutonTitreAnnulation.TabIndex = 1
        Me.BoutonTitreAnnulation.Text = "Titre de reduction"
        Me.BoutonTitreAnnulation.UseVisualStyleBackColor = False
        '
        'BoutonAjouterTitredePerceptionEmis
        '
        Me.BoutonAjouterTitredePerceptionEmis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAjouterTitredePerceptionEmis.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BoutonAjouterTitredePerceptionEmis.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAjouterTitredePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.BoutonAjouterTitredePerceptionEmis.Location = New System.Drawing.Point(203, 10)
        Me.BoutonAjouterTitredePerceptionEmis.Name = "BoutonAjouterTitredePerceptionEmis"
        Me.BoutonAjouterTitredePerceptionEmis.Size = New System.Drawing.Size(181, 39)
        Me.BoutonAjouterTitredePerceptionEmis.TabIndex = 0
        Me.BoutonAjouterTitredePerceptionEmis.Text = "Ajouter un titre de perception emis"
        Me.BoutonAjouterTitredePerceptionEmis.UseVisualStyleBackColor = False
        '
        'SplitContainer17
        '
        Me.SplitContainer17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer17.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer17.Name = "SplitContainer17"
        Me.SplitContainer17.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer17.Panel2
        '
        Me.SplitContainer17.Panel2.Controls.Add(Me.SplitContainer18)
        Me.SplitContainer17.Size = New System.Drawing.Size(519, 298)
        Me.SplitContainer17.SplitterDistance = 80
        Me.SplitContainer17.TabIndex = 0
        '
        'SplitContainer18
        '
        Me.SplitContainer18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer18.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer18.Name = "SplitContainer18"
        Me.SplitContainer18.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer18.Panel1
        '
        Me.SplitContainer18.Panel1.Controls.Add(Me.GridRecouvrementsTitrePerceptionEmis)
        '
        'SplitContainer18.Panel2
        '
        Me.SplitContainer18.Panel2.Controls.Add(Me.BoutonModifierRecouvrementTitreAnnulation)
        Me.SplitContainer18.Size = New System.Drawing.Size(519, 214)
        Me.SplitContainer18.SplitterDistance = 150
        Me.SplitContainer18.TabIndex = 0
        '
        'GridRecouvrementsTitrePerceptionEmis
        '
        Me.GridRecouvrementsTitrePerceptionEmis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRecouvrementsTitrePerceptionEmis.Location = New System.Drawing.Point(0, 0)
        Me.GridRecouvrementsTitrePerceptionEmis.Name = "GridRecouvrementsTitrePerceptionEmis"
        Me.GridRecouvrementsTitrePerceptionEmis.OcxState = CType(resources.GetObject("GridRecouvrementsTitrePerceptionEmis.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridRecouvrementsTitrePerceptionEmis.Size = New System.Drawing.Size(519, 150)
        Me.GridRecouvrementsTitrePerceptionEmis.TabIndex = 0
        '
        'BoutonModifierRecouvrementTitreAnnulation
        '
        Me.BoutonModifierRecouvrementTitreAnnulation.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonModifierRecouvrementTitreAnnulation.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BoutonModifierRecouvrementTitreAnnulation.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModifierRecouvrementTitreAnnulation.ForeColor = System.Drawing.Color.Black
        Me.BoutonModifierRecouvrementTitreAnnulation.Location = New System.Drawing.Point(187, 11)
        Me.BoutonModifierRecouvrementTitreAnnulation.Name = "BoutonModifierRecouvrementTitreAnnulation"
        Me.BoutonModifierRecouvrementTitreAnnulation.Size = New System.Drawing.Size(185, 38)
        Me.BoutonModifierRecouvrementTitreAnnulation.TabIndex = 1
        Me.BoutonModifierRecouvrementTitreAnnulation.Text = "Modifier"
        Me.BoutonModifierRecouvrementTitreAnnulation.UseVisualStyleBackColor = False
        '
        'PageRecouvrements
        '
        Me.PageRecouvrements.Controls.Add(Me.SplitContainer3)
        Me.PageRecouvrements.Location = New System.Drawing.Point(4, 28)
        Me.PageRecouvrements.Name = "PageRecouvrements"
        Me.PageRecouvrements.Size = New System.Drawing.Size(1555, 308)
        Me.PageRecouvrements.TabIndex = 2
        Me.PageRecouvrements.Text = "Recouvrements"
        Me.PageRecouvrements.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer3.Size = New System.Drawing.Size(1555, 308)
        Me.SplitContainer3.SplitterDistance = 1150
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer16)
        Me.SplitContainer7.Size = New System.Drawing.Size(1150, 308)
        Me.SplitContainer7.SplitterDistance = 80
        Me.SplitContainer7.TabIndex = 1
        '
        'SplitContainer16
        '
        Me.SplitContainer16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer16.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer16.Name = "SplitContainer16"
        Me.SplitContainer16.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer16.Panel1
        '
        Me.SplitContainer16.Panel1.Controls.Add(Me.GridRecouvrements)
        '
        'SplitContainer16.Panel2
        '
        Me.SplitContainer16.Panel2.Controls.Add(Me.BoutonAjouterRecouvrement)
        Me.SplitContainer16.Size = New System.Drawing.Size(1150, 224)
        Me.SplitContainer16.SplitterDistance = 154
        Me.SplitContainer16.TabIndex = 1
        '
        'GridRecouvrements
        '
        Me.GridRecouvrements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRecouvrements.Location = New System.Drawing.Point(0, 0)
        Me.GridRecouvrements.Name = "GridRecouvrements"
        Me.GridRecouvrements.OcxState = CType(resources.GetObject("GridRecouvrements.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridRecouvrements.Size = New System.Drawing.Size(1150, 154)
        Me.GridRecouvrements.TabIndex = 0
        '
        'BoutonAjouterRecouvrement
        '
        Me.BoutonAjouterRecouvrement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BoutonAjouterRecouvrement.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAjouterRecouvrement.ForeColor = System.Drawing.Color.Black
        Me.BoutonAjouterRecouvrement.Location = New System.Drawing.Point(3, 8)
        Me.BoutonAjouterRecouvrement.Name = "BoutonAjouterRecouvrement"
        Me.BoutonAjouterRecouvrement.Size = New System.Drawing.Size(199, 38)
        Me.BoutonAjouterRecouvrement.TabIndex = 0
        Me.BoutonAjouterRecouvrement.Text = "Ajouter un recouvrement"
        Me.BoutonAjouterRecouvrement.UseVisualStyleBackColor = True
        '
        'PageModats
        '
        Me.PageModats.Controls.Add(Me.SplitContainer8)
        Me.PageModats.ForeColor = System.Drawing.Color.Black
        Me.PageModats.Location = New System.Drawing.Point(4, 28)
        Me.PageModats.Name = "PageModats"
        Me.PageModats.Size = New System.Drawing.Size(1555, 308)
        Me.PageModats.TabIndex = 3
        Me.PageModats.Text = "Mondats"
        Me.PageModats.UseVisualStyleBackColor = True
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.SplitContainer9)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.CahierDetailsMondats)
        Me.SplitContainer8.Size = New System.Drawing.Size(1555, 308)
        Me.SplitContainer8.SplitterDistance = 518
        Me.SplitContainer8.TabIndex = 5
        '
        'SplitContainer9
        '
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.GridMondats)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.Button12)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Button6)
        Me.SplitContainer9.Size = New System.Drawing.Size(518, 308)
        Me.SplitContainer9.SplitterDistance = 249
        Me.SplitContainer9.TabIndex = 0
        '
        'GridMondats
        '
        Me.GridMondats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMondats.Location = New System.Drawing.Point(0, 0)
        Me.GridMondats.Name = "GridMondats"
        Me.GridMondats.OcxState = CType(resources.GetObject("GridMondats.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridMondats.Size = New System.Drawing.Size(518, 249)
        Me.GridMondats.TabIndex = 0
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(255, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 27)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "Supprimer"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(4, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 28)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Nouveau Mondat"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(130, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(119, 27)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Modifier"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'CahierDetailsMondats
        '
        Me.CahierDetailsMondats.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.CahierDetailsMondats.Controls.Add(Me.TabPage1)
        Me.CahierDetailsMondats.Controls.Add(Me.TabPage2)
        Me.CahierDetailsMondats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CahierDetailsMondats.Location = New System.Drawing.Point(0, 0)
        Me.CahierDetailsMondats.Name = "CahierDetailsMondats"
        Me.CahierDetailsMondats.SelectedIndex = 0
        Me.CahierDetailsMondats.Size = New System.Drawing.Size(1033, 308)
        Me.CahierDetailsMondats.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GridDetailsMondat)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1025, 276)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details modats (Articles)"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GridDetailsMondat
        '
        Me.GridDetailsMondat.Location = New System.Drawing.Point(0, 0)
        Me.GridDetailsMondat.Name = "GridDetailsMondat"
        Me.GridDetailsMondat.OcxState = CType(resources.GetObject("GridDetailsMondat.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridDetailsMondat.Size = New System.Drawing.Size(389, 245)
        Me.GridDetailsMondat.TabIndex = 0
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(459, 104)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(120, 49)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "Details Mondat"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GridComptesCreditesMondat)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1025, 276)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Comptes credites mondat"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GridComptesCreditesMondat
        '
        Me.GridComptesCreditesMondat.Location = New System.Drawing.Point(3, 0)
        Me.GridComptesCreditesMondat.Name = "GridComptesCreditesMondat"
        Me.GridComptesCreditesMondat.OcxState = CType(resources.GetObject("GridComptesCreditesMondat.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridComptesCreditesMondat.Size = New System.Drawing.Size(395, 244)
        Me.GridComptesCreditesMondat.TabIndex = 0
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(504, 102)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(120, 49)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Comptes Modats"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'PageOHB
        '
        Me.PageOHB.Location = New System.Drawing.Point(4, 28)
        Me.PageOHB.Name = "PageOHB"
        Me.PageOHB.Size = New System.Drawing.Size(1555, 308)
        Me.PageOHB.TabIndex = 4
        Me.PageOHB.Text = "OHB"
        Me.PageOHB.UseVisualStyleBackColor = True
        '
        'PageRecettesOHB
        '
        Me.PageRecettesOHB.Controls.Add(Me.SplitContainer5)
        Me.PageRecettesOHB.Location = New System.Drawing.Point(4, 28)
        Me.PageRecettesOHB.Name = "PageRecettesOHB"
        Me.PageRecettesOHB.Size = New System.Drawing.Size(1555, 308)
        Me.PageRecettesOHB.TabIndex = 6
        Me.PageRecettesOHB.Text = "Recette OHB"
        Me.PageRecettesOHB.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.GridRecettesHortBudgetaires)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.BoutonModfierRecetteHortBudgetaire)
        Me.SplitContainer5.Panel2.Controls.Add(Me.BoutonNouvelleRecetteHortBudgetaire)
        Me.SplitContainer5.Size = New System.Drawing.Size(1555, 308)
        Me.SplitContainer5.SplitterDistance = 1008
        Me.SplitContainer5.TabIndex = 0
        '
        'GridRecettesHortBudgetaires
        '
        Me.GridRecettesHortBudgetaires.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRecettesHortBudgetaires.Location = New System.Drawing.Point(0, 0)
        Me.GridRecettesHortBudgetaires.Name = "GridRecettesHortBudgetaires"
        Me.GridRecettesHortBudgetaires.OcxState = CType(resources.GetObject("GridRecettesHortBudgetaires.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridRecettesHortBudgetaires.Size = New System.Drawing.Size(1008, 308)
        Me.GridRecettesHortBudgetaires.TabIndex = 0
        '
        'BoutonModfierRecetteHortBudgetaire
        '
        Me.BoutonModfierRecetteHortBudgetaire.Location = New System.Drawing.Point(47, 88)
        Me.BoutonModfierRecetteHortBudgetaire.Name = "BoutonModfierRecetteHortBudgetaire"
        Me.BoutonModfierRecetteHortBudgetaire.Size = New System.Drawing.Size(171, 50)
        Me.BoutonModfierRecetteHortBudgetaire.TabIndex = 0
        Me.BoutonModfierRecetteHortBudgetaire.Text = "Modifier recette hort budgetaire"
        Me.BoutonModfierRecetteHortBudgetaire.UseVisualStyleBackColor = True
        '
        'BoutonNouvelleRecetteHortBudgetaire
        '
        Me.BoutonNouvelleRecetteHortBudgetaire.Location = New System.Drawing.Point(47, 31)
        Me.BoutonNouvelleRecetteHortBudgetaire.Name = "BoutonNouvelleRecetteHortBudgetaire"
        Me.BoutonNouvelleRecetteHortBudgetaire.Size = New System.Drawing.Size(171, 51)
        Me.BoutonNouvelleRecetteHortBudgetaire.TabIndex = 0
        Me.BoutonNouvelleRecetteHortBudgetaire.Text = "Nouvelle recette hort budgetaire"
        Me.BoutonNouvelleRecetteHortBudgetaire.UseVisualStyleBackColor = True
        '
        'PageDepensesOHB
        '
        Me.PageDepensesOHB.Controls.Add(Me.SplitContainer6)
        Me.PageDepensesOHB.Location = New System.Drawing.Point(4, 28)
        Me.PageDepensesOHB.Name = "PageDepensesOHB"
        Me.PageDepensesOHB.Size = New System.Drawing.Size(1555, 308)
        Me.PageDepensesOHB.TabIndex = 7
        Me.PageDepensesOHB.Text = "Depense OHB"
        Me.PageDepensesOHB.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.GridDepensesHortsBudgetaires)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.BoutonModifierDepenseHortBudget)
        Me.SplitContainer6.Panel2.Controls.Add(Me.BoutonNouveauDepenseHortBudget)
        Me.SplitContainer6.Size = New System.Drawing.Size(1555, 308)
        Me.SplitContainer6.SplitterDistance = 930
        Me.SplitContainer6.TabIndex = 0
        '
        'GridDepensesHortsBudgetaires
        '
        Me.GridDepensesHortsBudgetaires.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDepensesHortsBudgetaires.Location = New System.Drawing.Point(0, 0)
        Me.GridDepensesHortsBudgetaires.Name = "GridDepensesHortsBudgetaires"
        Me.GridDepensesHortsBudgetaires.OcxState = CType(resources.GetObject("GridDepensesHortsBudgetaires.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridDepensesHortsBudgetaires.Size = New System.Drawing.Size(930, 308)
        Me.GridDepensesHortsBudgetaires.TabIndex = 0
        '
        'BoutonModifierDepenseHortBudget
        '
        Me.BoutonModifierDepenseHortBudget.Location = New System.Drawing.Point(3, 60)
        Me.BoutonModifierDepenseHortBudget.Name = "BoutonModifierDepenseHortBudget"
        Me.BoutonModifierDepenseHortBudget.Size = New System.Drawing.Size(192, 51)
        Me.BoutonModifierDepenseHortBudget.TabIndex = 0
        Me.BoutonModifierDepenseHortBudget.Text = "Modifier depense hort budget"
        Me.BoutonModifierDepenseHortBudget.UseVisualStyleBackColor = True
        '
        'BoutonNouveauDepenseHortBudget
        '
        Me.BoutonNouveauDepenseHortBudget.Location = New System.Drawing.Point(3, 3)
        Me.BoutonNouveauDepenseHortBudget.Name = "BoutonNouveauDepenseHortBudget"
        Me.BoutonNouveauDepenseHortBudget.Size = New System.Drawing.Size(192, 51)
        Me.BoutonNouveauDepenseHortBudget.TabIndex = 0
        Me.BoutonNouveauDepenseHortBudget.Text = "Noueau depense hort budget"
        Me.BoutonNouveauDepenseHortBudget.UseVisualStyleBackColor = True
        '
        'FenetreGestionBudgetEtablissementsPublics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1563, 680)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FenetreGestionBudgetEtablissementsPublics"
        Me.Text = "Gestions_Etablissements_Publics"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupeDetailsEtablissement.ResumeLayout(False)
        Me.GroupeDetailsUtilisateur.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.CahierGestionEtablissement.ResumeLayout(False)
        Me.PagePrincipale.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PageBudgets.ResumeLayout(False)
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        Me.SplitContainer10.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.ResumeLayout(False)
        Me.SplitContainer12.Panel1.ResumeLayout(False)
        Me.SplitContainer12.Panel2.ResumeLayout(False)
        Me.SplitContainer12.ResumeLayout(False)
        CType(Me.GridBudgets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer13.Panel1.ResumeLayout(False)
        Me.SplitContainer13.Panel2.ResumeLayout(False)
        Me.SplitContainer13.ResumeLayout(False)
        CType(Me.GridDetailsBudgets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageTitresPerceptionEmis.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer14.Panel2.ResumeLayout(False)
        Me.SplitContainer14.ResumeLayout(False)
        Me.SplitContainer15.Panel1.ResumeLayout(False)
        Me.SplitContainer15.Panel2.ResumeLayout(False)
        Me.SplitContainer15.ResumeLayout(False)
        CType(Me.GridTitresPerceptionsEmis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer17.Panel2.ResumeLayout(False)
        Me.SplitContainer17.ResumeLayout(False)
        Me.SplitContainer18.Panel1.ResumeLayout(False)
        Me.SplitContainer18.Panel2.ResumeLayout(False)
        Me.SplitContainer18.ResumeLayout(False)
        CType(Me.GridRecouvrementsTitrePerceptionEmis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageRecouvrements.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer16.Panel1.ResumeLayout(False)
        Me.SplitContainer16.Panel2.ResumeLayout(False)
        Me.SplitContainer16.ResumeLayout(False)
        CType(Me.GridRecouvrements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageModats.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        CType(Me.GridMondats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CahierDetailsMondats.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GridDetailsMondat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.GridComptesCreditesMondat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageRecettesOHB.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.GridRecettesHortBudgetaires, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageDepensesOHB.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.GridDepensesHortsBudgetaires, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
