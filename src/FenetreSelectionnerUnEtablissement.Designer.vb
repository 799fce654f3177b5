<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreSelectionnerUnEtablissement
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
        Me.BoutonValider = New System.Windows.Forms.Button
        Me.BoutonAnnuler = New System.Windows.Forms.Button
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteIdentification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteCodification = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtablissement = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteAdresse = New System.Windows.Forms.Label
        Me.EtiquetteAdresse = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteCompteGeneral = New System.Windows.Forms.Label
        Me.EtiquetteCompteGeneral = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteId_Minister = New System.Windows.Forms.Label
        Me.EtiquetteId_Minister = New System.Windows.Forms.Label
        Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label
        Me.EtiquetteMinister = New System.Windows.Forms.Label
        Me.EtiquetteListeZoneTexteID_Etablissements = New System.Windows.Forms.Label
        Me.ListeZoneTexteID_Etablissements = New System.Windows.Forms.ComboBox
        Me.EtiquetteListeZoneTexteEtablissements = New System.Windows.Forms.Label
        Me.ListeZoneTexteEtablissements = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.EtiquetteListeZoneTexteAnneGestion = New System.Windows.Forms.Label
        Me.ListeZoneTexteAnneGestion = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'EtiquetteFenetre
        '
        Me.EtiquetteFenetre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteFenetre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteFenetre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteFenetre.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, 0)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(743, 53)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Selectionner l'etablissement"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 368)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(743, 53)
        Me.EtiquetteExplication.TabIndex = 19
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonValider
        '
        Me.BoutonValider.BackColor = System.Drawing.Color.Cyan
        Me.BoutonValider.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonValider.Location = New System.Drawing.Point(379, 327)
        Me.BoutonValider.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BoutonValider.Name = "BoutonValider"
        Me.BoutonValider.Size = New System.Drawing.Size(172, 37)
        Me.BoutonValider.TabIndex = 1
        Me.BoutonValider.Text = "Appiquer"
        Me.BoutonValider.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(556, 327)
        Me.BoutonAnnuler.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(172, 37)
        Me.BoutonAnnuler.TabIndex = 2
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(952, 107)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(183, 34)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "ID_Etablissement:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(1135, 107)
        Me.EtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteCodification
        '
        Me.EtiquetteEtiquetteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodification.Location = New System.Drawing.Point(0, 261)
        Me.EtiquetteEtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteCodification.Name = "EtiquetteEtiquetteCodification"
        Me.EtiquetteEtiquetteCodification.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteEtiquetteCodification.TabIndex = 3
        Me.EtiquetteEtiquetteCodification.Text = "Code:"
        Me.EtiquetteEtiquetteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodification
        '
        Me.EtiquetteCodification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodification.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodification.Location = New System.Drawing.Point(172, 261)
        Me.EtiquetteCodification.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteCodification.Name = "EtiquetteCodification"
        Me.EtiquetteCodification.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteCodification.TabIndex = 4
        '
        'EtiquetteEtiquetteEtablissement
        '
        Me.EtiquetteEtiquetteEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteEtablissement.Location = New System.Drawing.Point(0, 107)
        Me.EtiquetteEtiquetteEtablissement.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteEtablissement.Name = "EtiquetteEtiquetteEtablissement"
        Me.EtiquetteEtiquetteEtablissement.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteEtiquetteEtablissement.TabIndex = 5
        Me.EtiquetteEtiquetteEtablissement.Text = "Etablissement:"
        Me.EtiquetteEtiquetteEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtablissement
        '
        Me.EtiquetteEtablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteEtablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteEtablissement.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtablissement.Location = New System.Drawing.Point(172, 107)
        Me.EtiquetteEtablissement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteEtablissement.Name = "EtiquetteEtablissement"
        Me.EtiquetteEtablissement.Size = New System.Drawing.Size(379, 34)
        Me.EtiquetteEtablissement.TabIndex = 6
        '
        'EtiquetteEtiquetteAdresse
        '
        Me.EtiquetteEtiquetteAdresse.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteAdresse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteAdresse.Location = New System.Drawing.Point(0, 186)
        Me.EtiquetteEtiquetteAdresse.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteAdresse.Name = "EtiquetteEtiquetteAdresse"
        Me.EtiquetteEtiquetteAdresse.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteEtiquetteAdresse.TabIndex = 7
        Me.EtiquetteEtiquetteAdresse.Text = "Adresse:"
        Me.EtiquetteEtiquetteAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteAdresse
        '
        Me.EtiquetteAdresse.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteAdresse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteAdresse.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteAdresse.Location = New System.Drawing.Point(172, 186)
        Me.EtiquetteAdresse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteAdresse.Name = "EtiquetteAdresse"
        Me.EtiquetteAdresse.Size = New System.Drawing.Size(379, 34)
        Me.EtiquetteAdresse.TabIndex = 8
        '
        'EtiquetteEtiquetteCompteGeneral
        '
        Me.EtiquetteEtiquetteCompteGeneral.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCompteGeneral.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCompteGeneral.Location = New System.Drawing.Point(0, 223)
        Me.EtiquetteEtiquetteCompteGeneral.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteCompteGeneral.Name = "EtiquetteEtiquetteCompteGeneral"
        Me.EtiquetteEtiquetteCompteGeneral.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteEtiquetteCompteGeneral.TabIndex = 9
        Me.EtiquetteEtiquetteCompteGeneral.Text = "Compte general:"
        Me.EtiquetteEtiquetteCompteGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCompteGeneral
        '
        Me.EtiquetteCompteGeneral.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCompteGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCompteGeneral.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCompteGeneral.Location = New System.Drawing.Point(172, 223)
        Me.EtiquetteCompteGeneral.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteCompteGeneral.Name = "EtiquetteCompteGeneral"
        Me.EtiquetteCompteGeneral.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteCompteGeneral.TabIndex = 10
        '
        'EtiquetteEtiquetteId_Minister
        '
        Me.EtiquetteEtiquetteId_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteId_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteId_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteId_Minister.Location = New System.Drawing.Point(952, 69)
        Me.EtiquetteEtiquetteId_Minister.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteId_Minister.Name = "EtiquetteEtiquetteId_Minister"
        Me.EtiquetteEtiquetteId_Minister.Size = New System.Drawing.Size(183, 34)
        Me.EtiquetteEtiquetteId_Minister.TabIndex = 11
        Me.EtiquetteEtiquetteId_Minister.Text = "Id_Minister:"
        Me.EtiquetteEtiquetteId_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteId_Minister.Visible = False
        '
        'EtiquetteId_Minister
        '
        Me.EtiquetteId_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteId_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteId_Minister.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteId_Minister.Location = New System.Drawing.Point(1135, 69)
        Me.EtiquetteId_Minister.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteId_Minister.Name = "EtiquetteId_Minister"
        Me.EtiquetteId_Minister.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteId_Minister.TabIndex = 12
        Me.EtiquetteId_Minister.Visible = False
        '
        'EtiquetteEtiquetteMinister
        '
        Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(0, 69)
        Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
        Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteEtiquetteMinister.TabIndex = 13
        Me.EtiquetteEtiquetteMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMinister
        '
        Me.EtiquetteMinister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMinister.Location = New System.Drawing.Point(172, 69)
        Me.EtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiquetteMinister.Name = "EtiquetteMinister"
        Me.EtiquetteMinister.Size = New System.Drawing.Size(556, 34)
        Me.EtiquetteMinister.TabIndex = 14
        '
        'EtiquetteListeZoneTexteID_Etablissements
        '
        Me.EtiquetteListeZoneTexteID_Etablissements.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Etablissements.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Etablissements.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Etablissements.Location = New System.Drawing.Point(952, 144)
        Me.EtiquetteListeZoneTexteID_Etablissements.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteListeZoneTexteID_Etablissements.Name = "EtiquetteListeZoneTexteID_Etablissements"
        Me.EtiquetteListeZoneTexteID_Etablissements.Size = New System.Drawing.Size(183, 34)
        Me.EtiquetteListeZoneTexteID_Etablissements.TabIndex = 15
        Me.EtiquetteListeZoneTexteID_Etablissements.Text = "ID_Etablissements:"
        Me.EtiquetteListeZoneTexteID_Etablissements.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Etablissements.Visible = False
        '
        'ListeZoneTexteID_Etablissements
        '
        Me.ListeZoneTexteID_Etablissements.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Etablissements.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Etablissements.Location = New System.Drawing.Point(1135, 145)
        Me.ListeZoneTexteID_Etablissements.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ListeZoneTexteID_Etablissements.Name = "ListeZoneTexteID_Etablissements"
        Me.ListeZoneTexteID_Etablissements.Size = New System.Drawing.Size(171, 31)
        Me.ListeZoneTexteID_Etablissements.TabIndex = 3
        Me.ListeZoneTexteID_Etablissements.Visible = False
        '
        'EtiquetteListeZoneTexteEtablissements
        '
        Me.EtiquetteListeZoneTexteEtablissements.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteEtablissements.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteEtablissements.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteEtablissements.Location = New System.Drawing.Point(0, 144)
        Me.EtiquetteListeZoneTexteEtablissements.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.EtiquetteListeZoneTexteEtablissements.Name = "EtiquetteListeZoneTexteEtablissements"
        Me.EtiquetteListeZoneTexteEtablissements.Size = New System.Drawing.Size(172, 34)
        Me.EtiquetteListeZoneTexteEtablissements.TabIndex = 17
        Me.EtiquetteListeZoneTexteEtablissements.Text = "Etablissements:"
        Me.EtiquetteListeZoneTexteEtablissements.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteEtablissements
        '
        Me.ListeZoneTexteEtablissements.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteEtablissements.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteEtablissements.Location = New System.Drawing.Point(172, 145)
        Me.ListeZoneTexteEtablissements.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ListeZoneTexteEtablissements.Name = "ListeZoneTexteEtablissements"
        Me.ListeZoneTexteEtablissements.Size = New System.Drawing.Size(377, 31)
        Me.ListeZoneTexteEtablissements.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GreenYellow
        Me.Button1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(639, 118)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 60)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Nouveau"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(639, 184)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 60)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Modifier"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'EtiquetteListeZoneTexteAnneGestion
        '
        Me.EtiquetteListeZoneTexteAnneGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteAnneGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteAnneGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteAnneGestion.Location = New System.Drawing.Point(22, 298)
        Me.EtiquetteListeZoneTexteAnneGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteAnneGestion.Name = "EtiquetteListeZoneTexteAnneGestion"
        Me.EtiquetteListeZoneTexteAnneGestion.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteAnneGestion.TabIndex = 22
        Me.EtiquetteListeZoneTexteAnneGestion.Text = "Gestion:"
        Me.EtiquetteListeZoneTexteAnneGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteAnneGestion
        '
        Me.ListeZoneTexteAnneGestion.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteAnneGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteAnneGestion.Location = New System.Drawing.Point(172, 298)
        Me.ListeZoneTexteAnneGestion.Name = "ListeZoneTexteAnneGestion"
        Me.ListeZoneTexteAnneGestion.Size = New System.Drawing.Size(172, 31)
        Me.ListeZoneTexteAnneGestion.TabIndex = 25
        '
        'FenetreSelectionnerUnEtablissement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(742, 418)
        Me.Controls.Add(Me.ListeZoneTexteAnneGestion)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteAnneGestion)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonValider)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteCodification)
        Me.Controls.Add(Me.EtiquetteCodification)
        Me.Controls.Add(Me.EtiquetteEtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtablissement)
        Me.Controls.Add(Me.EtiquetteEtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteAdresse)
        Me.Controls.Add(Me.EtiquetteEtiquetteCompteGeneral)
        Me.Controls.Add(Me.EtiquetteCompteGeneral)
        Me.Controls.Add(Me.EtiquetteEtiquetteId_Minister)
        Me.Controls.Add(Me.EtiquetteId_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteID_Etablissements)
        Me.Controls.Add(Me.ListeZoneTexteID_Etablissements)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteEtablissements)
        Me.Controls.Add(Me.ListeZoneTexteEtablissements)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FenetreSelectionnerUnEtablissement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonValider As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteAdresse As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCompteGeneral As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteId_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Etablissements As System.Windows.Forms.Label
    Friend WithEvents ListeZoneTexteID_Etablissements As System.Windows.Forms.ComboBox
    Friend WithEvents EtiquetteListeZoneTexteEtablissements As System.Windows.Forms.Label
    Friend WithEvents ListeZoneTexteEtablissements As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodification As System.Windows.Forms.Label
    Public WithEvents EtiquetteEtablissement As System.Windows.Forms.Label
    Public WithEvents EtiquetteAdresse As System.Windows.Forms.Label
    Public WithEvents EtiquetteCompteGeneral As System.Windows.Forms.Label
    Public WithEvents EtiquetteId_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents EtiquetteListeZoneTexteAnneGestion As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteAnneGestion As System.Windows.Forms.ComboBox
End Class
