<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnDetailBudget
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenetreAjouterModifierUnDetailBudget))
        Me.EtiquetteFenetre = New System.Windows.Forms.Label
        Me.EtiquetteExplication = New System.Windows.Forms.Label
        Me.BoutonEnregistrer = New System.Windows.Forms.Button
        Me.BoutonAnnuler = New System.Windows.Forms.Button
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Budget = New System.Windows.Forms.Label
        Me.EtiquetteID_Budget = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Section = New System.Windows.Forms.Label
        Me.EtiquetteID_Section = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Chapitre = New System.Windows.Forms.Label
        Me.EtiquetteID_Chapitre = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Article = New System.Windows.Forms.Label
        Me.EtiquetteID_Article = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteArticle = New System.Windows.Forms.Label
        Me.EtiquetteArticle = New System.Windows.Forms.Label
        Me.EtiquetteListeZoneTexteArticles = New System.Windows.Forms.Label
        Me.ListeZoneTexteArticles = New System.Windows.Forms.ComboBox
        Me.EtiquetteListeZoneTexteID_Articles = New System.Windows.Forms.Label
        Me.ListeZoneTexteID_Articles = New System.Windows.Forms.ComboBox
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BoutonAjouterUnArticle = New System.Windows.Forms.Button
        Me.BoutonModifierArticle = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.EtiquetteType = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GridDetailsBudgets = New AxMSFlexGridLib.AxMSFlexGrid
        Me.EtiquetteMontantBudgetSizer = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.EtiquetteMontantBudgetReste = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EtiquetteAnneGestion = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EtiquetteAncienMontant = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridDetailsBudgets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EtiquetteFenetre
        '
        Me.EtiquetteFenetre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteFenetre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteFenetre.Font = New System.Drawing.Font("Consolas", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteFenetre.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, 0)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(1127, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 495)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(1128, 50)
        Me.EtiquetteExplication.TabIndex = 19
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(795, 272)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(968, 272)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 269)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(133, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(133, 269)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(52, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Budget
        '
        Me.EtiquetteEtiquetteID_Budget.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Budget.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Budget.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Budget.Location = New System.Drawing.Point(1137, 421)
        Me.EtiquetteEtiquetteID_Budget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Budget.Name = "EtiquetteEtiquetteID_Budget"
        Me.EtiquetteEtiquetteID_Budget.Size = New System.Drawing.Size(133, 32)
        Me.EtiquetteEtiquetteID_Budget.TabIndex = 3
        Me.EtiquetteEtiquetteID_Budget.Text = "ID_Budget:"
        Me.EtiquetteEtiquetteID_Budget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Budget.Visible = False
        '
        'EtiquetteID_Budget
        '
        Me.EtiquetteID_Budget.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Budget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Budget.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Budget.Location = New System.Drawing.Point(1270, 420)
        Me.EtiquetteID_Budget.Name = "EtiquetteID_Budget"
        Me.EtiquetteID_Budget.Size = New System.Drawing.Size(133, 32)
        Me.EtiquetteID_Budget.TabIndex = 4
        Me.EtiquetteID_Budget.Visible = False
        '
        'EtiquetteEtiquetteID_Section
        '
        Me.EtiquetteEtiquetteID_Section.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Section.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Section.Location = New System.Drawing.Point(1016, 83)
        Me.EtiquetteEtiquetteID_Section.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Section.Name = "EtiquetteEtiquetteID_Section"
        Me.EtiquetteEtiquetteID_Section.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Section.TabIndex = 5
        Me.EtiquetteEtiquetteID_Section.Text = "ID_Section:"
        Me.EtiquetteEtiquetteID_Section.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Section.Visible = False
        '
        'EtiquetteID_Section
        '
        Me.EtiquetteID_Section.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Section.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Section.Location = New System.Drawing.Point(1131, 83)
        Me.EtiquetteID_Section.Name = "EtiquetteID_Section"
        Me.EtiquetteID_Section.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Section.TabIndex = 6
        Me.EtiquetteID_Section.Visible = False
        '
        'EtiquetteEtiquetteID_Chapitre
        '
        Me.EtiquetteEtiquetteID_Chapitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Chapitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Chapitre.Location = New System.Drawing.Point(1016, 117)
        Me.EtiquetteEtiquetteID_Chapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Chapitre.Name = "EtiquetteEtiquetteID_Chapitre"
        Me.EtiquetteEtiquetteID_Chapitre.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Chapitre.TabIndex = 7
        Me.EtiquetteEtiquetteID_Chapitre.Text = "ID_Chapitre:"
        Me.EtiquetteEtiquetteID_Chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Chapitre.Visible = False
        '
        'EtiquetteID_Chapitre
        '
        Me.EtiquetteID_Chapitre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Chapitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Chapitre.Location = New System.Drawing.Point(1131, 117)
        Me.EtiquetteID_Chapitre.Name = "EtiquetteID_Chapitre"
        Me.EtiquetteID_Chapitre.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Chapitre.TabIndex = 8
        Me.EtiquetteID_Chapitre.Visible = False
        '
        'EtiquetteEtiquetteID_Article
        '
        Me.EtiquetteEtiquetteID_Article.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Article.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Article.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Article.Location = New System.Drawing.Point(1016, 48)
        Me.EtiquetteEtiquetteID_Article.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Article.Name = "EtiquetteEtiquetteID_Article"
        Me.EtiquetteEtiquetteID_Article.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Article.TabIndex = 9
        Me.EtiquetteEtiquetteID_Article.Text = "ID_Article:"
        Me.EtiquetteEtiquetteID_Article.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Article.Visible = False
        '
        'EtiquetteID_Article
        '
        Me.EtiquetteID_Article.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Article.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Article.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Article.Location = New System.Drawing.Point(1131, 49)
        Me.EtiquetteID_Article.Name = "EtiquetteID_Article"
        Me.EtiquetteID_Article.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Article.TabIndex = 10
        Me.EtiquetteID_Article.Visible = False
        '
        'EtiquetteEtiquetteArticle
        '
        Me.EtiquetteEtiquetteArticle.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteArticle.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteArticle.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteArticle.Location = New System.Drawing.Point(10, 65)
        Me.EtiquetteEtiquetteArticle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteArticle.Name = "EtiquetteEtiquetteArticle"
        Me.EtiquetteEtiquetteArticle.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteArticle.TabIndex = 11
        Me.EtiquetteEtiquetteArticle.Text = "Article:"
        Me.EtiquetteEtiquetteArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteArticle
        '
        Me.EtiquetteArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteArticle.Location = New System.Drawing.Point(160, 65)
        Me.EtiquetteArticle.Name = "EtiquetteArticle"
        Me.EtiquetteArticle.Size = New System.Drawing.Size(625, 31)
        Me.EtiquetteArticle.TabIndex = 12
        '
        'EtiquetteListeZoneTexteArticles
        '
        Me.EtiquetteListeZoneTexteArticles.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteArticles.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteArticles.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteArticles.Location = New System.Drawing.Point(10, 32)
        Me.EtiquetteListeZoneTexteArticles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteArticles.Name = "EtiquetteListeZoneTexteArticles"
        Me.EtiquetteListeZoneTexteArticles.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteArticles.TabIndex = 13
        Me.EtiquetteListeZoneTexteArticles.Text = "Articles:"
        Me.EtiquetteListeZoneTexteArticles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteArticles
        '
        Me.ListeZoneTexteArticles.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteArticles.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteArticles.Location = New System.Drawing.Point(160, 32)
        Me.ListeZoneTexteArticles.Name = "ListeZoneTexteArticles"
        Me.ListeZoneTexteArticles.Size = New System.Drawing.Size(625, 31)
        Me.ListeZoneTexteArticles.TabIndex = 14
        '
        'EtiquetteListeZoneTexteID_Articles
        '
        Me.EtiquetteListeZoneTexteID_Articles.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Articles.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Articles.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Articles.Location = New System.Drawing.Point(1016, 16)
        Me.EtiquetteListeZoneTexteID_Articles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Articles.Name = "EtiquetteListeZoneTexteID_Articles"
        Me.EtiquetteListeZoneTexteID_Articles.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteListeZoneTexteID_Articles.TabIndex = 15
        Me.EtiquetteListeZoneTexteID_Articles.Text = "ID_Articles:"
        Me.EtiquetteListeZoneTexteID_Articles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Articles.Visible = False
        '
        'ListeZoneTexteID_Articles
        '
        Me.ListeZoneTexteID_Articles.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Articles.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Articles.Location = New System.Drawing.Point(1131, 15)
        Me.ListeZoneTexteID_Articles.Name = "ListeZoneTexteID_Articles"
        Me.ListeZoneTexteID_Articles.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Articles.TabIndex = 16
        Me.ListeZoneTexteID_Articles.Visible = False
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(192, 272)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteMontant.TabIndex = 17
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(342, 272)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontant.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BoutonAjouterUnArticle)
        Me.GroupBox1.Controls.Add(Me.BoutonModifierArticle)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Section)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Section)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.EtiquetteType)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.EtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Chapitre)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Chapitre)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Article)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Article)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteArticle)
        Me.GroupBox1.Controls.Add(Me.EtiquetteArticle)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteArticles)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteArticles)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteID_Articles)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_Articles)
        Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(996, 154)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Article"
        '
        'BoutonAjouterUnArticle
        '
        Me.BoutonAjouterUnArticle.BackColor = System.Drawing.Color.GreenYellow
        Me.BoutonAjouterUnArticle.Location = New System.Drawing.Point(892, 30)
        Me.BoutonAjouterUnArticle.Name = "BoutonAjouterUnArticle"
        Me.BoutonAjouterUnArticle.Size = New System.Drawing.Size(90, 84)
        Me.BoutonAjouterUnArticle.TabIndex = 35
        Me.BoutonAjouterUnArticle.Text = "Nouveau article"
        Me.BoutonAjouterUnArticle.UseVisualStyleBackColor = False
        '
        'BoutonModifierArticle
        '
        Me.BoutonModifierArticle.BackColor = System.Drawing.Color.Yellow
        Me.BoutonModifierArticle.Location = New System.Drawing.Point(792, 30)
        Me.BoutonModifierArticle.Name = "BoutonModifierArticle"
        Me.BoutonModifierArticle.Size = New System.Drawing.Size(94, 84)
        Me.BoutonModifierArticle.TabIndex = 36
        Me.BoutonModifierArticle.Text = "Modifier un article"
        Me.BoutonModifierArticle.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(423, 99)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 31)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'EtiquetteType
        '
        Me.EtiquetteType.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteType.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteType.Location = New System.Drawing.Point(496, 99)
        Me.EtiquetteType.Name = "EtiquetteType"
        Me.EtiquetteType.Size = New System.Drawing.Size(290, 31)
        Me.EtiquetteType.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(47, 100)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 31)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Code:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(160, 100)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(236, 31)
        Me.EtiquetteCodification.TabIndex = 8
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(1270, 383)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(133, 32)
        Me.EtiquetteID_Minister.TabIndex = 4
        Me.EtiquetteID_Minister.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1137, 384)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ID_Minister:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'GridDetailsBudgets
        '
        Me.GridDetailsBudgets.Location = New System.Drawing.Point(0, 313)
        Me.GridDetailsBudgets.Name = "GridDetailsBudgets"
        Me.GridDetailsBudgets.OcxState = CType(resources.GetObject("GridDetailsBudgets.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridDetailsBudgets.Size = New System.Drawing.Size(1127, 179)
        Me.GridDetailsBudgets.TabIndex = 21
        '
        'EtiquetteMontantBudgetSizer
        '
        Me.EtiquetteMontantBudgetSizer.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantBudgetSizer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantBudgetSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantBudgetSizer.Location = New System.Drawing.Point(77, 66)
        Me.EtiquetteMontantBudgetSizer.Name = "EtiquetteMontantBudgetSizer"
        Me.EtiquetteMontantBudgetSizer.Size = New System.Drawing.Size(255, 32)
        Me.EtiquetteMontantBudgetSizer.TabIndex = 4
        Me.EtiquetteMontantBudgetSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(13, 68)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 32)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Sizer:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantBudgetReste
        '
        Me.EtiquetteMontantBudgetReste.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantBudgetReste.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantBudgetReste.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantBudgetReste.Location = New System.Drawing.Point(406, 66)
        Me.EtiquetteMontantBudgetReste.Name = "EtiquetteMontantBudgetReste"
        Me.EtiquetteMontantBudgetReste.Size = New System.Drawing.Size(289, 32)
        Me.EtiquetteMontantBudgetReste.TabIndex = 4
        Me.EtiquetteMontantBudgetReste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(339, 66)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 32)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Reste:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAnneGestion
        '
        Me.EtiquetteAnneGestion.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAnneGestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAnneGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAnneGestion.Location = New System.Drawing.Point(835, 66)
        Me.EtiquetteAnneGestion.Name = "EtiquetteAnneGestion"
        Me.EtiquetteAnneGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteAnneGestion.TabIndex = 4
        Me.EtiquetteAnneGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(742, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 32)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Gestion:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(1270, 347)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(133, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1137, 348)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 32)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "ID_Minister:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(495, 271)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 32)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Ancien montant :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAncienMontant
        '
        Me.EtiquetteAncienMontant.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAncienMontant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAncienMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAncienMontant.Location = New System.Drawing.Point(641, 272)
        Me.EtiquetteAncienMontant.Name = "EtiquetteAncienMontant"
        Me.EtiquetteAncienMontant.Size = New System.Drawing.Size(147, 31)
        Me.EtiquetteAncienMontant.TabIndex = 8
        '
        'FenetreAjouterModifierUnDetailBudget
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1125, 544)
        Me.Controls.Add(Me.GridDetailsBudgets)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.EtiquetteAncienMontant)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.EtiquetteAnneGestion)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.EtiquetteMontantBudgetReste)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EtiquetteMontantBudgetSizer)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Budget)
        Me.Controls.Add(Me.EtiquetteID_Budget)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnDetailBudget"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridDetailsBudgets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Budget As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Section As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Chapitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Article As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteArticle As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteArticles As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Articles As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Budget As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Section As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Chapitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Article As System.Windows.Forms.Label
    Public WithEvents EtiquetteArticle As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteArticles As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_Articles As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Friend WithEvents BoutonAjouterUnArticle As System.Windows.Forms.Button
    Friend WithEvents BoutonModifierArticle As System.Windows.Forms.Button
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents EtiquetteType As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents GridDetailsBudgets As AxMSFlexGridLib.AxMSFlexGrid
    Public WithEvents EtiquetteMontantBudgetSizer As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantBudgetReste As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents EtiquetteAnneGestion As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents EtiquetteAncienMontant As System.Windows.Forms.Label
End Class
