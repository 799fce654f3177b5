' Runs a Windows Forms entry window in which the user picks a rubrique, then one of its receipts,
' types a date and an amount, and saves the result as a DepenseHortBudgetaire record. Data flows
' one way: Load fills the rubrique lists, choosing a rubrique refills the receipt lists for the
' establishment shown in EtiquetteID_Etablissement, and choosing a receipt fills the labels and
' preloads the date and amount boxes. Each entry control has focus and key-navigation handlers
' that report into EtiquetteExplication, and the typed fields also filter each keystroke. The text
' of EtiquetteFenetre acts as the mode switch: when it contains "Modifier" the labels turn yellow
' and saving updates a record, otherwise they turn green-yellow and saving adds one. Saving runs
' sixteen checks before building the record and disposes the form after either save call.
Option Explicit On

Imports ADODB


''' <summary>
''' State lives in the controls themselves: the lists and boxes hold what the user chose or typed,
''' and the labels filled by the selection helpers hold the values that are checked and copied into
''' the saved record.
''' </summary>
Public Class FenetreAjouterModifierUneDepenseHortBudgetaire


    ''' <summary>
    ''' Shows the focus display on the Rubriques list and its label, with a prompt whose wording
    ''' matches the message shown when this list fails its check on save.
    ''' </summary>
    Private Sub ListeZoneTexteRubriques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteRubriques, EtiquetteListeZoneTexteRubriques, "Selectionner le rubrique Depense", EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteRubriques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteRubriques, EtiquetteListeZoneTexteRubriques, EtiquetteExplication)
    End Sub


    ''' <summary>
    ''' Unlike the other fields, this one passes the form itself to Deplacer_Curseur_Fermer_Fenetre
    ''' together with the Recettes list, so its key handling receives the whole window rather than a
    ''' preceding control.
    ''' </summary>
    Private Sub ListeZoneTexteRubriques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteRubriques.KeyDown
        Call Deplacer_Curseur_Fermer_Fenetre(Me, ListeZoneTexteRecettes, e.KeyCode)
    End Sub


    Private Sub ListeZoneTexteRubriques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteRubriques.KeyPress

        ' Backspace passes through unchanged so deleting still works; Asc gives 8 for the
        ' backspace character, which equals Keys.Back. Any other character is replaced by what
        ' Majuscule_Caractaire returns, and writing e.KeyChar is what changes the character the
        ' control receives.
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub


    '****************************************************************************************************************************************
    Private Sub ListeZoneTexteRecettes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRecettes.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteRecettes, EtiquetteListeZoneTexteRecettes, "Selectionner la recette", EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteRecettes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRecettes.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteRecettes, EtiquetteListeZoneTexteRecettes, EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteRecettes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteRecettes.KeyDown
        ' The neighbours handed over are the Rubriques list and the date box, so the two id lists
        ' are not part of this chain and keyboard movement from Recettes goes straight to the
        ' date.
        Call Deplacer_Curseur(ListeZoneTexteRubriques, ZoneTexteDateSizer, e.KeyCode)
    End Sub


    Private Sub ListeZoneTexteRecettes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteRecettes.KeyPress
        ' Same filtering as the Rubriques list: backspace is kept, every other character goes
        ' through Majuscule_Caractaire.
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub


    '*************************************************************************************************************************************************
    Private Sub ListeZoneTexteID_Recettes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Recettes.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteID_Recettes, EtiquetteListeZoneTexteID_Recettes, "Selectionner id recette", EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteID_Recettes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Recettes.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteID_Recettes, EtiquetteListeZoneTexteID_Recettes, EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteID_Recettes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Recettes.KeyDown
        ' The id lists are linked to each other: ID_Recettes sits between the Recettes list and
        ' ID_Rubriques.
        Call Deplacer_Curseur(ListeZoneTexteRecettes, ListeZoneTexteID_Rubriques, e.KeyCode)
    End Sub


    Private Sub ListeZoneTexteID_Recettes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Recettes.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub


    '*************************************************************************************************************************************
    Private Sub ListeZoneTexteID_Rubriques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Rubriques.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteID_Rubriques, EtiquetteListeZoneTexteID_Rubriques, "Selectionner identificateur le rubrique", EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteID_Rubriques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_Rubriques.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteID_Rubriques, EtiquetteListeZoneTexteID_Rubriques, EtiquetteExplication)
    End Sub


    Private Sub ListeZoneTexteID_Rubriques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_Rubriques.KeyDown
        ' ID_Rubriques hands over ID_Recettes and the date box, so moving forward out of the id
        ' pair lands on the date, the same target as from the Recettes list.
        Call Deplacer_Curseur(ListeZoneTexteID_Recettes, ZoneTexteDateSizer, e.KeyCode)
    End Sub


    Private Sub ListeZoneTexteID_Rubriques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_Rubriques.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub


    '********************************************************************************************
    Private Sub ZoneTexteDateSizer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateSizer.GotFocus
        Call Affichage_Avec_Curseur(ZoneTexteDateSizer, EtiquetteZoneTexteDateSizer, "Taper la date de sizer", EtiquetteExplication)
    End Sub


    Private Sub ZoneTexteDateSizer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteDateSizer.LostFocus
        Call Affichage_Sons_Curseur(ZoneTexteDateSizer, EtiquetteZoneTexteDateSizer, EtiquetteExplication)
    End Sub


    Private Sub ZoneTexteDateSizer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteDateSizer.KeyDown
        ' The date box pairs back to the Recettes list, not to an id list, and forward to the
        ' amount box.
        Call Deplacer_Curseur(ListeZoneTexteRecettes, ZoneTexteMontantDepense, e.KeyCode)
    End Sub


    Private Sub ZoneTexteDateSizer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteDateSizer.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            ' Typed characters go through Caractaire_Date instead of the upper-casing filter used
            ' by the lists.
            e.KeyChar = Caractaire_Date(e.KeyChar)
        End If
    End Sub


    '********************************************************************************************************************************************
    Private Sub ZoneTexteMontantDepense_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantDepense.GotFocus
        Call Affichage_Avec_Curseur(ZoneTexteMontantDepense, EtiquetteZoneTexteMontantDepense, "Taper le montant de recette", EtiquetteExplication)
    End Sub


    Private Sub ZoneTexteMontantDepense_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontantDepense.LostFocus
        Call Affichage_Sons_Curseur(ZoneTexteMontantDepense, EtiquetteZoneTexteMontantDepense, EtiquetteExplication)
    End Sub


    Private Sub ZoneTexteMontantDepense_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontantDepense.KeyDown
        ' The amount box is the last text field; its forward neighbour is the save button.
        Call Deplacer_Curseur(ZoneTexteDateSizer, BoutonEnregistrer, e.KeyCode)
    End Sub


    Private Sub ZoneTexteMontantDepense_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontantDepense.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
        Else
            ' Characters other than backspace go through Caractaire_Chifre, the filter for the
            ' numeric field.
            e.KeyChar = Caractaire_Chifre(e.KeyChar)
        End If
    End Sub


    '*********************************************************************************************************************************
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The button uses the button variants of the display helpers, which take no label of their
        ' own.
        Call Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub


    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Call Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)
    End Sub


    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' Only one neighbour is given here: Deplacer_Curseur_Echap receives the amount box and the
        ' key.
        Call Deplacer_Curseur_Echap(ZoneTexteMontantDepense, e.KeyCode)
    End Sub


    '****************************************************************************************************
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged

        ' InStr returns the 1-based position of "Modifier" in the title label, or 0 when it is
        ' absent, so any positive value means edit mode; a title holding it at position 1 gives 1
        ' > 0 and yellow, one without it gives 0 and green-yellow. The colour is decided when this
        ' label changes, so EtiquetteFenetre must already hold its final text before the labels
        ' are filled.
        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    '****************************************************************************************************
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged

        ' Same mode test as the other label handlers; each one also recolours EtiquetteExplication
        ' and EtiquetteFenetre, so the last label to change sets their colour.
        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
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

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteGestion.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteGestion.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    '****************************************************************************************************
    Private Sub EtiquetteID_Rubrique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Rubrique.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteID_Rubrique.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Rubrique.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    Private Sub EtiquetteID_Recette_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Recette.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteID_Recette.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteID_Recette.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    ''' <summary>
    ''' The method name mentions a receipt date, but the Handles clause wires it to
    ''' EtiquetteDateSizer, and only that clause decides which control triggers it.
    ''' </summary>
    Private Sub EtiquetteDateRecette_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteDateSizer.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteDateSizer.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteDateSizer.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    ''' <summary>
    ''' Wired by its Handles clause to EtiquetteMontant, whatever the method name says.
    ''' </summary>
    Private Sub EtiquetteMontantRecette_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontant.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteMontant.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteMontant.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    ''' <summary>
    ''' Wired to EtiquetteCodification by its Handles clause.
    ''' </summary>
    Private Sub EtiquetteCodificationRubrique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodification.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    Private Sub EtiquetteRubrique_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteRubrique.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteRubrique.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteRubrique.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    Private Sub EtiquetteRecette_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteRecette.TextChanged

        Dim Position_Nouveau_Chaine_Caratere As Integer = InStr(EtiquetteFenetre.Text, "Modifier")
        If Position_Nouveau_Chaine_Caratere > 0 Then
            EtiquetteRecette.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow
        Else
            EtiquetteRecette.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow
        End If

    End Sub


    ''' <summary>
    ''' Runs every check in a fixed order, then either shows one message and moves focus, or builds
    ''' the record and saves it in the mode chosen by the title label.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click

        ' Choix_Utilisateur stays True, so each "ElseIf Resultat_Test = Choix_Utilisateur" branch
        ' is taken exactly when the check passed, and every Test_ flag ends equal to its check's
        ' result.
        Dim Choix_Utilisateur As Boolean = True
        Dim Resultat_Test As Boolean
        ' Each failing check overwrites this, so after all checks it holds the message of the last
        ' failing check in the order below; that single message both chooses the focus target and
        ' is the text shown.
        Dim Message_Erreur As String = ""
        Dim Test_Montant As Boolean
        Dim Message_Test_Montant As String = "Taper le montant de recette"
        ' Val reads the leading number of the label text, always treating a period as the decimal
        ' separator and stopping at the first character it cannot parse: "1500.50" gives 1500.5,
        ' while "12,5" gives 12. This value is passed as both the second and third argument to
        ' Texte_Chifre for the typed amount.
        Dim Texte_recette_fonction_Montant As Double = Val(EtiquetteMontant.Text)
        Dim Valeur_numerique_du_Montant As Double = Val(EtiquetteMontant.Text)
        Dim Test_Date_Premiere_Vente As Boolean
        Dim Message_Erreur_Date_Premiere_Vente As String
        Dim Test_id_identificateur_rubrique As Boolean
        Dim Message_Erreur_id_identificateur_rubrique As String
        Dim Test_id_recette As Boolean
        Dim Message_Erreur_id_recette As String
        Dim Test_Recette As Boolean
        Dim Message_Erreur_Recette As String
        Dim Test_Rubrique As Boolean
        Dim Message_Erreur_Rubrique As String
        Dim Test_Rubrique_recette_auto_impoter As Boolean
        Dim Message_Erreur_Rubrique_recette_auto_impoter As String
        Dim Test_Codification_Rubrique_auto_impoter As Boolean
        Dim Message_Erreur_Codification_Rubrique_auto_impoter As String
        Dim Test_Code_Rubrique_auto_impoter As Boolean
        Dim Message_Erreur_Code_Rubrique_auto_impoter As String
        Dim Test_Montant_Recette_auto_impoter As Boolean
        Dim Message_Erreur_Montant_Recette_auto_impoter As String
        Dim Texte_recette_fonction_Montant_Recette As Double
        Dim Valeur_numerique_du_Montant_Recette As Double
        Dim Test_Date_Montant_Recette_auto_imorter As Boolean
        Dim Message_Erreur_Date_Montant_Recette_auto_imorter As String
        Dim Test_id_recette_auto As Boolean
        Dim Message_Erreur_id_recette_auto As String
        Dim Test_id_rubrique_auto As Boolean
        Dim Message_Erreur_id_rubrique_auto As String
        Dim Test_Gestion_auto_impoter As Boolean
        Dim Message_Erreur_Gestion_auto_impoter As String
        Dim Test_id_Etablissement_auto_impoter As Boolean
        Dim Message_Erreur_id_Etablissement_auto_impoter As String
        Dim Test_id_Recette_auto_impoter As Boolean
        Dim Message_Erreur_id_Recette_auto_impoter As String
        Dim Formulaire_Texte_Conforme_aux_Normes_Depenses_Horts_Budgetaires As Boolean

        '***Mutateur controleur et securisateur pour zone de texte Montant de la recette
        Resultat_Test = Texte_Chifre(ZoneTexteMontantDepense.Text, Texte_recette_fonction_Montant, Texte_recette_fonction_Montant, True, True).Juste
        If Resultat_Test = False Then
            Test_Montant = False
            Message_Erreur = Message_Test_Montant
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Montant = True
        End If


        '***Mutateur controleur et securisateur pour zone de texte DateSizer
        Message_Erreur_Date_Premiere_Vente = "Taper la date de sizer"
        Dim Date_du_Jour As Date = Date.Today
        ' The first date argument is today and the second is 90 calendar days before today; with
        ' today as day D, Texte_date receives D and D minus 90.
        Dim Date_Dernier_Lundi As Date = DateAdd(DateInterval.Day, -90, Date.Today)
        ' Texte_date is called twice with identical arguments, once for Message and once for
        ' Juste. Its message is appended to the fixed prompt, and Message_Erreur later receives
        ' this same combined string, so the matching Case still finds it.
        Message_Erreur_Date_Premiere_Vente &= Texte_date(ZoneTexteDateSizer.Text, Date_du_Jour, Date_Dernier_Lundi, True, True).Message
        Resultat_Test = Texte_date(ZoneTexteDateSizer.Text, Date_du_Jour, Date_Dernier_Lundi, True, True).Juste
        If Resultat_Test = False Then
            Test_Date_Premiere_Vente = False
            Message_Erreur = Message_Erreur_Date_Premiere_Vente
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Date_Premiere_Vente = True
        End If


        '***Mutateur controleur et securisateur pour zone de texte identificateur_rubrique
        Message_Erreur_id_identificateur_rubrique = "Selectionner identificateur le rubrique"
        ' Texte_Liste receives the list's own text and the list; the three other lists are checked
        ' the same way.
        Resultat_Test = Texte_Liste(ListeZoneTexteID_Rubriques.Text, ListeZoneTexteID_Rubriques)
        If Resultat_Test = False Then
            Test_id_identificateur_rubrique = False
            Message_Erreur = Message_Erreur_id_identificateur_rubrique
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_identificateur_rubrique = True
        End If


        '***Mutateur controleur et securisateur pour zone de texte id_Recettes
        Message_Erreur_id_recette = "Selectionner id recette"
        Resultat_Test = Texte_Liste(ListeZoneTexteID_Recettes.Text, ListeZoneTexteID_Recettes)
        If Resultat_Test = False Then
            Test_id_recette = False
            Message_Erreur = Message_Erreur_id_recette
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_recette = True
        End If


        '***Mutateur controleur et securisateur pour zone de texte Recettes
        Message_Erreur_Recette = "Selectionner la recette"
        Resultat_Test = Texte_Liste(ListeZoneTexteRecettes.Text, ListeZoneTexteRecettes)
        If Resultat_Test = False Then
            Test_Recette = False
            Message_Erreur = Message_Erreur_Recette
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Recette = True
        End If


        '***Mutateur controleur et securisateur pour zone de texte Rubriques
        Message_Erreur_Rubrique = "Selectionner le rubrique Depense"
        Resultat_Test = Texte_Liste(ListeZoneTexteRubriques.Text, ListeZoneTexteRubriques)
        If Resultat_Test = False Then
            Test_Rubrique = False
            Message_Erreur = Message_Erreur_Rubrique
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Rubrique = True
        End If

        '***Mutateur controleur et securisateur pour etiquette Recette auto import
        Message_Erreur_Rubrique_recette_auto_impoter = "Selectionner la recette"
        ' From here the checks run on labels filled by the selection helpers rather than on typed
        ' input, each with its own numeric second argument (50, 10 or 4). This message equals
        ' Message_Erreur_Recette, so when this is the last failing check the Select Case focuses
        ' the Recettes list.
        Resultat_Test = Texte_Texte(EtiquetteRecette.Text, 50)
        If Resultat_Test = False Then
            Test_Rubrique_recette_auto_impoter = False
            Message_Erreur = Message_Erreur_Rubrique_recette_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Rubrique_recette_auto_impoter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette Rubrique auto import
        Message_Erreur_Codification_Rubrique_auto_impoter = "Rubrique auto importer"
        Resultat_Test = Texte_Texte(EtiquetteRubrique.Text, 50)
        If Resultat_Test = False Then
            Test_Codification_Rubrique_auto_impoter = False
            Message_Erreur = Message_Erreur_Codification_Rubrique_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Codification_Rubrique_auto_impoter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette Code rubrique auto import
        Message_Erreur_Code_Rubrique_auto_impoter = "Code rubrique"
        ' The codification label gets the same Texte_Texte check with 10 as its second argument;
        ' its message has no matching Case, so a failure here only produces the message box.
        Resultat_Test = Texte_Texte(EtiquetteCodification.Text, 10)
        If Resultat_Test = False Then
            Test_Code_Rubrique_auto_impoter = False
            Message_Erreur = Message_Erreur_Code_Rubrique_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Code_Rubrique_auto_impoter = True
        End If

        '***Mutateur controleur et securisateur pour etiquette montant recette auto import
        Message_Erreur_Montant_Recette_auto_impoter = "Taper le montant de recette"
        Texte_recette_fonction_Montant_Recette = Val(EtiquetteMontant.Text)
        Valeur_numerique_du_Montant_Recette = Val(EtiquetteMontant.Text)
        ' Checks the label text against bounds taken from Val of that same label. Its message
        ' equals Message_Test_Montant, so when this is the last failing check the Select Case
        ' focuses the amount box.
        Resultat_Test = Texte_Chifre(EtiquetteMontant.Text, Texte_recette_fonction_Montant_Recette, Texte_recette_fonction_Montant_Recette, True, True).Juste
        If Resultat_Test = False Then
            Test_Montant_Recette_auto_impoter = False
            Message_Erreur = Message_Erreur_Montant_Recette_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Montant_Recette_auto_impoter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette date recette auto import
        Message_Erreur_Date_Montant_Recette_auto_imorter = "Date recette auto imorter par le systeme"
        ' The date label is checked as plain text with Texte_Texte, not with Texte_date like the
        ' typed date.
        Resultat_Test = Texte_Texte(EtiquetteDateSizer.Text, 10)
        If Resultat_Test = False Then
            Test_Date_Montant_Recette_auto_imorter = False
            Message_Erreur = Message_Erreur_Date_Montant_Recette_auto_imorter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Date_Montant_Recette_auto_imorter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette id recette
        Message_Erreur_id_recette_auto = "id recette auto. importer par le system"
        Resultat_Test = Texte_Texte(EtiquetteID_Recette.Text, 10)
        If Resultat_Test = False Then
            Test_id_recette_auto = False
            Message_Erreur = Message_Erreur_id_recette_auto
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_recette_auto = True
        End If


        '***Mutateur controleur et securisateur pour etiquette id_Rubriques
        Message_Erreur_id_rubrique_auto = "Identificateur rubrique auto. importer par le system"
        Resultat_Test = Texte_Texte(EtiquetteID_Rubrique.Text, 10)
        If Resultat_Test = False Then
            Test_id_rubrique_auto = False
            Message_Erreur = Message_Erreur_id_rubrique_auto
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_rubrique_auto = True
        End If


        '***Mutateur controleur et securisateur pour etiquette Gestion
        Message_Erreur_Gestion_auto_impoter = "Gestion annee auto. importer"
        ' Gestion is the only label checked with 4 as the second argument.
        Resultat_Test = Texte_Texte(EtiquetteGestion.Text, 4)
        If Resultat_Test = False Then
            Test_Gestion_auto_impoter = False
            Message_Erreur = Message_Erreur_Gestion_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_Gestion_auto_impoter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette id_Etablissement
        Message_Erreur_id_Etablissement_auto_impoter = "Identificateur etablissement auto. importer par le system"
        Resultat_Test = Texte_Texte(EtiquetteID_Etablissement.Text, 10)
        If Resultat_Test = False Then
            Test_id_Etablissement_auto_impoter = False
            Message_Erreur = Message_Erreur_id_Etablissement_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_Etablissement_auto_impoter = True
        End If


        '***Mutateur controleur et securisateur pour etiquette Identification
        Message_Erreur_id_Recette_auto_impoter = "Identificateur Depense auto. calculer par le system"
        ' EtiquetteIdentification is the last check, so its message wins over every earlier
        ' failure when it fails too.
        Resultat_Test = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Resultat_Test = False Then
            Test_id_Recette_auto_impoter = False
            Message_Erreur = Message_Erreur_id_Recette_auto_impoter
        ElseIf Resultat_Test = Choix_Utilisateur Then
            Test_id_Recette_auto_impoter = True
        End If


        '****Les condition d'arret et sortis de procedure lorsque une reclamation est emise
        Formulaire_Texte_Conforme_aux_Normes_Depenses_Horts_Budgetaires = Test_id_Recette_auto_impoter And Test_id_Etablissement_auto_impoter And Test_Gestion_auto_impoter And Test_Rubrique And Test_Recette And Test_Date_Premiere_Vente And Test_Montant And Test_id_recette And Test_id_identificateur_rubrique And Test_id_rubrique_auto And Test_id_recette_auto And Test_Date_Montant_Recette_auto_imorter And Test_Montant_Recette_auto_impoter And Test_Code_Rubrique_auto_impoter And Test_Codification_Rubrique_auto_impoter And Test_Rubrique_recette_auto_impoter
        ' All sixteen flags are joined with And, so a single failed check blocks the save; all
        ' checks have already run by then, whatever their order.
        If Formulaire_Texte_Conforme_aux_Normes_Depenses_Horts_Budgetaires = False Then

            ' Select Case takes the first Case equal to Message_Erreur, top to bottom, so
            ' duplicate texts decide the target: if the amount box and EtiquetteRecette both fail,
            ' Message_Erreur ends as "Selectionner la recette" from the later label check, which
            ' matches the Recettes case, and focus goes to the Recettes list rather than the
            ' amount box.
            Select Case Message_Erreur
                Case Message_Test_Montant
                    Me.ZoneTexteMontantDepense.Focus()
                Case Message_Erreur_Date_Premiere_Vente
                    Me.ZoneTexteDateSizer.Focus()
                Case Message_Erreur_id_identificateur_rubrique
                    Me.ListeZoneTexteID_Rubriques.Focus()
                Case Message_Erreur_id_recette
                    Me.ListeZoneTexteID_Recettes.Focus()
                Case Message_Erreur_Recette
                    Me.ListeZoneTexteRecettes.Focus()
                Case Message_Erreur_Rubrique
                    Me.ListeZoneTexteRubriques.Focus()
                ' Failures whose message matches none of the cases above leave focus where it was;
                ' only the message box follows.
                Case Else

            End Select

            ' Only one message is shown, so a user with several faults sees them one at a time
            ' over repeated saves.
            MsgBox(Message_Erreur)

        Else
            ' Built only when every check passed; the record takes the two typed boxes plus five
            ' labels, while the receipt, rubrique, codification, amount and date labels are
            ' checked but not copied.
            Dim Recette As DepenseHortBudgetaire
            Recette.MontantDepense = ZoneTexteMontantDepense.Text
            Recette.DateSizer = ZoneTexteDateSizer.Text
            Recette.ID_Recette = EtiquetteID_Recette.Text

            Recette.ID_Rubrique = EtiquetteID_Rubrique.Text
            Recette.Gestion = EtiquetteGestion.Text
            Recette.ID_Etablissement = EtiquetteID_Etablissement.Text
            Recette.Identification = EtiquetteIdentification.Text
            ' The same "Modifier" test that colours the labels decides between update and add, so
            ' the title text set before the form is shown chooses the save path.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then

                Modifier_Une_Depense_Hort_Budgetaire(Recette)
                ' The form is disposed as soon as the save call returns, whichever path was taken,
                ' so nothing on it can be read after a save.
                Me.Dispose()
            Else

                Ajouter_Une_Depense_Hort_Budgetaire(Recette)
                Me.Dispose()
            End If

        End If
    End Sub


    Private Sub BoutonAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        ' Cancelling disposes the form without running any check or save.
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' The method name refers to another form, but Handles Me.FormClosed wires it to this one.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Wired by Handles MyBase.Load despite its name; only the rubrique lists are filled here, and
    ''' the receipt lists stay as they are until a rubrique is chosen.
    ''' </summary>
    Private Sub FenetreAjouterModifierUneRecetteHortBudgetaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Filtre sur listes zone de texte idRubrique et Rubrique
        Dim Critere As String = "Select * From Rubriques"
        Call Filtere_TABLEAU_Rubriques_Sur_Liste_Zone_Texte(ListeZoneTexteID_Rubriques, ListeZoneTexteRubriques, Critere)

    End Sub


    ''' <summary>
    ''' Order matters here: the later steps read EtiquetteID_Rubrique.Text only after the
    ''' synchronising call that receives that label, then rebuild the receipt lists and clear the
    ''' typed fields.
    ''' </summary>
    Private Sub ListeZoneTexteRubriques_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRubriques.SelectedIndexChanged

        'Synchronisateur des listes identificateur Rubriques et Rubriques
        Call Synchroniser_Listes_Zone_de_Texte_Rubriques(ListeZoneTexteID_Rubriques, ListeZoneTexteRubriques, EtiquetteID_Rubrique, EtiquetteRubrique)

        '***Affichage d'une rubrique choisie dans la liste zone de texte Rubriques 
        Call Selection_Une_Rubrique_Mixte(EtiquetteID_Rubrique.Text, Me)

        ' Doubling single quotes with Replace keeps each value inside one SQL string literal, so
        ' AB'C becomes AB''C. Both conditions use LIKE with no wildcard characters added by this
        ' code.
        Dim Critere As String = "Select * From Recettes_Horts_Budgetaires Where ID_Etablissement Like '" & Replace(EtiquetteID_Etablissement.Text, "'", "''") & "' And ID_Rubrique LIKE '" & Replace(EtiquetteID_Rubrique.Text, "'", "''") & "'"
        ' Refills both receipt lists for the current establishment and rubrique.
        Call Filtere_TABLEAU_Recettes_Horts_Budgetaires_Sur_Liste_Zone_Texte(Me.ListeZoneTexteID_Recettes, Me.ListeZoneTexteRecettes, Critere)

        '***Affichage d'une recette choisie dans la liste zone de texte Recettes 
        Call Selection_Une_Recette_Hort_Budgetaire_Mixte("xxxxxxxxx", Me)

        ' Clearing the typed date and amount means picking another rubrique discards them;
        ' choosing a receipt again refills both.
        ZoneTexteDateSizer.Text = ""
        ZoneTexteMontantDepense.Text = ""

    End Sub


    ''' <summary>
    ''' Mirrors the rubrique handler one level down: the receipt id and name lists are synchronised
    ''' into their labels, then the chosen receipt is displayed.
    ''' </summary>
    Private Sub ListeZoneTexteRecettes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteRecettes.SelectedIndexChanged

        '***Synchronisateur des listes identificateur Recettes et Recettes
        Call Synchroniser_Listes_Zone_de_Texte_Recettes_Horts_Budgetaires(Me.ListeZoneTexteID_Recettes, Me.ListeZoneTexteRecettes, Me.EtiquetteID_Recette, Me.EtiquetteRecette)

        '***Affichage d'une recette choisie dans la liste zone de texte Recettes 
        Call Selection_Une_Recette_Hort_Budgetaire_Mixte(EtiquetteID_Recette.Text, Me)

        ' Date.Today becomes text through implicit conversion, in the current culture's short date
        ' format. The amount box copies EtiquetteMontant, which the save check then compares with
        ' Val of that same label.
        ZoneTexteDateSizer.Text = Date.Today
        ZoneTexteMontantDepense.Text = EtiquetteMontant.Text

    End Sub


End Class
