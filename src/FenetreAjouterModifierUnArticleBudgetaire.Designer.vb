<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAjouterModifierUnArticleBudgetaire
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
		Me.EtiquetteEtiquetteID_Minister = New System.Windows.Forms.Label()
		Me.EtiquetteID_Minister = New System.Windows.Forms.Label()
		Me.EtiquetteEtiquetteMinister = New System.Windows.Forms.Label()
		Me.EtiquetteMinister = New System.Windows.Forms.Label()
		Me.EtiquetteEtiquetteID_Section = New System.Windows.Forms.Label()
		Me.EtiquetteID_Section = New System.Windows.Forms.Label()
		Me.EtiquetteListeZoneTexteSections = New System.Windows.Forms.Label()
		Me.ListeZoneTexteSections = New System.Windows.Forms.ComboBox()
		Me.EtiquetteListeZoneTexteID_Sections = New System.Windows.Forms.Label()
		Me.ListeZoneTexteID_Sections = New System.Windows.Forms.ComboBox()
		Me.EtiquetteEtiquetteCodificationSection = New System.Windows.Forms.Label()
		Me.EtiquetteCodificationSection = New System.Windows.Forms.Label()
		Me.EtiquetteEtiquetteSection = New System.Windows.Forms.Label()
		Me.EtiquetteSection = New System.Windows.Forms.Label()
		Me.EtiquetteEtiquetteID_Chapitre = New System.Windows.Forms.Label()
		Me.EtiquetteID_Chapitre = New System.Windows.Forms.Label()
		Me.EtiquetteEtiquetteCodificationChapitre = New System.Windows.Forms.Label()
		Me.EtiquetteCodificationChapitre = New System.Windows.Forms.Label()
		Me.EtiquetteListeZoneTexteChapitres = New System.Windows.Forms.Label()
		Me.ListeZoneTexteChapitres = New System.Windows.Forms.ComboBox()
		Me.EtiquetteListeZoneTexteID_Chapitres = New System.Windows.Forms.Label()
		Me.ListeZoneTexteID_Chapitres = New System.Windows.Forms.ComboBox()
		Me.EtiquetteEtiquetteChapitre = New System.Windows.Forms.Label()
		Me.EtiquetteChapitre = New System.Windows.Forms.Label()
		Me.EtiquetteListeZoneTexteType = New System.Windows.Forms.Label()
		Me.ListeZoneTexteType = New System.Windows.Forms.ComboBox()
		Me.EtiquetteZoneTexteArticle = New System.Windows.Forms.Label()
		Me.ZoneTexteArticle = New System.Windows.Forms.TextBox()
		Me.EtiquetteZoneTexteCodification = New System.Windows.Forms.Label()
		Me.ZoneTexteCodification = New System.Windows.Forms.TextBox()
		Me.BoutonModifierSection = New System.Windows.Forms.Button()
		Me.BoutonAjouterUneSection = New System.Windows.Forms.Button()
		Me.BoutonModifierChapitre = New System.Windows.Forms.Button()
		Me.BoutonAjouterChapitre = New System.Windows.Forms.Button()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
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
		Me.EtiquetteFenetre.Size = New System.Drawing.Size(926, 50)
		Me.EtiquetteFenetre.TabIndex = 0
		Me.EtiquetteFenetre.Text = "Ajouter/Modifier"
		Me.EtiquetteFenetre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'EtiquetteExplication
		'
		Me.EtiquetteExplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.EtiquetteExplication.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteExplication.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteExplication.ForeColor = System.Drawing.Color.Green
		Me.EtiquetteExplication.Location = New System.Drawing.Point(-4, 487)
		Me.EtiquetteExplication.Margin = New System.Windows.Forms.Padding(0)
		Me.EtiquetteExplication.Name = "EtiquetteExplication"
		Me.EtiquetteExplication.Size = New System.Drawing.Size(926, 50)
		Me.EtiquetteExplication.TabIndex = 33
		Me.EtiquetteExplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BoutonEnregistrer
		'
		Me.BoutonEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.BoutonEnregistrer.BackColor = System.Drawing.Color.Cyan
		Me.BoutonEnregistrer.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BoutonEnregistrer.Location = New System.Drawing.Point(614, 433)
		Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
		Me.BoutonEnregistrer.Size = New System.Drawing.Size(150, 35)
		Me.BoutonEnregistrer.TabIndex = 7
		Me.BoutonEnregistrer.Text = "Enregistrer"
		Me.BoutonEnregistrer.UseVisualStyleBackColor = False
		'
		'BoutonAnnuler
		'
		Me.BoutonAnnuler.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.BoutonAnnuler.BackColor = System.Drawing.Color.Cyan
		Me.BoutonAnnuler.Font = New System.Drawing.Font("Eras Demi ITC", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BoutonAnnuler.Location = New System.Drawing.Point(772, 434)
		Me.BoutonAnnuler.Name = "BoutonAnnuler"
		Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 35)
		Me.BoutonAnnuler.TabIndex = 8
		Me.BoutonAnnuler.Text = "Annuler"
		Me.BoutonAnnuler.UseVisualStyleBackColor = False
		'
		'EtiquetteEtiquetteIdentification
		'
		Me.EtiquetteEtiquetteIdentification.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteEtiquetteIdentification.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteIdentification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteIdentification.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteIdentification.Location = New System.Drawing.Point(308, 435)
		Me.EtiquetteEtiquetteIdentification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteIdentification.Name = "EtiquetteEtiquetteIdentification"
		Me.EtiquetteEtiquetteIdentification.Size = New System.Drawing.Size(150, 31)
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
		Me.EtiquetteIdentification.Location = New System.Drawing.Point(458, 435)
		Me.EtiquetteIdentification.Name = "EtiquetteIdentification"
		Me.EtiquetteIdentification.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteIdentification.TabIndex = 2
		Me.EtiquetteIdentification.Visible = False
		'
		'EtiquetteEtiquetteID_Minister
		'
		Me.EtiquetteEtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteEtiquetteID_Minister.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteID_Minister.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteID_Minister.Location = New System.Drawing.Point(435, 356)
		Me.EtiquetteEtiquetteID_Minister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteID_Minister.Name = "EtiquetteEtiquetteID_Minister"
		Me.EtiquetteEtiquetteID_Minister.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteEtiquetteID_Minister.TabIndex = 3
		Me.EtiquetteEtiquetteID_Minister.Text = "ID_Minister:"
		Me.EtiquetteEtiquetteID_Minister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.EtiquetteEtiquetteID_Minister.Visible = False
		'
		'EtiquetteID_Minister
		'
		Me.EtiquetteID_Minister.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteID_Minister.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteID_Minister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteID_Minister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteID_Minister.Location = New System.Drawing.Point(585, 356)
		Me.EtiquetteID_Minister.Name = "EtiquetteID_Minister"
		Me.EtiquetteID_Minister.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteID_Minister.TabIndex = 4
		Me.EtiquetteID_Minister.Visible = False
		'
		'EtiquetteEtiquetteMinister
		'
		Me.EtiquetteEtiquetteMinister.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteEtiquetteMinister.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteMinister.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteMinister.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteMinister.Location = New System.Drawing.Point(1, 55)
		Me.EtiquetteEtiquetteMinister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteMinister.Name = "EtiquetteEtiquetteMinister"
		Me.EtiquetteEtiquetteMinister.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteEtiquetteMinister.TabIndex = 5
		Me.EtiquetteEtiquetteMinister.Text = "Minister:"
		Me.EtiquetteEtiquetteMinister.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'EtiquetteMinister
		'
		Me.EtiquetteMinister.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteMinister.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteMinister.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteMinister.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteMinister.Location = New System.Drawing.Point(151, 55)
		Me.EtiquetteMinister.Name = "EtiquetteMinister"
		Me.EtiquetteMinister.Size = New System.Drawing.Size(669, 31)
		Me.EtiquetteMinister.TabIndex = 6
		'
		'EtiquetteEtiquetteID_Section
		'
		Me.EtiquetteEtiquetteID_Section.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteID_Section.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteID_Section.Location = New System.Drawing.Point(873, 62)
		Me.EtiquetteEtiquetteID_Section.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteID_Section.Name = "EtiquetteEtiquetteID_Section"
		Me.EtiquetteEtiquetteID_Section.Size = New System.Drawing.Size(105, 31)
		Me.EtiquetteEtiquetteID_Section.TabIndex = 7
		Me.EtiquetteEtiquetteID_Section.Text = "ID_Section:"
		Me.EtiquetteEtiquetteID_Section.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.EtiquetteEtiquetteID_Section.Visible = False
		'
		'EtiquetteID_Section
		'
		Me.EtiquetteID_Section.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteID_Section.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteID_Section.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteID_Section.Location = New System.Drawing.Point(979, 62)
		Me.EtiquetteID_Section.Name = "EtiquetteID_Section"
		Me.EtiquetteID_Section.Size = New System.Drawing.Size(94, 31)
		Me.EtiquetteID_Section.TabIndex = 8
		Me.EtiquetteID_Section.Visible = False
		'
		'EtiquetteListeZoneTexteSections
		'
		Me.EtiquetteListeZoneTexteSections.BackColor = System.Drawing.Color.White
		Me.EtiquetteListeZoneTexteSections.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteListeZoneTexteSections.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteListeZoneTexteSections.Location = New System.Drawing.Point(39, 18)
		Me.EtiquetteListeZoneTexteSections.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteListeZoneTexteSections.Name = "EtiquetteListeZoneTexteSections"
		Me.EtiquetteListeZoneTexteSections.Size = New System.Drawing.Size(122, 31)
		Me.EtiquetteListeZoneTexteSections.TabIndex = 19
		Me.EtiquetteListeZoneTexteSections.Text = "Sections:"
		Me.EtiquetteListeZoneTexteSections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ListeZoneTexteSections
		'
		Me.ListeZoneTexteSections.BackColor = System.Drawing.Color.Cyan
		Me.ListeZoneTexteSections.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListeZoneTexteSections.Location = New System.Drawing.Point(161, 18)
		Me.ListeZoneTexteSections.Name = "ListeZoneTexteSections"
		Me.ListeZoneTexteSections.Size = New System.Drawing.Size(505, 31)
		Me.ListeZoneTexteSections.TabIndex = 1
		'
		'EtiquetteListeZoneTexteID_Sections
		'
		Me.EtiquetteListeZoneTexteID_Sections.BackColor = System.Drawing.Color.White
		Me.EtiquetteListeZoneTexteID_Sections.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteListeZoneTexteID_Sections.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteListeZoneTexteID_Sections.Location = New System.Drawing.Point(873, 26)
		Me.EtiquetteListeZoneTexteID_Sections.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteListeZoneTexteID_Sections.Name = "EtiquetteListeZoneTexteID_Sections"
		Me.EtiquetteListeZoneTexteID_Sections.Size = New System.Drawing.Size(105, 31)
		Me.EtiquetteListeZoneTexteID_Sections.TabIndex = 21
		Me.EtiquetteListeZoneTexteID_Sections.Text = "ID_Sections:"
		Me.EtiquetteListeZoneTexteID_Sections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.EtiquetteListeZoneTexteID_Sections.Visible = False
		'
		'ListeZoneTexteID_Sections
		'
		Me.ListeZoneTexteID_Sections.BackColor = System.Drawing.Color.Cyan
		Me.ListeZoneTexteID_Sections.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListeZoneTexteID_Sections.Location = New System.Drawing.Point(979, 26)
		Me.ListeZoneTexteID_Sections.Name = "ListeZoneTexteID_Sections"
		Me.ListeZoneTexteID_Sections.Size = New System.Drawing.Size(94, 31)
		Me.ListeZoneTexteID_Sections.TabIndex = 22
		Me.ListeZoneTexteID_Sections.Visible = False
		'
		'EtiquetteEtiquetteCodificationSection
		'
		Me.EtiquetteEtiquetteCodificationSection.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteCodificationSection.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteCodificationSection.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteCodificationSection.Location = New System.Drawing.Point(39, 51)
		Me.EtiquetteEtiquetteCodificationSection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteCodificationSection.Name = "EtiquetteEtiquetteCodificationSection"
		Me.EtiquetteEtiquetteCodificationSection.Size = New System.Drawing.Size(122, 31)
		Me.EtiquetteEtiquetteCodificationSection.TabIndex = 9
		Me.EtiquetteEtiquetteCodificationSection.Text = "Code Section:"
		Me.EtiquetteEtiquetteCodificationSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'EtiquetteCodificationSection
		'
		Me.EtiquetteCodificationSection.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteCodificationSection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteCodificationSection.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteCodificationSection.Location = New System.Drawing.Point(161, 52)
		Me.EtiquetteCodificationSection.Name = "EtiquetteCodificationSection"
		Me.EtiquetteCodificationSection.Size = New System.Drawing.Size(300, 31)
		Me.EtiquetteCodificationSection.TabIndex = 10
		'
		'EtiquetteEtiquetteSection
		'
		Me.EtiquetteEtiquetteSection.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteSection.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteSection.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteSection.Location = New System.Drawing.Point(39, 86)
		Me.EtiquetteEtiquetteSection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteSection.Name = "EtiquetteEtiquetteSection"
		Me.EtiquetteEtiquetteSection.Size = New System.Drawing.Size(122, 31)
		Me.EtiquetteEtiquetteSection.TabIndex = 11
		Me.EtiquetteEtiquetteSection.Text = "Section:"
		Me.EtiquetteEtiquetteSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'EtiquetteSection
		'
		Me.EtiquetteSection.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteSection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteSection.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteSection.Location = New System.Drawing.Point(161, 86)
		Me.EtiquetteSection.Name = "EtiquetteSection"
		Me.EtiquetteSection.Size = New System.Drawing.Size(505, 31)
		Me.EtiquetteSection.TabIndex = 12
		'
		'EtiquetteEtiquetteID_Chapitre
		'
		Me.EtiquetteEtiquetteID_Chapitre.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteID_Chapitre.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteID_Chapitre.Location = New System.Drawing.Point(865, 26)
		Me.EtiquetteEtiquetteID_Chapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteID_Chapitre.Name = "EtiquetteEtiquetteID_Chapitre"
		Me.EtiquetteEtiquetteID_Chapitre.Size = New System.Drawing.Size(80, 31)
		Me.EtiquetteEtiquetteID_Chapitre.TabIndex = 13
		Me.EtiquetteEtiquetteID_Chapitre.Text = "ID_Chap:"
		Me.EtiquetteEtiquetteID_Chapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.EtiquetteEtiquetteID_Chapitre.Visible = False
		'
		'EtiquetteID_Chapitre
		'
		Me.EtiquetteID_Chapitre.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteID_Chapitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteID_Chapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteID_Chapitre.Location = New System.Drawing.Point(952, 26)
		Me.EtiquetteID_Chapitre.Name = "EtiquetteID_Chapitre"
		Me.EtiquetteID_Chapitre.Size = New System.Drawing.Size(74, 31)
		Me.EtiquetteID_Chapitre.TabIndex = 14
		Me.EtiquetteID_Chapitre.Visible = False
		'
		'EtiquetteEtiquetteCodificationChapitre
		'
		Me.EtiquetteEtiquetteCodificationChapitre.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteCodificationChapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteCodificationChapitre.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteCodificationChapitre.Location = New System.Drawing.Point(47, 55)
		Me.EtiquetteEtiquetteCodificationChapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteCodificationChapitre.Name = "EtiquetteEtiquetteCodificationChapitre"
		Me.EtiquetteEtiquetteCodificationChapitre.Size = New System.Drawing.Size(120, 31)
		Me.EtiquetteEtiquetteCodificationChapitre.TabIndex = 15
		Me.EtiquetteEtiquetteCodificationChapitre.Text = "Code Chapitre:"
		Me.EtiquetteEtiquetteCodificationChapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'EtiquetteCodificationChapitre
		'
		Me.EtiquetteCodificationChapitre.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteCodificationChapitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteCodificationChapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteCodificationChapitre.Location = New System.Drawing.Point(167, 55)
		Me.EtiquetteCodificationChapitre.Name = "EtiquetteCodificationChapitre"
		Me.EtiquetteCodificationChapitre.Size = New System.Drawing.Size(298, 31)
		Me.EtiquetteCodificationChapitre.TabIndex = 16
		'
		'EtiquetteListeZoneTexteChapitres
		'
		Me.EtiquetteListeZoneTexteChapitres.BackColor = System.Drawing.Color.White
		Me.EtiquetteListeZoneTexteChapitres.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteListeZoneTexteChapitres.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteListeZoneTexteChapitres.Location = New System.Drawing.Point(47, 20)
		Me.EtiquetteListeZoneTexteChapitres.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteListeZoneTexteChapitres.Name = "EtiquetteListeZoneTexteChapitres"
		Me.EtiquetteListeZoneTexteChapitres.Size = New System.Drawing.Size(120, 31)
		Me.EtiquetteListeZoneTexteChapitres.TabIndex = 23
		Me.EtiquetteListeZoneTexteChapitres.Text = "Chapitres:"
		Me.EtiquetteListeZoneTexteChapitres.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ListeZoneTexteChapitres
		'
		Me.ListeZoneTexteChapitres.BackColor = System.Drawing.Color.Cyan
		Me.ListeZoneTexteChapitres.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListeZoneTexteChapitres.Location = New System.Drawing.Point(167, 22)
		Me.ListeZoneTexteChapitres.Name = "ListeZoneTexteChapitres"
		Me.ListeZoneTexteChapitres.Size = New System.Drawing.Size(502, 31)
		Me.ListeZoneTexteChapitres.TabIndex = 3
		'
		'EtiquetteListeZoneTexteID_Chapitres
		'
		Me.EtiquetteListeZoneTexteID_Chapitres.BackColor = System.Drawing.Color.White
		Me.EtiquetteListeZoneTexteID_Chapitres.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteListeZoneTexteID_Chapitres.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteListeZoneTexteID_Chapitres.Location = New System.Drawing.Point(862, 78)
		Me.EtiquetteListeZoneTexteID_Chapitres.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteListeZoneTexteID_Chapitres.Name = "EtiquetteListeZoneTexteID_Chapitres"
		Me.EtiquetteListeZoneTexteID_Chapitres.Size = New System.Drawing.Size(83, 31)
		Me.EtiquetteListeZoneTexteID_Chapitres.TabIndex = 25
		Me.EtiquetteListeZoneTexteID_Chapitres.Text = "ID_Chap:"
		Me.EtiquetteListeZoneTexteID_Chapitres.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.EtiquetteListeZoneTexteID_Chapitres.Visible = False
		'
		'ListeZoneTexteID_Chapitres
		'
		Me.ListeZoneTexteID_Chapitres.BackColor = System.Drawing.Color.Cyan
		Me.ListeZoneTexteID_Chapitres.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListeZoneTexteID_Chapitres.Location = New System.Drawing.Point(952, 77)
		Me.ListeZoneTexteID_Chapitres.Name = "ListeZoneTexteID_Chapitres"
		Me.ListeZoneTexteID_Chapitres.Size = New System.Drawing.Size(150, 31)
		Me.ListeZoneTexteID_Chapitres.TabIndex = 26
		Me.ListeZoneTexteID_Chapitres.Visible = False
		'
		'EtiquetteEtiquetteChapitre
		'
		Me.EtiquetteEtiquetteChapitre.BackColor = System.Drawing.Color.White
		Me.EtiquetteEtiquetteChapitre.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteEtiquetteChapitre.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteEtiquetteChapitre.Location = New System.Drawing.Point(47, 90)
		Me.EtiquetteEtiquetteChapitre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteEtiquetteChapitre.Name = "EtiquetteEtiquetteChapitre"
		Me.EtiquetteEtiquetteChapitre.Size = New System.Drawing.Size(120, 31)
		Me.EtiquetteEtiquetteChapitre.TabIndex = 17
		Me.EtiquetteEtiquetteChapitre.Text = "Chapitre:"
		Me.EtiquetteEtiquetteChapitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'EtiquetteChapitre
		'
		Me.EtiquetteChapitre.BackColor = System.Drawing.Color.Yellow
		Me.EtiquetteChapitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtiquetteChapitre.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteChapitre.Location = New System.Drawing.Point(167, 90)
		Me.EtiquetteChapitre.Name = "EtiquetteChapitre"
		Me.EtiquetteChapitre.Size = New System.Drawing.Size(502, 31)
		Me.EtiquetteChapitre.TabIndex = 18
		'
		'EtiquetteListeZoneTexteType
		'
		Me.EtiquetteListeZoneTexteType.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteListeZoneTexteType.BackColor = System.Drawing.Color.White
		Me.EtiquetteListeZoneTexteType.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteListeZoneTexteType.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteListeZoneTexteType.Location = New System.Drawing.Point(1, 358)
		Me.EtiquetteListeZoneTexteType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteListeZoneTexteType.Name = "EtiquetteListeZoneTexteType"
		Me.EtiquetteListeZoneTexteType.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteListeZoneTexteType.TabIndex = 27
		Me.EtiquetteListeZoneTexteType.Text = "Type:"
		Me.EtiquetteListeZoneTexteType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ListeZoneTexteType
		'
		Me.ListeZoneTexteType.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.ListeZoneTexteType.BackColor = System.Drawing.Color.Cyan
		Me.ListeZoneTexteType.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListeZoneTexteType.Items.AddRange(New Object() {"Normal", "Speciale"})
		Me.ListeZoneTexteType.Location = New System.Drawing.Point(151, 358)
		Me.ListeZoneTexteType.Name = "ListeZoneTexteType"
		Me.ListeZoneTexteType.Size = New System.Drawing.Size(277, 31)
		Me.ListeZoneTexteType.TabIndex = 4
		'
		'EtiquetteZoneTexteArticle
		'
		Me.EtiquetteZoneTexteArticle.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteZoneTexteArticle.BackColor = System.Drawing.Color.White
		Me.EtiquetteZoneTexteArticle.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteZoneTexteArticle.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteZoneTexteArticle.Location = New System.Drawing.Point(1, 396)
		Me.EtiquetteZoneTexteArticle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteZoneTexteArticle.Name = "EtiquetteZoneTexteArticle"
		Me.EtiquetteZoneTexteArticle.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteZoneTexteArticle.TabIndex = 29
		Me.EtiquetteZoneTexteArticle.Text = "Article:"
		Me.EtiquetteZoneTexteArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ZoneTexteArticle
		'
		Me.ZoneTexteArticle.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.ZoneTexteArticle.BackColor = System.Drawing.Color.Cyan
		Me.ZoneTexteArticle.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZoneTexteArticle.Location = New System.Drawing.Point(151, 396)
		Me.ZoneTexteArticle.Name = "ZoneTexteArticle"
		Me.ZoneTexteArticle.Size = New System.Drawing.Size(719, 31)
		Me.ZoneTexteArticle.TabIndex = 5
		'
		'EtiquetteZoneTexteCodification
		'
		Me.EtiquetteZoneTexteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.EtiquetteZoneTexteCodification.BackColor = System.Drawing.Color.White
		Me.EtiquetteZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetteZoneTexteCodification.ForeColor = System.Drawing.Color.Black
		Me.EtiquetteZoneTexteCodification.Location = New System.Drawing.Point(1, 434)
		Me.EtiquetteZoneTexteCodification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.EtiquetteZoneTexteCodification.Name = "EtiquetteZoneTexteCodification"
		Me.EtiquetteZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
		Me.EtiquetteZoneTexteCodification.TabIndex = 31
		Me.EtiquetteZoneTexteCodification.Text = "Codification:"
		Me.EtiquetteZoneTexteCodification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ZoneTexteCodification
		'
		Me.ZoneTexteCodification.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.ZoneTexteCodification.BackColor = System.Drawing.Color.Cyan
		Me.ZoneTexteCodification.Font = New System.Drawing.Font("Consolas", 14.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZoneTexteCodification.Location = New System.Drawing.Point(151, 434)
		Me.ZoneTexteCodification.Name = "ZoneTexteCodification"
		Me.ZoneTexteCodification.Size = New System.Drawing.Size(150, 31)
		Me.ZoneTexteCodification.TabIndex = 6
		'
		'BoutonModifierSection
		'
		Me.BoutonModifierSection.BackColor = System.Drawing.Color.Yellow
		Me.BoutonModifierSection.Location = New System.Drawing.Point(672, 24)
		Me.BoutonModifierSection.Name = "BoutonModifierSection"
		Me.BoutonModifierSection.Size = New System.Drawing.Size(89, 85)
		Me.BoutonModifierSection.TabIndex = 9
		Me.BoutonModifierSection.Text = "Modifier une section"
		Me.BoutonModifierSection.UseVisualStyleBackColor = False
		'
		'BoutonAjouterUneSection
		'
		Me.BoutonAjouterUneSection.BackColor = System.Drawing.Color.GreenYellow
		Me.BoutonAjouterUneSection.Location = New System.Drawing.Point(767, 24)
		Me.BoutonAjouterUneSection.Name = "BoutonAjouterUneSection"
		Me.BoutonAjouterUneSection.Size = New System.Drawing.Size(91, 85)
		Me.BoutonAjouterUneSection.TabIndex = 10
		Me.BoutonAjouterUneSection.Text = "Nouvelle section"
		Me.BoutonAjouterUneSection.UseVisualStyleBackColor = False
		'
		'BoutonModifierChapitre
		'
		Me.BoutonModifierChapitre.BackColor = System.Drawing.Color.Yellow
		Me.BoutonModifierChapitre.Location = New System.Drawing.Point(675, 20)
		Me.BoutonModifierChapitre.Name = "BoutonModifierChapitre"
		Me.BoutonModifierChapitre.Size = New System.Drawing.Size(89, 85)
		Me.BoutonModifierChapitre.TabIndex = 11
		Me.BoutonModifierChapitre.Text = "Modifier le chapitre"
		Me.BoutonModifierChapitre.UseVisualStyleBackColor = False
		'
		'BoutonAjouterChapitre
		'
		Me.BoutonAjouterChapitre.BackColor = System.Drawing.Color.GreenYellow
		Me.BoutonAjouterChapitre.Location = New System.Drawing.Point(770, 20)
		Me.BoutonAjouterChapitre.Name = "BoutonAjouterChapitre"
		Me.BoutonAjouterChapitre.Size = New System.Drawing.Size(91, 85)
		Me.BoutonAjouterChapitre.TabIndex = 12
		Me.BoutonAjouterChapitre.Text = "Ajouter un chapitre"
		Me.BoutonAjouterChapitre.UseVisualStyleBackColor = False
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.GroupBox1.Controls.Add(Me.BoutonAjouterUneSection)
		Me.GroupBox1.Controls.Add(Me.BoutonModifierSection)
		Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteID_Section)
		Me.GroupBox1.Controls.Add(Me.EtiquetteID_Section)
		Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteSections)
		Me.GroupBox1.Controls.Add(Me.ListeZoneTexteSections)
		Me.GroupBox1.Controls.Add(Me.EtiquetteListeZoneTexteID_Sections)
		Me.GroupBox1.Controls.Add(Me.ListeZoneTexteID_Sections)
		Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteCodificationSection)
		Me.GroupBox1.Controls.Add(Me.EtiquetteCodificationSection)
		Me.GroupBox1.Controls.Add(Me.EtiquetteEtiquetteSection)
		Me.GroupBox1.Controls.Add(Me.EtiquetteSection)
		Me.GroupBox1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(3, 97)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(867, 119)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Section:"
		'
		'GroupBox2
		'
		Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.GroupBox2.Controls.Add(Me.BoutonAjouterChapitre)
		Me.GroupBox2.Controls.Add(Me.BoutonModifierChapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteID_Chapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteID_Chapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteCodificationChapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteCodificationChapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteChapitres)
		Me.GroupBox2.Controls.Add(Me.ListeZoneTexteChapitres)
		Me.GroupBox2.Controls.Add(Me.EtiquetteListeZoneTexteID_Chapitres)
		Me.GroupBox2.Controls.Add(Me.ListeZoneTexteID_Chapitres)
		Me.GroupBox2.Controls.Add(Me.EtiquetteEtiquetteChapitre)
		Me.GroupBox2.Controls.Add(Me.EtiquetteChapitre)
		Me.GroupBox2.Location = New System.Drawing.Point(0, 222)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(870, 130)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Chapitre:"
		'
		'FenetreAjouterModifierUnArticleBudgetaire
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(924, 533)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.EtiquetteFenetre)
		Me.Controls.Add(Me.EtiquetteExplication)
		Me.Controls.Add(Me.BoutonEnregistrer)
		Me.Controls.Add(Me.BoutonAnnuler)
		Me.Controls.Add(Me.EtiquetteEtiquetteIdentification)
		Me.Controls.Add(Me.EtiquetteIdentification)
		Me.Controls.Add(Me.EtiquetteEtiquetteID_Minister)
		Me.Controls.Add(Me.EtiquetteID_Minister)
		Me.Controls.Add(Me.EtiquetteEtiquetteMinister)
		Me.Controls.Add(Me.EtiquetteMinister)
		Me.Controls.Add(Me.EtiquetteListeZoneTexteType)
		Me.Controls.Add(Me.ListeZoneTexteType)
		Me.Controls.Add(Me.EtiquetteZoneTexteArticle)
		Me.Controls.Add(Me.ZoneTexteArticle)
		Me.Controls.Add(Me.EtiquetteZoneTexteCodification)
		Me.Controls.Add(Me.ZoneTexteCodification)
		Me.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.Name = "FenetreAjouterModifierUnArticleBudgetaire"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

    End Sub
    Friend WithEvents EtiquetteFenetre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteExplication As System.Windows.Forms.Label
    Friend WithEvents BoutonEnregistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents EtiquetteEtiquetteIdentification As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Minister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteMinister As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Section As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteSections As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Sections As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationSection As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteSection As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteID_Chapitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteCodificationChapitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteChapitres As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteID_Chapitres As System.Windows.Forms.Label
    Friend WithEvents EtiquetteEtiquetteChapitre As System.Windows.Forms.Label
    Friend WithEvents EtiquetteListeZoneTexteType As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteArticle As System.Windows.Forms.Label
    Friend WithEvents EtiquetteZoneTexteCodification As System.Windows.Forms.Label
    Friend WithEvents BoutonModifierSection As System.Windows.Forms.Button
    Friend WithEvents BoutonAjouterUneSection As System.Windows.Forms.Button
    Friend WithEvents BoutonModifierChapitre As System.Windows.Forms.Button
    Friend WithEvents BoutonAjouterChapitre As System.Windows.Forms.Button
    Public WithEvents EtiquetteIdentification As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Minister As System.Windows.Forms.Label
    Public WithEvents EtiquetteMinister As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Section As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteSections As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_Sections As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteCodificationSection As System.Windows.Forms.Label
    Public WithEvents EtiquetteSection As System.Windows.Forms.Label
    Public WithEvents EtiquetteID_Chapitre As System.Windows.Forms.Label
    Public WithEvents EtiquetteCodificationChapitre As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteChapitres As System.Windows.Forms.ComboBox
    Public WithEvents ListeZoneTexteID_Chapitres As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetteChapitre As System.Windows.Forms.Label
    Public WithEvents ListeZoneTexteType As System.Windows.Forms.ComboBox
    Public WithEvents ZoneTexteArticle As System.Windows.Forms.TextBox
    Public WithEvents ZoneTexteCodification As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
