<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnRecouvrement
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
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis = New System.Windows.Forms.Label
        Me.EtiquetteID_TitrePerceptionEmis = New System.Windows.Forms.Label
        Me.EtiquetteListeZoneTexteChapitresRecettes = New System.Windows.Forms.Label
        Me.ListeZoneTexteChapitresRecettes = New System.Windows.Forms.ComboBox
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis = New System.Windows.Forms.Label
        Me.ListeZoneTexteTitresPerceptionsEmis = New System.Windows.Forms.ComboBox
        Me.EtiquetteZoneTexteDateRecouvrement = New System.Windows.Forms.Label
        Me.ZoneTexteDateRecouvrement = New System.Windows.Forms.TextBox
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox
        Me.EtiquetteEtiquetteID_ChapitreRecette = New System.Windows.Forms.Label
        Me.EtiquetteID_ChapitreRecette = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteNumero = New System.Windows.Forms.Label
        Me.EtiquetteNumero = New System.Windows.Forms.Label
        Me.EtiquetteEtiquettedateTitre = New System.Windows.Forms.Label
        Me.EtiquettedateTitre = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteTitrePerceptionEmis = New System.Windows.Forms.Label
        Me.EtiquetteTitrePerceptionEmis = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantTP = New System.Windows.Forms.Label
        Me.EtiquetteMontant = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteChapitreRecette = New System.Windows.Forms.Label
        Me.EtiquetteChapitreRecette = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListeZoneTexteID_ChapitresRecettes = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListeZoneTexteID_TitresPerceptionsEmis = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupeDetailsTitrePerceptionEmis = New System.Windows.Forms.GroupBox
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteID_ArticleBudgetaire = New System.Windows.Forms.Label
        Me.EtiquetteID_ArticleBudgetaire = New System.Windows.Forms.Label
        Me.EtiquetteMontantRecouvrement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMontantRecouvrement = New System.Windows.Forms.Label
        Me.EtiquetteMontantResteRecouvrement = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupeDetailsTitrePerceptionEmis.SuspendLayout()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(925, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 443)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(926, 50)
        Me.EtiquetteExplication.TabIndex = 29
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(473, 385)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 6
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(642, 385)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 7
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(26, 385)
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
        Me.EtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(178, 383)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(687, 91)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(73, 32)
        Me.EtiquetteEtiquetteID_Etablissement.TabIndex = 3
        Me.EtiquetteEtiquetteID_Etablissement.Text = "ID_Et:"
        Me.EtiquetteEtiquetteID_Etablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(761, 91)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(101, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteID_TitrePerceptionEmis
        '
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Location = New System.Drawing.Point(936, 71)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Name = "EtiquetteEtiquetteID_TitrePerceptionEmis"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Size = New System.Drawing.Size(87, 32)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.TabIndex = 5
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Text = "ID_Titre:"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Visible = False
        '
        'EtiquetteID_TitrePerceptionEmis
        '
        Me.EtiquetteID_TitrePerceptionEmis.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_TitrePerceptionEmis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_TitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_TitrePerceptionEmis.Location = New System.Drawing.Point(1023, 71)
        Me.EtiquetteID_TitrePerceptionEmis.Name = "EtiquetteID_TitrePerceptionEmis"
        Me.EtiquetteID_TitrePerceptionEmis.Size = New System.Drawing.Size(58, 32)
        Me.EtiquetteID_TitrePerceptionEmis.TabIndex = 6
        Me.EtiquetteID_TitrePerceptionEmis.Visible = False
        '
        'EtiquetteListeZoneTexteChapitresRecettes
        '
        Me.EtiquetteListeZoneTexteChapitresRecettes.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteChapitresRecettes.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteChapitresRecettes.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteChapitresRecettes.Location = New System.Drawing.Point(31, 24)
        Me.EtiquetteListeZoneTexteChapitresRecettes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteChapitresRecettes.Name = "EtiquetteListeZoneTexteChapitresRecettes"
        Me.EtiquetteListeZoneTexteChapitresRecettes.Size = New System.Drawing.Size(191, 31)
        Me.EtiquetteListeZoneTexteChapitresRecettes.TabIndex = 21
        Me.EtiquetteListeZoneTexteChapitresRecettes.Text = "Chapitres:"
        Me.EtiquetteListeZoneTexteChapitresRecettes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteChapitresRecettes
        '
        Me.ListeZoneTexteChapitresRecettes.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteChapitresRecettes.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteChapitresRecettes.Location = New System.Drawing.Point(223, 24)
        Me.ListeZoneTexteChapitresRecettes.Name = "ListeZoneTexteChapitresRecettes"
        Me.ListeZoneTexteChapitresRecettes.Size = New System.Drawing.Size(380, 31)
        Me.ListeZoneTexteChapitresRecettes.TabIndex = 1
        '
        'EtiquetteListeZoneTexteTitresPerceptionsEmis
        '
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Location = New System.Drawing.Point(7, 19)
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Name = "EtiquetteListeZoneTexteTitresPerceptionsEmis"
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Size = New System.Drawing.Size(209, 31)
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.TabIndex = 23
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.Text = "Titres perceptions:"
        Me.EtiquetteListeZoneTexteTitresPerceptionsEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteTitresPerceptionsEmis
        '
        Me.ListeZoneTexteTitresPerceptionsEmis.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteTitresPerceptionsEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteTitresPerceptionsEmis.Location = New System.Drawing.Point(223, 19)
        Me.ListeZoneTexteTitresPerceptionsEmis.Name = "ListeZoneTexteTitresPerceptionsEmis"
        Me.ListeZoneTexteTitresPerceptionsEmis.Size = New System.Drawing.Size(373, 31)
        Me.ListeZoneTexteTitresPerceptionsEmis.TabIndex = 3
        '
        'EtiquetteZoneTexteDateRecouvrement
        '
        Me.EtiquetteZoneTexteDateRecouvrement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteDateRecouvrement.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateRecouvrement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateRecouvrement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateRecouvrement.Location = New System.Drawing.Point(7, 349)
        Me.EtiquetteZoneTexteDateRecouvrement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteDateRecouvrement.Name = "EtiquetteZoneTexteDateRecouvrement"
        Me.EtiquetteZoneTexteDateRecouvrement.Size = New System.Drawing.Size(164, 31)
        Me.EtiquetteZoneTexteDateRecouvrement.TabIndex = 25
        Me.EtiquetteZoneTexteDateRecouvrement.Text = "Date recouvrement:"
        Me.EtiquetteZoneTexteDateRecouvrement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateRecouvrement
        '
        Me.ZoneTexteDateRecouvrement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteDateRecouvrement.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateRecouvrement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateRecouvrement.Location = New System.Drawing.Point(178, 349)
        Me.ZoneTexteDateRecouvrement.Name = "ZoneTexteDateRecouvrement"
        Me.ZoneTexteDateRecouvrement.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteDateRecouvrement.TabIndex = 4
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(335, 349)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(136, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 27
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(473, 349)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontant.TabIndex = 5
        '
        'EtiquetteEtiquetteID_ChapitreRecette
        '
        Me.EtiquetteEtiquetteID_ChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_ChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_ChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_ChapitreRecette.Location = New System.Drawing.Point(799, 58)
        Me.EtiquetteEtiquetteID_ChapitreRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_ChapitreRecette.Name = "EtiquetteEtiquetteID_ChapitreRecette"
        Me.EtiquetteEtiquetteID_ChapitreRecette.Size = New System.Drawing.Size(116, 31)
        Me.EtiquetteEtiquetteID_ChapitreRecette.TabIndex = 7
        Me.EtiquetteEtiquetteID_ChapitreRecette.Text = "ID_Chapitre:"
        Me.EtiquetteEtiquetteID_ChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_ChapitreRecette.Visible = False
        '
        'EtiquetteID_ChapitreRecette
        '
        Me.EtiquetteID_ChapitreRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_ChapitreRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_ChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_ChapitreRecette.Location = New System.Drawing.Point(922, 58)
        Me.EtiquetteID_ChapitreRecette.Name = "EtiquetteID_ChapitreRecette"
        Me.EtiquetteID_ChapitreRecette.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_ChapitreRecette.TabIndex = 8
        Me.EtiquetteID_ChapitreRecette.Visible = False
        '
        'EtiquetteEtiquetteNumero
        '
        Me.EtiquetteEtiquetteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNumero.Location = New System.Drawing.Point(7, 94)
        Me.EtiquetteEtiquetteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNumero.Name = "EtiquetteEtiquetteNumero"
        Me.EtiquetteEtiquetteNumero.Size = New System.Drawing.Size(209, 31)
        Me.EtiquetteEtiquetteNumero.TabIndex = 9
        Me.EtiquetteEtiquetteNumero.Text = "Numero:"
        Me.EtiquetteEtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNumero
        '
        Me.EtiquetteNumero.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNumero.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNumero.Location = New System.Drawing.Point(223, 94)
        Me.EtiquetteNumero.Name = "EtiquetteNumero"
        Me.EtiquetteNumero.Size = New System.Drawing.Size(147, 31)
        Me.EtiquetteNumero.TabIndex = 10
        '
        'EtiquetteEtiquettedateTitre
        '
        Me.EtiquetteEtiquettedateTitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquettedateTitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquettedateTitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquettedateTitre.Location = New System.Drawing.Point(375, 94)
        Me.EtiquetteEtiquettedateTitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquettedateTitre.Name = "EtiquetteEtiquettedateTitre"
        Me.EtiquetteEtiquettedateTitre.Size = New System.Drawing.Size(72, 31)
        Me.EtiquetteEtiquettedateTitre.TabIndex = 11
        Me.EtiquetteEtiquettedateTitre.Text = "date:"
        Me.EtiquetteEtiquettedateTitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquettedateTitre
        '
        Me.EtiquettedateTitre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquettedateTitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquettedateTitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquettedateTitre.Location = New System.Drawing.Point(450, 94)
        Me.EtiquettedateTitre.Name = "EtiquettedateTitre"
        Me.EtiquettedateTitre.Size = New System.Drawing.Size(150, 31)
        Me.EtiquettedateTitre.TabIndex = 12
        '
        'EtiquetteEtiquetteTitrePerceptionEmis
        '
        Me.EtiquetteEtiquetteTitrePerceptionEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteTitrePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Location = New System.Drawing.Point(7, 57)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Name = "EtiquetteEtiquetteTitrePerceptionEmis"
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Size = New System.Drawing.Size(209, 31)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.TabIndex = 13
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Text = "Titre:"
        Me.EtiquetteEtiquetteTitrePerceptionEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteTitrePerceptionEmis
        '
        Me.EtiquetteTitrePerceptionEmis.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteTitrePerceptionEmis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteTitrePerceptionEmis.Location = New System.Drawing.Point(223, 57)
        Me.EtiquetteTitrePerceptionEmis.Name = "EtiquetteTitrePerceptionEmis"
        Me.EtiquetteTitrePerceptionEmis.Size = New System.Drawing.Size(377, 31)
        Me.EtiquetteTitrePerceptionEmis.TabIndex = 14
        '
        'EtiquetteEtiquetteMontantTP
        '
        Me.EtiquetteEtiquetteMontantTP.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantTP.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantTP.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantTP.Location = New System.Drawing.Point(603, 19)
        Me.EtiquetteEtiquetteMontantTP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantTP.Name = "EtiquetteEtiquetteMontantTP"
        Me.EtiquetteEtiquetteMontantTP.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteMontantTP.TabIndex = 15
        Me.EtiquetteEtiquetteMontantTP.Text = "MontantTP:"
        Me.EtiquetteEtiquetteMontantTP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontant
        '
        Me.EtiquetteMontant.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontant.Location = New System.Drawing.Point(718, 19)
        Me.EtiquetteMontant.Name = "EtiquetteMontant"
        Me.EtiquetteMontant.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontant.TabIndex = 16
        Me.EtiquetteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(31, 100)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(191, 31)
        Me.EtiquetteEtiquetteCodification.TabIndex = 17
        Me.EtiquetteEtiquetteCodification.Text = "Codification:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(223, 100)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteCodification.TabIndex = 18
        '
        'EtiquetteEtiquetteChapitreRecette
        '
        Me.EtiquetteEtiquetteChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteChapitreRecette.Location = New System.Drawing.Point(31, 61)
        Me.EtiquetteEtiquetteChapitreRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteChapitreRecette.Name = "EtiquetteEtiquetteChapitreRecette"
        Me.EtiquetteEtiquetteChapitreRecette.Size = New System.Drawing.Size(191, 31)
        Me.EtiquetteEtiquetteChapitreRecette.TabIndex = 19
        Me.EtiquetteEtiquetteChapitreRecette.Text = "Chapitre:"
        Me.EtiquetteEtiquetteChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteChapitreRecette
        '
        Me.EtiquetteChapitreRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteChapitreRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteChapitreRecette.Location = New System.Drawing.Point(223, 61)
        Me.EtiquetteChapitreRecette.Name = "EtiquetteChapitreRecette"
        Me.EtiquetteChapitreRecette.Size = New System.Drawing.Size(380, 31)
        Me.EtiquetteChapitreRecette.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_ArticleBudgetaire)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_ArticleBudgetaire)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_ChapitresRecettes)
        Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteChapitresRecettes)
        Me.GroupBox1.Controls.Add(Me.ListeZoneTexteChapitresRecettes)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_ChapitreRecette)
        Me.GroupBox1.Controls.Add(Me.EtiquetteID_ChapitreRecette)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteCodification)
        Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteChapitreRecette)
        Me.GroupBox1.Controls.Add(Me.EtiquetteChapitreRecette)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(670, 138)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "chapitre:"
        '
        'ListeZoneTexteID_ChapitresRecettes
        '
        Me.ListeZoneTexteID_ChapitresRecettes.FormattingEnabled = True
        Me.ListeZoneTexteID_ChapitresRecettes.Location = New System.Drawing.Point(922, 22)
        Me.ListeZoneTexteID_ChapitresRecettes.Name = "ListeZoneTexteID_ChapitresRecettes"
        Me.ListeZoneTexteID_ChapitresRecettes.Size = New System.Drawing.Size(153, 26)
        Me.ListeZoneTexteID_ChapitresRecettes.TabIndex = 23
        Me.ListeZoneTexteID_ChapitresRecettes.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(799, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 31)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ID_Chapitre:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'ListeZoneTexteID_TitresPerceptionsEmis
        '
        Me.ListeZoneTexteID_TitresPerceptionsEmis.FormattingEnabled = True
        Me.ListeZoneTexteID_TitresPerceptionsEmis.Location = New System.Drawing.Point(1023, 36)
        Me.ListeZoneTexteID_TitresPerceptionsEmis.Name = "ListeZoneTexteID_TitresPerceptionsEmis"
        Me.ListeZoneTexteID_TitresPerceptionsEmis.Size = New System.Drawing.Size(58, 26)
        Me.ListeZoneTexteID_TitresPerceptionsEmis.TabIndex = 31
        Me.ListeZoneTexteID_TitresPerceptionsEmis.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(936, 36)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 32)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "ID_Titre:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'GroupeDetailsTitrePerceptionEmis
        '
        Me.GroupeDetailsTitrePerceptionEmis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.ListeZoneTexteID_TitresPerceptionsEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.Label2)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquetteID_TitrePerceptionEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteID_TitrePerceptionEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteListeZoneTexteTitresPerceptionsEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.ListeZoneTexteTitresPerceptionsEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquetteNumero)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteNumero)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquettedateTitre)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquettedateTitre)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquetteTitrePerceptionEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteTitrePerceptionEmis)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.Label4)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquetteMontantRecouvrement)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteMontantResteRecouvrement)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteEtiquetteMontantTP)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteMontantRecouvrement)
        Me.GroupeDetailsTitrePerceptionEmis.Controls.Add(Me.EtiquetteMontant)
        Me.GroupeDetailsTitrePerceptionEmis.Location = New System.Drawing.Point(10, 208)
        Me.GroupeDetailsTitrePerceptionEmis.Name = "GroupeDetailsTitrePerceptionEmis"
        Me.GroupeDetailsTitrePerceptionEmis.Size = New System.Drawing.Size(905, 133)
        Me.GroupeDetailsTitrePerceptionEmis.TabIndex = 2
        Me.GroupeDetailsTitrePerceptionEmis.TabStop = False
        Me.GroupeDetailsTitrePerceptionEmis.Text = "Titre de perception emis"
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(761, 133)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(101, 32)
        Me.EtiquetteID_Minister.TabIndex = 4
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(687, 133)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(73, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 3
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_M:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteID_ArticleBudgetaire
        '
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Location = New System.Drawing.Point(731, 96)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Name = "EtiquetteEtiquetteID_ArticleBudgetaire"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Size = New System.Drawing.Size(184, 34)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TabIndex = 32
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Text = "ID_ArticleBudgetaire:"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Visible = False
        '
        'EtiquetteID_ArticleBudgetaire
        '
        Me.EtiquetteID_ArticleBudgetaire.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_ArticleBudgetaire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_ArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_ArticleBudgetaire.Location = New System.Drawing.Point(921, 96)
        Me.EtiquetteID_ArticleBudgetaire.Name = "EtiquetteID_ArticleBudgetaire"
        Me.EtiquetteID_ArticleBudgetaire.Size = New System.Drawing.Size(159, 34)
        Me.EtiquetteID_ArticleBudgetaire.TabIndex = 33
        Me.EtiquetteID_ArticleBudgetaire.Visible = False
        '
        'EtiquetteMontantRecouvrement
        '
        Me.EtiquetteMontantRecouvrement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantRecouvrement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantRecouvrement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantRecouvrement.Location = New System.Drawing.Point(718, 57)
        Me.EtiquetteMontantRecouvrement.Name = "EtiquetteMontantRecouvrement"
        Me.EtiquetteMontantRecouvrement.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontantRecouvrement.TabIndex = 16
        Me.EtiquetteMontantRecouvrement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMontantRecouvrement
        '
        Me.EtiquetteEtiquetteMontantRecouvrement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantRecouvrement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantRecouvrement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantRecouvrement.Location = New System.Drawing.Point(603, 57)
        Me.EtiquetteEtiquetteMontantRecouvrement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantRecouvrement.Name = "EtiquetteEtiquetteMontantRecouvrement"
        Me.EtiquetteEtiquetteMontantRecouvrement.Size = New System.Drawing.Size(108, 31)
        Me.EtiquetteEtiquetteMontantRecouvrement.TabIndex = 15
        Me.EtiquetteEtiquetteMontantRecouvrement.Text = "Recouvrer:"
        Me.EtiquetteEtiquetteMontantRecouvrement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantResteRecouvrement
        '
        Me.EtiquetteMontantResteRecouvrement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantResteRecouvrement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantResteRecouvrement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantResteRecouvrement.Location = New System.Drawing.Point(718, 94)
        Me.EtiquetteMontantResteRecouvrement.Name = "EtiquetteMontantResteRecouvrement"
        Me.EtiquetteMontantResteRecouvrement.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontantResteRecouvrement.TabIndex = 16
        Me.EtiquetteMontantResteRecouvrement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(603, 94)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 31)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Reste:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FenetreAjouterModifierUnRecouvrement
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(925, 491)
        Me.Controls.Add(Me.GroupeDetailsTitrePerceptionEmis)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateRecouvrement)
        Me.Controls.Add(Me.ZoneTexteDateRecouvrement)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnRecouvrement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupeDetailsTitrePerceptionEmis.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_TitrePerceptionEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteChapitresRecettes As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteTitresPerceptionsEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateRecouvrement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_ChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquettedateTitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteTitrePerceptionEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantTP As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteChapitreRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_TitrePerceptionEmis As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteChapitresRecettes As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteTitresPerceptionsEmis As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteDateRecouvrement As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteID_ChapitreRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteNumero As System.Windows.Forms.Label
    Public WithEvents EtiquettedateTitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteTitrePerceptionEmis As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListeZoneTexteID_ChapitresRecettes As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListeZoneTexteID_TitresPerceptionsEmis As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupeDetailsTitrePerceptionEmis As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_ArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_ArticleBudgetaire As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantRecouvrement As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantResteRecouvrement As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantRecouvrement As System.Windows.Forms.Label
End Class
