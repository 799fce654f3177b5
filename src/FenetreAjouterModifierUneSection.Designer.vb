<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUneSection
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
    'Peut être modifié à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.EtiquetteFenetre = New System.Windows.Forms.Label
    Me.EtiquetteExplication = New System.Windows.Forms.Label
    Me.BoutonEnregistrer = New System.Windows.Forms.Button
    Me.BoutonAnnuler = New System.Windows.Forms.Button
    Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label
    Me.EtiquetteIdentification = New System.Windows.Forms.Label
    Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label
    Me.ZoneTexteCodification = New System.Windows.Forms.TextBox
    Me.EtiquetteZoneTexteSection = New System.Windows.Forms.Label
    Me.ZoneTexteSection = New System.Windows.Forms.TextBox
    Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label
    Me.EtiquetteID_Minister = New System.Windows.Forms.Label
    Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label
    Me.EtiquetteMinister = New System.Windows.Forms.Label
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
    Me.EtiquetteFenetre.Size = New System.Drawing.Size(788, 50)
    Me.EtiquetteFenetre.TabIndex = 0
    Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
    Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'EtiquetteExplication
    '
    Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
    Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
    Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 263)
    Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
    Me.EtiquetteExplication.Name = "EtiquetteExplication"
    Me.EtiquetteExplication.Size = New System.Drawing.Size(780, 50)
    Me.EtiquetteExplication.TabIndex = 11
    Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'BoutonEnregistrer
    '
    Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
    Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BoutonEnregistrer.Location = New System.Drawing.Point(140, 316)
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
    Me.BoutonAnnuler.Location = New System.Drawing.Point(296, 316)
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
    '
    'EtiquetteZoneTexteCodification
    '
    Me.EtiquetteZoneTexteCodification.BackColor = System.Drawing.Color.White
    Me.EtiquetteZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteZoneTexteCodification.ForeColor = System.Drawing.Color.Black
    Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(0, 175)
    Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
    Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 32)
    Me.EtiquetteZoneTexteCodification.TabIndex = 7
    Me.EtiquetteZoneTexteCodification.Text = "Codification:"
    Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ZoneTexteCodification
    '
    Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
    Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZoneTexteCodification.Location = New System.Drawing.Point(150, 175)
    Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
    Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
    Me.ZoneTexteCodification.TabIndex = 8
    '
    'EtiquetteZoneTexteSection
    '
    Me.EtiquetteZoneTexteSection.BackColor = System.Drawing.Color.White
    Me.EtiquetteZoneTexteSection.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteZoneTexteSection.ForeColor = System.Drawing.Color.Black
    Me.EtiquetteZoneTexteSection.Location = New System.Drawing.Point(0, 210)
    Me.EtiquetteZoneTexteSection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.EtiquetteZoneTexteSection.Name = "EtiquetteZoneTexteSection"
    Me.EtiquetteZoneTexteSection.Size = New System.Drawing.Size(150, 32)
    Me.EtiquetteZoneTexteSection.TabIndex = 9
    Me.EtiquetteZoneTexteSection.Text = "Section:"
    Me.EtiquetteZoneTexteSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ZoneTexteSection
    '
    Me.ZoneTexteSection.BackColor = System.Drawing.Color.Cyan
    Me.ZoneTexteSection.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZoneTexteSection.Location = New System.Drawing.Point(150, 210)
    Me.ZoneTexteSection.Name = "ZoneTexteSection"
    Me.ZoneTexteSection.Size = New System.Drawing.Size(408, 31)
    Me.ZoneTexteSection.TabIndex = 10
    '
    'EtiquetteEtiquetteID_Minister
    '
    Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
    Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
    Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(0, 105)
    Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
    Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
    Me.EtiquetteEtiquetteID_Minister.TabIndex = 3
    Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
    Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'EtiquetteID_Minister
    '
    Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
    Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteID_Minister.Location = New System.Drawing.Point(150, 105)
    Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
    Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 32)
    Me.EtiquetteID_Minister.TabIndex = 4
    '
    'EtiquetteEtiquetteMinister
    '
    Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
    Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
    Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(0, 140)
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
    Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EtiquetteMinister.Location = New System.Drawing.Point(150, 140)
    Me.EtiquetteMinister.Name = "EtiquetteMinister"
    Me.EtiquetteMinister.Size = New System.Drawing.Size(150, 32)
    Me.EtiquetteMinister.TabIndex = 6
    '
    'FenetreAjouterModifierUneSection
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(788, 363)
    Me.Controls.Add(Me.EtiquetteFenetre)
    Me.Controls.Add(Me.EtiquetteExplication)
    Me.Controls.Add(Me.BoutonEnregistrer)
    Me.Controls.Add(Me.BoutonAnnuler)
    Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
    Me.Controls.Add(Me.EtiquetteIdentification)
    Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
    Me.Controls.Add(Me.ZoneTexteCodification)
    Me.Controls.Add(Me.EtiquetteZoneTexteSection)
    Me.Controls.Add(Me.ZoneTexteSection)
    Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
    Me.Controls.Add(Me.EtiquetteID_Minister)
    Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
    Me.Controls.Add(Me.EtiquetteMinister)
    Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Name = "FenetreAjouterModifierUneSection"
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
  Friend WithEvents EtiquetteZoneTexteSection As System.Windows.Forms.Label
  Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
  Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
  Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
  Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
  Public WithEvents ZoneTexteSection As System.Windows.Forms.TextBox
  Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
  Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
End Class
