<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnChapitreRecette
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
        Me.EtiquetteFenetre = New System.Windows.Forms.Label()
        Me.EtiquetteExplication = New System.Windows.Forms.Label()
        Me.BoutonEnregistrer = New System.Windows.Forms.Button()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteArticles = New System.Windows.Forms.Label()
        Me.ListeZoneTexteArticlesBudgetaires = New System.Windows.Forms.ComboBox()
        Me.EtiquetteEtiquetteArticle = New System.Windows.Forms.Label()
        Me.EtiquetteArticle = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteID_Articles = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_ArticlesBudgetaires = New System.Windows.Forms.ComboBox()
        Me.EtiquetteEtiquetteID_Article = New System.Windows.Forms.Label()
        Me.EtiquetteID_Article = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire = New System.Windows.Forms.Label()
        Me.EtiquetteCodificationArticleBudgetaire = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteChapitreRecette = New System.Windows.Forms.Label()
        Me.ZoneTexteChapitreRecette = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteCodificationChapitreRecette = New System.Windows.Forms.Label()
        Me.ZoneTexteCodification = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(799, 37)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 376)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(800, 50)
        Me.EtiquetteExplication.TabIndex = 21
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(150, 301)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 4
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(334, 302)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 5
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(497, 302)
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(631, 302)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(0, 47)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(49, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 3
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_M:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(56, 49)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(41, 32)
        Me.EtiquetteID_Minister.TabIndex = 4
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteMinister
        '
        Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(104, 47)
        Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
        Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(90, 32)
        Me.EtiquetteEtiquetteMinister.TabIndex = 5
        Me.EtiquetteEtiquetteMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMinister
        '
        Me.EtiquetteMinister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMinister.Location = New System.Drawing.Point(194, 47)
        Me.EtiquetteMinister.Name = "EtiquetteMinister"
        Me.EtiquetteMinister.Size = New System.Drawing.Size(554, 32)
        Me.EtiquetteMinister.TabIndex = 6
        '
        'EtiquetteListeZoneTexteArticles
        '
        Me.EtiquetteListeZoneTexteArticles.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteArticles.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteArticles.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteArticles.Location = New System.Drawing.Point(40, 24)
        Me.EtiquetteListeZoneTexteArticles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteArticles.Name = "EtiquetteListeZoneTexteArticles"
        Me.EtiquetteListeZoneTexteArticles.Size = New System.Drawing.Size(107, 31)
        Me.EtiquetteListeZoneTexteArticles.TabIndex = 13
        Me.EtiquetteListeZoneTexteArticles.Text = "Articles:"
        Me.EtiquetteListeZoneTexteArticles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteArticlesBudgetaires
        '
        Me.ListeZoneTexteArticlesBudgetaires.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteArticlesBudgetaires.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteArticlesBudgetaires.Location = New System.Drawing.Point(147, 24)
        Me.ListeZoneTexteArticlesBudgetaires.Name = "ListeZoneTexteArticlesBudgetaires"
        Me.ListeZoneTexteArticlesBudgetaires.Size = New System.Drawing.Size(427, 31)
        Me.ListeZoneTexteArticlesBudgetaires.TabIndex = 1
        '
        'EtiquetteEtiquetteArticle
        '
        Me.EtiquetteEtiquetteArticle.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteArticle.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteArticle.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteArticle.Location = New System.Drawing.Point(40, 58)
        Me.EtiquetteEtiquetteArticle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteArticle.Name = "EtiquetteEtiquetteArticle"
        Me.EtiquetteEtiquetteArticle.Size = New System.Drawing.Size(107, 32)
        Me.EtiquetteEtiquetteArticle.TabIndex = 7
        Me.EtiquetteEtiquetteArticle.Text = "Article:"
        Me.EtiquetteEtiquetteArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteArticle
        '
        Me.EtiquetteArticle.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteArticle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteArticle.Location = New System.Drawing.Point(147, 58)
        Me.EtiquetteArticle.Name = "EtiquetteArticle"
        Me.EtiquetteArticle.Size = New System.Drawing.Size(427, 32)
        Me.EtiquetteArticle.TabIndex = 8
        '
        'EtiquetteListeZoneTexteID_Articles
        '
        Me.EtiquetteListeZoneTexteID_Articles.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Articles.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Articles.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Articles.Location = New System.Drawing.Point(638, 39)
        Me.EtiquetteListeZoneTexteID_Articles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Articles.Name = "EtiquetteListeZoneTexteID_Articles"
        Me.EtiquetteListeZoneTexteID_Articles.Size = New System.Drawing.Size(107, 31)
        Me.EtiquetteListeZoneTexteID_Articles.TabIndex = 15
        Me.EtiquetteListeZoneTexteID_Articles.Text = "ID_Articles:"
        Me.EtiquetteListeZoneTexteID_Articles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Articles.Visible = False
        '
        'ListeZoneTexteID_ArticlesBudgetaires
        '
        Me.ListeZoneTexteID_ArticlesBudgetaires.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_ArticlesBudgetaires.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_ArticlesBudgetaires.Location = New System.Drawing.Point(746, 39)
        Me.ListeZoneTexteID_ArticlesBudgetaires.Name = "ListeZoneTexteID_ArticlesBudgetaires"
        Me.ListeZoneTexteID_ArticlesBudgetaires.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_ArticlesBudgetaires.TabIndex = 16
        Me.ListeZoneTexteID_ArticlesBudgetaires.Visible = False
        '
        'EtiquetteEtiquetteID_Article
        '
        Me.EtiquetteEtiquetteID_Article.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Article.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Article.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Article.Location = New System.Drawing.Point(641, 71)
        Me.EtiquetteEtiquetteID_Article.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Article.Name = "EtiquetteEtiquetteID_Article"
        Me.EtiquetteEtiquetteID_Article.Size = New System.Drawing.Size(104, 32)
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
        Me.EtiquetteID_Article.Location = New System.Drawing.Point(746, 71)
        Me.EtiquetteID_Article.Name = "EtiquetteID_Article"
        Me.EtiquetteID_Article.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Article.TabIndex = 10
        Me.EtiquetteID_Article.Visible = False
        '
        'EtiquetteEtiquetteCodificationArticleBudgetaire
        '
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Location = New System.Drawing.Point(40, 95)
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Name = "EtiquetteEtiquetteCodificationArticleBudgetaire"
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Size = New System.Drawing.Size(107, 32)
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.TabIndex = 11
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.Text = "Code article budge:"
        Me.EtiquetteEtiquetteCodificationArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodificationArticleBudgetaire
        '
        Me.EtiquetteCodificationArticleBudgetaire.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodificationArticleBudgetaire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodificationArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodificationArticleBudgetaire.Location = New System.Drawing.Point(147, 95)
        Me.EtiquetteCodificationArticleBudgetaire.Name = "EtiquetteCodificationArticleBudgetaire"
        Me.EtiquetteCodificationArticleBudgetaire.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCodificationArticleBudgetaire.TabIndex = 12
        '
        'EtiquetteZoneTexteChapitreRecette
        '
        Me.EtiquetteZoneTexteChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteChapitreRecette.Location = New System.Drawing.Point(0, 224)
        Me.EtiquetteZoneTexteChapitreRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteChapitreRecette.Name = "EtiquetteZoneTexteChapitreRecette"
        Me.EtiquetteZoneTexteChapitreRecette.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteChapitreRecette.TabIndex = 17
        Me.EtiquetteZoneTexteChapitreRecette.Text = "Chapitre recette:"
        Me.EtiquetteZoneTexteChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteChapitreRecette
        '
        Me.ZoneTexteChapitreRecette.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteChapitreRecette.Location = New System.Drawing.Point(150, 224)
        Me.ZoneTexteChapitreRecette.Name = "ZoneTexteChapitreRecette"
        Me.ZoneTexteChapitreRecette.Size = New System.Drawing.Size(480, 31)
        Me.ZoneTexteChapitreRecette.TabIndex = 2
        '
        'EtiquetteZoneTexteCodificationChapitreRecette
        '
        Me.EtiquetteZoneTexteCodificationChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCodificationChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Location = New System.Drawing.Point(0, 263)
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Name = "EtiquetteZoneTexteCodificationChapitreRecette"
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteCodificationChapitreRecette.TabIndex = 19
        Me.EtiquetteZoneTexteCodificationChapitreRecette.Text = "Code chapitre:"
        Me.EtiquetteZoneTexteCodificationChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCodification
        '
        Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCodification.Location = New System.Drawing.Point(150, 263)
        Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
        Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteCodification.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteArticles)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteArticlesBudgetaires)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteArticle)
        Me.GroupBox1.Controls.Add(Me.EtiquetteArticle)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteID_Articles)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_ArticlesBudgetaires)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Article)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Article)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteCodificationArticleBudgetaire)
        Me.GroupBox1.Controls.Add(Me.EtiquetteCodificationArticleBudgetaire)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(584, 131)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Article depense:"
        '
        'FenetreAjouterModifierUnChapitreRecette
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(806, 428)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteZoneTexteChapitreRecette)
        Me.Controls.Add(Me.ZoneTexteChapitreRecette)
        Me.Controls.Add(Me.EtiquetteZoneTexteCodificationChapitreRecette)
        Me.Controls.Add(Me.ZoneTexteCodification)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnChapitreRecette"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteArticles As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteArticle As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Articles As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Article As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationArticleBudgetaire As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCodificationChapitreRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteArticlesBudgetaires As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteArticle As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteID_ArticlesBudgetaires As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteID_Article As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodificationArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents ZoneTexteChapitreRecette As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
