<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnMondatBudgetaire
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
        Me.EtiquetteZoneTexteNumero = New System.Windows.Forms.Label()
        Me.ZoneTexteNumero = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteDateMondat = New System.Windows.Forms.Label()
        Me.ZoneTexteDateMondat = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontantBrut = New System.Windows.Forms.Label()
        Me.ZoneTexteMontantBrut = New System.Windows.Forms.TextBox()
        Me.EtiquetteEtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteID_Etablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodificationEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteCodificationEtablissement = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteAdresse = New System.Windows.Forms.Label()
        Me.EtiquetteAdresse = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCompteGeneral = New System.Windows.Forms.Label()
        Me.EtiquetteCompteGeneral = New System.Windows.Forms.Label()
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtatCompte = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteEtatCompte = New System.Windows.Forms.Label()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(924, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.Green
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 373)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(925, 50)
        Me.EtiquetteExplication.TabIndex = 19
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(592, 335)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(760, 335)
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
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 70)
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(150, 70)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteZoneTexteNumero
        '
        Me.EtiquetteZoneTexteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteNumero.Location = New System.Drawing.Point(0, 280)
        Me.EtiquetteZoneTexteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteNumero.Name = "EtiquetteZoneTexteNumero"
        Me.EtiquetteZoneTexteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteNumero.TabIndex = 13
        Me.EtiquetteZoneTexteNumero.Text = "Numero:"
        Me.EtiquetteZoneTexteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteNumero
        '
        Me.ZoneTexteNumero.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteNumero.Location = New System.Drawing.Point(150, 280)
        Me.ZoneTexteNumero.Name = "ZoneTexteNumero"
        Me.ZoneTexteNumero.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteNumero.TabIndex = 14
        '
        'EtiquetteZoneTexteDateMondat
        '
        Me.EtiquetteZoneTexteDateMondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteDateMondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteDateMondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteDateMondat.Location = New System.Drawing.Point(307, 279)
        Me.EtiquetteZoneTexteDateMondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteDateMondat.Name = "EtiquetteZoneTexteDateMondat"
        Me.EtiquetteZoneTexteDateMondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteDateMondat.TabIndex = 15
        Me.EtiquetteZoneTexteDateMondat.Text = "Date mondat:"
        Me.EtiquetteZoneTexteDateMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteDateMondat
        '
        Me.ZoneTexteDateMondat.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteDateMondat.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteDateMondat.Location = New System.Drawing.Point(457, 279)
        Me.ZoneTexteDateMondat.Name = "ZoneTexteDateMondat"
        Me.ZoneTexteDateMondat.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteDateMondat.TabIndex = 16
        '
        'EtiquetteZoneTexteMontantBrut
        '
        Me.EtiquetteZoneTexteMontantBrut.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontantBrut.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontantBrut.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontantBrut.Location = New System.Drawing.Point(614, 278)
        Me.EtiquetteZoneTexteMontantBrut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontantBrut.Name = "EtiquetteZoneTexteMontantBrut"
        Me.EtiquetteZoneTexteMontantBrut.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteMontantBrut.TabIndex = 17
        Me.EtiquetteZoneTexteMontantBrut.Text = "Montant brut:"
        Me.EtiquetteZoneTexteMontantBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontantBrut
        '
        Me.ZoneTexteMontantBrut.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontantBrut.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontantBrut.Location = New System.Drawing.Point(764, 278)
        Me.ZoneTexteMontantBrut.Name = "ZoneTexteMontantBrut"
        Me.ZoneTexteMontantBrut.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteMontantBrut.TabIndex = 18
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(614, 70)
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
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(764, 70)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteEtiquetteEtablissement
        '
        Me.EtiquetteEtiquetteEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteEtablissement.Location = New System.Drawing.Point(0, 107)
        Me.EtiquetteEtiquetteEtablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteEtablissement.Name = "EtiquetteEtiquetteEtablissement"
        Me.EtiquetteEtiquetteEtablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteEtablissement.TabIndex = 5
        Me.EtiquetteEtiquetteEtablissement.Text = "Etablissement:"
        Me.EtiquetteEtiquetteEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtablissement
        '
        Me.EtiquetteEtablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtablissement.Location = New System.Drawing.Point(150, 107)
        Me.EtiquetteEtablissement.Name = "EtiquetteEtablissement"
        Me.EtiquetteEtablissement.Size = New System.Drawing.Size(454, 32)
        Me.EtiquetteEtablissement.TabIndex = 6
        '
        'EtiquetteEtiquetteCodificationEtablissement
        '
        Me.EtiquetteEtiquetteCodificationEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodificationEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodificationEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodificationEtablissement.Location = New System.Drawing.Point(0, 181)
        Me.EtiquetteEtiquetteCodificationEtablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodificationEtablissement.Name = "EtiquetteEtiquetteCodificationEtablissement"
        Me.EtiquetteEtiquetteCodificationEtablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteCodificationEtablissement.TabIndex = 7
        Me.EtiquetteEtiquetteCodificationEtablissement.Text = "Codification:"
        Me.EtiquetteEtiquetteCodificationEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodificationEtablissement
        '
        Me.EtiquetteCodificationEtablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodificationEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodificationEtablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodificationEtablissement.Location = New System.Drawing.Point(150, 181)
        Me.EtiquetteCodificationEtablissement.Name = "EtiquetteCodificationEtablissement"
        Me.EtiquetteCodificationEtablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCodificationEtablissement.TabIndex = 8
        '
        'EtiquetteEtiquetteAdresse
        '
        Me.EtiquetteEtiquetteAdresse.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAdresse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAdresse.Location = New System.Drawing.Point(0, 144)
        Me.EtiquetteEtiquetteAdresse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteAdresse.Name = "EtiquetteEtiquetteAdresse"
        Me.EtiquetteEtiquetteAdresse.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteAdresse.TabIndex = 9
        Me.EtiquetteEtiquetteAdresse.Text = "Adresse:"
        Me.EtiquetteEtiquetteAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAdresse
        '
        Me.EtiquetteAdresse.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAdresse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAdresse.Location = New System.Drawing.Point(150, 144)
        Me.EtiquetteAdresse.Name = "EtiquetteAdresse"
        Me.EtiquetteAdresse.Size = New System.Drawing.Size(454, 32)
        Me.EtiquetteAdresse.TabIndex = 10
        '
        'EtiquetteEtiquetteCompteGeneral
        '
        Me.EtiquetteEtiquetteCompteGeneral.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCompteGeneral.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCompteGeneral.Location = New System.Drawing.Point(304, 181)
        Me.EtiquetteEtiquetteCompteGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCompteGeneral.Name = "EtiquetteEtiquetteCompteGeneral"
        Me.EtiquetteEtiquetteCompteGeneral.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteCompteGeneral.TabIndex = 11
        Me.EtiquetteEtiquetteCompteGeneral.Text = "Compte general:"
        Me.EtiquetteEtiquetteCompteGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCompteGeneral
        '
        Me.EtiquetteCompteGeneral.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCompteGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCompteGeneral.Location = New System.Drawing.Point(454, 181)
        Me.EtiquetteCompteGeneral.Name = "EtiquetteCompteGeneral"
        Me.EtiquetteCompteGeneral.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCompteGeneral.TabIndex = 12
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(457, 70)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Minister.TabIndex = 4
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(307, 70)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 3
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtatCompte
        '
        Me.EtiquetteEtatCompte.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteEtatCompte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteEtatCompte.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtatCompte.Location = New System.Drawing.Point(253, 230)
        Me.EtiquetteEtatCompte.Name = "EtiquetteEtatCompte"
        Me.EtiquetteEtatCompte.Size = New System.Drawing.Size(245, 32)
        Me.EtiquetteEtatCompte.TabIndex = 8
        Me.EtiquetteEtatCompte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteEtatCompte
        '
        Me.EtiquetteEtiquetteEtatCompte.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteEtatCompte.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteEtatCompte.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteEtatCompte.Location = New System.Drawing.Point(37, 228)
        Me.EtiquetteEtiquetteEtatCompte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteEtatCompte.Name = "EtiquetteEtiquetteEtatCompte"
        Me.EtiquetteEtiquetteEtatCompte.Size = New System.Drawing.Size(209, 32)
        Me.EtiquetteEtiquetteEtatCompte.TabIndex = 7
        Me.EtiquetteEtiquetteEtatCompte.Text = "Etat compte(solde):"
        Me.EtiquetteEtiquetteEtatCompte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FenetreAjouterModifierUnMondatBudgetaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 423)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteZoneTexteNumero)
        Me.Controls.Add(Me.ZoneTexteNumero)
        Me.Controls.Add(Me.EtiquetteZoneTexteDateMondat)
        Me.Controls.Add(Me.ZoneTexteDateMondat)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontantBrut)
        Me.Controls.Add(Me.ZoneTexteMontantBrut)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteEtatCompte)
        Me.Controls.Add(Me.EtiquetteEtatCompte)
        Me.Controls.Add(Me.EtiquetteEtiquetteCodificationEtablissement)
        Me.Controls.Add(Me.EtiquetteCodificationEtablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteEtiquetteCompteGeneral)
        Me.Controls.Add(Me.EtiquetteCompteGeneral)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnMondatBudgetaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteDateMondat As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontantBrut As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Etablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteAdresse As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCompteGeneral As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents ZoneTexteNumero As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteDateMondat As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontantBrut As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodificationEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteAdresse As System.Windows.Forms.Label
    Public WithEvents EtiquetteCompteGeneral As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtatCompte As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteEtatCompte As System.Windows.Forms.Label
End Class
