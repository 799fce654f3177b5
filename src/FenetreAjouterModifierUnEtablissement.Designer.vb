<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnEtablissement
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
        Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label()
        Me.ZoneTexteCodification = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteEtablissement = New System.Windows.Forms.Label()
        Me.ZoneTexteEtablissement = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteAdresse = New System.Windows.Forms.Label()
        Me.ZoneTexteAdresse = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteCompteGeneral = New System.Windows.Forms.Label()
        Me.ZoneTexteCompteGeneral = New System.Windows.Forms.TextBox()
        Me.EtiquetteEtiquetteId_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteId_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteMinister = New System.Windows.Forms.Label()
        Me.EtiquetteListeZoneTexteID_Ministers = New System.Windows.Forms.Label()
        Me.ListeZoneTexteID_Ministers = New System.Windows.Forms.ComboBox()
        Me.EtiquetteListeZoneTexteMinister = New System.Windows.Forms.Label()
        Me.ListeZoneTexteMinisters = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EtiquetteFenetre
        '
        Me.EtiquetteFenetre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteFenetre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteFenetre.Font = New System.Drawing.Font("Consolas", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteFenetre.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, 0)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(825, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 317)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(825, 46)
        Me.EtiquetteExplication.TabIndex = 19
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(493, 275)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 39)
        Me.BoutonEnregistrer.TabIndex = 5
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(649, 275)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 39)
        Me.BoutonAnnuler.TabIndex = 6
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 275)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "ID_Etablissement:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(150, 275)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteZoneTexteCodification
        '
        Me.EtiquetteZoneTexteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(0, 135)
        Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
        Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCodification.TabIndex = 11
        Me.EtiquetteZoneTexteCodification.Text = "Code:"
        Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCodification
        '
        Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCodification.Location = New System.Drawing.Point(150, 135)
        Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
        Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteCodification.TabIndex = 1
        '
        'EtiquetteZoneTexteEtablissement
        '
        Me.EtiquetteZoneTexteEtablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteEtablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteEtablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteEtablissement.Location = New System.Drawing.Point(0, 170)
        Me.EtiquetteZoneTexteEtablissement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteEtablissement.Name = "EtiquetteZoneTexteEtablissement"
        Me.EtiquetteZoneTexteEtablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteEtablissement.TabIndex = 13
        Me.EtiquetteZoneTexteEtablissement.Text = "Etablissement:"
        Me.EtiquetteZoneTexteEtablissement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteEtablissement
        '
        Me.ZoneTexteEtablissement.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteEtablissement.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteEtablissement.Location = New System.Drawing.Point(150, 170)
        Me.ZoneTexteEtablissement.Name = "ZoneTexteEtablissement"
        Me.ZoneTexteEtablissement.Size = New System.Drawing.Size(499, 31)
        Me.ZoneTexteEtablissement.TabIndex = 2
        '
        'EtiquetteZoneTexteAdresse
        '
        Me.EtiquetteZoneTexteAdresse.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteAdresse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteAdresse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteAdresse.Location = New System.Drawing.Point(0, 205)
        Me.EtiquetteZoneTexteAdresse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteAdresse.Name = "EtiquetteZoneTexteAdresse"
        Me.EtiquetteZoneTexteAdresse.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteAdresse.TabIndex = 15
        Me.EtiquetteZoneTexteAdresse.Text = "Adresse:"
        Me.EtiquetteZoneTexteAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteAdresse
        '
        Me.ZoneTexteAdresse.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteAdresse.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteAdresse.Location = New System.Drawing.Point(150, 205)
        Me.ZoneTexteAdresse.Name = "ZoneTexteAdresse"
        Me.ZoneTexteAdresse.Size = New System.Drawing.Size(342, 31)
        Me.ZoneTexteAdresse.TabIndex = 3
        '
        'EtiquetteZoneTexteCompteGeneral
        '
        Me.EtiquetteZoneTexteCompteGeneral.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCompteGeneral.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCompteGeneral.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCompteGeneral.Location = New System.Drawing.Point(0, 240)
        Me.EtiquetteZoneTexteCompteGeneral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCompteGeneral.Name = "EtiquetteZoneTexteCompteGeneral"
        Me.EtiquetteZoneTexteCompteGeneral.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCompteGeneral.TabIndex = 17
        Me.EtiquetteZoneTexteCompteGeneral.Text = "Compte general:"
        Me.EtiquetteZoneTexteCompteGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCompteGeneral
        '
        Me.ZoneTexteCompteGeneral.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCompteGeneral.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCompteGeneral.Location = New System.Drawing.Point(150, 240)
        Me.ZoneTexteCompteGeneral.Name = "ZoneTexteCompteGeneral"
        Me.ZoneTexteCompteGeneral.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteCompteGeneral.TabIndex = 4
        '
        'EtiquetteEtiquetteId_Minister
        '
        Me.EtiquetteEtiquetteId_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteId_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteId_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteId_Minister.Location = New System.Drawing.Point(844, 121)
        Me.EtiquetteEtiquetteId_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteId_Minister.Name = "EtiquetteEtiquetteId_Minister"
        Me.EtiquetteEtiquetteId_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteId_Minister.TabIndex = 3
        Me.EtiquetteEtiquetteId_Minister.Text = "Id_Minister:"
        Me.EtiquetteEtiquetteId_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteId_Minister.Visible = False
        '
        'EtiquetteId_Minister
        '
        Me.EtiquetteId_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteId_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteId_Minister.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteId_Minister.Location = New System.Drawing.Point(994, 121)
        Me.EtiquetteId_Minister.Name = "EtiquetteId_Minister"
        Me.EtiquetteId_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteId_Minister.TabIndex = 4
        Me.EtiquetteId_Minister.Visible = False
        '
        'EtiquetteEtiquetteMinister
        '
        Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(0, 55)
        Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
        Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteMinister.TabIndex = 5
        Me.EtiquetteEtiquetteMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMinister
        '
        Me.EtiquetteMinister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMinister.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMinister.Location = New System.Drawing.Point(150, 55)
        Me.EtiquetteMinister.Name = "EtiquetteMinister"
        Me.EtiquetteMinister.Size = New System.Drawing.Size(456, 32)
        Me.EtiquetteMinister.TabIndex = 6
        '
        'EtiquetteListeZoneTexteID_Ministers
        '
        Me.EtiquetteListeZoneTexteID_Ministers.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteID_Ministers.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteID_Ministers.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteID_Ministers.Location = New System.Drawing.Point(844, 160)
        Me.EtiquetteListeZoneTexteID_Ministers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteID_Ministers.Name = "EtiquetteListeZoneTexteID_Ministers"
        Me.EtiquetteListeZoneTexteID_Ministers.Size = New System.Drawing.Size(150, 31)
        Me.EtiquetteListeZoneTexteID_Ministers.TabIndex = 7
        Me.EtiquetteListeZoneTexteID_Ministers.Text = "ID_Ministers:"
        Me.EtiquetteListeZoneTexteID_Ministers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteListeZoneTexteID_Ministers.Visible = False
        '
        'ListeZoneTexteID_Ministers
        '
        Me.ListeZoneTexteID_Ministers.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteID_Ministers.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteID_Ministers.Location = New System.Drawing.Point(994, 160)
        Me.ListeZoneTexteID_Ministers.Name = "ListeZoneTexteID_Ministers"
        Me.ListeZoneTexteID_Ministers.Size = New System.Drawing.Size(150, 31)
        Me.ListeZoneTexteID_Ministers.TabIndex = 8
        Me.ListeZoneTexteID_Ministers.Visible = False
        '
        'EtiquetteListeZoneTexteMinister
        '
        Me.EtiquetteListeZoneTexteMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteMinister.Location = New System.Drawing.Point(0, 95)
        Me.EtiquetteListeZoneTexteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteMinister.Name = "EtiquetteListeZoneTexteMinister"
        Me.EtiquetteListeZoneTexteMinister.Size = New System.Drawing.Size(150, 30)
        Me.EtiquetteListeZoneTexteMinister.TabIndex = 9
        Me.EtiquetteListeZoneTexteMinister.Text = "Minister:"
        Me.EtiquetteListeZoneTexteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteMinisters
        '
        Me.ListeZoneTexteMinisters.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteMinisters.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteMinisters.Location = New System.Drawing.Point(150, 95)
        Me.ListeZoneTexteMinisters.Name = "ListeZoneTexteMinisters"
        Me.ListeZoneTexteMinisters.Size = New System.Drawing.Size(456, 31)
        Me.ListeZoneTexteMinisters.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Yellow
        Me.Button2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(613, 55)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 70)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Modifier"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GreenYellow
        Me.Button1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(719, 55)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 70)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Nouveau"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'FenetreAjouterModifierUnEtablissement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(821, 366)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
        Me.Controls.Add(Me.ZoneTexteCodification)
        Me.Controls.Add(Me.EtiquetteZoneTexteEtablissement)
        Me.Controls.Add(Me.ZoneTexteEtablissement)
        Me.Controls.Add(Me.EtiquetteZoneTexteAdresse)
        Me.Controls.Add(Me.ZoneTexteAdresse)
        Me.Controls.Add(Me.EtiquetteZoneTexteCompteGeneral)
        Me.Controls.Add(Me.ZoneTexteCompteGeneral)
        Me.Controls.Add(Me.EtiquetteEtiquetteId_Minister)
        Me.Controls.Add(Me.EtiquetteId_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteMinister)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteID_Ministers)
        Me.Controls.Add(Me.ListeZoneTexteID_Ministers)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteMinister)
        Me.Controls.Add(Me.ListeZoneTexteMinisters)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnEtablissement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteEtablissement As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteAdresse As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCompteGeneral As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteId_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Ministers As System.Windows.Forms.Label
    Friend WithEvents ListeZoneTexteID_Ministers As System.Windows.Forms.ComboBox
    Friend WithEvents EtiquetteListeZoneTexteMinister As System.Windows.Forms.Label
    Friend WithEvents ListeZoneTexteMinisters As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteEtablissement As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteAdresse As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteCompteGeneral As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteId_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
