<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnChapitre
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
        Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label()
        Me.ZoneTexteCodification = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteChapitre = New System.Windows.Forms.Label()
        Me.ZoneTexteChapitre = New System.Windows.Forms.TextBox()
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
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, -2)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(866, 59)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 305)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(866, 50)
        Me.EtiquetteExplication.TabIndex = 11
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(219, 250)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(375, 250)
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
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(575, 60)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 1
        Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
        Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteIdentification
        '
        Me.EtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(725, 60)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        '
        'EtiquetteEtiquetteID_Section
        '
        Me.EtiquetteEtiquetteID_Section.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Section.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Section.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Section.Location = New System.Drawing.Point(-39, 62)
        Me.EtiquetteEtiquetteID_Section.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Section.Name = "EtiquetteEtiquetteID_Section"
        Me.EtiquetteEtiquetteID_Section.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Section.TabIndex = 3
        Me.EtiquetteEtiquetteID_Section.Text = "ID_Section:"
        Me.EtiquetteEtiquetteID_Section.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteID_Section
        '
        Me.EtiquetteID_Section.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Section.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Section.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Section.Location = New System.Drawing.Point(111, 62)
        Me.EtiquetteID_Section.Name = "EtiquetteID_Section"
        Me.EtiquetteID_Section.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Section.TabIndex = 4
        '
        'EtiquetteEtiquetteID_Minister
        '
        Me.EtiquetteEtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(268, 60)
        Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
        Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteID_Minister.TabIndex = 5
        Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
        Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteID_Minister
        '
        Me.EtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Minister.Location = New System.Drawing.Point(418, 60)
        Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
        Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Minister.TabIndex = 6
        '
        'EtiquetteZoneTexteCodification
        '
        Me.EtiquetteZoneTexteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteCodification.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCodification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(43, 164)
        Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
        Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCodification.TabIndex = 7
        Me.EtiquetteZoneTexteCodification.Text = "Codification:"
        Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCodification
        '
        Me.ZoneTexteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCodification.Location = New System.Drawing.Point(193, 164)
        Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
        Me.ZoneTexteCodification.Size = New System.Drawing.Size(205, 31)
        Me.ZoneTexteCodification.TabIndex = 8
        '
        'EtiquetteZoneTexteChapitre
        '
        Me.EtiquetteZoneTexteChapitre.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteChapitre.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteChapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteChapitre.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteChapitre.Location = New System.Drawing.Point(43, 199)
        Me.EtiquetteZoneTexteChapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteChapitre.Name = "EtiquetteZoneTexteChapitre"
        Me.EtiquetteZoneTexteChapitre.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteChapitre.TabIndex = 9
        Me.EtiquetteZoneTexteChapitre.Text = "Chapitre:"
        Me.EtiquetteZoneTexteChapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteChapitre
        '
        Me.ZoneTexteChapitre.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteChapitre.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteChapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteChapitre.Location = New System.Drawing.Point(193, 199)
        Me.ZoneTexteChapitre.Name = "ZoneTexteChapitre"
        Me.ZoneTexteChapitre.Size = New System.Drawing.Size(359, 31)
        Me.ZoneTexteChapitre.TabIndex = 10
        '
        'FenetreAjouterModifierUnChapitre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(862, 350)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Section)
        Me.Controls.Add(Me.EtiquetteID_Section)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteID_Minister)
        Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
        Me.Controls.Add(Me.ZoneTexteCodification)
        Me.Controls.Add(Me.EtiquetteZoneTexteChapitre)
        Me.Controls.Add(Me.ZoneTexteChapitre)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnChapitre"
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
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCodification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteChapitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Section As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteChapitre As System.Windows.Forms.TextBox
End Class
