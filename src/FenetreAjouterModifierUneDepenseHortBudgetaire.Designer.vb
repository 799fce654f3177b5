<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUneDepenseHortBudgetaire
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
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteGestion = New System.Windows.Forms.Label()
        Me.EtiquetteGestion = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteRubriques = New System.Windows.Forms.Label()
        Me.ListeZoneTexteRubriques = New System.Windows.Forms.ComboBox()
        Me.EtiquetteListeZoneTexteRecettes = New System.Windows.Forms.Label()
        Me.ListeZoneTexteRecettes = New System.Windows.Forms.ComboBox()
        Me.EtiquetteZoneTexteDateSizer = New System.Windows.Forms.Label()
        Me.ZoneTexteDateSizer = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontantDepense = New System.Windows.Forms.Label()
        Me.ZoneTexteMontantDepense = New System.Windows.Forms.TextBox()
        Me.EtiquetteListeZoneTexteID_Recettes = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_Recettes = New System.Windows.Forms.ComboBox()
        Me.EtiquetteListeZoneTexteID_Rubriques = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_Rubriques = New System.Windows.Forms.ComboBox()
        Me.EtiquetteEtiquetteID_Rubrique = New System.Windows.Forms.Label()
        Me.EtiquetteID_Rubrique = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Recette = New System.Windows.Forms.Label()
        Me.EtiquetteID_Recette = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteDateRecette = New System.Windows.Forms.Label()
        Me.EtiquetteDateSizer = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantRecette = New System.Windows.Forms.Label()
        Me.EtiquetteMontant = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteRubrique = New System.Windows.Forms.Label()
        Me.EtiquetteRubrique = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteRecette = New System.Windows.Forms.Label()
        Me.EtiquetteRecette = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(857, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(8, 457)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(849, 50)
        Me.EtiquetteExplication.TabIndex = 33
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(338, 409)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(508, 409)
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
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(32, 410)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(182, 410)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(32, 55)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Etablissement.TabIndex = 3
        Me.EtiquetteEtiquetteID_Etablissement.Text = "ID_Etablissement:"
        Me.EtiquetteEtiquetteID_Etablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(182, 55)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteGestion
        '
        Me.EtiquetteEtiquetteGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteGestion.Location = New System.Drawing.Point(339, 53)
        Me.EtiquetteEtiquetteGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteGestion.Name = "EtiquetteEtiquetteGestion"
        Me.EtiquetteEtiquetteGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteGestion.TabIndex = 5
        Me.EtiquetteEtiquetteGestion.Text = "Gestion:"
        Me.EtiquetteEtiquetteGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteGestion
        '
        Me.EtiquetteGestion.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteGestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteGestion.Location = New System.Drawing.Point(489, 53)
        Me.EtiquetteGestion.Name = "EtiquetteGestion"
        Me.EtiquetteGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteGestion.TabIndex = 6
        '
        'EtiquetteListeZoneTexteRubriques
        '
        Me.EtiquetteListeZoneTexteRubriques.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteRubriques.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteRubriques.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteRubriques.Location = New System.Drawing.Point(7, 26)
        Me.EtiquetteListeZoneTexteRubriques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteRubriques.Name = "EtiquetteListeZoneTexteRubriques"
        Me.EtiquetteListeZoneTexteRubriques.Size = New System.Drawing.Size(111, 31)
        Me.EtiquetteListeZoneTexteRubriques.TabIndex = 21
        Me.EtiquetteListeZoneTexteRubriques.Text = "Rubriques:"
        Me.EtiquetteListeZoneTexteRubriques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteRubriques
        '
        Me.ListeZoneTexteRubriques.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteRubriques.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteRubriques.Location = New System.Drawing.Point(118, 26)
        Me.ListeZoneTexteRubriques.Name = "ListeZoneTexteRubriques"
        Me.ListeZoneTexteRubriques.Size = New System.Drawing.Size(471, 31)
        Me.ListeZoneTexteRubriques.TabIndex = 22
        '
        'EtiquetteListeZoneTexteRecettes
        '
        Me.EtiquetteListeZoneTexteRecettes.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteRecettes.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteRecettes.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteRecettes.Location = New System.Drawing.Point(11, 20)
        Me.EtiquetteListeZoneTexteRecettes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteRecettes.Name = "EtiquetteListeZoneTexteRecettes"
        Me.EtiquetteListeZoneTexteRecettes.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteListeZoneTexteRecettes.TabIndex = 23
        Me.EtiquetteListeZoneTexteRecettes.Text = "Recettes:"
        Me.EtiquetteListeZoneTexteRecettes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteRecettes
        '
        Me.ListeZoneTexteRecettes.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteRecettes.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteRecettes.Location = New System.Drawing.Point(119, 20)
        Me.ListeZoneTexteRecettes.Name = "ListeZoneTexteRecettes"
        Me.ListeZoneTexteRecettes.Size = New System.Drawing.Size(656, 31)
        Me.ListeZoneTexteRecettes.TabIndex = 24
        '
        'EtiquetteZoneTexteDateSizer
        '
        Me.EtiquetteZoneTexteDateSizer.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateSizer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateSizer.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateSizer.Location = New System.Drawing.Point(19, 360)
        Me.EtiquetteZoneTexteDateSizer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteDateSizer.Name = "EtiquetteZoneTexteDateSizer"
        Me.EtiquetteZoneTexteDateSizer.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteDateSizer.TabIndex = 29
        Me.EtiquetteZoneTexteDateSizer.Text = "Date:"
        Me.EtiquetteZoneTexteDateSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateSizer
        '
        Me.ZoneTexteDateSizer.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateSizer.Location = New System.Drawing.Point(169, 360)
        Me.ZoneTexteDateSizer.Name = "ZoneTexteDateSizer"
        Me.ZoneTexteDateSizer.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteDateSizer.TabIndex = 30
        '
        'EtiquetteZoneTexteMontantDepense
        '
        Me.EtiquetteZoneTexteMontantDepense.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontantDepense.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontantDepense.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontantDepense.Location = New System.Drawing.Point(326, 359)
        Me.EtiquetteZoneTexteMontantDepense.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontantDepense.Name = "EtiquetteZoneTexteMontantDepense"
        Me.EtiquetteZoneTexteMontantDepense.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteMontantDepense.TabIndex = 31
        Me.EtiquetteZoneTexteMontantDepense.Text = "Montant:"
        Me.EtiquetteZoneTexteMontantDepense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontantDepense
        '
        Me.ZoneTexteMontantDepense.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontantDepense.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontantDepense.Location = New System.Drawing.Point(476, 359)
        Me.ZoneTexteMontantDepense.Name = "ZoneTexteMontantDepense"
        Me.ZoneTexteMontantDepense.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontantDepense.TabIndex = 32
        '
        'EtiquetteListeZoneTexteID_Recettes
        '
        Me.EtiquetteListeZoneTexteID_Recettes.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Recettes.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Recettes.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Recettes.Location = New System.Drawing.Point(804, 15)
        Me.EtiquetteListeZoneTexteID_Recettes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Recettes.Name = "EtiquetteListeZoneTexteID_Recettes"
        Me.EtiquetteListeZoneTexteID_Recettes.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteListeZoneTexteID_Recettes.TabIndex = 25
        Me.EtiquetteListeZoneTexteID_Recettes.Text = "ID_Recettes:"
        Me.EtiquetteListeZoneTexteID_Recettes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Recettes.Visible = False
        '
        'ListeZoneTexteID_Recettes
        '
        Me.ListeZoneTexteID_Recettes.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Recettes.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Recettes.Location = New System.Drawing.Point(919, 15)
        Me.ListeZoneTexteID_Recettes.Name = "ListeZoneTexteID_Recettes"
        Me.ListeZoneTexteID_Recettes.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Recettes.TabIndex = 26
        Me.ListeZoneTexteID_Recettes.Visible = False
        '
        'EtiquetteListeZoneTexteID_Rubriques
        '
        Me.EtiquetteListeZoneTexteID_Rubriques.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Rubriques.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Rubriques.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Rubriques.Location = New System.Drawing.Point(695, 26)
        Me.EtiquetteListeZoneTexteID_Rubriques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Rubriques.Name = "EtiquetteListeZoneTexteID_Rubriques"
        Me.EtiquetteListeZoneTexteID_Rubriques.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteID_Rubriques.TabIndex = 27
        Me.EtiquetteListeZoneTexteID_Rubriques.Text = "ID_Rubriques:"
        Me.EtiquetteListeZoneTexteID_Rubriques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Rubriques.Visible = False
        '
        'ListeZoneTexteID_Rubriques
        '
        Me.ListeZoneTexteID_Rubriques.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Rubriques.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Rubriques.Location = New System.Drawing.Point(845, 26)
        Me.ListeZoneTexteID_Rubriques.Name = "ListeZoneTexteID_Rubriques"
        Me.ListeZoneTexteID_Rubriques.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Rubriques.TabIndex = 28
        Me.ListeZoneTexteID_Rubriques.Visible = False
        '
        'EtiquetteEtiquetteID_Rubrique
        '
        Me.EtiquetteEtiquetteID_Rubrique.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Rubrique.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Rubrique.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Rubrique.Location = New System.Drawing.Point(695, 64)
        Me.EtiquetteEtiquetteID_Rubrique.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Rubrique.Name = "EtiquetteEtiquetteID_Rubrique"
        Me.EtiquetteEtiquetteID_Rubrique.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteID_Rubrique.TabIndex = 7
        Me.EtiquetteEtiquetteID_Rubrique.Text = "ID_Rubrique:"
        Me.EtiquetteEtiquetteID_Rubrique.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Rubrique.Visible = False
        '
        'EtiquetteID_Rubrique
        '
        Me.EtiquetteID_Rubrique.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Rubrique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Rubrique.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Rubrique.Location = New System.Drawing.Point(845, 64)
        Me.EtiquetteID_Rubrique.Name = "EtiquetteID_Rubrique"
        Me.EtiquetteID_Rubrique.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Rubrique.TabIndex = 8
        Me.EtiquetteID_Rubrique.Visible = False
        '
        'EtiquetteEtiquetteID_Recette
        '
        Me.EtiquetteEtiquetteID_Recette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Recette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Recette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Recette.Location = New System.Drawing.Point(804, 56)
        Me.EtiquetteEtiquetteID_Recette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Recette.Name = "EtiquetteEtiquetteID_Recette"
        Me.EtiquetteEtiquetteID_Recette.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteID_Recette.TabIndex = 9
        Me.EtiquetteEtiquetteID_Recette.Text = "ID_Recette:"
        Me.EtiquetteEtiquetteID_Recette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Recette.Visible = False
        '
        'EtiquetteID_Recette
        '
        Me.EtiquetteID_Recette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Recette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Recette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Recette.Location = New System.Drawing.Point(919, 56)
        Me.EtiquetteID_Recette.Name = "EtiquetteID_Recette"
        Me.EtiquetteID_Recette.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteID_Recette.TabIndex = 10
        Me.EtiquetteID_Recette.Visible = False
        '
        'EtiquetteEtiquetteDateRecette
        '
        Me.EtiquetteEtiquetteDateRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteDateRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteDateRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteDateRecette.Location = New System.Drawing.Point(273, 63)
        Me.EtiquetteEtiquetteDateRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteDateRecette.Name = "EtiquetteEtiquetteDateRecette"
        Me.EtiquetteEtiquetteDateRecette.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteDateRecette.TabIndex = 11
        Me.EtiquetteEtiquetteDateRecette.Text = "Date:"
        Me.EtiquetteEtiquetteDateRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteDateSizer
        '
        Me.EtiquetteDateSizer.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteDateSizer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDateSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDateSizer.Location = New System.Drawing.Point(381, 62)
        Me.EtiquetteDateSizer.Name = "EtiquetteDateSizer"
        Me.EtiquetteDateSizer.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteDateSizer.TabIndex = 12
        '
        'EtiquetteEtiquetteMontantRecette
        '
        Me.EtiquetteEtiquetteMontantRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantRecette.Location = New System.Drawing.Point(535, 62)
        Me.EtiquetteEtiquetteMontantRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantRecette.Name = "EtiquetteEtiquetteMontantRecette"
        Me.EtiquetteEtiquetteMontantRecette.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteMontantRecette.TabIndex = 13
        Me.EtiquetteEtiquetteMontantRecette.Text = "Montant:"
        Me.EtiquetteEtiquetteMontantRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontant
        '
        Me.EtiquetteMontant.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontant.Location = New System.Drawing.Point(644, 62)
        Me.EtiquetteMontant.Name = "EtiquetteMontant"
        Me.EtiquetteMontant.Size = New System.Drawing.Size(130, 31)
        Me.EtiquetteMontant.TabIndex = 14
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(7, 104)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(111, 31)
        Me.EtiquetteEtiquetteCodification.TabIndex = 15
        Me.EtiquetteEtiquetteCodification.Text = "Code:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(118, 104)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteCodification.TabIndex = 16
        '
        'EtiquetteEtiquetteRubrique
        '
        Me.EtiquetteEtiquetteRubrique.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteRubrique.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteRubrique.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteRubrique.Location = New System.Drawing.Point(7, 65)
        Me.EtiquetteEtiquetteRubrique.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteRubrique.Name = "EtiquetteEtiquetteRubrique"
        Me.EtiquetteEtiquetteRubrique.Size = New System.Drawing.Size(111, 31)
        Me.EtiquetteEtiquetteRubrique.TabIndex = 17
        Me.EtiquetteEtiquetteRubrique.Text = "Rubrique:"
        Me.EtiquetteEtiquetteRubrique.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteRubrique
        '
        Me.EtiquetteRubrique.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteRubrique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteRubrique.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteRubrique.Location = New System.Drawing.Point(118, 65)
        Me.EtiquetteRubrique.Name = "EtiquetteRubrique"
        Me.EtiquetteRubrique.Size = New System.Drawing.Size(471, 31)
        Me.EtiquetteRubrique.TabIndex = 18
        '
        'EtiquetteEtiquetteRecette
        '
        Me.EtiquetteEtiquetteRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteRecette.Location = New System.Drawing.Point(11, 63)
        Me.EtiquetteEtiquetteRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteRecette.Name = "EtiquetteEtiquetteRecette"
        Me.EtiquetteEtiquetteRecette.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteRecette.TabIndex = 19
        Me.EtiquetteEtiquetteRecette.Text = "Recette:"
        Me.EtiquetteEtiquetteRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteRecette
        '
        Me.EtiquetteRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteRecette.Location = New System.Drawing.Point(119, 63)
        Me.EtiquetteRecette.Name = "EtiquetteRecette"
        Me.EtiquetteRecette.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteRecette.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteRubriques)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteRubriques)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteID_Rubriques)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_Rubriques)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Rubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Rubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteRubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteRubrique)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(627, 147)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details rubrique:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteRecettes)
        Me.GroupBox2.Controls.Add(Me.ListeZoneTexteRecettes)
        Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteID_Recettes)
        Me.GroupBox2.Controls.Add(Me.ListeZoneTexteID_Recettes)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteID_Recette)
        Me.GroupBox2.Controls.Add(Me.EtiquetteID_Recette)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteDateRecette)
        Me.GroupBox2.Controls.Add(Me.EtiquetteDateSizer)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteMontantRecette)
        Me.GroupBox2.Controls.Add(Me.EtiquetteMontant)
        Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteRecette)
        Me.GroupBox2.Controls.Add(Me.EtiquetteRecette)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(781, 103)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details recette:"
        '
        'FenetreAjouterModifierUneDepenseHortBudgetaire
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(851, 508)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteGestion)
        Me.Controls.Add(Me.EtiquetteGestion)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateSizer)
        Me.Controls.Add(Me.ZoneTexteDateSizer)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontantDepense)
        Me.Controls.Add(Me.ZoneTexteMontantDepense)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUneDepenseHortBudgetaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteGestion As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteRubriques As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteRecettes As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateSizer As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontantDepense As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Recettes As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Rubriques As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Rubrique As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Recette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteDateRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteRubrique As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteRecette As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteGestion As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteRubriques As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteRecettes As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteDateSizer As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontantDepense As System.Windows.Forms.TextBox
    Public WithEvents ListeZoneTexteID_Recettes As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_Rubriques As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteID_Rubrique As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Recette As System.Windows.Forms.Label
    Public WithEvents EtiquetteDateSizer As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteRubrique As System.Windows.Forms.Label
    Public WithEvents EtiquetteRecette As System.Windows.Forms.Label
End Class
