<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FenetreSupprimerMondatBudgetaire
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.EtiquetteFenetre = New System.Windows.Forms.Label()
        Me.EtiquetteExplication = New System.Windows.Forms.Label()
        Me.BoutonEnregistrer = New System.Windows.Forms.Button()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.EtiquetteEtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteIdentification = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteNumero = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteDateMondat = New System.Windows.Forms.Label()
        Me.EtiquetteEtiquetteMontantBrut = New System.Windows.Forms.Label()
        Me.EtiquetteNumero = New System.Windows.Forms.Label()
        Me.EtiquetteDateMondat = New System.Windows.Forms.Label()
        Me.EtiquetteMontantBrut = New System.Windows.Forms.Label()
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
        Me.EtiquetteFenetre.Location = New System.Drawing.Point(0, -1)
        Me.EtiquetteFenetre.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteFenetre.Name = "EtiquetteFenetre"
        Me.EtiquetteFenetre.Size = New System.Drawing.Size(556, 50)
        Me.EtiquetteFenetre.TabIndex = 20
        Me.EtiquetteFenetre.Text = "Supperimer un mondat budgetaire"
        Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiquetteExplication
        '
        Me.EtiquetteExplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteExplication.ForeColor = System.Drawing.Color.Green
        Me.EtiquetteExplication.Location = New System.Drawing.Point(0, 310)
        Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiquetteExplication.Name = "EtiquetteExplication"
        Me.EtiquetteExplication.Size = New System.Drawing.Size(556, 50)
        Me.EtiquetteExplication.TabIndex = 28
        Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(151, 261)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
        Me.BoutonEnregistrer.TabIndex = 26
        Me.BoutonEnregistrer.Text = "Supprimer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = False
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(307, 261)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
        Me.BoutonAnnuler.TabIndex = 27
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = False
        '
        'EtiquetteEtiquetteIdentification
        '
        Me.EtiquetteEtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(1, 81)
        Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
        Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteIdentification.TabIndex = 21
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
        Me.EtiquetteIdentification.Location = New System.Drawing.Point(151, 81)
        Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
        Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteIdentification.TabIndex = 22
        Me.EtiquetteIdentification.Visible = False
        '
        'EtiquetteEtiquetteNumero
        '
        Me.EtiquetteEtiquetteNumero.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteNumero.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteNumero.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteNumero.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteNumero.Location = New System.Drawing.Point(1, 119)
        Me.EtiquetteEtiquetteNumero.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteNumero.Name = "EtiquetteEtiquetteNumero"
        Me.EtiquetteEtiquetteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteNumero.TabIndex = 23
        Me.EtiquetteEtiquetteNumero.Text = "Numero:"
        Me.EtiquetteEtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteDateMondat
        '
        Me.EtiquetteEtiquetteDateMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteDateMondat.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteDateMondat.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteDateMondat.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteDateMondat.Location = New System.Drawing.Point(1, 157)
        Me.EtiquetteEtiquetteDateMondat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteDateMondat.Name = "EtiquetteEtiquetteDateMondat"
        Me.EtiquetteEtiquetteDateMondat.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteDateMondat.TabIndex = 24
        Me.EtiquetteEtiquetteDateMondat.Text = "Date mondat:"
        Me.EtiquetteEtiquetteDateMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteEtiquetteMontantBrut
        '
        Me.EtiquetteEtiquetteMontantBrut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteEtiquetteMontantBrut.BackColor = System.Drawing.Color.White
        Me.EtiquetteEtiquetteMontantBrut.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteEtiquetteMontantBrut.ForeColor = System.Drawing.Color.Black
        Me.EtiquetteEtiquetteMontantBrut.Location = New System.Drawing.Point(1, 199)
        Me.EtiquetteEtiquetteMontantBrut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.EtiquetteEtiquetteMontantBrut.Name = "EtiquetteEtiquetteMontantBrut"
        Me.EtiquetteEtiquetteMontantBrut.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteEtiquetteMontantBrut.TabIndex = 25
        Me.EtiquetteEtiquetteMontantBrut.Text = "Montant brut:"
        Me.EtiquetteEtiquetteMontantBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteNumero
        '
        Me.EtiquetteNumero.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteNumero.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteNumero.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteNumero.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteNumero.Location = New System.Drawing.Point(151, 120)
        Me.EtiquetteNumero.Name = "EtiquetteNumero"
        Me.EtiquetteNumero.Size = New System.Drawing.Size(150, 32)
        Me.EtiquetteNumero.TabIndex = 22
        Me.EtiquetteNumero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteDateMondat
        '
        Me.EtiquetteDateMondat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteDateMondat.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteDateMondat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteDateMondat.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteDateMondat.Location = New System.Drawing.Point(151, 158)
        Me.EtiquetteDateMondat.Name = "EtiquetteDateMondat"
        Me.EtiquetteDateMondat.Size = New System.Drawing.Size(229, 32)
        Me.EtiquetteDateMondat.TabIndex = 22
        Me.EtiquetteDateMondat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiquetteMontantBrut
        '
        Me.EtiquetteMontantBrut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EtiquetteMontantBrut.BackColor = System.Drawing.Color.Yellow
        Me.EtiquetteMontantBrut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiquetteMontantBrut.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetteMontantBrut.Location = New System.Drawing.Point(151, 199)
        Me.EtiquetteMontantBrut.Name = "EtiquetteMontantBrut"
        Me.EtiquetteMontantBrut.Size = New System.Drawing.Size(306, 32)
        Me.EtiquetteMontantBrut.TabIndex = 22
        Me.EtiquetteMontantBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FenetreSupprimerMondatBudgetaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(555, 353)
        Me.Controls.Add(Me.EtiquetteFenetre)
        Me.Controls.Add(Me.EtiquetteExplication)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteMontantBrut)
        Me.Controls.Add(Me.EtiquetteDateMondat)
        Me.Controls.Add(Me.EtiquetteNumero)
        Me.Controls.Add(Me.EtiquetteIdentification)
        Me.Controls.Add(Me.EtiquetteEtiquetteNumero)
        Me.Controls.Add(Me.EtiquetteEtiquetteDateMondat)
        Me.Controls.Add(Me.EtiquetteEtiquetteMontantBrut)
        Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FenetreSupprimerMondatBudgetaire"
        Me.Text = "Supperimer un mondat budgetaire"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteNumero As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteDateMondat As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMontantBrut As System.Windows.Forms.Label
    Public WithEvents EtiquetteNumero As System.Windows.Forms.Label
    Public WithEvents EtiquetteDateMondat As System.Windows.Forms.Label
    Public WithEvents EtiquetteMontantBrut As System.Windows.Forms.Label
End Class
