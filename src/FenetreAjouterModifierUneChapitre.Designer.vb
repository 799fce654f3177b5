<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUneChapitre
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
        Me.EtiquetteEtiquetteID_Section = New System.Windows.Forms.Label()
        Me.EtiquetteID_Section = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label()
        Me.ZoneTexteCodification = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteNomination = New System.Windows.Forms.Label()
        Me.ZoneTexteNomination = New System.Windows.Forms.TextBox()
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteNominationSection = New System.Windows.Forms.Label()
        Me.EtiquetteNominationSection = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteCodificationSection = New System.Windows.Forms.Label()
        Me.EtiquetteCodificationSection = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteNominationMinister = New System.Windows.Forms.Label()
        Me.EtiquetteNominationMinister = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'EtiquetteFenetre
        '
        Me.EtiquetteFenetre.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteFenetre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteFenetre.Font = New System.Drawing.Font("Eras Demi ITC", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteFenetre.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, 0)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(775, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Eras Demi ITC", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(1, 338)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(775, 50)
        Me.EtiquetteExplication.TabIndex = 17
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(315, 300)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(471, 300)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(-1, 55)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(98, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteIdentification.Visible = False
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(104, 54)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Section
        '
        Me.EtiquetteEtiquetteID_Section.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Section.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Section.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Section.Location = New System.Drawing.Point(261, 53)
        Me.EtiquetteEtiquetteID_Section.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Section.Name = "EtiquetteEtiquetteID_Section"
        Me.EtiquetteEtiquetteID_Section.Size = New System.Drawing.Size(92, 32)
        Me.EtiquetteEtiquetteID_Section.TabIndex = 3
        Me.EtiquetteEtiquetteID_Section.Text = "ID_Section:"
        Me.EtiquetteEtiquetteID_Section.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Section.Visible = False
        '
        'EtiquetteID_Section
        '
        Me.EtiquetteID_Section.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Section.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Section.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Section.Location = New System.Drawing.Point(360, 50)
        Me.EtiquetteID_Section.Name = "EtiquetteID_Section"
        Me.EtiquetteID_Section.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Section.TabIndex = 4
        Me.EtiquetteID_Section.Visible = False
        '
        'EtiquetteZoneTexteCodification
        '
        Me.EtiquetteZoneTexteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCodification.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(-1, 213)
        Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
        Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCodification.TabIndex = 13
        Me.EtiquetteZoneTexteCodification.Text = "Codification:"
        Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCodification
        '
        Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCodification.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCodification.Location = New System.Drawing.Point(149, 213)
        Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
        Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteCodification.TabIndex = 14
        '
        'EtiquetteZoneTexteNomination
        '
        Me.EtiquetteZoneTexteNomination.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteNomination.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteNomination.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteNomination.Location = New System.Drawing.Point(-1, 248)
        Me.EtiquetteZoneTexteNomination.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteNomination.Name = "EtiquetteZoneTexteNomination"
        Me.EtiquetteZoneTexteNomination.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteNomination.TabIndex = 15
        Me.EtiquetteZoneTexteNomination.Text = "Nomination:"
        Me.EtiquetteZoneTexteNomination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteNomination
        '
        Me.ZoneTexteNomination.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteNomination.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteNomination.Location = New System.Drawing.Point(149, 248)
        Me.ZoneTexteNomination.Name = "ZoneTexteNomination"
        Me.ZoneTexteNomination.Size = New System.Drawing.Size(424, 31)
        Me.ZoneTexteNomination.TabIndex = 16
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(517, 49)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(96, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 5
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiquetteEtiquetteID_Minister.Visible = False
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(620, 53)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Minister.TabIndex = 6
        Me.EtiquetteID_Minister.Visible = False
        '
        'EtiquetteEtiquetteNominationSection
        '
        Me.EtiquetteEtiquetteNominationSection.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNominationSection.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNominationSection.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNominationSection.Location = New System.Drawing.Point(-1, 134)
        Me.EtiquetteEtiquetteNominationSection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNominationSection.Name = "EtiquetteEtiquetteNominationSection"
        Me.EtiquetteEtiquetteNominationSection.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteNominationSection.TabIndex = 7
        Me.EtiquetteEtiquetteNominationSection.Text = "Section:"
        Me.EtiquetteEtiquetteNominationSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNominationSection
        '
        Me.EtiquetteNominationSection.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNominationSection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNominationSection.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNominationSection.Location = New System.Drawing.Point(149, 134)
        Me.EtiquetteNominationSection.Name = "EtiquetteNominationSection"
        Me.EtiquetteNominationSection.Size = New System.Drawing.Size(316, 32)
        Me.EtiquetteNominationSection.TabIndex = 8
        '
        'EtiquetteEtiquetteCodificationSection
        '
        Me.EtiquetteEtiquetteCodificationSection.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteCodificationSection.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteCodificationSection.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteCodificationSection.Location = New System.Drawing.Point(0, 171)
        Me.EtiquetteEtiquetteCodificationSection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteCodificationSection.Name = "EtiquetteEtiquetteCodificationSection"
        Me.EtiquetteEtiquetteCodificationSection.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteCodificationSection.TabIndex = 9
        Me.EtiquetteEtiquetteCodificationSection.Text = "Code section:"
        Me.EtiquetteEtiquetteCodificationSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteCodificationSection
        '
        Me.EtiquetteCodificationSection.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteCodificationSection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteCodificationSection.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteCodificationSection.Location = New System.Drawing.Point(150, 172)
        Me.EtiquetteCodificationSection.Name = "EtiquetteCodificationSection"
        Me.EtiquetteCodificationSection.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteCodificationSection.TabIndex = 10
        '
        'EtiquetteEtiquetteNominationMinister
        '
        Me.EtiquetteEtiquetteNominationMinister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNominationMinister.Font = New System.Drawing.Font("Eras Light ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNominationMinister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNominationMinister.Location = New System.Drawing.Point(0, 92)
        Me.EtiquetteEtiquetteNominationMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNominationMinister.Name = "EtiquetteEtiquetteNominationMinister"
        Me.EtiquetteEtiquetteNominationMinister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteNominationMinister.TabIndex = 11
        Me.EtiquetteEtiquetteNominationMinister.Text = "Minister:"
        Me.EtiquetteEtiquetteNominationMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNominationMinister
        '
        Me.EtiquetteNominationMinister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNominationMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNominationMinister.Font = New System.Drawing.Font("Eras Light ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNominationMinister.Location = New System.Drawing.Point(150, 92)
        Me.EtiquetteNominationMinister.Name = "EtiquetteNominationMinister"
        Me.EtiquetteNominationMinister.Size = New System.Drawing.Size(463, 32)
        Me.EtiquetteNominationMinister.TabIndex = 12
        '
        'FenetreAjouterModifierUneChapitre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(775, 389)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Section)
        Me.Controls.Add(Me.EtiquetteID_Section)
        Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
        Me.Controls.Add(Me.ZoneTexteCodification)
        Me.Controls.Add(Me.EtiquetteZoneTexteNomination)
        Me.Controls.Add(Me.ZoneTexteNomination)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteEtiquetteNominationSection)
        Me.Controls.Add(Me.EtiquetteNominationSection)
        Me.Controls.Add(Me.EtiquetteEtiquetteCodificationSection)
        Me.Controls.Add(Me.EtiquetteCodificationSection)
        Me.Controls.Add(Me.EtiquetteEtiquetteNominationMinister)
        Me.Controls.Add(Me.EtiquetteNominationMinister)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUneChapitre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Section As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteNomination As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteNominationSection As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationSection As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteNominationMinister As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Section As System.Windows.Forms.Label
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteNomination As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteNominationSection As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodificationSection As System.Windows.Forms.Label
    Public WithEvents EtiquetteNominationMinister As System.Windows.Forms.Label
End Class
