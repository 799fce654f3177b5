<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnTitrePerceptionEmis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtiquetteFenetre = New System.Windows.Forms.Label()
        Me.EtiquetteExplication = New System.Windows.Forms.Label()
        Me.BoutonEnregistrer = New System.Windows.Forms.Button()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteChapitresRecettes = New System.Windows.Forms.Label()
        Me.ListeZoneTexteChapitresRecettes = New System.Windows.Forms.ComboBox()
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_ChapitresRecettes = New System.Windows.Forms.ComboBox()
        Me.EtiquetteZoneTexteTitrePerceptionEmis = New System.Windows.Forms.Label()
        Me.ZoneTexteTitrePerceptionEmis = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteNumero = New System.Windows.Forms.Label()
        Me.ZoneTexteNumero = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteDateTitre = New System.Windows.Forms.Label()
        Me.ZoneTexteDateTitre = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label()
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox()
        Me.EtiquetteEtiquetteID_ChapitreRecette = New System.Windows.Forms.Label()
        Me.EtiquetteID_ChapitreRecette = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodificationEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteCodificationEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteAdresse = New System.Windows.Forms.Label()
        Me.EtiquetteAdresse = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCompteGeneral = New System.Windows.Forms.Label()
        Me.EtiquetteCompteGeneral = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodificationChapitreRecette = New System.Windows.Forms.Label()
        Me.EtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteChapitreRecette = New System.Windows.Forms.Label()
        Me.EtiquetteChapitreRecette = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupeDetailsChapitreRecette = New System.Windows.Forms.GroupBox()
        Me.EtiquetteID_ArticleBudgetaire = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_ArticleBudgetaire = New System.Windows.Forms.Label()
        Me.GroupeDetailsChapitreRecette.SuspendLayout()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(1058, 37)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 469)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(1058, 53)
        Me.EtiquetteExplication.TabIndex = 35
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(346, 426)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(171, 37)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(559, 426)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(171, 37)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 426)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(171, 34)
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(171, 426)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteListeZoneTexteChapitresRecettes
        '
        Me.EtiquetteListeZoneTexteChapitresRecettes.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteChapitresRecettes.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteChapitresRecettes.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteChapitresRecettes.Location = New System.Drawing.Point(33, 24)
        Me.EtiquetteListeZoneTexteChapitresRecettes.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteListeZoneTexteChapitresRecettes.Name = "EtiquetteListeZoneTexteChapitresRecettes"
        Me.EtiquetteListeZoneTexteChapitresRecettes.Size = New System.Drawing.Size(124, 33)
        Me.EtiquetteListeZoneTexteChapitresRecettes.TabIndex = 23
        Me.EtiquetteListeZoneTexteChapitresRecettes.Text = "Chapitres:"
        Me.EtiquetteListeZoneTexteChapitresRecettes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteChapitresRecettes
        '
        Me.ListeZoneTexteChapitresRecettes.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteChapitresRecettes.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteChapitresRecettes.Location = New System.Drawing.Point(157, 24)
        Me.ListeZoneTexteChapitresRecettes.Name = "ListeZoneTexteChapitresRecettes"
        Me.ListeZoneTexteChapitresRecettes.Size = New System.Drawing.Size(522, 31)
        Me.ListeZoneTexteChapitresRecettes.TabIndex = 24
        '
        'EtiquetteListeZoneTexteID_ChapitresRecettes
        '
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Location = New System.Drawing.Point(816, 25)
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Name = "EtiquetteListeZoneTexteID_ChapitresRecettes"
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Size = New System.Drawing.Size(134, 33)
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.TabIndex = 25
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Text = "ID_Chapitres:"
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_ChapitresRecettes.Visible = False
        '
        'ListeZoneTexteID_ChapitresRecettes
        '
        Me.ListeZoneTexteID_ChapitresRecettes.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_ChapitresRecettes.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_ChapitresRecettes.Location = New System.Drawing.Point(954, 25)
        Me.ListeZoneTexteID_ChapitresRecettes.Name = "ListeZoneTexteID_ChapitresRecettes"
        Me.ListeZoneTexteID_ChapitresRecettes.Size = New System.Drawing.Size(171, 31)
        Me.ListeZoneTexteID_ChapitresRecettes.TabIndex = 26
        Me.ListeZoneTexteID_ChapitresRecettes.Visible = False
        '
        'EtiquetteZoneTexteTitrePerceptionEmis
        '
        Me.EtiquetteZoneTexteTitrePerceptionEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteTitrePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Location = New System.Drawing.Point(0, 344)
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Name = "EtiquetteZoneTexteTitrePerceptionEmis"
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Size = New System.Drawing.Size(160, 31)
        Me.EtiquetteZoneTexteTitrePerceptionEmis.TabIndex = 27
        Me.EtiquetteZoneTexteTitrePerceptionEmis.Text = "Titre:"
        Me.EtiquetteZoneTexteTitrePerceptionEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteTitrePerceptionEmis
        '
        Me.ZoneTexteTitrePerceptionEmis.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteTitrePerceptionEmis.Location = New System.Drawing.Point(160, 344)
        Me.ZoneTexteTitrePerceptionEmis.Name = "ZoneTexteTitrePerceptionEmis"
        Me.ZoneTexteTitrePerceptionEmis.Size = New System.Drawing.Size(434, 31)
        Me.ZoneTexteTitrePerceptionEmis.TabIndex = 28
        '
        'EtiquetteZoneTexteNumero
        '
        Me.EtiquetteZoneTexteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteNumero.Location = New System.Drawing.Point(0, 385)
        Me.EtiquetteZoneTexteNumero.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteZoneTexteNumero.Name = "EtiquetteZoneTexteNumero"
        Me.EtiquetteZoneTexteNumero.Size = New System.Drawing.Size(160, 31)
        Me.EtiquetteZoneTexteNumero.TabIndex = 29
        Me.EtiquetteZoneTexteNumero.Text = "Numero:"
        Me.EtiquetteZoneTexteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteNumero
        '
        Me.ZoneTexteNumero.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteNumero.Location = New System.Drawing.Point(160, 385)
        Me.ZoneTexteNumero.Name = "ZoneTexteNumero"
        Me.ZoneTexteNumero.Size = New System.Drawing.Size(171, 31)
        Me.ZoneTexteNumero.TabIndex = 30
        '
        'EtiquetteZoneTexteDateTitre
        '
        Me.EtiquetteZoneTexteDateTitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateTitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateTitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateTitre.Location = New System.Drawing.Point(331, 383)
        Me.EtiquetteZoneTexteDateTitre.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteZoneTexteDateTitre.Name = "EtiquetteZoneTexteDateTitre"
        Me.EtiquetteZoneTexteDateTitre.Size = New System.Drawing.Size(160, 31)
        Me.EtiquetteZoneTexteDateTitre.TabIndex = 31
        Me.EtiquetteZoneTexteDateTitre.Text = "Date:"
        Me.EtiquetteZoneTexteDateTitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateTitre
        '
        Me.ZoneTexteDateTitre.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateTitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateTitre.Location = New System.Drawing.Point(491, 384)
        Me.ZoneTexteDateTitre.Name = "ZoneTexteDateTitre"
        Me.ZoneTexteDateTitre.Size = New System.Drawing.Size(171, 31)
        Me.ZoneTexteDateTitre.TabIndex = 32
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(664, 382)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(160, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 33
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(824, 383)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(171, 31)
        Me.ZoneTexteMontant.TabIndex = 34
        '
        'EtiquetteEtiquetteID_ChapitreRecette
        '
        Me.EtiquetteEtiquetteID_ChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_ChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_ChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_ChapitreRecette.Location = New System.Drawing.Point(816, 65)
        Me.EtiquetteEtiquetteID_ChapitreRecette.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteID_ChapitreRecette.Name = "EtiquetteEtiquetteID_ChapitreRecette"
        Me.EtiquetteEtiquetteID_ChapitreRecette.Size = New System.Drawing.Size(134, 34)
        Me.EtiquetteEtiquetteID_ChapitreRecette.TabIndex = 3
        Me.EtiquetteEtiquetteID_ChapitreRecette.Text = "ID_Chapitre:"
        Me.EtiquetteEtiquetteID_ChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_ChapitreRecette.Visible = False
        '
        'EtiquetteID_ChapitreRecette
        '
        Me.EtiquetteID_ChapitreRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_ChapitreRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_ChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_ChapitreRecette.Location = New System.Drawing.Point(954, 65)
        Me.EtiquetteID_ChapitreRecette.Name = "EtiquetteID_ChapitreRecette"
        Me.EtiquetteID_ChapitreRecette.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteID_ChapitreRecette.TabIndex = 4
        Me.EtiquetteID_ChapitreRecette.Visible = False
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(0, 47)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(59, 34)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 5
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_M:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(67, 45)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(61, 34)
        Me.EtiquetteID_Minister.TabIndex = 6
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteMinister
        '
        Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(136, 43)
        Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
        Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(97, 34)
        Me.EtiquetteEtiquetteMinister.TabIndex = 7
        Me.EtiquetteEtiquetteMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMinister
        '
        Me.EtiquetteMinister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMinister.Location = New System.Drawing.Point(233, 43)
        Me.EtiquetteMinister.Name = "EtiquetteMinister"
        Me.EtiquetteMinister.Size = New System.Drawing.Size(704, 34)
        Me.EtiquetteMinister.TabIndex = 8
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(0, 86)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(59, 34)
        Me.EtiquetteEtiquetteID_Etablissement.TabIndex = 9
        Me.EtiquetteEtiquetteID_Etablissement.Text = "ID_E:"
        Me.EtiquetteEtiquetteID_Etablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(67, 86)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(61, 34)
        Me.EtiquetteID_Etablissement.TabIndex = 10
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteCodificationEtablissement
        '
        Me.EtiquetteEtiquetteCodificationEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodificationEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodificationEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodificationEtablissement.Location = New System.Drawing.Point(136, 157)
        Me.EtiquetteEtiquetteCodificationEtablissement.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteCodificationEtablissement.Name = "EtiquetteEtiquetteCodificationEtablissement"
        Me.EtiquetteEtiquetteCodificationEtablissement.Size = New System.Drawing.Size(146, 34)
        Me.EtiquetteEtiquetteCodificationEtablissement.TabIndex = 11
        Me.EtiquetteEtiquetteCodificationEtablissement.Text = "Code:"
        Me.EtiquetteEtiquetteCodificationEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodificationEtablissement
        '
        Me.EtiquetteCodificationEtablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodificationEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodificationEtablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodificationEtablissement.Location = New System.Drawing.Point(283, 156)
        Me.EtiquetteCodificationEtablissement.Name = "EtiquetteCodificationEtablissement"
        Me.EtiquetteCodificationEtablissement.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteCodificationEtablissement.TabIndex = 12
        '
        'EtiquetteEtiquetteEtablissement
        '
        Me.EtiquetteEtiquetteEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteEtablissement.Location = New System.Drawing.Point(136, 84)
        Me.EtiquetteEtiquetteEtablissement.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteEtablissement.Name = "EtiquetteEtiquetteEtablissement"
        Me.EtiquetteEtiquetteEtablissement.Size = New System.Drawing.Size(146, 34)
        Me.EtiquetteEtiquetteEtablissement.TabIndex = 13
        Me.EtiquetteEtiquetteEtablissement.Text = "Etablissement:"
        Me.EtiquetteEtiquetteEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtablissement
        '
        Me.EtiquetteEtablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtablissement.Location = New System.Drawing.Point(283, 84)
        Me.EtiquetteEtablissement.Name = "EtiquetteEtablissement"
        Me.EtiquetteEtablissement.Size = New System.Drawing.Size(385, 34)
        Me.EtiquetteEtablissement.TabIndex = 14
        '
        'EtiquetteEtiquetteAdresse
        '
        Me.EtiquetteEtiquetteAdresse.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAdresse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAdresse.Location = New System.Drawing.Point(136, 120)
        Me.EtiquetteEtiquetteAdresse.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteAdresse.Name = "EtiquetteEtiquetteAdresse"
        Me.EtiquetteEtiquetteAdresse.Size = New System.Drawing.Size(146, 34)
        Me.EtiquetteEtiquetteAdresse.TabIndex = 15
        Me.EtiquetteEtiquetteAdresse.Text = "Adresse:"
        Me.EtiquetteEtiquetteAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAdresse
        '
        Me.EtiquetteAdresse.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAdresse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAdresse.Location = New System.Drawing.Point(283, 120)
        Me.EtiquetteAdresse.Name = "EtiquetteAdresse"
        Me.EtiquetteAdresse.Size = New System.Drawing.Size(521, 34)
        Me.EtiquetteAdresse.TabIndex = 16
        '
        'EtiquetteEtiquetteCompteGeneral
        '
        Me.EtiquetteEtiquetteCompteGeneral.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCompteGeneral.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCompteGeneral.Location = New System.Drawing.Point(462, 157)
        Me.EtiquetteEtiquetteCompteGeneral.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteCompteGeneral.Name = "EtiquetteEtiquetteCompteGeneral"
        Me.EtiquetteEtiquetteCompteGeneral.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteEtiquetteCompteGeneral.TabIndex = 17
        Me.EtiquetteEtiquetteCompteGeneral.Text = "Compte general:"
        Me.EtiquetteEtiquetteCompteGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCompteGeneral
        '
        Me.EtiquetteCompteGeneral.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCompteGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCompteGeneral.Location = New System.Drawing.Point(633, 157)
        Me.EtiquetteCompteGeneral.Name = "EtiquetteCompteGeneral"
        Me.EtiquetteCompteGeneral.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteCompteGeneral.TabIndex = 18
        '
        'EtiquetteEtiquetteCodificationChapitreRecette
        '
        Me.EtiquetteEtiquetteCodificationChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodificationChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Location = New System.Drawing.Point(33, 105)
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Name = "EtiquetteEtiquetteCodificationChapitreRecette"
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Size = New System.Drawing.Size(124, 34)
        Me.EtiquetteEtiquetteCodificationChapitreRecette.TabIndex = 19
        Me.EtiquetteEtiquetteCodificationChapitreRecette.Text = "Code chapitre:"
        Me.EtiquetteEtiquetteCodificationChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(157, 105)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(171, 34)
        Me.EtiquetteCodification.TabIndex = 20
        '
        'EtiquetteEtiquetteChapitreRecette
        '
        Me.EtiquetteEtiquetteChapitreRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteChapitreRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteChapitreRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteChapitreRecette.Location = New System.Drawing.Point(33, 64)
        Me.EtiquetteEtiquetteChapitreRecette.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteChapitreRecette.Name = "EtiquetteEtiquetteChapitreRecette"
        Me.EtiquetteEtiquetteChapitreRecette.Size = New System.Drawing.Size(124, 34)
        Me.EtiquetteEtiquetteChapitreRecette.TabIndex = 21
        Me.EtiquetteEtiquetteChapitreRecette.Text = "Chapitre:"
        Me.EtiquetteEtiquetteChapitreRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteChapitreRecette
        '
        Me.EtiquetteChapitreRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteChapitreRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteChapitreRecette.Location = New System.Drawing.Point(157, 64)
        Me.EtiquetteChapitreRecette.Name = "EtiquetteChapitreRecette"
        Me.EtiquetteChapitreRecette.Size = New System.Drawing.Size(522, 34)
        Me.EtiquetteChapitreRecette.TabIndex = 22
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(724, 273)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 64)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "Modifier"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GreenYellow
        Me.Button1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(724, 203)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 64)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Nouveau"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupeDetailsChapitreRecette
        '
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteListeZoneTexteChapitresRecettes)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.ListeZoneTexteChapitresRecettes)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteListeZoneTexteID_ChapitresRecettes)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.ListeZoneTexteID_ChapitresRecettes)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteEtiquetteID_ChapitreRecette)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteID_ChapitreRecette)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteEtiquetteID_ArticleBudgetaire)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteID_ArticleBudgetaire)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteEtiquetteCodificationChapitreRecette)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteCodification)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteEtiquetteChapitreRecette)
        Me.GroupeDetailsChapitreRecette.Controls.Add(Me.EtiquetteChapitreRecette)
        Me.GroupeDetailsChapitreRecette.Location = New System.Drawing.Point(3, 194)
        Me.GroupeDetailsChapitreRecette.Name = "GroupeDetailsChapitreRecette"
        Me.GroupeDetailsChapitreRecette.Size = New System.Drawing.Size(706, 143)
        Me.GroupeDetailsChapitreRecette.TabIndex = 38
        Me.GroupeDetailsChapitreRecette.TabStop = False
        Me.GroupeDetailsChapitreRecette.Text = "Chapitre :"
        '
        'EtiquetteID_ArticleBudgetaire
        '
        Me.EtiquetteID_ArticleBudgetaire.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_ArticleBudgetaire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_ArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_ArticleBudgetaire.Location = New System.Drawing.Point(520, 105)
        Me.EtiquetteID_ArticleBudgetaire.Name = "EtiquetteID_ArticleBudgetaire"
        Me.EtiquetteID_ArticleBudgetaire.Size = New System.Drawing.Size(159, 34)
        Me.EtiquetteID_ArticleBudgetaire.TabIndex = 20
        Me.EtiquetteID_ArticleBudgetaire.Visible = False
        '
        'EtiquetteEtiquetteID_ArticleBudgetaire
        '
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Location = New System.Drawing.Point(330, 105)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Margin = New System.Windows.Forms.Padding(5)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Name = "EtiquetteEtiquetteID_ArticleBudgetaire"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Size = New System.Drawing.Size(184, 34)
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TabIndex = 19
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Text = "ID_ArticleBudgetaire:"
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_ArticleBudgetaire.Visible = False
        '
        'FenetreAjouterModifierUnTitrePerceptionEmis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1056, 522)
        Me.Controls.Add(Me.GroupeDetailsChapitreRecette)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteZoneTexteTitrePerceptionEmis)
        Me.Controls.Add(Me.ZoneTexteTitrePerceptionEmis)
        Me.Controls.Add(Me.EtiquetteZoneTexteNumero)
        Me.Controls.Add(Me.ZoneTexteNumero)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateTitre)
        Me.Controls.Add(Me.ZoneTexteDateTitre)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteCodificationEtablissement)
        Me.Controls.Add(Me.EtiquetteCodificationEtablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteEtiquetteCompteGeneral)
        Me.Controls.Add(Me.EtiquetteCompteGeneral)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnTitrePerceptionEmis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupeDetailsChapitreRecette.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteChapitresRecettes As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_ChapitresRecettes As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteTitrePerceptionEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateTitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_ChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteAdresse As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCompteGeneral As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteChapitresRecettes As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_ChapitresRecettes As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteTitrePerceptionEmis As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteNumero As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteDateTitre As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteID_ChapitreRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodificationEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteAdresse As System.Windows.Forms.Label
    Public WithEvents EtiquetteCompteGeneral As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents GroupeDetailsChapitreRecette As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetteEtiquetteID_ArticleBudgetaire As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_ArticleBudgetaire As System.Windows.Forms.Label
End Class
