''' <summary>
''' Add-or-modify window for one budget record, holding a management year, a global CP amount and a
''' revenue amount, plus two identifier labels that are filled outside this class. Focus handlers
''' show each field's prompt in the shared EtiquetteExplication label, and KeyDown handlers chain
''' the cursor from year to CP amount to revenue to the save button. KeyPress handlers filter what
''' may be typed into each box. Whether the title label EtiquetteFenetre contains "Modifier" decides
''' both the label colours and whether saving calls Modifier_Un_Budget or Ajouter_Un_Budget.
''' </summary>
Public Class FenetreAjouterModifierUnBudget

    ''' <summary>
    ''' The three text boxes share one pattern: on focus each hands its box, its own label, a prompt
    ''' and EtiquetteExplication to Modules_Substanse_Commune, and on losing focus it passes the
    ''' same controls back without a prompt.
    ''' </summary>
    Private Sub ZoneTexteAnneeGestion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteAnneeGestion.GotFocus
        Modules_Substanse_Commune.Affichage_Avec_Curseur(ZoneTexteAnneeGestion, EtiquetteZoneTexteAnneeGestion, "Taper la gestion (Annee d'exercice)", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteAnneeGestion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteAnneeGestion.LostFocus
        Modules_Substanse_Commune.Affichage_Sons_Curseur(ZoneTexteAnneeGestion, EtiquetteZoneTexteAnneeGestion, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' The year box comes first in the key chain, so its KeyDown passes the form itself with the
    ''' next box (ZoneTexteMontantGlobalDepense) instead of a previous field.
    ''' </summary>
    Private Sub ZoneTexteAnneeGestion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteAnneeGestion.KeyDown
        Modules_Substanse_Commune.Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteMontantGlobalDepense, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Backspace (Asc value 8, equal to Keys.Back) is left as typed so the user can delete; any
    ''' other character is replaced by whatever Caractaire_Numero returns.
    ''' </summary>
    Private Sub ZoneTexteAnneeGestion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteAnneeGestion.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then

        Else
            e.KeyChar = Modules_Substanse_Commune.Caractaire_Numero(e.KeyChar)
        End If
    End Sub

    Private Sub ZoneTexteAnneeGestion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteAnneeGestion.KeyUp

    End Sub

    Private Sub ZoneTexteMontantGlobalDepense_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantGlobalDepense.GotFocus
        Modules_Substanse_Commune.Affichage_Avec_Curseur(ZoneTexteMontantGlobalDepense, EtiquetteZoneTexteMontantGlobalDepense, "Taper le montant global CP", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontantGlobalDepense_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantGlobalDepense.LostFocus
        Modules_Substanse_Commune.Affichage_Sons_Curseur(ZoneTexteMontantGlobalDepense, EtiquetteZoneTexteMontantGlobalDepense, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Each middle box passes the fields before and after it, which gives the key order year, CP
    ''' amount, revenue, Enregistrer.
    ''' </summary>
    Private Sub ZoneTexteMontantGlobalDepense_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantGlobalDepense.KeyDown
        Modules_Substanse_Commune.Deplacer_Curseur(ZoneTexteAnneeGestion, ZoneTexteMontantGlobalRecette, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The amount boxes keep the same Backspace exception as the year box but run other characters
    ''' through Caractaire_Chifre instead of Caractaire_Numero.
    ''' </summary>
    Private Sub ZoneTexteMontantGlobalDepense_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontantGlobalDepense.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then

        Else
            e.KeyChar = Modules_Substanse_Commune.Caractaire_Chifre(e.KeyChar)
        End If
    End Sub

    Private Sub ZoneTexteMontantGlobalDepense_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantGlobalDepense.KeyUp

    End Sub

    Private Sub ZoneTexteMontantGlobalRecette_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantGlobalRecette.GotFocus
        Modules_Substanse_Commune.Affichage_Avec_Curseur(ZoneTexteMontantGlobalRecette, EtiquetteZoneTexteMontantGlobalRecette, "Taper le montant des recettes", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontantGlobalRecette_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantGlobalRecette.LostFocus
        Modules_Substanse_Commune.Affichage_Sons_Curseur(ZoneTexteMontantGlobalRecette, EtiquetteZoneTexteMontantGlobalRecette, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontantGlobalRecette_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantGlobalRecette.KeyDown
        Modules_Substanse_Commune.Deplacer_Curseur(ZoneTexteMontantGlobalDepense, BoutonEnregistrer, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontantGlobalRecette_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontantGlobalRecette.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then

        Else
            e.KeyChar = Modules_Substanse_Commune.Caractaire_Chifre(e.KeyChar)
        End If
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Modules_Substanse_Commune.Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub

    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Modules_Substanse_Commune.Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' The button has only a backward step, to the revenue box, passed to Deplacer_Curseur_Echap.
    ''' </summary>
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        Modules_Substanse_Commune.Deplacer_Curseur_Echap(ZoneTexteMontantGlobalRecette, e.KeyCode)
    End Sub

    Private Sub ZoneTexteMontantGlobalRecette_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantGlobalRecette.KeyUp

    End Sub

    ''' <summary>
    ''' Three labels share this handler, and any change to their text repaints the identification,
    ''' explanation and title labels. InStr returns the 1-based position of "Modifier" in the title,
    ''' or 0 when it is absent. CompareMethod.Binary makes the test case-sensitive, so "Modifier un
    ''' budget" gives yellow while "modifier" or an add title gives GreenYellow.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged, EtiquetteMontantGlobalDepense.TextChanged, EtiquetteMontantGlobalRecette.TextChanged
        Dim Indice As Integer

        Indice = InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)

        If Indice > 0 Then
            Me.EtiquetteIdentification.BackColor = Color.Yellow
            Me.EtiquetteExplication.BackColor = Color.Yellow
            Me.EtiquetteFenetre.BackColor = Color.Yellow
        Else
            Me.EtiquetteIdentification.BackColor = Color.GreenYellow
            Me.EtiquetteExplication.BackColor = Color.GreenYellow
            Me.EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' This uses the same colouring rule as the handler above, but it repaints
    ''' EtiquetteID_Etablissement instead of EtiquetteIdentification.
    ''' </summary>
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged
        Dim Indice As Integer

        Indice = InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary)

        If Indice > 0 Then
            Me.EtiquetteID_Etablissement.BackColor = Color.Yellow
            Me.EtiquetteExplication.BackColor = Color.Yellow
            Me.EtiquetteFenetre.BackColor = Color.Yellow
        Else
            Me.EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            Me.EtiquetteExplication.BackColor = Color.GreenYellow
            Me.EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Five checks run in order: revenue, CP amount, year, establishment ID, then identification.
    ''' Each sets its own flag and, on failure, overwrites Message, so the last failing check
    ''' decides both the message shown and where focus goes.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        Dim Juste As Boolean = True, Fenetre_juste As Boolean, Message As String = ""

        Dim GestionMontantDepenseACP, GestionMontantDepenseRecette As Boolean
        Dim GestionMontantDepense, GestionMontantRecette As Boolean
        Dim TexteMontantDepense As String = "Taper le montant des recettes"
        ' Minimum and maximum are both the box's own parsed value, so the range given to
        ' Texte_Chifre is that single number. Val reads leading digits and yields 0 for text with
        ' none.
        Dim MinimumMontantDepense As Double = Val(ZoneTexteMontantGlobalRecette.Text)
        Dim MaximumMontantDepense As Double = Val(ZoneTexteMontantGlobalRecette.Text)
        Dim GestionMotantCP, GestionMontantRecettes, GestionMontantCP As Boolean
        Dim TexteMontantGestionDepense, TexteMontantRecette As String
        Dim MinimumMontantGestionDepense, MaximumMontantGestionDepense As Double
        Dim GestionAnneeGestion As Boolean
        Dim TexteAnneeGestion As String
        Dim GestionID_Etablissement As Boolean
        Dim TexteID_Etablissement As String
        Dim GestionIdentification As Boolean
        Dim TexteIdentification As String

        GestionMontantDepenseACP = Texte_Chifre(ZoneTexteMontantGlobalRecette.Text, MinimumMontantDepense, MaximumMontantDepense, True, True).Juste
        ' Juste is True throughout this method, so "= Not Juste" tests for False.
        If GestionMontantDepenseACP = Not Juste Then
            GestionMontantDepense = Not Juste
            Message = TexteMontantDepense
        Else
            If GestionMontantDepenseACP = Juste Then
                GestionMontantDepense = Juste
            End If
        End If

        TexteMontantGestionDepense = "Taper le montant global CP"
        MinimumMontantGestionDepense = Val(ZoneTexteMontantGlobalDepense.Text)
        MaximumMontantGestionDepense = Val(ZoneTexteMontantGlobalDepense.Text)
        ' Despite its name, GestionMontantRecette holds the result for the CP amount box, and its
        ' outcome is copied into GestionMontantDepenseRecette.
        GestionMontantRecette = Texte_Chifre(ZoneTexteMontantGlobalDepense.Text, MinimumMontantGestionDepense, MaximumMontantGestionDepense, True, True).Juste
        If GestionMontantRecette = Not Juste Then
            GestionMontantDepenseRecette = Not Juste
            Message = TexteMontantGestionDepense
        Else
            If GestionMontantRecette = Juste Then
                GestionMontantDepenseRecette = Juste
            End If
        End If

        TexteAnneeGestion = "Taper la gestion (Annee d'exercice)"
        ' The year is checked by Texte_Numero alone, with no range, and its result lands in
        ' GestionMotantCP.
        GestionAnneeGestion = Texte_Numero(ZoneTexteAnneeGestion.Text)
        If GestionAnneeGestion = Not Juste Then
            GestionMotantCP = Not Juste
            Message = TexteAnneeGestion
        Else
            If GestionAnneeGestion = Juste Then
                GestionMotantCP = Juste
            End If
        End If

        TexteID_Etablissement = "Identificateur etablissement Auto. importer par system"
        ' Both label checks pass 10 as the second argument of Texte_Texte. The user does not type
        ' into these labels.
        GestionID_Etablissement = Texte_Texte(EtiquetteID_Etablissement.Text, 10)
        If GestionID_Etablissement = Not Juste Then
            GestionMontantRecettes = Not Juste
            Message = TexteID_Etablissement
        Else
            If GestionID_Etablissement = Juste Then
                GestionMontantRecettes = Juste
            End If
        End If


        TexteIdentification = "Identificateur Auto. claculer par system"
        GestionIdentification = Texte_Texte(EtiquetteIdentification.Text, 10)
        If GestionIdentification = Not Juste Then
            GestionMontantCP = Not Juste
            Message = TexteIdentification
        Else
            If GestionIdentification = Juste Then
                GestionMontantCP = Juste
            End If
        End If


        ' All five flags must be True before anything is saved. For example, if revenue and year
        ' both fail, Message ends as the year text, so focus goes to ZoneTexteAnneeGestion and
        ' that text is shown.
        Fenetre_juste = GestionMontantCP And GestionMontantRecettes And GestionMotantCP And GestionMontantDepenseRecette And GestionMontantDepense
        If Not Fenetre_juste Then

            ' Only the three typed fields have a focus target. An ID or identification failure
            ' only shows the message box.
            Select Case Message
                Case TexteMontantDepense
                    ZoneTexteMontantGlobalRecette.Focus()
                Case TexteMontantGestionDepense
                    ZoneTexteMontantGlobalDepense.Focus()
                Case TexteAnneeGestion
                    ZoneTexteAnneeGestion.Focus()
                Case Else

            End Select
            MsgBox(Message)
        Else
            Dim Budget_Ajouter_Modifier As Budget

            ' Each stored amount is the box value minus the value shown in the matching label:
            ' typing 5000 with a label of 3000 stores 2000, and an empty label counts as 0 through
            ' Val. CDbl throws on non-numeric text where Val would not, so this line depends on
            ' the checks above having passed.
            Budget_Ajouter_Modifier.MontantGlobalRecette = CDbl(ZoneTexteMontantGlobalRecette.Text) - Val(EtiquetteMontantGlobalRecette.Text)
            Budget_Ajouter_Modifier.MontantGlobalDepense = CDbl(ZoneTexteMontantGlobalDepense.Text) - Val(EtiquetteMontantGlobalDepense.Text)
            ' The year and both identifiers are copied as text exactly as they appear in their
            ' controls.
            Budget_Ajouter_Modifier.AnneeGestion = ZoneTexteAnneeGestion.Text
            Budget_Ajouter_Modifier.ID_Etablissement = EtiquetteID_Etablissement.Text
            Budget_Ajouter_Modifier.Identification = EtiquetteIdentification.Text
            ' The same title test as in the colouring handlers chooses modify or add, and in both
            ' cases the form is disposed right after the call.
            If InStr(EtiquetteFenetre.Text, "Modifier", CompareMethod.Binary) > 0 Then
                Modifier_Un_Budget(Budget_Ajouter_Modifier)
                Me.Dispose()
            Else
                Ajouter_Un_Budget(Budget_Ajouter_Modifier)
                Me.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancelling disposes the form without saving anything, so whatever was typed is discarded.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closing the window by any route also disposes the form, in line with BoutonAnnuler and a
    ''' successful save.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
