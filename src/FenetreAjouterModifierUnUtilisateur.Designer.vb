<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnUtilisateur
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
        Me.EtiquetteEtiquetteidentification = New System.Windows.Forms.Label()
        Me.Etiquetteidentification = New System.Windows.Forms.Label()
        Me.EtiquetteZoneTexteNom = New System.Windows.Forms.Label()
        Me.ZoneTexteNom = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTextePrenom = New System.Windows.Forms.Label()
        Me.ZoneTextePrenom = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMotdePasse = New System.Windows.Forms.Label()
        Me.ZoneTexteMotdePasse = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteComfirmerMotdePasse = New System.Windows.Forms.Label()
        Me.ZoneTexteComfirmerMotdePasse = New System.Windows.Forms.TextBox()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(656, 53)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 323)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(656, 53)
        Me.EtiquetteExplication.TabIndex = 11
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(226, 273)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(171, 37)
        Me.BoutonEnregistrer.TabIndex = 18
        Me.BoutonEnregistrer.Text = "Enregistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(403, 273)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(171, 37)
        Me.BoutonAnnuler.TabIndex = 18
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteidentification
        '
        Me.EtiquetteEtiquetteidentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteidentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteidentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteidentification.Location = New System.Drawing.Point(0, 74)
        Me.EtiquetteEtiquetteidentification.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.EtiquetteEtiquetteidentification.Name = "EtiquetteEtiquetteidentification"
        Me.EtiquetteEtiquetteidentification.Size = New System.Drawing.Size(225, 29)
        Me.EtiquetteEtiquetteidentification.TabIndex = 1
        Me.EtiquetteEtiquetteidentification.Text = "identification:"
        Me.EtiquetteEtiquetteidentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Etiquetteidentification
        '
        Me.Etiquetteidentification.BackColor = System.Drawing.Color.Yellow
        Me.Etiquetteidentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Etiquetteidentification.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiquetteidentification.Location = New System.Drawing.Point(226, 74)
        Me.Etiquetteidentification.Name = "Etiquetteidentification"
        Me.Etiquetteidentification.Size = New System.Drawing.Size(171, 29)
        Me.Etiquetteidentification.TabIndex = 2
        '
        'EtiquetteZoneTexteNom
        '
        Me.EtiquetteZoneTexteNom.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteNom.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteNom.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteNom.Location = New System.Drawing.Point(0, 111)
        Me.EtiquetteZoneTexteNom.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.EtiquetteZoneTexteNom.Name = "EtiquetteZoneTexteNom"
        Me.EtiquetteZoneTexteNom.Size = New System.Drawing.Size(225, 29)
        Me.EtiquetteZoneTexteNom.TabIndex = 3
        Me.EtiquetteZoneTexteNom.Text = "Nom:"
        Me.EtiquetteZoneTexteNom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteNom
        '
        Me.ZoneTexteNom.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteNom.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteNom.Location = New System.Drawing.Point(226, 110)
        Me.ZoneTexteNom.Name = "ZoneTexteNom"
        Me.ZoneTexteNom.Size = New System.Drawing.Size(275, 31)
        Me.ZoneTexteNom.TabIndex = 4
        '
        'EtiquetteZoneTextePrenom
        '
        Me.EtiquetteZoneTextePrenom.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTextePrenom.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTextePrenom.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTextePrenom.Location = New System.Drawing.Point(0, 148)
        Me.EtiquetteZoneTextePrenom.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.EtiquetteZoneTextePrenom.Name = "EtiquetteZoneTextePrenom"
        Me.EtiquetteZoneTextePrenom.Size = New System.Drawing.Size(225, 29)
        Me.EtiquetteZoneTextePrenom.TabIndex = 5
        Me.EtiquetteZoneTextePrenom.Text = "Prenom:"
        Me.EtiquetteZoneTextePrenom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTextePrenom
        '
        Me.ZoneTextePrenom.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTextePrenom.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTextePrenom.Location = New System.Drawing.Point(226, 147)
        Me.ZoneTextePrenom.Name = "ZoneTextePrenom"
        Me.ZoneTextePrenom.Size = New System.Drawing.Size(314, 31)
        Me.ZoneTextePrenom.TabIndex = 6
        '
        'EtiquetteZoneTexteMotdePasse
        '
        Me.EtiquetteZoneTexteMotdePasse.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMotdePasse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMotdePasse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMotdePasse.Location = New System.Drawing.Point(0, 185)
        Me.EtiquetteZoneTexteMotdePasse.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.EtiquetteZoneTexteMotdePasse.Name = "EtiquetteZoneTexteMotdePasse"
        Me.EtiquetteZoneTexteMotdePasse.Size = New System.Drawing.Size(225, 29)
        Me.EtiquetteZoneTexteMotdePasse.TabIndex = 7
        Me.EtiquetteZoneTexteMotdePasse.Text = "Mot de passe:"
        Me.EtiquetteZoneTexteMotdePasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMotdePasse
        '
        Me.ZoneTexteMotdePasse.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMotdePasse.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMotdePasse.Location = New System.Drawing.Point(226, 184)
        Me.ZoneTexteMotdePasse.Name = "ZoneTexteMotdePasse"
        Me.ZoneTexteMotdePasse.Size = New System.Drawing.Size(342, 31)
        Me.ZoneTexteMotdePasse.TabIndex = 8
        '
        'EtiquetteZoneTexteComfirmerMotdePasse
        '
        Me.EtiquetteZoneTexteComfirmerMotdePasse.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteComfirmerMotdePasse.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Location = New System.Drawing.Point(0, 222)
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Name = "EtiquetteZoneTexteComfirmerMotdePasse"
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Size = New System.Drawing.Size(225, 29)
        Me.EtiquetteZoneTexteComfirmerMotdePasse.TabIndex = 9
        Me.EtiquetteZoneTexteComfirmerMotdePasse.Text = "Comfirmer le Mot de passe:"
        Me.EtiquetteZoneTexteComfirmerMotdePasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteComfirmerMotdePasse
        '
        Me.ZoneTexteComfirmerMotdePasse.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteComfirmerMotdePasse.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteComfirmerMotdePasse.Location = New System.Drawing.Point(226, 221)
        Me.ZoneTexteComfirmerMotdePasse.Name = "ZoneTexteComfirmerMotdePasse"
        Me.ZoneTexteComfirmerMotdePasse.Size = New System.Drawing.Size(342, 31)
        Me.ZoneTexteComfirmerMotdePasse.TabIndex = 10
        '
        'FenetreAjouterModifierUnUtilisateur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(657, 375)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteidentification)
        Me.Controls.Add(Me.Etiquetteidentification)
        Me.Controls.Add(Me.EtiquetteZoneTexteNom)
        Me.Controls.Add(Me.ZoneTexteNom)
        Me.Controls.Add(Me.EtiquetteZoneTextePrenom)
        Me.Controls.Add(Me.ZoneTextePrenom)
        Me.Controls.Add(Me.EtiquetteZoneTexteMotdePasse)
        Me.Controls.Add(Me.ZoneTexteMotdePasse)
        Me.Controls.Add(Me.EtiquetteZoneTexteComfirmerMotdePasse)
        Me.Controls.Add(Me.ZoneTexteComfirmerMotdePasse)
        Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnUtilisateur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteidentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteNom As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTextePrenom As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMotdePasse As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteComfirmerMotdePasse As System.Windows.Forms.Label
    Public WithEvents Etiquetteidentification As System.Windows.Forms.Label
    Public WithEvents ZoneTexteNom As System.Windows.Forms.TextBox
    Public WithEvents ZoneTextePrenom As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMotdePasse As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteComfirmerMotdePasse As System.Windows.Forms.TextBox
End Class
