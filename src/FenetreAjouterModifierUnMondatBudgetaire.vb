''' <summary>
''' Dialog for adding or editing one budget mondat, with three editable boxes (numero, date, montant
''' brut) and read-only labels holding establishment data. Whether it adds or modifies depends only
''' on whether EtiquetteFenetre's text contains "Modifier"; the same test colours the labels yellow
''' for modify and green-yellow for add whenever their text changes. Focus handlers pass prompts to
''' shared helpers along with EtiquetteExplication. Key handlers filter typed characters and pass
''' the keys to cursor-moving helpers in the order numero, date, montant brut, Enregistrer. Clicking
''' Enregistrer validates every field, builds a MondatBudgetaire, hands it to the add or modify
''' routine and disposes the form.
''' </summary>
Public Class FenetreAjouterModifierUnMondatBudgetaire

    ''' <summary>
    ''' Passes the field, its caption label, the prompt text and the shared EtiquetteExplication
    ''' label; the LostFocus handler below passes the same field and labels to the matching helper,
    ''' without a prompt.
    ''' </summary>
    Private Sub ZoneTexteNumero_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteNumero.GotFocus
        Affichage_Avec_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, _
                               "taper le numero de mondat", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteNumero_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteNumero.LostFocus
        Affichage_Sons_Curseur(ZoneTexteNumero, EtiquetteZoneTexteNumero, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Numero is the first field, so there is no previous field to pass: it passes the form itself
    ''' to Deplacer_Curseur_Fermer_Fenetre, with ZoneTexteDateMondat as the next control.
    ''' </summary>
    Private Sub ZoneTexteNumero_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNumero.KeyDown
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteDateMondat, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Character code 8 is the ASCII backspace, and it is let through unchanged so deletion still
    ''' works. For every other key, whatever Caractaire_Numero returns becomes the typed character,
    ''' so the filtering rule lives in that helper.
    ''' </summary>
    Private Sub ZoneTexteNumero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteNumero.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            e.KeyChar = CStr(Caractaire_Numero(e.KeyChar))
        End If
    End Sub

    Private Sub ZoneTexteNumero_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteNumero.KeyUp

    End Sub

    Private Sub ZoneTexteDateMondat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateMondat.GotFocus
        Affichage_Avec_Curseur(ZoneTexteDateMondat, EtiquetteZoneTexteDateMondat, _
                               "taper la date du mondat", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteDateMondat_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateMondat.LostFocus
        Affichage_Sons_Curseur(ZoneTexteDateMondat, EtiquetteZoneTexteDateMondat, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Neighbours are passed in entry order: ZoneTexteNumero before this field and
    ''' ZoneTexteMontantBrut after it.
    ''' </summary>
    Private Sub ZoneTexteDateMondat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateMondat.KeyDown
        Deplacer_Curseur(ZoneTexteNumero, ZoneTexteMontantBrut, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Same backspace pass-through as the numero box, but other characters go through
    ''' Caractaire_Date.
    ''' </summary>
    Private Sub ZoneTexteDateMondat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteDateMondat.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            e.KeyChar = CStr(Caractaire_Date(e.KeyChar))
        End If
    End Sub

    Private Sub ZoneTexteDateMondat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateMondat.KeyUp

    End Sub

    Private Sub ZoneTexteMontantBrut_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantBrut.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMontantBrut, EtiquetteZoneTexteMontantBrut, _
                               "taper le montant brut", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontantBrut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantBrut.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontantBrut, EtiquetteZoneTexteMontantBrut, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Last text field: its following control is BoutonEnregistrer, so the key path leads to the
    ''' save button.
    ''' </summary>
    Private Sub ZoneTexteMontantBrut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantBrut.KeyDown
        Deplacer_Curseur(ZoneTexteDateMondat, BoutonEnregistrer, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Same backspace rule; all other characters go through Caractaire_Chifre.
    ''' </summary>
    Private Sub ZoneTexteMontantBrut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontantBrut.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else
            e.KeyChar = CStr(Caractaire_Chifre(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Button variant of the focus helpers, with no caption label: only the button, the prompt and
    ''' EtiquetteExplication are passed.
    ''' </summary>
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, _
                                      "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Only a way back is given here: Deplacer_Curseur_Echap receives ZoneTexteMontantBrut.
    ''' Pressing the button itself is handled by the Click event below.
    ''' </summary>
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        Deplacer_Curseur_Echap(ZoneTexteMontantBrut, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontantBrut_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantBrut.KeyUp

    End Sub

    ''' <summary>
    ''' The handlers from here down share one pattern: when a data label's text changes, its colour
    ''' is recomputed from EtiquetteFenetre's title. InStr returns the 1-based position of
    ''' "Modifier", or 0 when it is absent. So "Modifier un mondat" gives 1 and yellow, while a
    ''' title without the word gives 0 and green-yellow. The title is read at the moment of change,
    ''' so EtiquetteFenetre must hold its final text before these labels are filled; otherwise they
    ''' keep the other mode's colour.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Attached to two labels' TextChanged events, but a change to either one recolours only
    ''' EtiquetteID_Etablissement, EtiquetteExplication and EtiquetteFenetre; EtiquetteID_Minister
    ''' itself keeps its colour.
    ''' </summary>
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged, EtiquetteID_Minister.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteEtablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteEtablissement.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteEtablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteEtablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other colour handlers, this one also recolours EtiquetteEtatCompte, the label the
    ''' save step reads as the available balance.
    ''' </summary>
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodificationEtablissement.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteCodificationEtablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
            EtiquetteEtatCompte.BackColor = Color.Yellow

        Else
            EtiquetteCodificationEtablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
            EtiquetteEtatCompte.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteAdresse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteAdresse.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteAdresse.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteAdresse.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteCompteGeneral_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCompteGeneral.TextChanged
        Dim La_Chaine, Chaine_Recherchee As String
        Dim Poss_Cherchee As Integer
        La_Chaine = EtiquetteFenetre.Text
        Chaine_Recherchee = "Modifier"
        Poss_Cherchee = InStr(La_Chaine, Chaine_Recherchee)
        If Poss_Cherchee > 0 Then
            EtiquetteCompteGeneral.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCompteGeneral.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Runs nine checks in a fixed order: montant brut, date, numero, then six labels. Each failing
    ''' check overwrites message_A_afficher, so only the last failure in that order is reported. For
    ''' example, if both the montant and the numero fail, the user sees the numero prompt and focus
    ''' goes to ZoneTexteNumero. Saving happens only when all nine flags are True.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Const Veritable_Constante As Boolean = True, Faux_Constante As Boolean = False
        Const Valeur_Un_Centime As Double = 0.01

        Dim etat_autentification_donnees As Boolean
        Dim Est_Accordable_Creation_mondat, Est_Accordable_Mondat_Numero As Boolean
        Dim Est_Accordable_Compte_General, Est_Accordable_Adresse_Etablissement As Boolean
        Dim Est_Accordable_Date_Mondat, Est_Accordable_Montant_Brut As Boolean
        Dim Est_Accordable_Code_Etablissement, Est_Accordable_Nom_Etablissement As Boolean
        Dim Est_Accordable_Identificateur_Mondat, Est_Accordable_Identificateur_Etablissement As Boolean
        Dim message_A_afficher, information_TextBox, Tex_Curseur As String
        Dim Tex_Curseur_Date, Tex_Curseur_Numero As String
        Dim Date_minimal, Date_maximal As Date
        Dim Somme_Paye_Net, Somme_Disponible As Double

        message_A_afficher = ""
        information_TextBox = "taper le montant brut"
        ' Val reads the leading number in the label text and ignores whatever follows, with "." as
        ' decimal separator. A label reading 2500.75 followed by words gives 2500.75; a label with
        ' no leading digits gives 0.
        Somme_Disponible = Val(EtiquetteEtatCompte.Text)
        Somme_Paye_Net = Val(Valeur_Un_Centime)

        ' Texte_Chifre receives the montant text, the balance, the one-centime value and two True
        ' flags, and only its Juste flag is kept. On failure the plain prompt becomes the message,
        ' so the final Select Case can match it and focus the montant box.
        Est_Accordable_Creation_mondat = Texte_Chifre(ZoneTexteMontantBrut.Text, _
                                                       Somme_Disponible, Somme_Paye_Net, True, True).Juste
        Select Case Est_Accordable_Creation_mondat
            Case Faux_Constante
                Est_Accordable_Montant_Brut = Faux_Constante
                message_A_afficher = information_TextBox
            Case Veritable_Constante
                Est_Accordable_Montant_Brut = Veritable_Constante
        End Select

        Tex_Curseur_Date = "taper la date du mondat"
        Date_maximal = DateTime.Today
        ' The bounds passed to Texte_date run from 90 days before today up to today.
        ' DateTime.Today carries no time part, so both bounds fall at midnight.
        Date_minimal = DateAdd(DateInterval.Day, -90, DateTime.Today)
        ' Texte_date is called twice with the same arguments: once for its Message, which is
        ' appended to the prompt, and once for Juste. The combined string is what the final Select
        ' Case compares against when focusing the date box.
        Tex_Curseur_Date += Texte_date(ZoneTexteDateMondat.Text, Date_maximal, Date_minimal, True, True).Message
        Est_Accordable_Creation_mondat = Texte_date(ZoneTexteDateMondat.Text, Date_maximal, Date_minimal, True, True).Juste
        Select Case Est_Accordable_Creation_mondat
            Case Faux_Constante
                Est_Accordable_Date_Mondat = Faux_Constante
                message_A_afficher = Tex_Curseur_Date
            Case Veritable_Constante
                Est_Accordable_Date_Mondat = Veritable_Constante
        End Select

        ' This prompt differs from the one shown on focus ("taper le numero de mondat"). It only
        ' needs to differ from the other two matched prompts so the final Select Case can tell
        ' them apart.
        Tex_Curseur_Numero = "taper numero de mondat"
        Est_Accordable_Mondat_Numero = Texte_Numero(ZoneTexteNumero.Text)
        Select Case Est_Accordable_Mondat_Numero
            Case Faux_Constante
                Est_Accordable_Mondat_Numero = Faux_Constante
                message_A_afficher = Tex_Curseur_Numero
            Case Veritable_Constante
                Est_Accordable_Mondat_Numero = Veritable_Constante
        End Select

        ' The remaining checks cover labels the user cannot edit. Texte_Texte is given 10 for
        ' codes and identifiers and 50 for the address and name. A failure here sets a message,
        ' but Tex_Curseur matches none of the Case values below, so focus does not move.
        Tex_Curseur = "compte general etablissement auto. importer par le system"
        Est_Accordable_Compte_General = Texte_Texte(EtiquetteCompteGeneral.Text, 10)
        Select Case Est_Accordable_Compte_General
            Case Faux_Constante
                Est_Accordable_Compte_General = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Compte_General = Veritable_Constante
        End Select

        Tex_Curseur = "adresse etablissement auto. importer par le system"
        Est_Accordable_Adresse_Etablissement = Texte_Texte(EtiquetteAdresse.Text, 50)
        Select Case Est_Accordable_Adresse_Etablissement
            Case Faux_Constante
                Est_Accordable_Adresse_Etablissement = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Adresse_Etablissement = Veritable_Constante
        End Select

        Tex_Curseur = "code etablissement auto. importer par le system"
        Est_Accordable_Code_Etablissement = Texte_Texte(EtiquetteCodificationEtablissement.Text, 10)
        Select Case Est_Accordable_Code_Etablissement
            Case Faux_Constante
                Est_Accordable_Code_Etablissement = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Code_Etablissement = Veritable_Constante
        End Select

        Tex_Curseur = "Nom etablissement auto. importer par le system"
        Est_Accordable_Nom_Etablissement = Texte_Texte(EtiquetteEtablissement.Text, 50)
        Select Case Est_Accordable_Nom_Etablissement
            Case Faux_Constante
                Est_Accordable_Nom_Etablissement = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Nom_Etablissement = Veritable_Constante
        End Select

        Tex_Curseur = "Identificateur etablissement auto. importer par le system"
        ' The result for EtiquetteID_Etablissement goes into Est_Accordable_Identificateur_Mondat.
        ' All nine flags are combined with And below, so which variable holds it does not change
        ' the outcome.
        Est_Accordable_Identificateur_Mondat = Texte_Texte(EtiquetteID_Etablissement.Text, 10)
        Select Case Est_Accordable_Identificateur_Mondat
            Case Faux_Constante
                Est_Accordable_Identificateur_Mondat = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Identificateur_Mondat = Veritable_Constante
        End Select


        Tex_Curseur = "Identificateur etablissement auto. inporter par le system"
        Est_Accordable_Identificateur_Etablissement = Texte_Texte(EtiquetteIdentification.Text, 10)
        Select Case Est_Accordable_Identificateur_Etablissement
            Case Faux_Constante
                Est_Accordable_Identificateur_Etablissement = Faux_Constante
                message_A_afficher = Tex_Curseur
            Case Veritable_Constante
                Est_Accordable_Identificateur_Etablissement = Veritable_Constante
        End Select


        ' True only when all nine checks passed; any single False blocks saving and leads to the
        ' message branch.
        etat_autentification_donnees = Est_Accordable_Identificateur_Etablissement And _
                                       Est_Accordable_Mondat_Numero And _
                                       Est_Accordable_Date_Mondat And _
                                       Est_Accordable_Montant_Brut And _
                                       Est_Accordable_Identificateur_Mondat And _
                                       Est_Accordable_Nom_Etablissement And _
                                       Est_Accordable_Code_Etablissement And _
                                       Est_Accordable_Adresse_Etablissement And _
                                       Est_Accordable_Compte_General
        If etat_autentification_donnees = Faux_Constante Then
            ' Select Case compares the strings by value. The message matches one of the three
            ' editable-field prompts only when that field's check was the last to fail; after a
            ' label failure no Case matches, and focus stays where it was before the message box
            ' appears.
            Select Case message_A_afficher
                Case information_TextBox
                    ZoneTexteMontantBrut.Focus()
                Case Tex_Curseur_Date
                    ZoneTexteDateMondat.Focus()
                Case Tex_Curseur_Numero
                    ZoneTexteNumero.Focus()
            End Select
            MsgBox(message_A_afficher)
        Else
            ' Each field is copied straight from the Text of its control, and this is reached only
            ' after all nine checks have passed.
            Dim unmondat As MondatBudgetaire
            unmondat.MontantBrut = ZoneTexteMontantBrut.Text
            unmondat.DateMondat = ZoneTexteDateMondat.Text
            unmondat.Numero = ZoneTexteNumero.Text
            unmondat.ID_Etablissement = EtiquetteID_Etablissement.Text
            unmondat.Identification = EtiquetteIdentification.Text
            ' Same "Modifier" test as the colour handlers, so the title decides between updating
            ' and inserting. The form is disposed immediately after either call.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Un_Mondat_Budgetaire(unmondat)
                Dispose()
            Else
                Ajouter_Un_Mondat_Budgetaire(unmondat)
                Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel disposes the form without running any check or save.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Also disposes when the form closes; although the handler's name mentions another form, its
    ''' Handles clause ties it to this form's FormClosed event.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub EtiquetteCodificationEtablissement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodificationEtablissement.Click

    End Sub

    Private Sub ZoneTexteNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteNumero.TextChanged

    End Sub

    ''' <summary>
    ''' Nothing is set on load; the labels' colours follow only from their TextChanged handlers
    ''' above, as their text is filled.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnMondatBudgetaire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub EtiquetteIdentification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.Click

    End Sub

End Class
