<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnBudget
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
        Me.EtiquetteZoneTexteAnneeGestion = New System.Windows.Forms.Label()
        Me.ZoneTexteAnneeGestion = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontantGlobalDepense = New System.Windows.Forms.Label()
        Me.ZoneTexteMontantGlobalDepense = New System.Windows.Forms.TextBox()
        Me.EtiquetteZoneTexteMontantGlobalRecette = New System.Windows.Forms.Label()
        Me.ZoneTexteMontantGlobalRecette = New System.Windows.Forms.TextBox()
        Me.EtiquetteMontantGlobalDepense = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtiquetteMontantGlobalRecette = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(759, 50)
        Me.EtiquetteFenetre.TabIndex = 0
        Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.DarkRed
        Me.EtiquetteExplication.Location = New System.Drawing.Point(-1, 302)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(760, 50)
        Me.EtiquetteExplication.TabIndex = 11
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(421, 254)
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
        Me.BoutonAnnuler.Location = New System.Drawing.Point(577, 254)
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
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(0, 55)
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
        Me.EtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteIdentification.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(150, 55)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 2
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteID_Etablissement
        '
        Me.EtiquetteEtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteID_Etablissement.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteID_Etablissement.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteID_Etablissement.Location = New System.Drawing.Point(307, 55)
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
        Me.EtiquetteID_Etablissement.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteID_Etablissement.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteID_Etablissement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteID_Etablissement.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteID_Etablissement.Location = New System.Drawing.Point(457, 55)
        Me.EtiquetteID_Etablissement.Name = "EtiquetteID_Etablissement"
        Me.EtiquetteID_Etablissement.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteID_Etablissement.TabIndex = 4
        Me.EtiquetteID_Etablissement.Visible = False
        '
        'EtiquetteZoneTexteAnneeGestion
        '
        Me.EtiquetteZoneTexteAnneeGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteAnneeGestion.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteAnneeGestion.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteAnneeGestion.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteAnneeGestion.Location = New System.Drawing.Point(8, 97)
        Me.EtiquetteZoneTexteAnneeGestion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteAnneeGestion.Name = "EtiquetteZoneTexteAnneeGestion"
        Me.EtiquetteZoneTexteAnneeGestion.Size = New System.Drawing.Size(203, 31)
        Me.EtiquetteZoneTexteAnneeGestion.TabIndex = 5
        Me.EtiquetteZoneTexteAnneeGestion.Text = "Gestion:"
        Me.EtiquetteZoneTexteAnneeGestion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteAnneeGestion
        '
        Me.ZoneTexteAnneeGestion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteAnneeGestion.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteAnneeGestion.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteAnneeGestion.Location = New System.Drawing.Point(210, 97)
        Me.ZoneTexteAnneeGestion.Name = "ZoneTexteAnneeGestion"
        Me.ZoneTexteAnneeGestion.Size = New System.Drawing.Size(150, 31)
        Me.ZoneTexteAnneeGestion.TabIndex = 6
        '
        'EtiquetteZoneTexteMontantGlobalDepense
        '
        Me.EtiquetteZoneTexteMontantGlobalDepense.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontantGlobalDepense.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontantGlobalDepense.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontantGlobalDepense.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontantGlobalDepense.Location = New System.Drawing.Point(8, 131)
        Me.EtiquetteZoneTexteMontantGlobalDepense.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontantGlobalDepense.Name = "EtiquetteZoneTexteMontantGlobalDepense"
        Me.EtiquetteZoneTexteMontantGlobalDepense.Size = New System.Drawing.Size(203, 31)
        Me.EtiquetteZoneTexteMontantGlobalDepense.TabIndex = 7
        Me.EtiquetteZoneTexteMontantGlobalDepense.Text = "Montant global CP:"
        Me.EtiquetteZoneTexteMontantGlobalDepense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontantGlobalDepense
        '
        Me.ZoneTexteMontantGlobalDepense.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontantGlobalDepense.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontantGlobalDepense.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontantGlobalDepense.Location = New System.Drawing.Point(210, 132)
        Me.ZoneTexteMontantGlobalDepense.Name = "ZoneTexteMontantGlobalDepense"
        Me.ZoneTexteMontantGlobalDepense.Size = New System.Drawing.Size(306, 31)
        Me.ZoneTexteMontantGlobalDepense.TabIndex = 8
        '
        'EtiquetteZoneTexteMontantGlobalRecette
        '
        Me.EtiquetteZoneTexteMontantGlobalRecette.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteZoneTexteMontantGlobalRecette.BackColor = System.Drawing.Color.White
        Me.EtiquetteZoneTexteMontantGlobalRecette.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteZoneTexteMontantGlobalRecette.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteZoneTexteMontantGlobalRecette.Location = New System.Drawing.Point(8, 166)
        Me.EtiquetteZoneTexteMontantGlobalRecette.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteZoneTexteMontantGlobalRecette.Name = "EtiquetteZoneTexteMontantGlobalRecette"
        Me.EtiquetteZoneTexteMontantGlobalRecette.Size = New System.Drawing.Size(203, 31)
        Me.EtiquetteZoneTexteMontantGlobalRecette.TabIndex = 9
        Me.EtiquetteZoneTexteMontantGlobalRecette.Text = "Montant global recettes:"
        Me.EtiquetteZoneTexteMontantGlobalRecette.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZoneTexteMontantGlobalRecette
        '
        Me.ZoneTexteMontantGlobalRecette.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ZoneTexteMontantGlobalRecette.BackColor = System.Drawing.Color.Cyan
        Me.ZoneTexteMontantGlobalRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoneTexteMontantGlobalRecette.Location = New System.Drawing.Point(210, 167)
        Me.ZoneTexteMontantGlobalRecette.Name = "ZoneTexteMontantGlobalRecette"
        Me.ZoneTexteMontantGlobalRecette.Size = New System.Drawing.Size(306, 31)
        Me.ZoneTexteMontantGlobalRecette.TabIndex = 10
        '
        'EtiquetteMontantGlobalDepense
        '
        Me.EtiquetteMontantGlobalDepense.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantGlobalDepense.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantGlobalDepense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantGlobalDepense.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantGlobalDepense.Location = New System.Drawing.Point(150, 209)
        Me.EtiquetteMontantGlobalDepense.Name = "EtiquetteMontantGlobalDepense"
        Me.EtiquetteMontantGlobalDepense.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantGlobalDepense.TabIndex = 2
        Me.EtiquetteMontantGlobalDepense.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 209)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Identification:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'EtiquetteMontantGlobalRecette
        '
        Me.EtiquetteMontantGlobalRecette.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantGlobalRecette.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantGlobalRecette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantGlobalRecette.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantGlobalRecette.Location = New System.Drawing.Point(457, 209)
        Me.EtiquetteMontantGlobalRecette.Name = "EtiquetteMontantGlobalRecette"
        Me.EtiquetteMontantGlobalRecette.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteMontantGlobalRecette.TabIndex = 2
        Me.EtiquetteMontantGlobalRecette.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(307, 209)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 32)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Identification:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'FenetreAjouterModifierUnBudget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(758, 357)
        Me.Controls.Add(Me.ZoneTexteAnneeGestion)
        Me.Controls.Add(Me.ZoneTexteMontantGlobalDepense)
        Me.Controls.Add(Me.ZoneTexteMontantGlobalRecette)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EtiquetteMontantGlobalDepense)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EtiquetteMontantGlobalRecette)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteID_Etablissement)
        Me.Controls.Add(Me.EtiquetteZoneTexteAnneeGestion)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontantGlobalDepense)
        Me.Controls.Add(Me.EtiquetteZoneTexteMontantGlobalRecette)
        Me.Font = New System.Drawing.Font("Eras Light ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FenetreAjouterModifierUnBudget"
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
    Friend WithEvents EtiquetteZoneTexteAnneeGestion As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontantGlobalDepense As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteMontantGlobalRecette As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Etablissement As System.Windows.Forms.Label
    Public WithEvents ZoneTexteAnneeGestion As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontantGlobalDepense As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteMontantGlobalRecette As System.Windows.Forms.TextBox
    Public WithEvents EtiquetteMontantGlobalDepense As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantGlobalRecette As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
