<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUneOperationsurCompteaCredite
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
        Me.EtiquetteEtiquetteID_Mondat = New System.Windows.Forms.Label()
        Me.EtiquetteID_Mondat = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantMondat = New System.Windows.Forms.Label()
        Me.EtiquetteMontantMondat = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantSizer = New System.Windows.Forms.Label()
        Me.EtiquetteMontantSizer = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantReste = New System.Windows.Forms.Label()
        Me.EtiquetteMontantReste = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_CompteaCredite = New System.Windows.Forms.Label()
        Me.EtiquetteID_CompteaCredite = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCompte = New System.Windows.Forms.Label()
        Me.EtiquetteCompte = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteCodification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteType = New System.Windows.Forms.Label()
        Me.EtiquetteType = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteComptesaCredites = New System.Windows.Forms.Label()
        Me.ListeZoneTexteComptesaCredites = New System.Windows.Forms.ComboBox()
        Me.EtiquetteListeZoneTexteID_ComptesaCredites = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_ComptesaCredites = New System.Windows.Forms.ComboBox()
        Me.EtiquetteZoneTexteMontant = New System.Windows.Forms.Label()
        Me.ZoneTexteMontant = New System.Windows.Forms.TextBox()
        Me.BoutonAjouterUnCompte = New System.Windows.Forms.Button()
        Me.BoutonModifierCompte = New System.Windows.Forms.Button()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(922, 50)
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
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 367)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(923, 50)
        Me.EtiquetteExplication.TabIndex = 27
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(369, 310)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(525, 310)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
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
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 314)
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(150, 314)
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
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(0, 55)
        Me.EtiquetteEtiquetteID_Etablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Etablissement.Name = "EtiquetteEtiquetteID_Etablissement"
        Me.EtiquetteEtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 31)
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
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(150, 55)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteID_Mondat
        '
        Me.EtiquetteEtiquetteID_Mondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Mondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Mondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Mondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Mondat.Location = New System.Drawing.Point(307, 55)
        Me.EtiquetteEtiquetteID_Mondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Mondat.Name = "EtiquetteEtiquetteID_Mondat"
        Me.EtiquetteEtiquetteID_Mondat.Size = New System.Drawing.Size(150, 31)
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
        Me.EtiquetteID_Mondat.Location = New System.Drawing.Point(457, 55)
        Me.EtiquetteID_Mondat.Name = "EtiquetteID_Mondat"
        Me.EtiquetteID_Mondat.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_Mondat.TabIndex = 6
        Me.EtiquetteID_Mondat.Visible = False
        '
        'EtiquetteEtiquetteMontantMondat
        '
        Me.EtiquetteEtiquetteMontantMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantMondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantMondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantMondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantMondat.Location = New System.Drawing.Point(0, 91)
        Me.EtiquetteEtiquetteMontantMondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantMondat.Name = "EtiquetteEtiquetteMontantMondat"
        Me.EtiquetteEtiquetteMontantMondat.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteMontantMondat.TabIndex = 7
        Me.EtiquetteEtiquetteMontantMondat.Text = "Montant mondat:"
        Me.EtiquetteEtiquetteMontantMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantMondat
        '
        Me.EtiquetteMontantMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantMondat.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantMondat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantMondat.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantMondat.Location = New System.Drawing.Point(150, 91)
        Me.EtiquetteMontantMondat.Name = "EtiquetteMontantMondat"
        Me.EtiquetteMontantMondat.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontantMondat.TabIndex = 8
        '
        'EtiquetteEtiquetteMontantSizer
        '
        Me.EtiquetteEtiquetteMontantSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantSizer.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantSizer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantSizer.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantSizer.Location = New System.Drawing.Point(307, 91)
        Me.EtiquetteEtiquetteMontantSizer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantSizer.Name = "EtiquetteEtiquetteMontantSizer"
        Me.EtiquetteEtiquetteMontantSizer.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteMontantSizer.TabIndex = 9
        Me.EtiquetteEtiquetteMontantSizer.Text = "Sizer:"
        Me.EtiquetteEtiquetteMontantSizer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantSizer
        '
        Me.EtiquetteMontantSizer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantSizer.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantSizer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantSizer.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantSizer.Location = New System.Drawing.Point(457, 91)
        Me.EtiquetteMontantSizer.Name = "EtiquetteMontantSizer"
        Me.EtiquetteMontantSizer.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontantSizer.TabIndex = 10
        '
        'EtiquetteEtiquetteMontantReste
        '
        Me.EtiquetteEtiquetteMontantReste.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantReste.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantReste.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantReste.Location = New System.Drawing.Point(614, 91)
        Me.EtiquetteEtiquetteMontantReste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantReste.Name = "EtiquetteEtiquetteMontantReste"
        Me.EtiquetteEtiquetteMontantReste.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteMontantReste.TabIndex = 11
        Me.EtiquetteEtiquetteMontantReste.Text = "Reste:"
        Me.EtiquetteEtiquetteMontantReste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantReste
        '
        Me.EtiquetteMontantReste.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantReste.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantReste.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantReste.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantReste.Location = New System.Drawing.Point(764, 91)
        Me.EtiquetteMontantReste.Name = "EtiquetteMontantReste"
        Me.EtiquetteMontantReste.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteMontantReste.TabIndex = 12
        '
        'EtiquetteEtiquetteID_CompteaCredite
        '
        Me.EtiquetteEtiquetteID_CompteaCredite.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_CompteaCredite.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_CompteaCredite.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_CompteaCredite.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_CompteaCredite.Location = New System.Drawing.Point(614, 178)
        Me.EtiquetteEtiquetteID_CompteaCredite.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_CompteaCredite.Name = "EtiquetteEtiquetteID_CompteaCredite"
        Me.EtiquetteEtiquetteID_CompteaCredite.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteID_CompteaCredite.TabIndex = 13
        Me.EtiquetteEtiquetteID_CompteaCredite.Text = "ID_Compte:"
        Me.EtiquetteEtiquetteID_CompteaCredite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_CompteaCredite.Visible = False
        '
        'EtiquetteID_CompteaCredite
        '
        Me.EtiquetteID_CompteaCredite.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_CompteaCredite.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_CompteaCredite.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_CompteaCredite.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_CompteaCredite.Location = New System.Drawing.Point(764, 178)
        Me.EtiquetteID_CompteaCredite.Name = "EtiquetteID_CompteaCredite"
        Me.EtiquetteID_CompteaCredite.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteID_CompteaCredite.TabIndex = 14
        Me.EtiquetteID_CompteaCredite.Visible = False
        '
        'EtiquetteEtiquetteCompte
        '
        Me.EtiquetteEtiquetteCompte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteCompte.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCompte.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCompte.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCompte.Location = New System.Drawing.Point(0, 179)
        Me.EtiquetteEtiquetteCompte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCompte.Name = "EtiquetteEtiquetteCompte"
        Me.EtiquetteEtiquetteCompte.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteCompte.TabIndex = 15
        Me.EtiquetteEtiquetteCompte.Text = "Compte:"
        Me.EtiquetteEtiquetteCompte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCompte
        '
        Me.EtiquetteCompte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteCompte.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCompte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCompte.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCompte.Location = New System.Drawing.Point(150, 179)
        Me.EtiquetteCompte.Name = "EtiquetteCompte"
        Me.EtiquetteCompte.Size = New System.Drawing.Size(300, 31)
        Me.EtiquetteCompte.TabIndex = 16
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(0, 215)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteCodification.TabIndex = 17
        Me.EtiquetteEtiquetteCodification.Text = "Codification:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(150, 215)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteCodification.TabIndex = 18
        '
        'EtiquetteEtiquetteType
        '
        Me.EtiquetteEtiquetteType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteType.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteType.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteType.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteType.Location = New System.Drawing.Point(301, 214)
        Me.EtiquetteEtiquetteType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteType.Name = "EtiquetteEtiquetteType"
        Me.EtiquetteEtiquetteType.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteEtiquetteType.TabIndex = 19
        Me.EtiquetteEtiquetteType.Text = "Type:"
        Me.EtiquetteEtiquetteType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteType
        '
        Me.EtiquetteType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteType.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteType.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteType.Location = New System.Drawing.Point(451, 214)
        Me.EtiquetteType.Name = "EtiquetteType"
        Me.EtiquetteType.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteType.TabIndex = 20
        '
        'EtiquetteListeZoneTexteComptesaCredites
        '
        Me.EtiquetteListeZoneTexteComptesaCredites.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteListeZoneTexteComptesaCredites.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteComptesaCredites.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteComptesaCredites.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteComptesaCredites.Location = New System.Drawing.Point(0, 145)
        Me.EtiquetteListeZoneTexteComptesaCredites.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteComptesaCredites.Name = "EtiquetteListeZoneTexteComptesaCredites"
        Me.EtiquetteListeZoneTexteComptesaCredites.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteComptesaCredites.TabIndex = 21
        Me.EtiquetteListeZoneTexteComptesaCredites.Text = "Compte:"
        Me.EtiquetteListeZoneTexteComptesaCredites.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteComptesaCredites
        '
        Me.ListeZoneTexteComptesaCredites.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ListeZoneTexteComptesaCredites.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteComptesaCredites.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteComptesaCredites.Location = New System.Drawing.Point(150, 145)
        Me.ListeZoneTexteComptesaCredites.Name = "ListeZoneTexteComptesaCredites"
        Me.ListeZoneTexteComptesaCredites.Size = New System.Drawing.Size(300, 31)
        Me.ListeZoneTexteComptesaCredites.TabIndex = 22
        '
        'EtiquetteListeZoneTexteID_ComptesaCredites
        '
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Location = New System.Drawing.Point(614, 145)
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Name = "EtiquetteListeZoneTexteID_ComptesaCredites"
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.TabIndex = 23
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Text = "ID_Comptes:"
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_ComptesaCredites.Visible = False
        '
        'ListeZoneTexteID_ComptesaCredites
        '
        Me.ListeZoneTexteID_ComptesaCredites.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ListeZoneTexteID_ComptesaCredites.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_ComptesaCredites.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_ComptesaCredites.Location = New System.Drawing.Point(764, 145)
        Me.ListeZoneTexteID_ComptesaCredites.Name = "ListeZoneTexteID_ComptesaCredites"
        Me.ListeZoneTexteID_ComptesaCredites.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_ComptesaCredites.TabIndex = 24
        Me.ListeZoneTexteID_ComptesaCredites.Visible = False
        '
        'EtiquetteZoneTexteMontant
        '
        Me.EtiquetteZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontant.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontant.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontant.Location = New System.Drawing.Point(0, 269)
        Me.EtiquetteZoneTexteMontant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontant.Name = "EtiquetteZoneTexteMontant"
        Me.EtiquetteZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteZoneTexteMontant.TabIndex = 25
        Me.EtiquetteZoneTexteMontant.Text = "Montant:"
        Me.EtiquetteZoneTexteMontant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontant
        '
        Me.ZoneTexteMontant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontant.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontant.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontant.Location = New System.Drawing.Point(150, 269)
        Me.ZoneTexteMontant.Name = "ZoneTexteMontant"
        Me.ZoneTexteMontant.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontant.TabIndex = 26
        '
        'BoutonAjouterUnCompte
        '
        Me.BoutonAjouterUnCompte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonAjouterUnCompte.BackColor = System.Drawing.Color.GreenYellow
        Me.BoutonAjouterUnCompte.Location = New System.Drawing.Point(546, 145)
        Me.BoutonAjouterUnCompte.Name = "BoutonAjouterUnCompte"
        Me.BoutonAjouterUnCompte.Size = New System.Drawing.Size(82, 65)
        Me.BoutonAjouterUnCompte.TabIndex = 37
        Me.BoutonAjouterUnCompte.Text = "Nouveau compte"
        Me.BoutonAjouterUnCompte.UseVisualStyleBackColor = False
        '
        'BoutonModifierCompte
        '
        Me.BoutonModifierCompte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonModifierCompte.BackColor = System.Drawing.Color.Yellow
        Me.BoutonModifierCompte.Location = New System.Drawing.Point(458, 145)
        Me.BoutonModifierCompte.Name = "BoutonModifierCompte"
        Me.BoutonModifierCompte.Size = New System.Drawing.Size(82, 66)
        Me.BoutonModifierCompte.TabIndex = 38
        Me.BoutonModifierCompte.Text = "Modifier compte"
        Me.BoutonModifierCompte.UseVisualStyleBackColor = False
        '
        'FenetreAjouterModifierUneOperationsurCompteaCredite
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 420)
        Me.Controls.Add(Me.BoutonAjouterUnCompte)
        Me.Controls.Add(Me.BoutonModifierCompte)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Mondat)
        Me.Controls.Add(Me.EtiquetteID_Mondat)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantMondat)
        Me.Controls.Add(Me.EtiquetteMontantMondat)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantSizer)
        Me.Controls.Add(Me.EtiquetteMontantSizer)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantReste)
        Me.Controls.Add(Me.EtiquetteMontantReste)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_CompteaCredite)
        Me.Controls.Add(Me.EtiquetteID_CompteaCredite)
        Me.Controls.Add(Me.EtiquetteEtiquetteCompte)
        Me.Controls.Add(Me.EtiquetteCompte)
        Me.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.Controls.Add(Me.EtiquetteCodification)
        Me.Controls.Add(Me.EtiquetteEtiquetteType)
        Me.Controls.Add(Me.EtiquetteType)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteComptesaCredites)
        Me.Controls.Add(Me.ListeZoneTexteComptesaCredites)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteID_ComptesaCredites)
        Me.Controls.Add(Me.ListeZoneTexteID_ComptesaCredites)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontant)
        Me.Controls.Add(Me.ZoneTexteMontant)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUneOperationsurCompteaCredite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Mondat As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantMondat As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantSizer As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantReste As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_CompteaCredite As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCompte As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteType As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteComptesaCredites As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_ComptesaCredites As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontant As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Mondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantMondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantSizer As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantReste As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_CompteaCredite As System.Windows.Forms.Label
    Public WithEvents EtiquetteCompte As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteType As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteComptesaCredites As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_ComptesaCredites As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteMontant As System.Windows.Forms.TextBox
    Friend WithEvents BoutonAjouterUnCompte As System.Windows.Forms.Button
    Friend WithEvents BoutonModifierCompte As System.Windows.Forms.Button
End Class
