''' <summary>
''' Lets the user add or change one line of a budget mondat by picking a budget article, typing an
''' amount and saving it. The article can be picked from two linked lists, one of identifiers and
''' one of codifications; picking one fills the article labels with the article's budget, its
''' expenses and what is left. Every label handler checks whether EtiquetteFenetre contains
''' "Modifier", and so does the save: that one test sets the colours (Yellow to modify, GreenYellow
''' to add) and chooses the save routine. Some labels feed others: setting the mondat date fills the
''' management year, and setting the Sizer amount recomputes the remaining amount. The caller must
''' fill EtiquetteID_Minister before the form loads, and fill the brut amount before the Sizer
''' amount and the date before any article is picked, because those steps read the earlier values.
''' </summary>
Public Class FenetreAjouterModifierUnDetailMondatBudgetaire

    ''' <summary>
    ''' Hands the article list, its caption label, a prompt and the shared EtiquetteExplication
    ''' label to Affichage_Avec_Curseur; the prompt text is the same string as Article_Accepter in
    ''' BoutonEnregistrer_Click, so change both together.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteArticles, EtiquetteListeZoneTexteArticlesBudgetaires, "Selectionner un article budgetaire", EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Counterpart of the GotFocus handler, giving the same control and labels to
    ''' Affichage_Sons_Curseur.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteArticles, EtiquetteListeZoneTexteArticlesBudgetaires, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' Unlike the other fields, this one passes the form itself with ZoneTexteMontant as the next
    ''' control, through Deplacer_Curseur_Fermer_Fenetre; it is the first stop in the keyboard order
    ''' article list, amount, save button.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteArticles.KeyDown
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteMontant, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Backspace (character code 8, Keys.Back) is left alone so deletion still works; every other
    ''' typed character is replaced by whatever Majuscule_Caractaire returns before the list box
    ''' receives it.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteArticles.KeyPress
        If Asc(e.KeyChar) = Windows.Forms.Keys.Back Then
            'Accepter supressioin
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub ListeZoneTexteArticlesBudgetaires_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteArticles.KeyUp

    End Sub
    ' '''''' liste zone texte id 

    Private Sub ListeZoneTexteID_ArticlesBudgetaires_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Articles.GotFocus
        ' The prompt matches Id_Article_Accepter in the save handler, which uses that string to
        ' decide which control gets focus after a failed check.
        Affichage_Avec_Curseur(ListeZoneTexteID_Articles, EtiquetteListeZoneTexteID_ArticlesBudgetaires, "Selectionner un identificateur article budgetaire", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteID_ArticlesBudgetaires_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Articles.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_Articles, EtiquetteListeZoneTexteID_ArticlesBudgetaires, EtiquetteExplication)
    End Sub

    ''' <summary>
    ''' The identifier list passes the article list and the amount field to Deplacer_Curseur as the
    ''' controls on either side of it.
    ''' </summary>
    Private Sub ListeZoneTexteID_ArticlesBudgetaires_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Articles.KeyDown
        Deplacer_Curseur(ListeZoneTexteArticles, ZoneTexteMontant, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Same keystroke rule as the article list: Backspace passes as typed, anything else goes
    ''' through Majuscule_Caractaire.
    ''' </summary>
    Private Sub ListeZoneTexteID_ArticlesBudgetaires_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Articles.KeyPress
        If Asc(e.KeyChar) = Windows.Forms.Keys.Back Then
            'Accepter supressioin
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub ListeZoneTexteID_ArticlesBudgetaires_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Articles.KeyUp

    End Sub
    Private Sub ZoneTexteMontant_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.GotFocus
        ' The prompt equals Montant_Article_Accepter in the save handler; if the two drift apart,
        ' a failed amount check no longer moves focus back here.
        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "Taper le montant article", EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)
    End Sub

    Private Sub ZoneTexteMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        ' The amount field sits between the article list and the save button in keyboard order.
        Deplacer_Curseur(ListeZoneTexteArticles, BoutonEnregistrer, e.KeyCode)
    End Sub
    ''' <summary>
    ''' The amount field follows the same keystroke rule as the two lists, so every character typed
    ''' here also passes through Majuscule_Caractaire.
    ''' </summary>
    Private Sub ZoneTexteMontant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        If Asc(e.KeyChar) = Windows.Forms.Keys.Back Then
            'Accepter supressioin
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The button has no caption label, so it uses the button variants of the display helpers,
        ' with only the prompt and the explanation label.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' Only the amount field is given, as the control to go back to from the button.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)
    End Sub
    Private Sub ZoneTexteMontant_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyUp

    End Sub

    ''' <summary>
    ''' Mode colouring: if EtiquetteFenetre contains "Modifier", the labels turn Yellow (modify),
    ''' otherwise GreenYellow (add); a change to the identification recolours the widest set of
    ''' labels, including type, article and codification.
    ''' </summary>
    Private Sub EtiquetteIdentificateur_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged

        Dim Resultat As Integer

        ' InStr gives the 1-based position of "Modifier", or 0 when it is absent, so any value
        ' above 0 means modify mode.
        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

            EtiquetteType.BackColor = Color.Yellow
            EtiquetteDepensesArticle.BackColor = Color.Yellow
            EtiquetteBudgetResteArticle.BackColor = Color.Yellow
            EtiquetteMontantBudgetArticle.BackColor = Color.Yellow
            EtiquetteArticle.BackColor = Color.Yellow
            EtiquetteCodification.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

            EtiquetteType.BackColor = Color.GreenYellow
            EtiquetteDepensesArticle.BackColor = Color.GreenYellow
            EtiquetteBudgetResteArticle.BackColor = Color.GreenYellow
            EtiquetteMontantBudgetArticle.BackColor = Color.GreenYellow
            EtiquetteArticle.BackColor = Color.GreenYellow
            EtiquetteCodification.BackColor = Color.GreenYellow
        End If

    End Sub

    ''' <summary>
    ''' Recolours the article identifier label and the two shared labels using the same "Modifier"
    ''' test; it fires each time the article list synchronisation rewrites EtiquetteID_Article.
    ''' </summary>
    Private Sub EtiquetteID_ArticleBudgetaire_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Article.TextChanged

        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteID_Article.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Article.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the mondat identifier label.
    ''' </summary>
    Private Sub EtiquetteID_Mondat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Mondat.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteID_Mondat.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Mondat.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring for the codification label.
    ''' </summary>
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodification.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three labels (budget, expenses, remaining), so a change to any of them
    ''' recolours EtiquetteMontantBudgetArticle together with the explanation and window labels.
    ''' </summary>
    Private Sub EtiquetteMontantBudgetArticleBudgetaire_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantBudgetArticle.TextChanged, EtiquetteDepensesArticle.TextChanged, EtiquetteBudgetResteArticle.TextChanged

        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteMontantBudgetArticle.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantBudgetArticle.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    Private Sub EtiquetteArticleBudgetaire_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteArticle.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteArticle.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteArticle.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>
    ''' Handles both the establishment identifier and the management year, so writing
    ''' EtiquetteAnneGestion from the date handler also runs this recolouring.
    ''' </summary>
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged, EtiquetteAnneGestion.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Same mode colouring for the mondat number label.
    ''' </summary>
    Private Sub EtiquetteNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteNumero.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteNumero.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteNumero.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Besides colouring, this handler colours and fills the management year, which later code
    ''' reads with CInt.
    ''' </summary>
    Private Sub EtiquetteDateMondat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteDateMondat.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteDateMondat.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

            EtiquetteAnneGestion.BackColor = Color.Yellow
        Else
            EtiquetteDateMondat.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

            EtiquetteAnneGestion.BackColor = Color.GreenYellow
        End If

        ' CDate raises an exception when the label text is not a date, so the caller must write a
        ' valid date here; writing the year then fires the year handler. A date in year Y gives
        ' "Y", which the article selection later converts with CInt.
        EtiquetteAnneGestion.Text = Year(CDate(EtiquetteDateMondat.Text))
    End Sub
    ''' <summary>
    ''' Same mode colouring for the brut amount; it computes nothing, so the brut amount must
    ''' already be in place before the Sizer amount is written.
    ''' </summary>
    Private Sub EtiquetteMontantBrut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantBrut.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteMontantBrut.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantBrut.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Colours the Sizer label, then derives the remaining amount from brut minus Sizer.
    ''' </summary>
    Private Sub EtiquetteMontantSizer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantSizer.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteMontantSizer.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantSizer.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
        ' Example: brut "1000" and Sizer "400" give Chaine_Montant(600) in EtiquetteMontantReste,
        ' which also fires its colour handler. CDbl raises an exception if either label is empty
        ' or not numeric.
        EtiquetteMontantReste.Text = Chaine_Montant(CDbl(EtiquetteMontantBrut.Text) - CDbl(EtiquetteMontantSizer.Text))
    End Sub
    ''' <summary>
    ''' Same mode colouring for the remaining amount, whether it was set by the Sizer handler or
    ''' lowered after an add.
    ''' </summary>
    Private Sub EtiquetteMontantReste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantReste.TextChanged
        Dim Resultat As Integer

        Resultat = InStr(EtiquetteFenetre.Text, "Modifier")
        If Resultat > 0 Then
            EtiquetteMontantReste.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontantReste.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Runs fifteen checks in a fixed order. Each check sets its own _Valide flag and, when it
    ''' fails, overwrites Message_Erreur, so the message shown comes from the last failing check.
    ''' Only when all flags hold is the record saved.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        ' Vrai is only compared against Reponse_Juste; since a Boolean that is not False is True,
        ' each ElseIf branch runs exactly when its If fails.
        Dim Vrai As Boolean = True
        Dim Resultat As Boolean
        Dim Message_Erreur As String = ""

        Dim Montant_Article_Accepter, Id_Article_Accepter, Article_Accepter, Montant_Reste_Auto_calculer_Accepter, Montant_Sizer_Auto_Calculer_Accepter, Montant_Brut_Accepter, Date_Mondat_Accepter, Numero_Mondat_Accepter, Identifiant_Etablissement_Accepter, Article_Selection_Accepter, Montant_Budget_Article_Accepter, Codification_Article_Accepter, Identifiant_Mondat_Accepter, Identifiant_Article_Mondat_accepter, Identification_Auto_Calculer_Accepter As String
        Dim Montant_Article_Valide, Id_Article_Valide, Article_Valide, Montant_Reste_Valide, Montant_Sizer_Valide, Montant_Brut_Valide, Date_Mondat_Valide, Numero_Mondat_Valide, Identifiant_Etablissement_Valide, Article_Selection_Valide, Montant_Budget_Article_Valide, Codification_Article_Valide, Identifiant_Mondat_Valide, Identifiant_Article_Mondat_Valide, Identification_Valide As Boolean
        Dim Reponse_Juste As Boolean
        Dim Date_Maximum, Date_Minimum As Date
        ' Passed as the second numeric argument to the amount check; the other amount checks pass
        ' the field's own value there instead.
        Const Minimum_Double_Montant As Double = 0.01


        'controle du champ montant article
        Montant_Article_Accepter = "Taper le montant article"

        ' The typed amount is checked with the remaining mondat amount as the first numeric
        ' argument and 0.01 as the second. Val reads the leading number in the label and gives 0
        ' when there is none.
        Reponse_Juste = Texte_Chifre(ZoneTexteMontant.Text, Val(EtiquetteMontantReste.Text), Minimum_Double_Montant, True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Montant_Article_Valide = False
            ' Message_Erreur keeps the exact prompt string, which the Select Case further down
            ' matches to pick the control to focus.
            Message_Erreur = Montant_Article_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Montant_Article_Valide = True
        End If

        'controle du champ de choix du identifiant de article budgetaire
        Id_Article_Accepter = "Selectionner un identificateur article budgetaire"

        ' Texte_Liste receives both the typed text and the list it belongs to, for the identifier
        ' list here and the article list next.
        Reponse_Juste = Texte_Liste(ListeZoneTexteID_Articles.Text, ListeZoneTexteID_Articles)

        If Reponse_Juste = False Then  'Champ incorrect
            Id_Article_Valide = False
            Message_Erreur = Id_Article_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Id_Article_Valide = True
        End If

        'controle du champ du article budgetaire choisi
        Article_Accepter = "Selectionner un article budgetaire"

        Reponse_Juste = Texte_Liste(ListeZoneTexteArticles.Text, ListeZoneTexteArticles)

        If Reponse_Juste = False Then  'Champ incorrect
            Article_Valide = False
            Message_Erreur = Article_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Article_Valide = True
        End If

        'controle du champ du montant mondat
        Montant_Reste_Auto_calculer_Accepter = "Montant reste auto. calculer"

        ' The label filled by program is checked with its own Val value given as both numeric
        ' arguments; the Sizer, brut and article budget labels follow the same pattern.
        Reponse_Juste = Texte_Chifre(EtiquetteMontantReste.Text, Val(EtiquetteMontantReste.Text), Val(EtiquetteMontantReste.Text), True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Montant_Reste_Valide = False
            Message_Erreur = Montant_Reste_Auto_calculer_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Montant_Reste_Valide = True
        End If

        'controle du champ du montant sizer
        Montant_Sizer_Auto_Calculer_Accepter = "Montant sizer auto. calculer"

        Reponse_Juste = Texte_Chifre(EtiquetteMontantSizer.Text, Val(EtiquetteMontantSizer.Text), Val(EtiquetteMontantSizer.Text), True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Montant_Sizer_Valide = False
            Message_Erreur = Montant_Sizer_Auto_Calculer_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Montant_Sizer_Valide = True
        End If

        'controle du champ du montant brut
        Montant_Brut_Accepter = "taper le montant brut"

        Reponse_Juste = Texte_Chifre(EtiquetteMontantBrut.Text, Val(EtiquetteMontantBrut.Text), Val(EtiquetteMontantBrut.Text), True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Montant_Brut_Valide = False
            Message_Erreur = Montant_Brut_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Montant_Brut_Valide = True
        End If

        'controle du champ de la date du mondat
        Date_Mondat_Accepter = "taper la date du mondat"

        ' The accepted window is 90 days either side of today: for today D, dates from D−90 to
        ' D+90 are passed as maximum and minimum.
        Date_Maximum = DateAdd(DateInterval.Day, 90, Date.Today)
        Date_Minimum = DateAdd(DateInterval.Day, -90, Date.Today)

        ' Texte_date is called twice with the same arguments, once here for its Message, which is
        ' appended to the prompt, and once below for Juste, so both results come from the same
        ' inputs.
        Date_Mondat_Accepter = Date_Mondat_Accepter & Texte_date(EtiquetteDateMondat.Text, Date_Maximum, Date_Minimum, True, True).Message

        Reponse_Juste = Texte_date(EtiquetteDateMondat.Text, Date_Maximum, Date_Minimum, True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Date_Mondat_Valide = False
            Message_Erreur = Date_Mondat_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Date_Mondat_Valide = True
        End If


        'controle de champ du numero mondat
        Numero_Mondat_Accepter = "taper numero de mondat"

        ' The mondat number label is checked with Texte_Numero, which gives its result directly as
        ' a Boolean.
        Reponse_Juste = Texte_Numero(EtiquetteNumero.Text)

        If Reponse_Juste = False Then  'Champ incorrect
            Numero_Mondat_Valide = False
            Message_Erreur = Numero_Mondat_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Numero_Mondat_Valide = True
        End If


        'controle du champ de l'identifiant etablissement
        Identifiant_Etablissement_Accepter = "Identificateur etablissement auto. importer par le system"

        ' Identifier labels are checked with Texte_Texte and 10 as the second argument; only the
        ' article label below uses 50.
        Reponse_Juste = Texte_Texte(EtiquetteID_Etablissement.Text, 10)

        If Reponse_Juste = False Then  'Champ incorrect
            Identifiant_Etablissement_Valide = False
            Message_Erreur = Identifiant_Etablissement_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Identifiant_Etablissement_Valide = True
        End If

        'controle du champ de selection de article budgetaire
        Article_Selection_Accepter = "Selection un article budgetaire"

        ' The article label filled by the synchronisation is checked separately from the article
        ' list checked above.
        Reponse_Juste = Texte_Texte(EtiquetteArticle.Text, 50)

        If Reponse_Juste = False Then  'Champ incorrect
            Article_Selection_Valide = False
            Message_Erreur = Article_Selection_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Article_Selection_Valide = True
        End If


        'controle du champ du budget article selectionner
        Montant_Budget_Article_Accepter = "Budget article selectionner auto. importre"

        Reponse_Juste = Texte_Chifre(EtiquetteMontantBudgetArticle.Text, Val(EtiquetteMontantBudgetArticle.Text), Val(EtiquetteMontantBudgetArticle.Text), True, True).Juste

        If Reponse_Juste = False Then  'Champ incorrect
            Montant_Budget_Article_Valide = False
            Message_Erreur = Montant_Budget_Article_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Montant_Budget_Article_Valide = True
        End If

        'controle du champ de la codification article
        Codification_Article_Accepter = "taper le code de article"

        Reponse_Juste = Texte_Texte(EtiquetteCodification.Text, 10)

        If Reponse_Juste = False Then  'Champ incorrect
            Codification_Article_Valide = False
            Message_Erreur = Codification_Article_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Codification_Article_Valide = True
        End If

        'controle du champ de l'identifiant du detaail mondat
        Identifiant_Mondat_Accepter = "Identificateur mondat detail mondat auto. importer"

        Reponse_Juste = Texte_Texte(EtiquetteID_Mondat.Text, 10)

        If Reponse_Juste = False Then  'Champ incorrect
            Identifiant_Mondat_Valide = False
            Message_Erreur = Identifiant_Mondat_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Identifiant_Mondat_Valide = True
        End If

        'controle du champ de l'identifiant de l'article du detail mondat
        Identifiant_Article_Mondat_accepter = "Identificateur article detail mondat auto. importer"

        Reponse_Juste = Texte_Texte(EtiquetteID_Article.Text, 10)

        If Reponse_Juste = False Then  'Champ incorrect
            Identifiant_Article_Mondat_Valide = False
            Message_Erreur = Identifiant_Article_Mondat_accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Identifiant_Article_Mondat_Valide = True
        End If

        'controle de l'identifiant du detail mondat
        Identification_Auto_Calculer_Accepter = "Identificateur detail mondat auto. calculer"

        ' The identification label is the last check, so when it fails its message replaces any
        ' earlier one.
        Reponse_Juste = Texte_Texte(EtiquetteIdentification.Text, 10)

        If Reponse_Juste = False Then  'Champ incorrect
            Identification_Valide = False
            Message_Erreur = Identification_Auto_Calculer_Accepter

        ElseIf Reponse_Juste = Vrai Then 'Champ correct
            Identification_Valide = True
        End If


        ' VB And on Booleans evaluates every flag; Resultat is True only if all fifteen checks
        ' passed.
        Resultat = Identification_Valide And Identifiant_Article_Mondat_Valide And Identifiant_Mondat_Valide And Codification_Article_Valide And Montant_Budget_Article_Valide And Article_Selection_Valide And Article_Valide And Id_Article_Valide And Montant_Article_Valide And Identifiant_Etablissement_Valide And Numero_Mondat_Valide And Date_Mondat_Valide And Montant_Brut_Valide And Montant_Sizer_Valide And Montant_Reste_Valide

        If Resultat = False Then
            ' Example: if both the amount and the identification fail, Message_Erreur holds the
            ' identification text, no Case matches, and nothing gets focus. Only the three
            ' editable controls have a Case; the other fields are labels.
            Select Case Message_Erreur
                Case Montant_Article_Accepter
                    ZoneTexteMontant.Focus()
                Case Id_Article_Accepter
                    ListeZoneTexteID_Articles.Focus()
                Case Article_Accepter
                    ListeZoneTexteArticles.Focus()
                Case Else
            End Select

            MsgBox(Message_Erreur)
        Else

            ' Only six fields are filled from the form: amount, establishment, year, mondat,
            ' article and identification.
            Dim DetailMondatBudgetaire As DetailMondatBudgetaire

            ' The amount is taken as typed in ZoneTexteMontant, and the field type decides how the
            ' text is converted.
            DetailMondatBudgetaire.Montant = ZoneTexteMontant.Text
            DetailMondatBudgetaire.ID_Etablissement = EtiquetteID_Etablissement.Text
            DetailMondatBudgetaire.AnneGestion = EtiquetteAnneGestion.Text
            DetailMondatBudgetaire.ID_Mondat = EtiquetteID_Mondat.Text
            DetailMondatBudgetaire.ID_Article = EtiquetteID_Article.Text
            DetailMondatBudgetaire.Identification = EtiquetteIdentification.Text

            ' The same "Modifier" test as the colour handlers; in modify mode the record is saved
            ' and the form is closed without comparing it to the remaining amount.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then  'ont modifie une article budgetaire
                Modifier_Un_Detail_Mondat_Budgetaire(DetailMondatBudgetaire)
                Me.Dispose()

            Else  'ont ajoute article budgetaire

                ' Only the add path checks this: with 500 remaining and 600 typed, the message is
                ' shown and focus goes back to the amount field.
                If Val(EtiquetteMontantReste.Text) < Val(ZoneTexteMontant.Text) Then
                    MsgBox("Montant article superieur au montant mondat disponible")
                    ZoneTexteMontant.Focus()

                Else

                    ' The remaining amount is lowered only after the add routine has been called.
                    Ajouter_Un_Detail_Mondat_Budgetaire(DetailMondatBudgetaire)

                    'Montant reste mis a jour dans la fenetre
                    EtiquetteMontantReste.Text = Chaine_Montant(CDbl(EtiquetteMontantReste.Text) - CDbl(ZoneTexteMontant.Text))
                    ' Example: 500 remaining minus 200 added leaves 300, so the amount and the
                    ' article budget labels are cleared and focus goes back to the article list
                    ' for another line; 500 minus 500 leaves 0 and the form closes.
                    If Val(EtiquetteMontantReste.Text) > 0 Then 'si il reste encore un montant dans le mondat
                        ZoneTexteMontant.Text = ""
                        EtiquetteBudgetResteArticle.Text = ""
                        EtiquetteMontantBudgetArticle.Text = ""

                        ' Clearing EtiquetteBudgetResteArticle and EtiquetteMontantBudgetArticle
                        ' fires their shared colour handler before the next article is picked.
                        ListeZoneTexteArticles.Focus()
                    Else

                        Me.Dispose()

                    End If
                End If
            End If

        End If

    End Sub

    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancelling disposes of the form without saving; any lines already added stay saved.
        Me.Dispose()
    End Sub

    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window by any other means also disposes of the form.
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Order matters: the synchronisation writes EtiquetteID_Article first, and each later step
    ''' reads that label. The article budget and expense totals are then fetched and converted with
    ''' Chaine_Montant, and the article's remainder is budget minus expenses, e.g. 10000 − 2500 =
    ''' 7500. The two lookups take their arguments in different orders (establishment, year, article
    ''' versus article, year, establishment), and both use CInt on the management year, so the date
    ''' must be set first.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.SelectedIndexChanged

        'selectionner un identifiant equivallent a la selection d'un article
        Synchroniser_Listes_Zone_de_Texte_Articles_Budgetaires(ListeZoneTexteID_Articles, ListeZoneTexteArticles, EtiquetteID_Article, EtiquetteArticle)


        ' Receives the form itself together with the article identifier just written by the
        ' synchronisation.
        Selection_Un_Article_Budgetaire_Mixte(EtiquetteID_Article.Text, Me)


        'METTRE A JOUR LE MONTANT budget de article
        EtiquetteMontantBudgetArticle.Text = Chaine_Montant(Montant_Details_Dugetaire_D_Un_Article(EtiquetteID_Etablissement.Text, CInt(EtiquetteAnneGestion.Text), EtiquetteID_Article.Text))

        'METTRE A JOUR LE MONTANT depense de article
        EtiquetteDepensesArticle.Text = Chaine_Montant(Montant_Depenses_Article(EtiquetteID_Article.Text, CInt(EtiquetteAnneGestion.Text), EtiquetteID_Etablissement.Text))

        'Mettre a jour le Montant reste de article
        EtiquetteBudgetResteArticle.Text = Chaine_Montant(CDbl(EtiquetteMontantBudgetArticle.Text) - CDbl(EtiquetteDepensesArticle.Text))

    End Sub


    Private Sub ZoneTexteMontant_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.TextChanged

    End Sub

    Private Sub FenetreAjouterModifierUnDetailMondatBudgetaire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the articles for the ministry in EtiquetteID_Minister into both lists; single
        ' quotes are doubled so the value stays inside the SQL literal, and Like without a
        ' wildcard matches the whole value.
        Dim Intermediaire As String = "Select * From Articles_Budgetaires Where Id_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "'"

        ' The same filler is given the identifier list, the article list and the query, and it is
        ' called again on each text change below.
        Filtere_TABLEAU_Articles_Budgetaires_Sur_Liste_Zone_Texte(ListeZoneTexteID_Articles, ListeZoneTexteArticles, Intermediaire)

    End Sub

    Private Sub EtiquetteDateMondat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteDateMondat.Click

    End Sub

    Private Sub EtiquetteAnneGestion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteAnneGestion.Click

    End Sub

    Private Sub EtiquetteMontantSizer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantSizer.Click

    End Sub

    Private Sub EtiquetteMontantBudgetArticleBudgetaire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantBudgetArticle.Click

    End Sub

    Private Sub ListeZoneTexteArticles_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteArticles.TextChanged

        ' A selected item means the text came from the list, and SelectedIndexChanged takes over;
        ' only free typing (SelectedIndex −1) reloads the lists.
        If ListeZoneTexteArticles.SelectedIndex >= 0 Then

        Else

            'La liste de article est indexer
            'Il fau filtrer l'article a chaque fois que le continu de la zone de texte est modifier
            'S'il ny a pas derturbation du liste deroulant
            Dim Intermediaire2 As String = "Select * From Articles_Budgetaires Where Id_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "' and Codification Like '" & Replace(ListeZoneTexteArticles.Text, "'", "''") & "%'"

            ' Example: typing "61" reloads both lists with articles of the same ministry whose
            ' Codification starts with "61", as the trailing % makes the match a prefix match.
            Filtere_TABLEAU_Articles_Budgetaires_Sur_Liste_Zone_Texte(ListeZoneTexteID_Articles, ListeZoneTexteArticles, Intermediaire2)

            'en suite il ny a pas aucune raison pour selectionner une article alors que lutilisateur nest pas encore finir de taper
        End If


    End Sub

    Private Sub EtiquetteIdentification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.Click

    End Sub
End Class
