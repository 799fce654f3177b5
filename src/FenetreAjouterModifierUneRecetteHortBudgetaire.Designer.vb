<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUneRecetteHortBudgetaire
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
        Me.EtiquetteListeZoneTexteID_Rubriques = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_Rubriques = New System.Windows.Forms.ComboBox()
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Rubrique = New System.Windows.Forms.Label()
        Me.EtiquetteID_Rubrique = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteRubrique = New System.Windows.Forms.Label()
        Me.EtiquetteRubrique = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteRecette = New System.Windows.Forms.Label()
        Me.ZoneTexteRecette = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteDateSizer = New System.Windows.Forms.Label()
        Me.ZoneTexteDateSizer = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label()
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(773, 50)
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
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 439)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(773, 50)
        Me.EtiquetteExplication.TabIndex = 23
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(454, 383)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 31)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(610, 383)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 31)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(48, 383)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(198, 383)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(35, 55)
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
        Me.EtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(185, 55)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteGestion
        '
        Me.EtiquetteEtiquetteGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteGestion.Location = New System.Drawing.Point(342, 55)
        Me.EtiquetteEtiquetteGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteGestion.Name = "EtiquetteEtiquetteGestion"
        Me.EtiquetteEtiquetteGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteGestion.TabIndex = 5
        Me.EtiquetteEtiquetteGestion.Text = "Gestion:"
        Me.EtiquetteEtiquetteGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteGestion
        '
        Me.EtiquetteGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteGestion.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteGestion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteGestion.Location = New System.Drawing.Point(492, 55)
        Me.EtiquetteGestion.Name = "EtiquetteGestion"
        Me.EtiquetteGestion.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteGestion.TabIndex = 6
        '
        'EtiquetteListeZoneTexteRubriques
        '
        Me.EtiquetteListeZoneTexteRubriques.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteRubriques.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteRubriques.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteRubriques.Location = New System.Drawing.Point(26, 41)
        Me.EtiquetteListeZoneTexteRubriques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteRubriques.Name = "EtiquetteListeZoneTexteRubriques"
        Me.EtiquetteListeZoneTexteRubriques.Size = New System.Drawing.Size(124, 31)
        Me.EtiquetteListeZoneTexteRubriques.TabIndex = 13
        Me.EtiquetteListeZoneTexteRubriques.Text = "Rubriques:"
        Me.EtiquetteListeZoneTexteRubriques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteRubriques
        '
        Me.ListeZoneTexteRubriques.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteRubriques.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteRubriques.Location = New System.Drawing.Point(150, 41)
        Me.ListeZoneTexteRubriques.Name = "ListeZoneTexteRubriques"
        Me.ListeZoneTexteRubriques.Size = New System.Drawing.Size(383, 31)
        Me.ListeZoneTexteRubriques.TabIndex = 14
        '
        'EtiquetteListeZoneTexteID_Rubriques
        '
        Me.EtiquetteListeZoneTexteID_Rubriques.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Rubriques.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Rubriques.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Rubriques.Location = New System.Drawing.Point(718, 41)
        Me.EtiquetteListeZoneTexteID_Rubriques.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Rubriques.Name = "EtiquetteListeZoneTexteID_Rubriques"
        Me.EtiquetteListeZoneTexteID_Rubriques.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteID_Rubriques.TabIndex = 15
        Me.EtiquetteListeZoneTexteID_Rubriques.Text = "ID_Rubriques:"
        Me.EtiquetteListeZoneTexteID_Rubriques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteID_Rubriques
        '
        Me.ListeZoneTexteID_Rubriques.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Rubriques.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Rubriques.Location = New System.Drawing.Point(868, 41)
        Me.ListeZoneTexteID_Rubriques.Name = "ListeZoneTexteID_Rubriques"
        Me.ListeZoneTexteID_Rubriques.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Rubriques.TabIndex = 16
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(26, 110)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(124, 31)
        Me.EtiquetteEtiquetteCodification.TabIndex = 7
        Me.EtiquetteEtiquetteCodification.Text = "Codification:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(150, 110)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteCodification.TabIndex = 8
        '
        'EtiquetteEtiquetteID_Rubrique
        '
        Me.EtiquetteEtiquetteID_Rubrique.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Rubrique.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Rubrique.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Rubrique.Location = New System.Drawing.Point(718, 75)
        Me.EtiquetteEtiquetteID_Rubrique.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Rubrique.Name = "EtiquetteEtiquetteID_Rubrique"
        Me.EtiquetteEtiquetteID_Rubrique.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteID_Rubrique.TabIndex = 9
        Me.EtiquetteEtiquetteID_Rubrique.Text = "ID_Rubrique:"
        Me.EtiquetteEtiquetteID_Rubrique.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteID_Rubrique
        '
        Me.EtiquetteID_Rubrique.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Rubrique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Rubrique.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Rubrique.Location = New System.Drawing.Point(868, 75)
        Me.EtiquetteID_Rubrique.Name = "EtiquetteID_Rubrique"
        Me.EtiquetteID_Rubrique.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Rubrique.TabIndex = 10
        '
        'EtiquetteEtiquetteRubrique
        '
        Me.EtiquetteEtiquetteRubrique.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteRubrique.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteRubrique.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteRubrique.Location = New System.Drawing.Point(26, 75)
        Me.EtiquetteEtiquetteRubrique.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteRubrique.Name = "EtiquetteEtiquetteRubrique"
        Me.EtiquetteEtiquetteRubrique.Size = New System.Drawing.Size(124, 31)
        Me.EtiquetteEtiquetteRubrique.TabIndex = 11
        Me.EtiquetteEtiquetteRubrique.Text = "Rubrique:"
        Me.EtiquetteEtiquetteRubrique.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteRubrique
        '
        Me.EtiquetteRubrique.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteRubrique.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteRubrique.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteRubrique.Location = New System.Drawing.Point(150, 75)
        Me.EtiquetteRubrique.Name = "EtiquetteRubrique"
        Me.EtiquetteRubrique.Size = New System.Drawing.Size(383, 31)
        Me.EtiquetteRubrique.TabIndex = 12
        '
        'EtiquetteZoneTexteRecette
        '
        Me.EtiquetteZoneTexteRecette.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteRecette.Location = New System.Drawing.Point(0, 267)
        Me.EtiquetteZoneTexteRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteRecette.Name = "EtiquetteZoneTexteRecette"
        Me.EtiquetteZoneTexteRecette.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteRecette.TabIndex = 17
        Me.EtiquetteZoneTexteRecette.Text = "Recette:"
        Me.EtiquetteZoneTexteRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteRecette
        '
        Me.ZoneTexteRecette.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteRecette.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteRecette.Location = New System.Drawing.Point(150, 267)
        Me.ZoneTexteRecette.Name = "ZoneTexteRecette"
        Me.ZoneTexteRecette.Size = New System.Drawing.Size(361, 31)
        Me.ZoneTexteRecette.TabIndex = 18
        '
        'EtiquetteZoneTexteDateSizer
        '
        Me.EtiquetteZoneTexteDateSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteDateSizer.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateSizer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateSizer.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateSizer.Location = New System.Drawing.Point(0, 302)
        Me.EtiquetteZoneTexteDateSizer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteDateSizer.Name = "EtiquetteZoneTexteDateSizer"
        Me.EtiquetteZoneTexteDateSizer.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteDateSizer.TabIndex = 19
        Me.EtiquetteZoneTexteDateSizer.Text = "Date:"
        Me.EtiquetteZoneTexteDateSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateSizer
        '
        Me.ZoneTexteDateSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteDateSizer.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateSizer.Location = New System.Drawing.Point(150, 302)
        Me.ZoneTexteDateSizer.Name = "ZoneTexteDateSizer"
        Me.ZoneTexteDateSizer.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteDateSizer.TabIndex = 20
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(0, 337)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 21
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(150, 337)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontant.TabIndex = 22
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteRubriques)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteRubriques)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteID_Rubriques)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_Rubriques)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Rubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_Rubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteRubrique)
        Me.GroupBox1.Controls.Add(Me.EtiquetteRubrique)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(661, 163)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rubrique:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GreenYellow
        Me.Button1.Location = New System.Drawing.Point(567, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 67)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Nouveau"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Location = New System.Drawing.Point(569, 94)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 63)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Modfier"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FenetreAjouterModifierUneRecetteHortBudgetaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(772, 487)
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
        Me.Controls.Add(Me.EtiquetteZoneTexteRecette)
        Me.Controls.Add(Me.ZoneTexteRecette)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateSizer)
        Me.Controls.Add(Me.ZoneTexteDateSizer)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUneRecetteHortBudgetaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteGestion As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteRubriques As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Rubriques As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Rubrique As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteRubrique As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateSizer As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Public WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteGestion As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteRubriques As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_Rubriques As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Rubrique As System.Windows.Forms.Label
    Public WithEvents EtiquetteRubrique As System.Windows.Forms.Label
    Public WithEvents ZoneTexteRecette As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteDateSizer As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
