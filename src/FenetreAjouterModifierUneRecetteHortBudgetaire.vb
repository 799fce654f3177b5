''' <summary>
''' Drives a Windows Forms dialog that adds or edits one RecetteHortBudgetaire record, and the mode
''' comes from whether EtiquetteFenetre.Text contains "Modifier". That same test sets the colours of
''' the header labels. On save it also chooses between Modifier_Une_Recette_Hort_Budgetaire and
''' Ajouter_Une_Recette_Hort_Budgetaire. When the form loads, both rubrique lists are filled from
''' the Rubriques table, and picking an entry in the name list updates the rubrique labels through
''' shared helpers. Each input control shows a hint on focus, passes its neighbouring controls to a
''' navigation helper on key down, and filters keys as they are typed. The save button checks every
''' field and label, then either focuses and reports one failure or builds the record, stores it and
''' disposes the form.
''' </summary>
Public Class FenetreAjouterModifierUneRecetteHortBudgetaire
    Private Sub ListeZoneTexteRubriques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.GotFocus
        ' Each input control follows the same pattern. On focus, its control, caption label and
        ' hint text go to Affichage_Avec_Curseur along with the shared EtiquetteExplication. On
        ' leaving, the same control and label go to Affichage_Sons_Curseur. This means one label
        ' serves as the hint area for the whole form.
        Affichage_Avec_Curseur(ListeZoneTexteRubriques, EtiquetteListeZoneTexteRubriques, "Selectionner le rubrique", EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteRubriques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteRubriques, EtiquetteListeZoneTexteRubriques, EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteRubriques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteRubriques.KeyDown
        ' Unlike the other fields, this one passes the form itself to
        ' Deplacer_Curseur_Fermer_Fenetre, with only ZoneTexteRecette as a neighbour. It is the
        ' first stop in the chain Rubriques, Recette, DateSizer, Montant, BoutonEnregistrer.
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteRecette, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub ListeZoneTexteRubriques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteRubriques.KeyPress
        ' Character code 8 is backspace, which passes through unchanged so deletion still works.
        ' Every other typed character is replaced by whatever Majuscule_Caractaire returns before
        ' the control receives it.
        If Asc(e.KeyChar) = 8 Then
        Else : e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ListeZoneTexteID_Rubriques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Rubriques.GotFocus
        ' This hint string is identical to the message the save routine shows when this list fails
        ' its check, so the user sees the same wording in both places.
        Affichage_Avec_Curseur(ListeZoneTexteID_Rubriques, EtiquetteListeZoneTexteID_Rubriques, "Selectionner un un identificateur rubrique", EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteID_Rubriques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Rubriques.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_Rubriques, EtiquetteListeZoneTexteID_Rubriques, EtiquetteExplication)
    End Sub
    Private Sub ListeZoneTexteID_Rubriques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Rubriques.KeyDown
        ' The identifier list gets the same pair of neighbours as the name list,
        ' ListeZoneTexteRubriques before and ZoneTexteRecette after. No other KeyDown handler
        ' names it as a neighbour.
        Deplacer_Curseur(ListeZoneTexteRubriques, ZoneTexteRecette, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub ListeZoneTexteID_Rubriques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Rubriques.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else : e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteRecette_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteRecette.GotFocus
        Affichage_Avec_Curseur(ZoneTexteRecette, EtiquetteZoneTexteRecette, "Taper la nomination du recette", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteRecette_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteRecette.LostFocus
        Affichage_Sons_Curseur(ZoneTexteRecette, EtiquetteZoneTexteRecette, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteRecette_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteRecette.KeyDown
        ' The first argument is the control before this one and the second is the control after
        ' it. Each field knows only its two immediate neighbours, so reordering the chain means
        ' editing this pair and the pairs in both neighbours' handlers.
        Deplacer_Curseur(ListeZoneTexteRubriques, ZoneTexteDateSizer, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub ZoneTexteRecette_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteRecette.KeyPress
        If Asc(e.KeyChar) = 8 Then
        Else : e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteDateSizer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateSizer.GotFocus
        Affichage_Avec_Curseur(ZoneTexteDateSizer, EtiquetteZoneTexteDateSizer, "Taper la date de sizer", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteDateSizer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateSizer.LostFocus
        Affichage_Sons_Curseur(ZoneTexteDateSizer, EtiquetteZoneTexteDateSizer, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteDateSizer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateSizer.KeyDown
        Deplacer_Curseur(ZoneTexteRecette, ZoneTexteMontant, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub ZoneTexteDateSizer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteDateSizer.KeyPress
        ' The date field uses the same upper-casing filter as the text fields, so digits and
        ' separators also pass through Majuscule_Caractaire.
        If Asc(e.KeyChar) = 8 Then
        Else : e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    Private Sub ZoneTexteMontant_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.GotFocus
        Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "Taper le montant de recette", EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMontant_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.LostFocus
        Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)
    End Sub
    Private Sub ZoneTexteMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        ' The amount's forward neighbour is BoutonEnregistrer, which closes the chain. The
        ' button's own handler names only ZoneTexteMontant.
        Deplacer_Curseur(ZoneTexteDateSizer, BoutonEnregistrer, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub ZoneTexteMontant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        ' The amount field uses Caractaire_Numero instead of the upper-casing filter, with
        ' backspace exempt here too. The save routine still rechecks the whole text with
        ' Texte_Numero, because pasted text does not raise KeyPress and so escapes this per-key
        ' filter.
        If Asc(e.KeyChar) = 8 Then
        Else : e.KeyChar = Caractaire_Numero(e.KeyChar)
        End If
    End Sub
    '-----------
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' Buttons use the _Bouton_ variants, which take no caption label: only the button, the
        ' hint and EtiquetteExplication.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' Deplacer_Curseur_Echap receives only the way back to ZoneTexteMontant plus the key code.
        Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode) ' Mettre la frontiere de gauche
    End Sub
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        ' InStr is 1-based and returns 0 when "Modifier" is absent, so any positive position means
        ' edit mode. For example, a title "Modifier une recette" gives 1 and yellow, while a title
        ' starting "Ajouter" gives 0 and GreenYellow. The colour is set only when this label's
        ' text changes, so the title must be set before the labels are filled for the colour to
        ' match the mode.
        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged
        ' This uses the same mode test as the identification label. All six label handlers also
        ' recolour EtiquetteExplication and EtiquetteFenetre, so whichever label changes last
        ' decides their colour.
        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub
    Private Sub EtiquetteGestion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteGestion.TextChanged

        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteGestion.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteGestion.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodification.TextChanged
        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub
    Private Sub EtiquetteID_Rubrique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Rubrique.TextChanged
        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteID_Rubrique.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Rubrique.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub EtiquetteRubrique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteRubrique.TextChanged
        Dim Caractaire_Position As Integer : Caractaire_Position = InStr(EtiquetteFenetre.Text, "Modifier")
        If Caractaire_Position > 0 Then
            EtiquetteRubrique.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteRubrique.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click
        ' This flag starts as True but is overwritten by the combined result further down. Every
        ' check runs in turn; validation does not stop at the first failure.
        Dim Test_Passer_Avec_Succer As Boolean : Test_Passer_Avec_Succer = True
        Dim Test_Passer_Avec_Succer_BOOL As Boolean
        ' Message_Erreur keeps only the most recent failure, because each failing check overwrites
        ' it. With several failures, the one checked last decides both the message and the focus.
        ' For example, with an empty amount and an empty recette name and all labels valid, it
        ' ends as "Taper la nomination du recette" and ZoneTexteRecette gets focus, since the
        ' recette check runs after the amount check.
        Dim Message_Erreur As String : Message_Erreur = ""

        Dim Ajouter_Montant_Est_Valid As Boolean
        Dim Ajouter_Montant_Est_Valid_MessageErreur As String : Ajouter_Montant_Est_Valid_MessageErreur = "Taper le montant de recette"
        Dim Ajouter_DateSizer_Est_Valid As Boolean
        Dim Ajouter_DateSizer_Est_Valid_MessageErreur As String : Ajouter_DateSizer_Est_Valid_MessageErreur = "Taper la date de sizer"
        Dim Ajouter_Recette_Est_Valid As Boolean
        Dim Ajouter_Recette_Est_Valid_MessageErreur As String : Ajouter_Recette_Est_Valid_MessageErreur = "Taper la nomination du recette"
        Dim Ajouter_ID_Rubriques_Est_Valid As Boolean
        Dim Ajouter_ID_Rubriques_Est_Valid_MessageErreur As String : Ajouter_ID_Rubriques_Est_Valid_MessageErreur = "Selectionner un un identificateur rubrique"
        Dim Ajouter_Rubriques_Est_Valid As Boolean
        Dim Ajouter_Rubriques_Est_Valid_MessageErreur As String : Ajouter_Rubriques_Est_Valid_MessageErreur = "Selectionner le rubrique"
        Dim Ajouter_Rubrique_Est_Valid As Boolean
        Dim Ajouter_Rubrique_Est_Valid_MessageErreur As String : Ajouter_Rubrique_Est_Valid_MessageErreur = "Nomination de rebrisue"
        Dim Ajouter_ID_Rubrique_Est_Valid As Boolean
        Dim Ajouter_ID_Rubrique_Est_Valid_MessageErreur As String : Ajouter_ID_Rubrique_Est_Valid_MessageErreur = "Identificateur rubrique auto. importer par le system"
        Dim Ajouter_Codification_Est_Valid As Boolean
        Dim Ajouter_Codification_Est_Valid_MessageErreur As String : Ajouter_Codification_Est_Valid_MessageErreur = "Code rubrique auto. importer"
        Dim Ajouter_Gestion_Est_Valid As Boolean
        Dim Ajouter_Gestion_Est_Valid_MessageErreur As String : Ajouter_Gestion_Est_Valid_MessageErreur = "Gestion annee auto. importer"
        Dim Ajouter_ID_Etablissement_Est_Valid As Boolean
        Dim Ajouter_ID_Etablissement_Est_Valid_MessageErreur As String : Ajouter_ID_Etablissement_Est_Valid_MessageErreur = "Identificateur etablissement auto. importer par le system"
        Dim Modifier_Identification_Est_Valid As Boolean
        Dim Modifier_Identification_Est_Valid_MessageErreur As String : Modifier_Identification_Est_Valid_MessageErreur = "Identificateur rubrique auto. calculer par le system"


        Ajouter_Montant_Est_Valid_MessageErreur = "Taper le montant de recette"
        ' Texte_Numero decides whether the whole amount text is acceptable; only its Boolean
        ' result is used.
        Test_Passer_Avec_Succer_BOOL = Texte_Numero(ZoneTexteMontant.Text)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Montant_Est_Valid = False : Message_Erreur = Ajouter_Montant_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Montant_Est_Valid = True
        End If
        Ajouter_DateSizer_Est_Valid_MessageErreur = "Taper la date de sizer"
        ' Texte_Texte receives a second argument per field: 10 for the date, 50 for the recette
        ' name and the rubrique name, 10 for the identifier labels and the codification, and 4 for
        ' gestion.
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(ZoneTexteDateSizer.Text, 10)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_DateSizer_Est_Valid = False : Message_Erreur = Ajouter_DateSizer_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_DateSizer_Est_Valid = True
        End If
        Ajouter_Recette_Est_Valid_MessageErreur = "Taper la nomination du recette"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(ZoneTexteRecette.Text, 50)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Recette_Est_Valid = False : Message_Erreur = Ajouter_Recette_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Recette_Est_Valid = True
        End If
        Ajouter_ID_Rubriques_Est_Valid_MessageErreur = "Selectionner un un identificateur rubrique"
        ' Both lists are checked with Texte_Liste, which receives the current text and the list
        ' control itself.
        Test_Passer_Avec_Succer_BOOL = Texte_Liste(ListeZoneTexteID_Rubriques.Text, ListeZoneTexteID_Rubriques)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_ID_Rubriques_Est_Valid = False : Message_Erreur = Ajouter_ID_Rubriques_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_ID_Rubriques_Est_Valid = True
        End If
        Ajouter_Rubriques_Est_Valid_MessageErreur = "Selectionner le rubrique"
        Test_Passer_Avec_Succer_BOOL = Texte_Liste(ListeZoneTexteRubriques.Text, ListeZoneTexteRubriques)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Rubriques_Est_Valid = False : Message_Erreur = Ajouter_Rubriques_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Rubriques_Est_Valid = True
        End If
        Ajouter_Rubrique_Est_Valid_MessageErreur = "Nomination de rebrisue"
        ' The remaining checks cover the Etiquette controls. Their messages describe the values as
        ' imported or calculated by the system rather than typed.
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteRubrique.Text, 50)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Rubrique_Est_Valid = False : Message_Erreur = Ajouter_Rubrique_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Rubrique_Est_Valid = True
        End If
        Ajouter_ID_Rubrique_Est_Valid_MessageErreur = "Identificateur rubrique auto. importer par le system"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteID_Rubrique.Text, 10)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_ID_Rubrique_Est_Valid = False : Message_Erreur = Ajouter_ID_Rubrique_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_ID_Rubrique_Est_Valid = True
        End If
        Ajouter_Codification_Est_Valid_MessageErreur = "Code rubrique auto. importer"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteCodification.Text, 10)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Codification_Est_Valid = False : Message_Erreur = Ajouter_Codification_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Codification_Est_Valid = True
        End If
        Ajouter_Gestion_Est_Valid_MessageErreur = "Gestion annee auto. importer"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteGestion.Text, 4)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_Gestion_Est_Valid = False : Message_Erreur = Ajouter_Gestion_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_Gestion_Est_Valid = True
        End If
        Ajouter_ID_Etablissement_Est_Valid_MessageErreur = "Identificateur etablissement auto. importer par le system"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteID_Etablissement.Text, 10)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Ajouter_ID_Etablissement_Est_Valid = False : Message_Erreur = Ajouter_ID_Etablissement_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Ajouter_ID_Etablissement_Est_Valid = True
        End If
        Modifier_Identification_Est_Valid_MessageErreur = "Identificateur rubrique auto. calculer par le system"
        Test_Passer_Avec_Succer_BOOL = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Test_Passer_Avec_Succer_BOOL = False Then
            Modifier_Identification_Est_Valid = False : Message_Erreur = Modifier_Identification_Est_Valid_MessageErreur
        ElseIf Test_Passer_Avec_Succer_BOOL = True Then
            Modifier_Identification_Est_Valid = True
        End If

        ' All eleven flags must be True. Each flag was assigned in one branch of its check, so
        ' none keeps its default False by omission.
        Test_Passer_Avec_Succer = Modifier_Identification_Est_Valid And Ajouter_ID_Etablissement_Est_Valid And Ajouter_Gestion_Est_Valid And Ajouter_Rubriques_Est_Valid And Ajouter_ID_Rubriques_Est_Valid And Ajouter_Codification_Est_Valid And Ajouter_ID_Rubrique_Est_Valid And Ajouter_Rubrique_Est_Valid And Ajouter_Recette_Est_Valid And Ajouter_DateSizer_Est_Valid And Ajouter_Montant_Est_Valid
        If Test_Passer_Avec_Succer = False Then

            ' Only the five typed or selected fields have a Case. When a label check is the last
            ' to fail, its message matches no Case, so focus stays put and only the message box
            ' appears. Because the label checks run after the input checks, a failing label also
            ' hides any earlier input error from the message.
            Select Case Message_Erreur
                Case Ajouter_Montant_Est_Valid_MessageErreur : ZoneTexteMontant.Focus()
                Case Ajouter_DateSizer_Est_Valid_MessageErreur : ZoneTexteDateSizer.Focus()
                Case Ajouter_Recette_Est_Valid_MessageErreur : ZoneTexteRecette.Focus()
                Case Ajouter_ID_Rubriques_Est_Valid_MessageErreur : ListeZoneTexteID_Rubriques.Focus()
                Case Ajouter_Rubriques_Est_Valid_MessageErreur : ListeZoneTexteRubriques.Focus()
            End Select
            MsgBox(Message_Erreur)
        Else
            ' Codification and the rubrique name are validated but not copied into A; only these
            ' seven values reach the save routine.
            Dim A As RecetteHortBudgetaire
            A.Montant = ZoneTexteMontant.Text
            A.DateSizer = ZoneTexteDateSizer.Text
            A.Recette = ZoneTexteRecette.Text
            A.ID_Rubrique = EtiquetteID_Rubrique.Text
            A.Gestion = EtiquetteGestion.Text
            A.ID_Etablissement = EtiquetteID_Etablissement.Text
            A.Identification = EtiquetteIdentification.Text
            ' This is the same "Modifier" test as the colour handlers, so the window title alone
            ' decides between updating and inserting.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                Modifier_Une_Recette_Hort_Budgetaire(A)
            Else
                Ajouter_Une_Recette_Hort_Budgetaire(A)
            End If
            ' Dispose runs only after a save; on a validation failure the form stays open so the
            ' user can correct the fields.
            Me.Dispose()
        End If
    End Sub
    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancel discards all input without validating or saving.
        Me.Dispose()
    End Sub
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing by any route ends in Dispose, the same as the save and cancel buttons.
        Me.Dispose()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' This sets the title of the rubrique window's default instance before loading it. "xxxx"
        ' is passed as the identifier, and the result of the load call is ignored, so the modal
        ' dialog opens regardless.
        FenetreAjouterModifierUneRubrique.EtiquetteFenetre.Text = "Ajouter un nouveau rubrique"
        Charger_Une_Rubrique_A_Modifier("xxxx", FenetreAjouterModifierUneRubrique)
        FenetreAjouterModifierUneRubrique.ShowDialog()
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        FenetreAjouterModifierUneRubrique.EtiquetteFenetre.Text = "Modifier un rubrique"
        ' Here the identifier comes from EtiquetteID_Rubrique. The dialog opens only when the load
        ' call returns True; otherwise the user is asked to select a rubrique.
        If Charger_Une_Rubrique_A_Modifier(EtiquetteID_Rubrique.Text, FenetreAjouterModifierUneRubrique) Then
            FenetreAjouterModifierUneRubrique.ShowDialog()
        Else
            MsgBox("Selectionner un rubrique a modfier")
        End If
    End Sub
    Private Sub FenetreAjouterModifierUneRecetteHortBudgetaire_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Requete_SQL As String
        ' The query selects every row and column of Rubriques. It goes to the filling helper with
        ' the identifier list first and the name list second, the same argument order the
        ' synchronising call uses.
        Requete_SQL = "Select * From Rubriques"
        Filtere_TABLEAU_Rubriques_Sur_Liste_Zone_Texte(ListeZoneTexteID_Rubriques, ListeZoneTexteRubriques, Requete_SQL)
    End Sub
    Private Sub ListeZoneTexteRubriques_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.SelectedIndexChanged
        ' This runs on each change of the name list's selection. The synchronising helper receives
        ' both lists and both rubrique labels. Only after it returns is EtiquetteID_Rubrique.Text
        ' read for Selection_Une_Rubrique_Mixte, so the two calls must stay in this order. Any
        ' text change on those labels also fires their colour handlers.
        Synchroniser_Listes_Zone_de_Texte_Rubriques(ListeZoneTexteID_Rubriques, ListeZoneTexteRubriques, EtiquetteID_Rubrique, EtiquetteRubrique)
        Selection_Une_Rubrique_Mixte(EtiquetteID_Rubrique.Text, Me)
    End Sub

    Private Sub ZoneTexteRecette_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoneTexteRecette.TextChanged

    End Sub
End Class
