<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnCompteacredite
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
        Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label
        Me.ZoneTexteCodification = New System.Windows.Forms.TextBox
        Me.EtiquetteZoneTexteCompte = New System.Windows.Forms.Label
        Me.ZoneTexteCompte = New System.Windows.Forms.TextBox
        Me.EtiquetteListeZoneTexteType = New System.Windows.Forms.Label
        Me.ListeZoneTexteType = New System.Windows.Forms.ComboBox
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(649, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 270)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(649, 50)
        Me.EtiquetteExplication.TabIndex = 9
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(150, 232)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(306, 232)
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
        Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(0, 140)
        Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
        Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCodification.TabIndex = 5
        Me.EtiquetteZoneTexteCodification.Text = "Codification:"
        Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCodification
        '
        Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCodification.Location = New System.Drawing.Point(150, 140)
        Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
        Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteCodification.TabIndex = 6
        '
        'EtiquetteZoneTexteCompte
        '
        Me.EtiquetteZoneTexteCompte.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteCompte.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteCompte.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteCompte.Location = New System.Drawing.Point(0, 175)
        Me.EtiquetteZoneTexteCompte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteCompte.Name = "EtiquetteZoneTexteCompte"
        Me.EtiquetteZoneTexteCompte.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteZoneTexteCompte.TabIndex = 7
        Me.EtiquetteZoneTexteCompte.Text = "Compte:"
        Me.EtiquetteZoneTexteCompte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteCompte
        '
        Me.ZoneTexteCompte.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteCompte.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteCompte.Location = New System.Drawing.Point(150, 175)
        Me.ZoneTexteCompte.Name = "ZoneTexteCompte"
        Me.ZoneTexteCompte.Size = New System.Drawing.Size(398, 31)
        Me.ZoneTexteCompte.TabIndex = 8
        '
        'EtiquetteListeZoneTexteType
        '
        Me.EtiquetteListeZoneTexteType.BackColor = System.Drawing.Color.White
        Me.EtiquetteListeZoneTexteType.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteListeZoneTexteType.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteListeZoneTexteType.Location = New System.Drawing.Point(0, 105)
        Me.EtiquetteListeZoneTexteType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteListeZoneTexteType.Name = "EtiquetteListeZoneTexteType"
        Me.EtiquetteListeZoneTexteType.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteListeZoneTexteType.TabIndex = 3
        Me.EtiquetteListeZoneTexteType.Text = "Type:"
        Me.EtiquetteListeZoneTexteType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListeZoneTexteType
        '
        Me.ListeZoneTexteType.BackColor = System.Drawing.Color.Cyan
        Me.ListeZoneTexteType.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeZoneTexteType.Items.AddRange(New Object() {"CCP", "Order", "Interne", "Caisse", "BCA"})
        Me.ListeZoneTexteType.Location = New System.Drawing.Point(150, 105)
        Me.ListeZoneTexteType.Name = "ListeZoneTexteType"
        Me.ListeZoneTexteType.Size = New System.Drawing.Size(273, 31)
        Me.ListeZoneTexteType.TabIndex = 4
        '
        'FenetreAjouterModifierUnCompteacredite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(650, 322)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
        Me.Controls.Add(Me.ZoneTexteCodification)
        Me.Controls.Add(Me.EtiquetteZoneTexteCompte)
        Me.Controls.Add(Me.ZoneTexteCompte)
        Me.Controls.Add(Me.EtiquetteListeZoneTexteType)
        Me.Controls.Add(Me.ListeZoneTexteType)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnCompteacredite"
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
    Friend WithEvents EtiquetteZoneTexteCompte As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteType As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteCompte As System.Windows.Forms.TextBox
    Public WithEvents ListeZoneTexteType As System.Windows.Forms.ComboBox
End Class
