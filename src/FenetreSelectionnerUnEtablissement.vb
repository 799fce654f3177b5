''' <summary>
''' Lets the user pick an establishment from two paired lists, one of identifiers and one of names,
''' plus a management year. It shows the establishment's details and minister in labels. It then
''' either hands the choice back to FenetreGestionBudgetEtablissementsPublics or opens
''' FenetreAjouterModifierUnEtablissement to add or edit an establishment. Load and Activated run
''' the same Etablissements query into the two lists, so the lists are read again each time the
''' window becomes active, for example after the add/edit dialog closes. The KeyDown handlers chain
''' focus through the ID list, the name list, the year list and the validate button. The label
''' colours follow whether EtiquetteFenetre contains "Modifier".
''' </summary>
Public Class FenetreSelectionnerUnEtablissement
    '-----------------------------------------------------------------------
    '     Synchronisation de la liste zone de texte du champs ID_NNNNNNN
    '     avec la liste zone de texte du champs NNNNNNN
    '-----------------------------------------------------------------------
    '      Lorsque se produit un evenement d'entrer sur la liste zone de
    '      texte du champs ID_NNNNNNN, le curseur apparait, sur la liste
    '      zone de texte du champs NNNNNNN et la liste zone de texte
    '      du champs ID_NNNNNNN devient ciel et l'etiquette devient blanche
    '-----------------------------------------------------------------------
    Private Sub ListeZoneTexteID_Etablissements_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteID_Etablissements.GotFocus
        ' Hands the ID list, its caption label and the hint text to Affichage_Avec_Curseur,
        ' together with the shared EtiquetteExplication label. The hint string is the same text
        ' that BoutonEnregistrer_Click uses as the ID list's failure message.
        Affichage_Avec_Curseur(ListeZoneTexteID_Etablissements, EtiquetteListeZoneTexteID_Etablissements, "Selectionner identification l'etablissement", EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteID_Etablissements_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteID_Etablissements.LostFocus
        ' Undoes the focus display through Affichage_Sons_Curseur, using the same list, caption
        ' and explanation label that GotFocus used, so the two handlers must stay paired if
        ' controls are renamed.
        Affichage_Sons_Curseur(ListeZoneTexteID_Etablissements, EtiquetteListeZoneTexteID_Etablissements, EtiquetteExplication)
    End Sub
    '------------------------------------------------------------------
    '         Deplacement du curseur avec la touche du clavier
    '------------------------------------------------------------------
    Private Sub ListeZoneTexteID_Etablissements_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Etablissements.KeyDown
        ' Uses the variant that also receives the form itself, because the ID list is the first
        ' stop of the focus chain; the name list is passed as the control that comes after it.
        Deplacer_Curseur_Fermer_Fenetre(Me, ListeZoneTexteEtablissements, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteID_Etablissements_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Etablissements.KeyPress
        ' Keys.Back has the value 8, the same as the backspace character code, so backspace leaves
        ' the handler untouched and keeps deleting. Every other typed character is replaced by
        ' what Majuscule_Caractaire returns before the list receives it.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Empty handler; releasing a key in the ID list does nothing.
    ''' </summary>
    Private Sub ListeZoneTexteID_Etablissements_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Etablissements.KeyUp
    End Sub
    '-----------------------------------------------------------------------
    '     Synchronisation de la liste zone de texte du champs NNNNNNN
    '     avec la liste zone de texte du champs ID_NNNNNNN
    '-----------------------------------------------------------------------
    '      Lorsque se produit un evenement d'entrer sur la liste zone de
    '      texte du champs NNNNNNN, le curseur apparait, sur la liste
    '      zone de texte du champs NNNNNNN et la liste zone de texte
    '      du champs NNNNNNN devient ciel et l'etiquette devient blanche
    '-----------------------------------------------------------------------
    Private Sub ListeZoneTexteEtablissements_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteEtablissements.GotFocus
        ' Same focus display as the ID list, with the name list's own caption. The hint text also
        ' serves as this list's validation message in BoutonEnregistrer_Click.
        Affichage_Avec_Curseur(ListeZoneTexteEtablissements, EtiquetteListeZoneTexteEtablissements, "Selectionner l'etablissement", EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteEtablissements_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteEtablissements.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteEtablissements, EtiquetteListeZoneTexteEtablissements, EtiquetteExplication)
    End Sub
    '------------------------------------------------------------------
    '         Deplacement du curseur avec la touche du clavier
    '------------------------------------------------------------------
    Private Sub ListeZoneTexteEtablissements_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteEtablissements.KeyDown
        ' The ID list and the year list are passed as the two neighbours, which places the name
        ' list between them in the chain: ID list, name list, year list, validate button.
        Deplacer_Curseur(ListeZoneTexteID_Etablissements, ListeZoneTexteAnneGestion, e.KeyCode)
    End Sub
    Private Sub ListeZoneTexteEtablissements_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteEtablissements.KeyPress
        ' Same backspace rule as the ID list: character code 8 passes through unchanged, and
        ' anything else goes through Majuscule_Caractaire.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    '------------------------------------------------------------------------
    '           Mode de passage entre le bouton enregistrer et la grille
    '------------------------------------------------------------------------
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BoutonValider.GotFocus
        ' While the validate button has focus, the explanation label shows the reminder to check
        ' the fields before pressing Enter.
        Affichage_Bouton_Avec_Curseur(BoutonValider, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BoutonValider.LostFocus
        ' Clears the validate button's focus display; the only control it shares with the list
        ' handlers is the explanation label.
        Affichage_Bouton_Sons_Curseur(BoutonValider, EtiquetteExplication)
    End Sub
    '------------------------------------------------------------------
    '             Deplacement du curseur suivant et precedant
    '                  en appyusant la touche du clavier
    '------------------------------------------------------------------
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonValider.KeyDown
        ' From the validate button the keyboard only leads back, to the name list, through
        ' Deplacer_Curseur_Echap.
        Deplacer_Curseur_Echap(ListeZoneTexteEtablissements, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Empty handler; releasing a key in the name list does nothing.
    ''' </summary>
    Private Sub ListeZoneTexteEtablissements_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteEtablissements.KeyUp
    End Sub
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteIdentification.TextChanged
        ' InStr returns the 1-based position of "Modifier" in the window title, or 0 when the word
        ' is absent. For example, "Modifier l'etablissement" gives 1 and turns this label, the
        ' explanation and the title yellow, while "Ajouter nouveau etablissement" gives 0 and
        ' turns them GreenYellow. The label handlers below repeat this rule for their own label,
        ' so they must change together.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteCodification.TextChanged
        ' Same colour rule as the identification label, applied to the code label whenever its
        ' text changes.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteEtablissement_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteEtablissement.TextChanged
        ' Same colour rule, applied to the establishment name label.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteEtablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteEtablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteAdresse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteAdresse.TextChanged
        ' Same colour rule, applied to the address label.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteAdresse.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteAdresse.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteCompteGeneral_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteCompteGeneral.TextChanged
        ' Same colour rule, applied to the general account label.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteCompteGeneral.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCompteGeneral.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteId_Minister_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteId_Minister.TextChanged
        ' Same colour rule, applied to the minister identifier label.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteId_Minister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteId_Minister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteMinister_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EtiquetteMinister.TextChanged
        ' Same colour rule, applied to the minister label.
        Dim positionXpoll1 As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If positionXpoll1 > 0 Then
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    '------------------------------------------------------------------
    '       Modification et Ajout
    '------------------------------------------------------------------
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BoutonValider.Click
        ' B_OUI is True, so "Case B_OUI" is the True branch of each Boolean Select Case below.
        ' Verifier starts empty and is overwritten by each check that fails.
        Const B_OUI As Boolean = True
        Dim B_Bon As Boolean
        Dim Verifier As String = ""
        '-------------------------------------------------------------
        '      Les Verification
        '-------------------------------------------------------------
        Dim B_OK_Valider_Gestion As Boolean
        ' This message also serves as a key in the focus Select Case further down, so it must stay
        ' distinct from the other messages for focus to reach the year list.
        Dim Valider_Gestion As String = "selectionner un gestion"
        '---------------------------------
        '    Liste-z-t_daty:
        Select Case Texte_Liste(ListeZoneTexteAnneGestion.Text, ListeZoneTexteAnneGestion)
            ' Texte_Liste receives both the typed text and the list itself. A False result records
            ' the failure and makes this message the candidate shown to the user.
            Case False
                B_OK_Valider_Gestion = False
                Verifier = Valider_Gestion
            Case B_OUI
                B_OK_Valider_Gestion = True
        End Select
        Dim B_OK_Valider_ListeZoneTexteEtablissements As Boolean
        Dim Valider_ListeZoneTexteEtablissements As String = "Selectionner l'etablissement"
        '----------------------------------------------------------------
        '     Liste_ZT_Etablissement
        Select Case Texte_Liste(ListeZoneTexteEtablissements.Text, ListeZoneTexteEtablissements)
            Case False
                B_OK_Valider_ListeZoneTexteEtablissements = False
                Verifier = Valider_ListeZoneTexteEtablissements
            Case B_OUI
                B_OK_Valider_ListeZoneTexteEtablissements = True
        End Select
        Dim B_OK_Valider_ListeZoneTexteID_Etablissements As Boolean
        Dim Valider_ListeZoneTexteID_Etablissements As String = "Selectionner identification l'etablissement"
        '----------------------------------------------------------------
        '     Liste_ZT_ID_Etablissement
        Select Case Texte_Liste(ListeZoneTexteID_Etablissements.Text, ListeZoneTexteID_Etablissements)
            ' Failing the ID list check replaces any message set by the two list checks above it.
            Case False
                B_OK_Valider_ListeZoneTexteID_Etablissements = False
                Verifier = Valider_ListeZoneTexteID_Etablissements
            Case B_OUI
                B_OK_Valider_ListeZoneTexteID_Etablissements = True
        End Select
        Dim B_OK_Valider_EtiquetteMinister As Boolean
        Dim Valider_EtiquetteMinister As String = "Identificateur minister Auto. importer par le system"
        '---------------------------------------------------------------
        '   Etiquette_Entree
        Select Case Texte_Texte(EtiquetteMinister.Text, 50)
            ' Texte_Texte is called with a number beside the text: 50 for the minister, address
            ' and name labels, and 10 for the two identifiers, the general account and the code.
            Case False
                B_OK_Valider_EtiquetteMinister = False
                Verifier = Valider_EtiquetteMinister
            Case B_OUI
                B_OK_Valider_EtiquetteMinister = True
        End Select
        Dim B_OK_Valider_EtiquetteId_Minister As Boolean
        Dim Valider_EtiquetteId_Minister As String = "Identificateur Auto. importer par le system"
        '---------------------------------------------------------------
        '   Etiquette_Entree
        Select Case Texte_Texte(EtiquetteId_Minister.Text, 10)
            Case False
                B_OK_Valider_EtiquetteId_Minister = False
                Verifier = Valider_EtiquetteId_Minister
            Case B_OUI
                B_OK_Valider_EtiquetteId_Minister = True
        End Select
        Dim B_OK_Valider_EtiquetteCompteGeneral As Boolean
        Dim Valider_EtiquetteCompteGeneral As String = "Taper le numero du compte general de l'etablissement"
        '----------------------------------------------------------------------
        '       Etiquette_Entree
        Select Case Texte_Texte(EtiquetteCompteGeneral.Text, 10)
            Case False
                B_OK_Valider_EtiquetteCompteGeneral = False
                Verifier = Valider_EtiquetteCompteGeneral
            Case B_OUI
                B_OK_Valider_EtiquetteCompteGeneral = True
        End Select
        Dim B_OK_Valider_EtiquetteAdresse As Boolean
        Dim Valider_EtiquetteAdresse As String = "Taper l'adresse etablissement"
        '----------------------------------------------------------------
        '   Etiquette_Entree
        Select Case Texte_Texte(EtiquetteAdresse.Text, 50)
            Case False
                B_OK_Valider_EtiquetteAdresse = False
                Verifier = Valider_EtiquetteAdresse
            Case B_OUI
                B_OK_Valider_EtiquetteAdresse = True
        End Select
        Dim B_OK_Valider_EtiquetteEtablissement As Boolean
        Dim Valider_EtiquetteEtablissement As String = "Taper le nom de l'etablissement"
        '-----------------------------------------------------------------
        '          Etiquette_Entree
        Select Case Texte_Texte(EtiquetteEtablissement.Text, 50)
            Case False
                B_OK_Valider_EtiquetteEtablissement = False
                Verifier = Valider_EtiquetteEtablissement
            Case B_OUI
                B_OK_Valider_EtiquetteEtablissement = True
        End Select
        Dim B_OK_Valider_EtiquetteCodification As Boolean
        Dim Valider_EtiquetteCodification As String = "Taper le code etablissement"
        '----------------------------------------------------------------
        '   Etiquette_Entree
        Select Case Texte_Texte(EtiquetteCodification.Text, 10)
            Case False
                B_OK_Valider_EtiquetteCodification = False
                Verifier = Valider_EtiquetteCodification
            Case B_OUI
                B_OK_Valider_EtiquetteCodification = True
        End Select
        Dim B_OK_Valider_EtiquetteIdentification As Boolean
        Dim Valider_EtiquetteIdentification As String = "Identificateur etablissement Auto. calcluer par le system"
        '----------------------------------------------------------------------
        Select Case Texte_Texte(EtiquetteIdentification.Text, 10)
            ' Identification is checked last, so when it fails, its message replaces any earlier
            ' one.
            Case False
                B_OK_Valider_EtiquetteIdentification = False
                Verifier = Valider_EtiquetteIdentification
            Case B_OUI
                B_OK_Valider_EtiquetteIdentification = True
        End Select
        'Verification des Textes
        B_Bon = B_OK_Valider_EtiquetteIdentification _
                And B_OK_Valider_EtiquetteCodification _
                And B_OK_Valider_EtiquetteEtablissement _
                And B_OK_Valider_EtiquetteAdresse _
                And B_OK_Valider_EtiquetteCompteGeneral _
                And B_OK_Valider_EtiquetteId_Minister _
                And B_OK_Valider_EtiquetteMinister _
                And B_OK_Valider_ListeZoneTexteID_Etablissements _
                And B_OK_Valider_ListeZoneTexteEtablissements _
                And B_OK_Valider_Gestion
        ' Every check has already run, and the flags are combined with a non-short-circuit And.
        ' Verifier therefore holds the message of the last failing check, in the order year, name
        ' list, ID list, minister, minister ID, account, address, name, code, identification. For
        ' example, with no year chosen and an empty code label, Verifier ends as "Taper le code
        ' etablissement", no list gets focus, and only that message is shown.
        If Not B_Bon Then
            '                Verification Etiquettes Obligatoires
            Select Case Verifier
                Case Valider_Gestion
                    ListeZoneTexteAnneGestion.Focus()
                Case Valider_ListeZoneTexteEtablissements
                    ListeZoneTexteEtablissements.Focus()
                Case Valider_ListeZoneTexteID_Etablissements
                    ListeZoneTexteID_Etablissements.Focus()
                Case Else
            End Select
            ' The message box appears for every failure, after any focus change, so focus moves
            ' only when the last failure is one of the three lists.
            MsgBox(Verifier)
        Else
            ' Filled from the labels: the first five fields as the user entered them, and the
            ' identification as computed by the system.
            Dim EtablissementSaisi As Etablissement
            With EtablissementSaisi
                '   Les Utilisateur Taper
                .Id_Minister = EtiquetteId_Minister.Text
                .CompteGeneral = EtiquetteCompteGeneral.Text
                .Adresse = EtiquetteAdresse.Text
                .Etablissement = EtiquetteEtablissement.Text
                .Codification = EtiquetteCodification.Text

                '   Les Systems Calculer
                .Identification = EtiquetteIdentification.Text
            End With
            ' Uses the same "Modifier" test as the colour handlers to choose between the edit
            ' branch and the add branch.
            Dim positions = InStr(EtiquetteFenetre.Text, "Modifier")
            ' Both branches send the same identification and minister ID to
            ' FenetreGestionBudgetEtablissementsPublics; only the add branch also copies the
            ' chosen year into that window.
            If positions > 0 Then
                '-----------------------------------------------------------
                '            Modification du Etablissement
                '-----------------------------------------------------------
                Selection_Un_Etablissement_Mixte(EtiquetteIdentification.Text, FenetreGestionBudgetEtablissementsPublics)
                '---------------------------------------------------------
                Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, FenetreGestionBudgetEtablissementsPublics)
                ' Once the budget window has been filled, this form disposes itself, and Exit Sub
                ' stops any further code from running on the disposed form.
                Dispose()
                Exit Sub
            Else
                '-----------------------------------------------------------
                '            Nouveau Etablissement
                '-----------------------------------------------------------
                Selection_Un_Etablissement_Mixte(EtiquetteIdentification.Text, FenetreGestionBudgetEtablissementsPublics)
                '---------------------------------------------------------
                Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, FenetreGestionBudgetEtablissementsPublics)
                ' The chosen year is copied as text into the budget window's year label; the edit
                ' branch leaves that label unchanged.
                FenetreGestionBudgetEtablissementsPublics.EtiquetteAnneGestion.Text = ListeZoneTexteAnneGestion.Text
                ' Same ending as the edit branch: dispose, then leave at once.
                Dispose()
                Exit Sub
            End If
        End If
    End Sub
    '------------------------------------------------------------------------
    '           Fermeture des deux types Modificaioan et Ajouter
    '------------------------------------------------------------------------
    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BoutonAnnuler.Click
        ' Disposing closes the window without any check, so nothing the user selected is passed
        ' on.
        Me.Dispose()
    End Sub
    '------------------------------------------------------------------------
    '           Fermeture des deux types Modificaioan et Ajouter
    '                  Avec l'appuille du Bouton System X
    '------------------------------------------------------------------------
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs however the window is closed, including the title-bar X, and releases the form.
        Me.Dispose()
    End Sub

    Private Sub FenetreSelectionnerUnEtablissement_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim SQLStrings As String
        ' Rows come sorted by ministry identifier and then by establishment name, so both lists
        ' group establishments by ministry in the same order.
        SQLStrings = "Select * From Etablissements Order By ID_Minister , Etablissement"
        Filtere_TABLEAU_Etablissements_Sur_Liste_Zone_Texte(ListeZoneTexteID_Etablissements, ListeZoneTexteEtablissements, SQLStrings)
        ' Only two years are offered: if the current year is Y, the list gets Y-1 and then Y,
        ' added as numbers on each load.
        ListeZoneTexteAnneGestion.Items.Add(Year(DateTime.Today) - 1)
        ListeZoneTexteAnneGestion.Items.Add(Year(DateTime.Today))
    End Sub

    Private Sub ListeZoneTexteEtablissements_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteEtablissements.SelectedIndexChanged
        ' The order matters. First the two lists are aligned and the identification and name
        ' labels filled. Then the establishment lookup reads EtiquetteIdentification to fill this
        ' form. The minister lookup runs last, so it reads EtiquetteId_Minister as the
        ' establishment lookup left it.
        Call Synchroniser_Listes_Zone_de_Texte_Etablissements(ListeZoneTexteID_Etablissements, ListeZoneTexteEtablissements, EtiquetteIdentification, EtiquetteEtablissement)
        Call Selection_Un_Etablissement(EtiquetteIdentification.Text, Me)
        Call Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' B_OUI again stands for True in the Select Case below.
        Const B_OUI = True
        Dim B_Bon As Boolean
        ' The dialog's title is set before anything is loaded into it; unlike the title set by
        ' Button2_Click, this one contains no "Modifier".
        FenetreAjouterModifierUnEtablissement.EtiquetteFenetre.Text = "Ajouter nouveau etablissement"
        ' A placeholder identifier is passed to the loader. The add path continues only when the
        ' loader returns False; a True result is reported as an error and stops here.
        B_Bon = Charger_Un_Etablissement_A_Modifier("xxxxxx", FenetreAjouterModifierUnEtablissement)
        If B_Bon Then
            MsgBox("Erreur inconnu")
            Exit Sub
        End If
        ' The same kind of placeholder is passed to the minister lookup for the dialog.
        Selection_Un_Minister_Mixte("xxxxxxx", FenetreAjouterModifierUnEtablissement)
        ' The minister is loaded from this window's EtiquetteId_Minister, not from the
        ' placeholder. On success, the dialog's two minister lists take MinisterCharger's
        ' identification and designation; otherwise both show ".".
        Dim B_OK_Minister As Boolean = Charger_Un_Minister(EtiquetteId_Minister.Text)
        Select Case B_OK_Minister
            Case False
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteID_Ministers.Text = "."
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteMinisters.Text = "."
            Case B_OUI
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteID_Ministers.Text = MinisterCharger.Identification
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteMinisters.Text = MinisterCharger.Designation
        End Select
        ' ShowDialog blocks until the dialog closes, after which this window's Activated handler
        ' reads the lists again.
        FenetreAjouterModifierUnEtablissement.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Const B_OUI = True
        Dim B_Bon As Boolean
        ' Edit mode: the title contains "Modifier", which is the word the dialog's save and colour
        ' logic search for in this window's own code.
        FenetreAjouterModifierUnEtablissement.EtiquetteFenetre.Text = "Modifier l'etablissement"
        ' Loads the establishment currently shown in EtiquetteIdentification into the dialog. A
        ' False result stops here and asks the user to select an establishment first.
        B_Bon = Charger_Un_Etablissement_A_Modifier(EtiquetteIdentification.Text, FenetreAjouterModifierUnEtablissement)
        If Not B_Bon Then
            MsgBox("selectionner l'etablissement a modifier")
            Exit Sub
        End If
        ' Minister handling matches Button1_Click, except that both calls use the selected
        ' establishment's minister ID.
        Selection_Un_Minister_Mixte(EtiquetteId_Minister.Text, FenetreAjouterModifierUnEtablissement)
        Dim B_OK_Minister As Boolean = Charger_Un_Minister(EtiquetteId_Minister.Text)
        Select Case B_OK_Minister
            Case False
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteID_Ministers.Text = "."
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteMinisters.Text = "."
            Case B_OUI
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteID_Ministers.Text = MinisterCharger.Identification
                FenetreAjouterModifierUnEtablissement.ListeZoneTexteMinisters.Text = MinisterCharger.Designation
        End Select
        ' Also modal; when the dialog closes, Activated reloads the lists so that saved edits
        ' appear.
        FenetreAjouterModifierUnEtablissement.ShowDialog()
    End Sub
    Private Sub ListeZoneTexteAnneGestion_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteAnneGestion.GotFocus
        ' The hint shown here is the same text as the year check's failure message.
        Affichage_Avec_Curseur(ListeZoneTexteAnneGestion, EtiquetteListeZoneTexteAnneGestion, "selectionner un gestion", EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteAnneGestion_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteAnneGestion.LostFocus
        ' Restores the year list's normal display when it loses focus.
        Affichage_Sons_Curseur(ListeZoneTexteAnneGestion, EtiquetteListeZoneTexteAnneGestion, EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteAnneGestion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteAnneGestion.KeyPress
        ' For the year list, characters other than backspace go through Caractaire_Numero instead
        ' of the upper-case conversion.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        Else
            e.KeyChar = Caractaire_Numero(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Empty handler; releasing a key in the year list does nothing.
    ''' </summary>
    Private Sub ListeZoneTexteAnneGestion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteAnneGestion.KeyUp
    End Sub

    Private Sub ListeZoneTexteAnneGestion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteAnneGestion.KeyDown
        ' Sits between the name list and the validate button in the focus chain.
        Deplacer_Curseur(ListeZoneTexteEtablissements, BoutonValider, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Empty handler; the chosen year is only read from the list's text when the validate button is
    ''' clicked.
    ''' </summary>
    Private Sub ListeZoneTexteAnneGestion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListeZoneTexteAnneGestion.SelectedIndexChanged

    End Sub

    Private Sub FenetreSelectionnerUnEtablissement_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Runs the same query as Load on every activation, including the first activation after
        ' Load and each return from the add/edit dialog, so the lists reflect changes saved there.
        Dim SQLStrings As String
        SQLStrings = "Select * From Etablissements Order By ID_Minister , Etablissement"
        Filtere_TABLEAU_Etablissements_Sur_Liste_Zone_Texte(ListeZoneTexteID_Etablissements, ListeZoneTexteEtablissements, SQLStrings)

    End Sub
End Class
