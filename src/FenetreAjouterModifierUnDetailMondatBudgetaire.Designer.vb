<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnDetailMondatBudgetaire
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
        Me.EtiquetteFenetre = New System.Windows.Forms.Label
        Me.EtiquetteExplication = New System.Windows.Forms.Label
        Me.BoutonEnregistrer = New System.Windows.Forms.Button
        Me.BoutonAnnuler = New System.Windows.Forms.Button
        Me.EtiquetteEtiquetteIdentificateur = New System.Windows.Forms.Label
        Me.EtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_ArticleBudgetaire = New System.Windows.Forms.Label
        Me.EtiquetteID_Article = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Mondat = New System.Windows.Forms.Label
        Me.EtiquetteID_Mondat = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire = New System.Windows.Forms.Label
        Me.EtiquetteMontantBudgetArticle = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteArticleBudgetaire = New System.Windows.Forms.Label
        Me.EtiquetteArticle = New System.Windows.Forms.Label
        Me.EtiquetteListeZoneTexteArticlesBudgetaires = New System.Windows.Forms.Label
        Me.ListeZoneTexteArticles = New System.Windows.Forms.ComboBox
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires = New System.Windows.Forms.Label
        Me.ListeZoneTexteID_Articles = New System.Windows.Forms.ComboBox
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteNumero = New System.Windows.Forms.Label
        Me.EtiquetteNumero = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteDateMondat = New System.Windows.Forms.Label
        Me.EtiquetteDateMondat = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantBrut = New System.Windows.Forms.Label
        Me.EtiquetteMontantBrut = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantSizer = New System.Windows.Forms.Label
        Me.EtiquetteMontantSizer = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantReste = New System.Windows.Forms.Label
        Me.EtiquetteMontantReste = New System.Windows.Forms.Label
        Me.EtiquetteAnneGestion = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteAnneGestion = New System.Windows.Forms.Label
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Section = New System.Windows.Forms.Label
        Me.EtiquetteID_Section = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Chapitre = New System.Windows.Forms.Label
        Me.EtiquetteID_Chapitre = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.EtiquetteType = New System.Windows.Forms.Label
        Me.EtiquetteDepensesArticle = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteDepensesArticle = New System.Windows.Forms.Label
        Me.EtiquetteBudgetResteArticle = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteBudgetResteArticle = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EtiquetteFenetre
        '
        Me.EtiquetteFenetre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetteFenetre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteFenetre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteFenetre.Font = New System.Drawing.Font("Consolas", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteFenetre.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, 0)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(1017, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.Green
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-4, 469)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(1021, 63)
        Me.EtiquetteExplication.TabIndex = 31
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(503, 390)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(183, 31)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(816, 390)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(178, 31)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentificateur
        '
        Me.EtiquetteEtiquetteIdentificateur.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteIdentificateur.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentificateur.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentificateur.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentificateur.Location = New System.Drawing.Point(8, 430)
        Me.EtiquetteEtiquetteIdentificateur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentificateur.Name = "EtiquetteEtiquetteIdentificateur"
        Me.EtiquetteEtiquetteIdentificateur.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteIdentificateur.TabIndex = 1
        Me.EtiquetteEtiquetteIdentificateur.Text = "Identificateur:"
        Me.EtiquetteEtiquetteIdentificateur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentificateur.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(158, 430)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_ArticleBudgetaire
        '
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Location = New System.Drawing.Point(858, 193)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Name = "EtiquetteEtiquetteID_ArticleBudgetaire"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Size = New System.Drawing.Size(57, 32)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TabIndex = 3
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Text = "ID_A:"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Visible = False
        '
        'EtiquetteID_Article
        '
        Me.EtiquetteID_Article.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Article.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Article.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Article.Location = New System.Drawing.Point(922, 193)
        Me.EtiquetteID_Article.Name = "EtiquetteID_Article"
        Me.EtiquetteID_Article.Size = New System.Drawing.Size(134, 32)
        Me.EtiquetteID_Article.TabIndex = 4
        Me.EtiquetteID_Article.Visible = False
        '
        'EtiquetteEtiquetteID_Mondat
        '
        Me.EtiquetteEtiquetteID_Mondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Mondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Mondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Mondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Mondat.Location = New System.Drawing.Point(-4, 55)
        Me.EtiquetteEtiquetteID_Mondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Mondat.Name = "EtiquetteEtiquetteID_Mondat"
        Me.EtiquetteEtiquetteID_Mondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Mondat.TabIndex = 5
        Me.EtiquetteEtiquetteID_Mondat.Text = "ID_Mondat:"
        Me.EtiquetteEtiquetteID_Mondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Mondat.Visible = False
        '
        'EtiquetteID_Mondat
        '
        Me.EtiquetteID_Mondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Mondat.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Mondat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Mondat.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Mondat.Location = New System.Drawing.Point(146, 55)
        Me.EtiquetteID_Mondat.Name = "EtiquetteID_Mondat"
        Me.EtiquetteID_Mondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Mondat.TabIndex = 6
        Me.EtiquetteID_Mondat.Visible = False
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(64, 97)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(116, 31)
        Me.EtiquetteEtiquetteCodification.TabIndex = 7
        Me.EtiquetteEtiquetteCodification.Text = "Codification:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(180, 97)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(184, 31)
        Me.EtiquetteCodification.TabIndex = 8
        '
        'EtiquetteEtiquetteMontantBudgetArticleBudgetaire
        '
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Location = New System.Drawing.Point(33, 133)
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Name = "EtiquetteEtiquetteMontantBudgetArticleBudgetaire"
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Size = New System.Drawing.Size(140, 32)
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.TabIndex = 9
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.Text = "Budget article:"
        Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantBudgetArticle
        '
        Me.EtiquetteMontantBudgetArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantBudgetArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantBudgetArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantBudgetArticle.Location = New System.Drawing.Point(180, 133)
        Me.EtiquetteMontantBudgetArticle.Name = "EtiquetteMontantBudgetArticle"
        Me.EtiquetteMontantBudgetArticle.Size = New System.Drawing.Size(183, 32)
        Me.EtiquetteMontantBudgetArticle.TabIndex = 10
        Me.EtiquetteMontantBudgetArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteArticleBudgetaire
        '
        Me.EtiquetteEtiquetteArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteArticleBudgetaire.Location = New System.Drawing.Point(30, 59)
        Me.EtiquetteEtiquetteArticleBudgetaire.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteArticleBudgetaire.Name = "EtiquetteEtiquetteArticleBudgetaire"
        Me.EtiquetteEtiquetteArticleBudgetaire.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteArticleBudgetaire.TabIndex = 11
        Me.EtiquetteEtiquetteArticleBudgetaire.Text = "Nomination:"
        Me.EtiquetteEtiquetteArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteArticle
        '
        Me.EtiquetteArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteArticle.Location = New System.Drawing.Point(180, 59)
        Me.EtiquetteArticle.Name = "EtiquetteArticle"
        Me.EtiquetteArticle.Size = New System.Drawing.Size(757, 32)
        Me.EtiquetteArticle.TabIndex = 12
        '
        'EtiquetteListeZoneTexteArticlesBudgetaires
        '
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Location = New System.Drawing.Point(7, 22)
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Name = "EtiquetteListeZoneTexteArticlesBudgetaires"
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Size = New System.Drawing.Size(201, 32)
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.TabIndex = 25
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.Text = "Selectionner l'article:"
        Me.EtiquetteListeZoneTexteArticlesBudgetaires.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteArticles
        '
        Me.ListeZoneTexteArticles.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteArticles.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteArticles.Location = New System.Drawing.Point(208, 22)
        Me.ListeZoneTexteArticles.Name = "ListeZoneTexteArticles"
        Me.ListeZoneTexteArticles.Size = New System.Drawing.Size(729, 31)
        Me.ListeZoneTexteArticles.TabIndex = 26
        '
        'EtiquetteListeZoneTexteID_ArticlesBudgetaires
        '
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Location = New System.Drawing.Point(551, 195)
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Name = "EtiquetteListeZoneTexteID_ArticlesBudgetaires"
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.TabIndex = 27
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Text = "ID_ArticlesBudgetaires:"
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires.Visible = False
        '
        'ListeZoneTexteID_Articles
        '
        Me.ListeZoneTexteID_Articles.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Articles.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Articles.Location = New System.Drawing.Point(701, 195)
        Me.ListeZoneTexteID_Articles.Name = "ListeZoneTexteID_Articles"
        Me.ListeZoneTexteID_Articles.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Articles.TabIndex = 28
        Me.ListeZoneTexteID_Articles.Visible = False
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(46, 390)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 29
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(196, 390)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(183, 31)
        Me.ZoneTexteMontant.TabIndex = 30
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(315, 430)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Etablissement.TabIndex = 13
        Me.EtiquetteEtiquetteID_Etablissement.Text = "ID_Etablissement:"
        Me.EtiquetteEtiquetteID_Etablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(465, 430)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 14
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteNumero
        '
        Me.EtiquetteEtiquetteNumero.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNumero.Location = New System.Drawing.Point(337, 26)
        Me.EtiquetteEtiquetteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNumero.Name = "EtiquetteEtiquetteNumero"
        Me.EtiquetteEtiquetteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteNumero.TabIndex = 15
        Me.EtiquetteEtiquetteNumero.Text = "Numero:"
        Me.EtiquetteEtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNumero
        '
        Me.EtiquetteNumero.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteNumero.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNumero.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNumero.Location = New System.Drawing.Point(487, 26)
        Me.EtiquetteNumero.Name = "EtiquetteNumero"
        Me.EtiquetteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteNumero.TabIndex = 16
        Me.EtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteDateMondat
        '
        Me.EtiquetteEtiquetteDateMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteDateMondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteDateMondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteDateMondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteDateMondat.Location = New System.Drawing.Point(644, 26)
        Me.EtiquetteEtiquetteDateMondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteDateMondat.Name = "EtiquetteEtiquetteDateMondat"
        Me.EtiquetteEtiquetteDateMondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteDateMondat.TabIndex = 17
        Me.EtiquetteEtiquetteDateMondat.Text = "Date mondat:"
        Me.EtiquetteEtiquetteDateMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteDateMondat
        '
        Me.EtiquetteDateMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteDateMondat.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteDateMondat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDateMondat.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDateMondat.Location = New System.Drawing.Point(794, 26)
        Me.EtiquetteDateMondat.Name = "EtiquetteDateMondat"
        Me.EtiquetteDateMondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteDateMondat.TabIndex = 18
        Me.EtiquetteDateMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMontantBrut
        '
        Me.EtiquetteEtiquetteMontantBrut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantBrut.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantBrut.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantBrut.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantBrut.Location = New System.Drawing.Point(30, 63)
        Me.EtiquetteEtiquetteMontantBrut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantBrut.Name = "EtiquetteEtiquetteMontantBrut"
        Me.EtiquetteEtiquetteMontantBrut.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteMontantBrut.TabIndex = 19
        Me.EtiquetteEtiquetteMontantBrut.Text = "Montant brut:"
        Me.EtiquetteEtiquetteMontantBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantBrut
        '
        Me.EtiquetteMontantBrut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantBrut.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantBrut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantBrut.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantBrut.Location = New System.Drawing.Point(180, 63)
        Me.EtiquetteMontantBrut.Name = "EtiquetteMontantBrut"
        Me.EtiquetteMontantBrut.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantBrut.TabIndex = 20
        Me.EtiquetteMontantBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMontantSizer
        '
        Me.EtiquetteEtiquetteMontantSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantSizer.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantSizer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantSizer.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantSizer.Location = New System.Drawing.Point(337, 63)
        Me.EtiquetteEtiquetteMontantSizer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantSizer.Name = "EtiquetteEtiquetteMontantSizer"
        Me.EtiquetteEtiquetteMontantSizer.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteMontantSizer.TabIndex = 21
        Me.EtiquetteEtiquetteMontantSizer.Text = "Sizer:"
        Me.EtiquetteEtiquetteMontantSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantSizer
        '
        Me.EtiquetteMontantSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantSizer.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantSizer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantSizer.Location = New System.Drawing.Point(487, 63)
        Me.EtiquetteMontantSizer.Name = "EtiquetteMontantSizer"
        Me.EtiquetteMontantSizer.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantSizer.TabIndex = 22
        Me.EtiquetteMontantSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMontantReste
        '
        Me.EtiquetteEtiquetteMontantReste.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantReste.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantReste.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantReste.Location = New System.Drawing.Point(644, 63)
        Me.EtiquetteEtiquetteMontantReste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantReste.Name = "EtiquetteEtiquetteMontantReste"
        Me.EtiquetteEtiquetteMontantReste.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteMontantReste.TabIndex = 23
        Me.EtiquetteEtiquetteMontantReste.Text = "Reste:"
        Me.EtiquetteEtiquetteMontantReste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantReste
        '
        Me.EtiquetteMontantReste.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantReste.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantReste.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantReste.Location = New System.Drawing.Point(794, 63)
        Me.EtiquetteMontantReste.Name = "EtiquetteMontantReste"
        Me.EtiquetteMontantReste.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantReste.TabIndex = 24
        Me.EtiquetteMontantReste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAnneGestion
        '
        Me.EtiquetteAnneGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteAnneGestion.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAnneGestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAnneGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAnneGestion.Location = New System.Drawing.Point(180, 26)
        Me.EtiquetteAnneGestion.Name = "EtiquetteAnneGestion"
        Me.EtiquetteAnneGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteAnneGestion.TabIndex = 14
        Me.EtiquetteAnneGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteAnneGestion
        '
        Me.EtiquetteEtiquetteAnneGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteAnneGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAnneGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAnneGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAnneGestion.Location = New System.Drawing.Point(30, 26)
        Me.EtiquetteEtiquetteAnneGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteAnneGestion.Name = "EtiquetteEtiquetteAnneGestion"
        Me.EtiquetteEtiquetteAnneGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteAnneGestion.TabIndex = 13
        Me.EtiquetteEtiquetteAnneGestion.Text = "Gestion:"
        Me.EtiquetteEtiquetteAnneGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(772, 430)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Minister.TabIndex = 14
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(622, 430)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 13
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteID_Section
        '
        Me.EtiquetteEtiquetteID_Section.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Section.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Section.Location = New System.Drawing.Point(279, 195)
        Me.EtiquetteEtiquetteID_Section.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Section.Name = "EtiquetteEtiquetteID_Section"
        Me.EtiquetteEtiquetteID_Section.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Section.TabIndex = 32
        Me.EtiquetteEtiquetteID_Section.Text = "ID_Section:"
        Me.EtiquetteEtiquetteID_Section.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Section.Visible = False
        '
        'EtiquetteID_Section
        '
        Me.EtiquetteID_Section.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Section.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Section.Location = New System.Drawing.Point(394, 195)
        Me.EtiquetteID_Section.Name = "EtiquetteID_Section"
        Me.EtiquetteID_Section.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Section.TabIndex = 33
        Me.EtiquetteID_Section.Visible = False
        '
        'EtiquetteEtiquetteID_Chapitre
        '
        Me.EtiquetteEtiquetteID_Chapitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Chapitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Chapitre.Location = New System.Drawing.Point(7, 195)
        Me.EtiquetteEtiquetteID_Chapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Chapitre.Name = "EtiquetteEtiquetteID_Chapitre"
        Me.EtiquetteEtiquetteID_Chapitre.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Chapitre.TabIndex = 34
        Me.EtiquetteEtiquetteID_Chapitre.Text = "ID_Chapitre:"
        Me.EtiquetteEtiquetteID_Chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Chapitre.Visible = False
        '
        'EtiquetteID_Chapitre
        '
        Me.EtiquetteID_Chapitre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Chapitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Chapitre.Location = New System.Drawing.Point(122, 195)
        Me.EtiquetteID_Chapitre.Name = "EtiquetteID_Chapitre"
        Me.EtiquetteID_Chapitre.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Chapitre.TabIndex = 35
        Me.EtiquetteID_Chapitre.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(420, 97)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 31)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteType
        '
        Me.EtiquetteType.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteType.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteType.Location = New System.Drawing.Point(487, 97)
        Me.EtiquetteType.Name = "EtiquetteType"
        Me.EtiquetteType.Size = New System.Drawing.Size(183, 31)
        Me.EtiquetteType.TabIndex = 37
        '
        'EtiquetteDepensesArticle
        '
        Me.EtiquetteDepensesArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteDepensesArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDepensesArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDepensesArticle.Location = New System.Drawing.Point(487, 133)
        Me.EtiquetteDepensesArticle.Name = "EtiquetteDepensesArticle"
        Me.EtiquetteDepensesArticle.Size = New System.Drawing.Size(183, 32)
        Me.EtiquetteDepensesArticle.TabIndex = 10
        Me.EtiquetteDepensesArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteDepensesArticle
        '
        Me.EtiquetteEtiquetteDepensesArticle.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteDepensesArticle.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteDepensesArticle.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteDepensesArticle.Location = New System.Drawing.Point(364, 133)
        Me.EtiquetteEtiquetteDepensesArticle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteDepensesArticle.Name = "EtiquetteEtiquetteDepensesArticle"
        Me.EtiquetteEtiquetteDepensesArticle.Size = New System.Drawing.Size(116, 32)
        Me.EtiquetteEtiquetteDepensesArticle.TabIndex = 9
        Me.EtiquetteEtiquetteDepensesArticle.Text = "Depenses:"
        Me.EtiquetteEtiquetteDepensesArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteBudgetResteArticle
        '
        Me.EtiquetteBudgetResteArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteBudgetResteArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteBudgetResteArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteBudgetResteArticle.Location = New System.Drawing.Point(800, 133)
        Me.EtiquetteBudgetResteArticle.Name = "EtiquetteBudgetResteArticle"
        Me.EtiquetteBudgetResteArticle.Size = New System.Drawing.Size(183, 32)
        Me.EtiquetteBudgetResteArticle.TabIndex = 10
        Me.EtiquetteBudgetResteArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteBudgetResteArticle
        '
        Me.EtiquetteEtiquetteBudgetResteArticle.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteBudgetResteArticle.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteBudgetResteArticle.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteBudgetResteArticle.Location = New System.Drawing.Point(677, 133)
        Me.EtiquetteEtiquetteBudgetResteArticle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteBudgetResteArticle.Name = "EtiquetteEtiquetteBudgetResteArticle"
        Me.EtiquetteEtiquetteBudgetResteArticle.Size = New System.Drawing.Size(116, 32)
        Me.EtiquetteEtiquetteBudgetResteArticle.TabIndex = 9
        Me.EtiquetteEtiquetteBudgetResteArticle.Text = "Reste:"
        Me.EtiquetteEtiquetteBudgetResteArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteAnneGestion)
        Me.GroupBox1.Controls.Add(Me.EtiquetteAnneGestion)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteNumero)
        Me.GroupBox1.Controls.Add(Me.EtiquetteNumero)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteDateMondat)
        Me.GroupBox1.Controls.Add(Me.EtiquetteDateMondat)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteMontantBrut)
        Me.GroupBox1.Controls.Add(Me.EtiquetteMontantBrut)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteMontantSizer)
        Me.GroupBox1.Controls.Add(Me.EtiquetteMontantSizer)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteMontantReste)
        Me.GroupBox1.Controls.Add(Me.EtiquetteMontantReste)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(995, 115)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mondat:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.EtiquetteType)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteID_Section)
        Me.GroupBox2.Controls.Add(Me.EtiquetteID_Section)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteID_Chapitre)
        Me.GroupBox2.Controls.Add(Me.EtiquetteID_Chapitre)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteID_ArticleBudgetaire)
        Me.GroupBox2.Controls.Add(Me.EtiquetteID_Article)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.GroupBox2.Controls.Add(Me.EtiquetteCodification)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteBudgetResteArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteBudgetResteArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteDepensesArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteDepensesArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteMontantBudgetArticleBudgetaire)
        Me.GroupBox2.Controls.Add(Me.EtiquetteMontantBudgetArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteArticleBudgetaire)
        Me.GroupBox2.Controls.Add(Me.EtiquetteArticle)
        Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteArticlesBudgetaires)
        Me.GroupBox2.Controls.Add(Me.ListeZoneTexteArticles)
        Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteID_ArticlesBudgetaires)
        Me.GroupBox2.Controls.Add(Me.ListeZoneTexteID_Articles)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 211)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(995, 173)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Article budgetaire:"
        '
        'FenetreAjouterModifierUnDetailMondatBudgetaire
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1016, 528)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentificateur)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Mondat)
        Me.Controls.Add(Me.EtiquetteID_Mondat)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnDetailMondatBudgetaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Public WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Public WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Public WithEvents EtiquetteEtiquetteIdentificateur As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteID_ArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Article As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteID_Mondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Mondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteMontantBudgetArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantBudgetArticle As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents EtiquetteArticle As System.Windows.Forms.Label
    Public WithEvents EtiquetteListeZoneTexteArticlesBudgetaires As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteArticles As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteListeZoneTexteID_ArticlesBudgetaires As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteID_Articles As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteNumero As System.Windows.Forms.Label
    Public WithEvents EtiquetteNumero As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteDateMondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteDateMondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteMontantBrut As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantBrut As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteMontantSizer As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantSizer As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteMontantReste As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantReste As System.Windows.Forms.Label
    Public WithEvents EtiquetteAnneGestion As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteAnneGestion As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Section As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Section As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Chapitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Chapitre As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents EtiquetteType As System.Windows.Forms.Label
    Public WithEvents EtiquetteDepensesArticle As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteDepensesArticle As System.Windows.Forms.Label
    Public WithEvents EtiquetteBudgetResteArticle As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtiquetteBudgetResteArticle As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
