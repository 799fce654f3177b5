<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnTitreAnnulation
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
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi = New System.Windows.Forms.Label()
        Me.EtiquetteID_TitrePerceptionEmi = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteNumero = New System.Windows.Forms.Label()
        Me.EtiquetteNumero = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquettedateTitre = New System.Windows.Forms.Label()
        Me.EtiquettedateTitre = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteTitrePerceptionEmis = New System.Windows.Forms.Label()
        Me.EtiquetteTitrePerceptionEmis = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontant = New System.Windows.Forms.Label()
        Me.EtiquetteMontant = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantRecouvrer = New System.Windows.Forms.Label()
        Me.EtiquetteMontantRecouvrer = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantReste = New System.Windows.Forms.Label()
        Me.EtiquetteMontantReste = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis = New System.Windows.Forms.Label()
        Me.EtiquetteID_TitrePerceptionEmis = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteNumero = New System.Windows.Forms.Label()
        Me.ZoneTexteNumero = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteDateTitre = New System.Windows.Forms.Label()
        Me.ZoneTexteDateTitre = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label()
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox()
        Me.EtiquetteID_ChapitreRecette = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(835, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 345)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(836, 50)
        Me.EtiquetteExplication.TabIndex = 25
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(310, 295)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(466, 295)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteID_TitrePerceptionEmi
        '
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Location = New System.Drawing.Point(0, 70)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Name = "EtiquetteEtiquetteID_TitrePerceptionEmi"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.TabIndex = 1
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Text = "ID_TitrePerceptionEmi:"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_TitrePerceptionEmi.Visible = False
        '
        'EtiquetteID_TitrePerceptionEmi
        '
        Me.EtiquetteID_TitrePerceptionEmi.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_TitrePerceptionEmi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_TitrePerceptionEmi.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_TitrePerceptionEmi.Location = New System.Drawing.Point(150, 70)
        Me.EtiquetteID_TitrePerceptionEmi.Name = "EtiquetteID_TitrePerceptionEmi"
        Me.EtiquetteID_TitrePerceptionEmi.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_TitrePerceptionEmi.TabIndex = 2
        Me.EtiquetteID_TitrePerceptionEmi.Visible = False
        '
        'EtiquetteEtiquetteNumero
        '
        Me.EtiquetteEtiquetteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNumero.Location = New System.Drawing.Point(0, 105)
        Me.EtiquetteEtiquetteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNumero.Name = "EtiquetteEtiquetteNumero"
        Me.EtiquetteEtiquetteNumero.Size = New System.Drawing.Size(126, 32)
        Me.EtiquetteEtiquetteNumero.TabIndex = 3
        Me.EtiquetteEtiquetteNumero.Text = "Numero:"
        Me.EtiquetteEtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNumero
        '
        Me.EtiquetteNumero.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNumero.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNumero.Location = New System.Drawing.Point(128, 105)
        Me.EtiquetteNumero.Name = "EtiquetteNumero"
        Me.EtiquetteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteNumero.TabIndex = 4
        '
        'EtiquetteEtiquettedateTitre
        '
        Me.EtiquetteEtiquettedateTitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquettedateTitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquettedateTitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquettedateTitre.Location = New System.Drawing.Point(271, 105)
        Me.EtiquetteEtiquettedateTitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquettedateTitre.Name = "EtiquetteEtiquettedateTitre"
        Me.EtiquetteEtiquettedateTitre.Size = New System.Drawing.Size(110, 32)
        Me.EtiquetteEtiquettedateTitre.TabIndex = 5
        Me.EtiquetteEtiquettedateTitre.Text = "date:"
        Me.EtiquetteEtiquettedateTitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquettedateTitre
        '
        Me.EtiquettedateTitre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquettedateTitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquettedateTitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquettedateTitre.Location = New System.Drawing.Point(383, 105)
        Me.EtiquettedateTitre.Name = "EtiquettedateTitre"
        Me.EtiquettedateTitre.Size = New System.Drawing.Size(150, 32)
        Me.EtiquettedateTitre.TabIndex = 6
        '
        'EtiquetteEtiquetteTitrePerceptionEmis
        '
        Me.EtiquetteEtiquetteTitrePerceptionEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteTitrePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Location = New System.Drawing.Point(0, 142)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Name = "EtiquetteEtiquetteTitrePerceptionEmis"
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Size = New System.Drawing.Size(126, 32)
        Me.EtiquetteEtiquetteTitrePerceptionEmis.TabIndex = 7
        Me.EtiquetteEtiquetteTitrePerceptionEmis.Text = "Titre:"
        Me.EtiquetteEtiquetteTitrePerceptionEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteTitrePerceptionEmis
        '
        Me.EtiquetteTitrePerceptionEmis.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteTitrePerceptionEmis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteTitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteTitrePerceptionEmis.Location = New System.Drawing.Point(128, 142)
        Me.EtiquetteTitrePerceptionEmis.Name = "EtiquetteTitrePerceptionEmis"
        Me.EtiquetteTitrePerceptionEmis.Size = New System.Drawing.Size(450, 32)
        Me.EtiquetteTitrePerceptionEmis.TabIndex = 8
        '
        'EtiquetteEtiquetteMontant
        '
        Me.EtiquetteEtiquetteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontant.Location = New System.Drawing.Point(16, 183)
        Me.EtiquetteEtiquetteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontant.Name = "EtiquetteEtiquetteMontant"
        Me.EtiquetteEtiquetteMontant.Size = New System.Drawing.Size(110, 32)
        Me.EtiquetteEtiquetteMontant.TabIndex = 9
        Me.EtiquetteEtiquetteMontant.Text = "Montant:"
        Me.EtiquetteEtiquetteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontant
        '
        Me.EtiquetteMontant.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontant.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontant.Location = New System.Drawing.Point(127, 183)
        Me.EtiquetteMontant.Name = "EtiquetteMontant"
        Me.EtiquetteMontant.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontant.TabIndex = 10
        '
        'EtiquetteEtiquetteMontantRecouvrer
        '
        Me.EtiquetteEtiquetteMontantRecouvrer.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantRecouvrer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantRecouvrer.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantRecouvrer.Location = New System.Drawing.Point(271, 183)
        Me.EtiquetteEtiquetteMontantRecouvrer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantRecouvrer.Name = "EtiquetteEtiquetteMontantRecouvrer"
        Me.EtiquetteEtiquetteMontantRecouvrer.Size = New System.Drawing.Size(110, 32)
        Me.EtiquetteEtiquetteMontantRecouvrer.TabIndex = 11
        Me.EtiquetteEtiquetteMontantRecouvrer.Text = "Recouvrer:"
        Me.EtiquetteEtiquetteMontantRecouvrer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantRecouvrer
        '
        Me.EtiquetteMontantRecouvrer.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantRecouvrer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantRecouvrer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantRecouvrer.Location = New System.Drawing.Point(383, 183)
        Me.EtiquetteMontantRecouvrer.Name = "EtiquetteMontantRecouvrer"
        Me.EtiquetteMontantRecouvrer.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantRecouvrer.TabIndex = 12
        '
        'EtiquetteEtiquetteMontantReste
        '
        Me.EtiquetteEtiquetteMontantReste.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantReste.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantReste.Location = New System.Drawing.Point(535, 183)
        Me.EtiquetteEtiquetteMontantReste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantReste.Name = "EtiquetteEtiquetteMontantReste"
        Me.EtiquetteEtiquetteMontantReste.Size = New System.Drawing.Size(110, 32)
        Me.EtiquetteEtiquetteMontantReste.TabIndex = 13
        Me.EtiquetteEtiquetteMontantReste.Text = "Reste:"
        Me.EtiquetteEtiquetteMontantReste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantReste
        '
        Me.EtiquetteMontantReste.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantReste.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantReste.Location = New System.Drawing.Point(647, 183)
        Me.EtiquetteMontantReste.Name = "EtiquetteMontantReste"
        Me.EtiquetteMontantReste.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantReste.TabIndex = 14
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(4, 295)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 15
        Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(154, 295)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 16
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_TitrePerceptionEmis
        '
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Location = New System.Drawing.Point(307, 68)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Name = "EtiquetteEtiquetteID_TitrePerceptionEmis"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.TabIndex = 17
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Text = "ID_TitrePerceptionEmis:"
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_TitrePerceptionEmis.Visible = False
        '
        'EtiquetteID_TitrePerceptionEmis
        '
        Me.EtiquetteID_TitrePerceptionEmis.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_TitrePerceptionEmis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_TitrePerceptionEmis.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_TitrePerceptionEmis.Location = New System.Drawing.Point(457, 68)
        Me.EtiquetteID_TitrePerceptionEmis.Name = "EtiquetteID_TitrePerceptionEmis"
        Me.EtiquetteID_TitrePerceptionEmis.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_TitrePerceptionEmis.TabIndex = 18
        Me.EtiquetteID_TitrePerceptionEmis.Visible = False
        '
        'EtiquetteZoneTexteNumero
        '
        Me.EtiquetteZoneTexteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteNumero.Location = New System.Drawing.Point(16, 228)
        Me.EtiquetteZoneTexteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteNumero.Name = "EtiquetteZoneTexteNumero"
        Me.EtiquetteZoneTexteNumero.Size = New System.Drawing.Size(110, 31)
        Me.EtiquetteZoneTexteNumero.TabIndex = 19
        Me.EtiquetteZoneTexteNumero.Text = "Numero:"
        Me.EtiquetteZoneTexteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteNumero
        '
        Me.ZoneTexteNumero.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteNumero.Location = New System.Drawing.Point(127, 228)
        Me.ZoneTexteNumero.Name = "ZoneTexteNumero"
        Me.ZoneTexteNumero.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteNumero.TabIndex = 20
        '
        'EtiquetteZoneTexteDateTitre
        '
        Me.EtiquetteZoneTexteDateTitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateTitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateTitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateTitre.Location = New System.Drawing.Point(271, 228)
        Me.EtiquetteZoneTexteDateTitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteDateTitre.Name = "EtiquetteZoneTexteDateTitre"
        Me.EtiquetteZoneTexteDateTitre.Size = New System.Drawing.Size(110, 31)
        Me.EtiquetteZoneTexteDateTitre.TabIndex = 21
        Me.EtiquetteZoneTexteDateTitre.Text = "Date:"
        Me.EtiquetteZoneTexteDateTitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateTitre
        '
        Me.ZoneTexteDateTitre.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateTitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateTitre.Location = New System.Drawing.Point(383, 227)
        Me.ZoneTexteDateTitre.Name = "ZoneTexteDateTitre"
        Me.ZoneTexteDateTitre.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteDateTitre.TabIndex = 22
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(535, 228)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(110, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 23
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(647, 228)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontant.TabIndex = 24
        '
        'EtiquetteID_ChapitreRecette
        '
        Me.EtiquetteID_ChapitreRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_ChapitreRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_ChapitreRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_ChapitreRecette.Location = New System.Drawing.Point(764, 108)
        Me.EtiquetteID_ChapitreRecette.Name = "EtiquetteID_ChapitreRecette"
        Me.EtiquetteID_ChapitreRecette.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_ChapitreRecette.TabIndex = 14
        Me.EtiquetteID_ChapitreRecette.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(607, 108)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 32)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "MontantReste:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'EtiquetteID_Etablissement
        '
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(764, 66)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 14
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(614, 66)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 32)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "MontantReste:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'FenetreAjouterModifierUnTitreAnnulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(834, 394)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_TitrePerceptionEmi)
        Me.Controls.Add(Me.EtiquetteID_TitrePerceptionEmi)
        Me.Controls.Add(Me.EtiquetteEtiquetteNumero)
        Me.Controls.Add(Me.EtiquetteNumero)
        Me.Controls.Add(Me.EtiquetteEtiquettedateTitre)
        Me.Controls.Add(Me.EtiquettedateTitre)
        Me.Controls.Add(Me.EtiquetteEtiquetteTitrePerceptionEmis)
        Me.Controls.Add(Me.EtiquetteTitrePerceptionEmis)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontant)
        Me.Controls.Add(Me.EtiquetteMontant)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantRecouvrer)
        Me.Controls.Add(Me.EtiquetteMontantRecouvrer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EtiquetteID_ChapitreRecette)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantReste)
        Me.Controls.Add(Me.EtiquetteMontantReste)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_TitrePerceptionEmis)
        Me.Controls.Add(Me.EtiquetteID_TitrePerceptionEmis)
        Me.Controls.Add(Me.EtiquetteZoneTexteNumero)
        Me.Controls.Add(Me.ZoneTexteNumero)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateTitre)
        Me.Controls.Add(Me.ZoneTexteDateTitre)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnTitreAnnulation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteID_TitrePerceptionEmi As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquettedateTitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteTitrePerceptionEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontant As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantRecouvrer As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantReste As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_TitrePerceptionEmis As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateTitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_TitrePerceptionEmi As System.Windows.Forms.Label
    Public WithEvents EtiquetteNumero As System.Windows.Forms.Label
    Public WithEvents EtiquettedateTitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteTitrePerceptionEmis As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantRecouvrer As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantReste As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_TitrePerceptionEmis As System.Windows.Forms.Label
    Public WithEvents ZoneTexteNumero As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteDateTitre As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteID_ChapitreRecette As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
