<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnMinister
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
      Me.EtiquetteZoneTexteMinister = New System.Windows.Forms.Label
      Me.ZoneTexteMinister = New System.Windows.Forms.TextBox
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
      Me.EtiquetteFenetre.Size = New System.Drawing.Size(762, 50)
      Me.EtiquetteFenetre.TabIndex = 0
      Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
      Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'EtiquetteExplication
      '
      Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
      Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
      Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 200)
      Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
      Me.EtiquetteExplication.Name = "EtiquetteExplication"
      Me.EtiquetteExplication.Size = New System.Drawing.Size(762, 50)
      Me.EtiquetteExplication.TabIndex = 5
      Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'BoutonEnregistrer
      '
      Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
      Me.BoutonEnregistrer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BoutonEnregistrer.Location = New System.Drawing.Point(275, 151)
      Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
      Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
      Me.BoutonEnregistrer.TabIndex = 18
      Me.BoutonEnregistrer.Text = "Enregistrer"
      Me.BoutonEnregistrer.UseVisualStyleBackColor = False
      '
      'BoutonAnnuler
      '
      Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
      Me.BoutonAnnuler.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BoutonAnnuler.Location = New System.Drawing.Point(455, 151)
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
      Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 69)
      Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
      Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
      Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 29)
      Me.EtiquetteEtiquetteIdentification.TabIndex = 1
      Me.EtiquetteEtiquetteIdentification.Text = "Identification:"
      Me.EtiquetteEtiquetteIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.EtiquetteEtiquetteIdentification.Visible = False
      '
      'EtiquetteIdentification
      '
      Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
      Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.EtiquetteIdentification.Location = New System.Drawing.Point(150, 67)
      Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
      Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
      Me.EtiquetteIdentification.TabIndex = 2
      Me.EtiquetteIdentification.Visible = False
      '
      'EtiquetteZoneTexteMinister
      '
      Me.EtiquetteZoneTexteMinister.BackColor = System.Drawing.Color.White
      Me.EtiquetteZoneTexteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.EtiquetteZoneTexteMinister.ForeColor = System.Drawing.Color.Black
      Me.EtiquetteZoneTexteMinister.Location = New System.Drawing.Point(0, 108)
      Me.EtiquetteZoneTexteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
      Me.EtiquetteZoneTexteMinister.Name = "EtiquetteZoneTexteMinister"
      Me.EtiquetteZoneTexteMinister.Size = New System.Drawing.Size(150, 29)
      Me.EtiquetteZoneTexteMinister.TabIndex = 3
      Me.EtiquetteZoneTexteMinister.Text = "Minister:"
      Me.EtiquetteZoneTexteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'ZoneTexteMinister
      '
      Me.ZoneTexteMinister.BackColor = System.Drawing.Color.Cyan
      Me.ZoneTexteMinister.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ZoneTexteMinister.Location = New System.Drawing.Point(150, 107)
      Me.ZoneTexteMinister.Name = "ZoneTexteMinister"
      Me.ZoneTexteMinister.Size = New System.Drawing.Size(479, 31)
      Me.ZoneTexteMinister.TabIndex = 4
      '
      'FenetreAjouterModifierUnMinister
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.White
      Me.ClientSize = New System.Drawing.Size(756, 251)
      Me.Controls.Add(Me.EtiquetteFenetre)
      Me.Controls.Add(Me.EtiquetteExplication)
      Me.Controls.Add(Me.BoutonEnregistrer)
      Me.Controls.Add(Me.BoutonAnnuler)
      Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
      Me.Controls.Add(Me.EtiquetteIdentification)
      Me.Controls.Add(Me.EtiquetteZoneTexteMinister)
      Me.Controls.Add(Me.ZoneTexteMinister)
      Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
      Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
      Me.Name = "FenetreAjouterModifierUnMinister"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub

   Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
   Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
   Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
   Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
   Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
   Friend WithEvents EtiquetteZoneTexteMinister As System.Windows.Forms.Label
   Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
   Public WithEvents ZoneTexteMinister As System.Windows.Forms.TextBox
End Class
