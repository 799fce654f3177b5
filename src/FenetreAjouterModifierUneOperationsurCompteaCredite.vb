''' <summary>
''' Lets the user record an operation on a credited account, either as a new entry or as a change to
''' an existing one. The mode is read each time from whether the title label EtiquetteFenetre
''' contains "Modifier". On load, one call fills the ID list and the account-name list from the
''' Comptes_a_credites table. Picking a name passes both lists and two labels to
''' Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites, then loads that account's details into
''' this form through Selection_Un_Compte_a_credite. Focus, key and text-change handlers drive the
''' shared hint label, cursor moves along account list, amount and Save, and a yellow or
''' green-yellow colouring that follows the mode. Save checks every field, copies the amount and
''' four identifiers into an OperationsurCompteaCredite, passes it to the modify or add routine and
''' disposes the form, while two buttons open FenetreAjouterModifierUnCompteacredite to edit or
''' create an account.
''' </summary>
Public Class FenetreAjouterModifierUneOperationsurCompteaCredite

#Region "Procedures Generale Egale a Toutes les Modifications des Valeurs du Produit"


    ''' <summary>
    ''' Passes the list, its caption label and this field's hint text to Affichage_Avec_Curseur,
    ''' together with EtiquetteExplication, the one label that every field's hint is sent to.
    ''' </summary>
    Private Sub ListeZoneTexteComptesaCredites_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteComptesaCredites.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteComptesaCredites, EtiquetteListeZoneTexteComptesaCredites, "selectionner le compte a credite", EtiquetteExplication)


    End Sub


    ''' <summary>
    ''' Mirrors the GotFocus call through Affichage_Sons_Curseur with the same list, caption and
    ''' hint label, so the two handlers must be changed together.
    ''' </summary>
    Private Sub ListeZoneTexteComptesaCredites_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteComptesaCredites.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteComptesaCredites, EtiquetteListeZoneTexteComptesaCredites, EtiquetteExplication)

    End Sub

    ''' <summary>
    ''' Unlike the other fields, this one calls Deplacer_Curseur_Fermer_Fenetre and passes the form
    ''' itself, with the amount box as the next stop; it heads the chain account list, amount, Save.
    ''' </summary>
    Private Sub ListeZoneTexteComptesaCredites_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteComptesaCredites.KeyDown
        Call Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteMontant, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteComptesaCredites_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteComptesaCredites.KeyPress


        ' Backspace (character code 8, which equals Keys.Back) returns before any conversion, so
        ' deleting is never rewritten; every other key goes through the helper below.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If


        e.KeyChar = CChar(Majuscule_Caractaire(CStr(e.KeyChar))) 'pour convertir les petites lompe en grande lettre
    End Sub

    Private Sub ListeZoneTexteComptesaCredites_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteComptesaCredites.KeyUp

    End Sub

    ''' <summary>
    ''' Uses the same hint text as the account-name list, so both views of the account show one
    ''' instruction.
    ''' </summary>
    Private Sub ListeZoneTexteID_ComptesaCredites_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_ComptesaCredites.GotFocus
        Call Affichage_Avec_Curseur(ListeZoneTexteID_ComptesaCredites, EtiquetteListeZoneTexteID_ComptesaCredites, "selectionner le compte a credite", EtiquetteExplication)

    End Sub


    Private Sub ListeZoneTexteID_ComptesaCredites_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteID_ComptesaCredites.LostFocus
        Call Affichage_Sons_Curseur(ListeZoneTexteID_ComptesaCredites, EtiquetteListeZoneTexteID_ComptesaCredites, EtiquetteExplication)


    End Sub

    ''' <summary>
    ''' The account-name list is given as the previous control and the amount box as the next, so
    ''' moving back from the ID list lands on the name list.
    ''' </summary>
    Private Sub ListeZoneTexteID_ComptesaCredites_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_ComptesaCredites.KeyDown
        Call Deplacer_Curseur(ListeZoneTexteComptesaCredites, ZoneTexteMontant, e.KeyCode)

    End Sub

    Private Sub ListeZoneTexteID_ComptesaCredites_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListeZoneTexteID_ComptesaCredites.KeyPress

        ' Same Backspace pass-through as the account-name list, so the two lists filter keys
        ' identically.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        e.KeyChar = CChar(Majuscule_Caractaire(CStr(e.KeyChar))) 'pour convertir les petites lompe en grande lettre
    End Sub

    Private Sub ListeZoneTexteID_ComptesaCredites_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListeZoneTexteID_ComptesaCredites.KeyUp

    End Sub

    ''' <summary>
    ''' Same display helper as the lists, here with the amount box, its caption and the amount hint.
    ''' </summary>
    Private Sub ZoneTexteMontant_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.GotFocus
        Call Affichage_Avec_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, "taper le montant", EtiquetteExplication)


    End Sub


    Private Sub ZoneTexteMontant_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoneTexteMontant.LostFocus

        Call Affichage_Sons_Curseur(ZoneTexteMontant, EtiquetteZoneTexteMontant, EtiquetteExplication)

    End Sub

    Private Sub ZoneTexteMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyDown
        ' Neighbours of the amount box: the account-name list before it and the Save button after
        ' it.
        Call Deplacer_Curseur(ListeZoneTexteComptesaCredites, BoutonEnregistrer, e.KeyCode)

    End Sub

    Private Sub ZoneTexteMontant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZoneTexteMontant.KeyPress
        ' Backspace is kept out of the filter so a typed amount can still be edited.
        If Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ' Any other key is replaced by the first character of what Caractaire_Chifre returns for
        ' it, so the character that lands in the box is decided by that helper, not by the
        ' keyboard.
        e.KeyChar = CChar(Caractaire_Chifre(CStr(e.KeyChar)))

    End Sub
    ''' <summary>
    ''' Buttons use their own display helpers, which take no caption label, only the button, the
    ''' hint text and EtiquetteExplication.
    ''' </summary>
    Private Sub BoutonEnregistrer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.GotFocus
        Call Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)

    End Sub


    Private Sub BoutonEnregistrer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.LostFocus
        Call Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)

    End Sub
    Private Sub BoutonEnregistrer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BoutonEnregistrer.KeyDown

        ' Only a previous control is given, so from Save, Deplacer_Curseur_Echap can send focus
        ' back to the amount box and has no forward target.
        Call Deplacer_Curseur_Echap(ZoneTexteMontant, e.KeyCode)


    End Sub
    Private Sub ZoneTexteMontant_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ZoneTexteMontant.KeyUp


    End Sub
    ''' <summary>
    ''' Runs whenever this label's text changes, as when the form is filled, and recolours it, the
    ''' hint label and the title label: yellow if the title contains "Modifier" (InStr gives its
    ''' 1-based position, 0 when absent), green-yellow otherwise. The title is read at that moment,
    ''' so a caller must set EtiquetteFenetre.Text before filling the labels, or the colours show
    ''' the previous mode.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteIdentification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteIdentification.BackColor
            EtiquetteFenetre.BackColor = EtiquetteIdentification.BackColor
        Else
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteIdentification.BackColor
            EtiquetteFenetre.BackColor = EtiquetteIdentification.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Same mode colouring as the identification label; whichever label changes last sets the
    ''' shared colour of the hint and title labels.
    ''' </summary>
    Private Sub EtiquetteID_Etablissement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Etablissement.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteID_Etablissement.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteID_Etablissement.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_Etablissement.BackColor
        Else
            EtiquetteID_Etablissement.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteID_Etablissement.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_Etablissement.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same rule again, applied to EtiquetteID_Mondat.
    ''' </summary>
    Private Sub EtiquetteID_Mondat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_Mondat.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteID_Mondat.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteID_Mondat.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_Mondat.BackColor
        Else
            EtiquetteID_Mondat.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteID_Mondat.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_Mondat.BackColor
        End If
    End Sub
    Private Sub EtiquetteMontantMondat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantMondat.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteMontantMondat.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteMontantMondat.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantMondat.BackColor
        Else
            EtiquetteMontantMondat.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteMontantMondat.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantMondat.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the EtiquetteMontantSizer label; the text that fires it is not edited by the
    ''' user here.
    ''' </summary>
    Private Sub EtiquetteMontantSizer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantSizer.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteMontantSizer.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteMontantSizer.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantSizer.BackColor
        Else
            EtiquetteMontantSizer.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteMontantSizer.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantSizer.BackColor
        End If
    End Sub
    Private Sub EtiquetteMontantReste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteMontantReste.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteMontantReste.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteMontantReste.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantReste.BackColor
        Else
            EtiquetteMontantReste.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteMontantReste.BackColor
            EtiquetteFenetre.BackColor = EtiquetteMontantReste.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Fires when the account selection writes a new ID into this label, so picking an account
    ''' recolours the form by the current mode.
    ''' </summary>
    Private Sub EtiquetteID_CompteaCredite_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteID_CompteaCredite.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteID_CompteaCredite.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteID_CompteaCredite.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_CompteaCredite.BackColor
        Else
            EtiquetteID_CompteaCredite.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteID_CompteaCredite.BackColor
            EtiquetteFenetre.BackColor = EtiquetteID_CompteaCredite.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Wired to EtiquetteCompte, whatever the handler's name says; that label is the one it
    ''' recolours with the same Modifier test.
    ''' </summary>
    Private Sub EtiquetteCompteaCredite_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCompte.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteCompte.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteCompte.BackColor
            EtiquetteFenetre.BackColor = EtiquetteCompte.BackColor
        Else
            EtiquetteCompte.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteCompte.BackColor
            EtiquetteFenetre.BackColor = EtiquetteCompte.BackColor
        End If
    End Sub
    Private Sub EtiquetteCodification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteCodification.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteCodification.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteCodification.BackColor
            EtiquetteFenetre.BackColor = EtiquetteCodification.BackColor
        Else
            EtiquetteCodification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteCodification.BackColor
            EtiquetteFenetre.BackColor = EtiquetteCodification.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Type label, same rule; its content is checked only later, by Texte_Texte in the Save
    ''' handler.
    ''' </summary>
    Private Sub EtiquetteType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetteType.TextChanged
        Dim positiontexte As Integer
        positiontexte = InStr(EtiquetteFenetre.Text, "Modifier")

        If positiontexte > 0 Then
            EtiquetteType.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = EtiquetteType.BackColor
            EtiquetteFenetre.BackColor = EtiquetteType.BackColor
        Else
            EtiquetteType.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = EtiquetteType.BackColor
            EtiquetteFenetre.BackColor = EtiquetteType.BackColor
        End If
    End Sub
#End Region
#Region " Boutton Enregistrer"

    ''' <summary>
    ''' Runs thirteen checks, one per field, in a fixed order. Each failed check overwrites
    ''' RetourString, so the message shown is that of the last failure in this order, not the first.
    ''' For example, an empty amount plus a bad type ends with the type message, since every later
    ''' check passes. Saving happens only when all thirteen pass.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonEnregistrer.Click


        '1) verification des champs
        Dim RetourString As String = ""
        Dim formatcorrect As Boolean

        Dim formatcorrectMontant As Boolean
        Dim messaageutilisateur_erreurMontant As String
        Dim valeurtextemaxMontant, valeurteminMontant As Double


        Dim formatcorrectID_CompteaCredite As Boolean
        Dim messaageutilisateur_erreurID_CompteaCredite As String

        Dim formatcorrectCompteaCredite As Boolean
        Dim messaageutilisateur_erreurCompteaCredite As String

        Dim formatcorrectCodification As Boolean
        Dim messaageutilisateur_erreurCodification As String

        Dim formatcorrectType As Boolean
        Dim messaageutilisateur_erreurTyoe As String

        Dim formatcorrectListeZoneTexteID_ComptesaCredites As Boolean
        Dim messaageutilisateur_erreurListeZoneTexteID_ComptesaCredites As String

        Dim formatcorrectListeZoneTexteComptesaCredites As Boolean
        Dim messaageutilisateur_erreurListeZoneTexteComptesaCredites As String

        ' etiquetteidentification
        Dim formatcorrectetiquetteidentification As Boolean
        Dim messaageutilisateur_erreuretiquetteidentification As String

        '  etiqutteID_etablissement
        Dim formatcorrectetiqutteID_etablissement As Boolean
        Dim messaageutilisateur_erreuretiqutteID_etablissement As String

        '  etiquetteID_Mondat
        Dim formatcorrectetiquetteID_Mondat As Boolean
        Dim messaageutilisateur_erreuretiquetteID_Mondat As String

        'etiquetteMontantMondat
        Dim formatcorrectetiquetteMontantMondat As Boolean
        Dim messaageutilisateur_erreuretiquetteMontantMondat As String
        Dim valeurteminetiquetteMontantMondat, valeurtemaxetiquetteMontantMondat As Double

        ' etiquetteMontantSizer()
        Dim formatcorrectetiquetteMontantSizer As Boolean
        Dim messaageutilisateur_erreuretiquetteMontantSizer As String
        Dim valeurteminetiquetteMontantSize, valeurtemaxetiquetteMontantSizer As Double


        ' etiquetteMontantReste
        Dim formatcorrectetiquetteMontantReste As Boolean
        Dim messaageutilisateur_erreuretiquetteMontantReste As String
        Dim valeurteminetiquetteMontantReste, valeurtemaxetiquetteMontantReste As Double


        'verification du montant''verifier si le montant est in chif valide
        messaageutilisateur_erreurMontant = "taper le montant"
        ' Both bounds are the parsed amount itself, so the range is a single point: "125" gives
        ' 125..125, and an empty box gives 0..0 because Val returns 0. No outside limit is imposed
        ' by this call; the result depends on Texte_Chifre's own checks and its two True flags.
        valeurteminMontant = Val(ZoneTexteMontant.Text)
        valeurtextemaxMontant = Val(ZoneTexteMontant.Text)
        formatcorrectMontant = Texte_Chifre(ZoneTexteMontant.Text, valeurteminMontant, valeurtextemaxMontant, True, True).Juste
        If formatcorrectMontant = False Then
            RetourString = messaageutilisateur_erreurMontant
        ElseIf formatcorrectMontant = True Then
        End If

        'verification de la liste des identificateurs des comptes a credites
        messaageutilisateur_erreurListeZoneTexteID_ComptesaCredites = "selectionner le compte a credite"
        ' Texte_Liste gets the list's current text and the list itself; a failure stores the same
        ' message string that the name-list check below uses.
        formatcorrectListeZoneTexteID_ComptesaCredites = Texte_Liste(ListeZoneTexteID_ComptesaCredites.Text, ListeZoneTexteID_ComptesaCredites)
        If formatcorrectListeZoneTexteID_ComptesaCredites = False Then
            RetourString = messaageutilisateur_erreurListeZoneTexteID_ComptesaCredites
        ElseIf formatcorrectListeZoneTexteID_ComptesaCredites = True Then
        End If

        'verification de la liste des comptes a credites
        messaageutilisateur_erreurListeZoneTexteComptesaCredites = "selectionner le compte a credite"
        formatcorrectListeZoneTexteComptesaCredites = Texte_Liste(ListeZoneTexteComptesaCredites.Text, ListeZoneTexteComptesaCredites)
        If formatcorrectListeZoneTexteComptesaCredites = False Then
            RetourString = messaageutilisateur_erreurListeZoneTexteComptesaCredites
        ElseIf formatcorrectListeZoneTexteComptesaCredites = True Then
        End If

        'verification du type 
        messaageutilisateur_erreurTyoe = "selectionner le type compe (CPP. Order extrene. Ordre interne)"
        ' The second argument differs per field: 20 for the type, 10 for the codification and the
        ' identifiers, 50 for the account title.
        formatcorrectType = Texte_Texte(EtiquetteType.Text, 20) ' une caldom analogue
        If formatcorrectType = False Then
            RetourString = messaageutilisateur_erreurTyoe
        ElseIf formatcorrectType = True Then
        End If

        'verification de la codification 
        messaageutilisateur_erreurCodification = "taper la codification compte a credite"
        formatcorrectCodification = Texte_Texte(EtiquetteCodification.Text, 10) ' une caldom analogue
        If formatcorrectCodification = False Then
            RetourString = messaageutilisateur_erreurCodification
        ElseIf formatcorrectCodification = True Then
        End If

        'verification de l'intitule du compte
        messaageutilisateur_erreurCompteaCredite = "taper l'intitulé du compte"
        formatcorrectCompteaCredite = Texte_Texte(EtiquetteCompte.Text, 50) ' une caldom analogue
        If formatcorrectCompteaCredite = False Then
            RetourString = messaageutilisateur_erreurCompteaCredite
        ElseIf formatcorrectCompteaCredite = True Then
        End If

        'verificaton de etiquette_ID_CompteaCredite
        messaageutilisateur_erreurID_CompteaCredite = "Identificateur compte a credit auto. importer"
        formatcorrectID_CompteaCredite = Texte_Texte(EtiquetteID_CompteaCredite.Text, 10) ' champt short
        If formatcorrectID_CompteaCredite = False Then
            RetourString = messaageutilisateur_erreurID_CompteaCredite
        ElseIf formatcorrectID_CompteaCredite = True Then
        End If

        'verificaton du etiquetteMontantReste
        messaageutilisateur_erreuretiquetteMontantReste = "Montant mondat reste"
        ' The three amounts shown in labels are checked like the typed amount, each with its own
        ' parsed value as both bounds.
        valeurteminetiquetteMontantReste = Val(EtiquetteMontantReste.Text)
        valeurtemaxetiquetteMontantReste = Val(EtiquetteMontantReste.Text)
        formatcorrectetiquetteMontantReste = Texte_Chifre(EtiquetteMontantReste.Text, valeurteminetiquetteMontantReste, valeurtemaxetiquetteMontantReste, True, True).Juste
        If formatcorrectetiquetteMontantReste = False Then
            RetourString = messaageutilisateur_erreuretiquetteMontantReste
        ElseIf formatcorrectetiquetteMontantReste = True Then
        End If

        'verificaton du etiquetteMontantSize
        messaageutilisateur_erreuretiquetteMontantSizer = "Montant mondat sizer"
        valeurteminetiquetteMontantSize = Val(EtiquetteMontantSizer.Text)
        valeurtemaxetiquetteMontantSizer = Val(EtiquetteMontantSizer.Text)
        formatcorrectetiquetteMontantSizer = Texte_Chifre(EtiquetteMontantSizer.Text, valeurteminetiquetteMontantSize, valeurtemaxetiquetteMontantSizer, True, True).Juste
        If formatcorrectetiquetteMontantSizer = False Then
            RetourString = messaageutilisateur_erreuretiquetteMontantSizer
        ElseIf formatcorrectetiquetteMontantSizer = True Then
        End If

        'verificaton du etiquetteMontantMondat
        messaageutilisateur_erreuretiquetteMontantMondat = "Montant mondat"
        valeurteminetiquetteMontantMondat = Val(EtiquetteMontantMondat.Text)
        valeurtemaxetiquetteMontantMondat = Val(EtiquetteMontantMondat.Text)
        formatcorrectetiquetteMontantMondat = Texte_Chifre(EtiquetteMontantMondat.Text, valeurteminetiquetteMontantMondat, valeurtemaxetiquetteMontantMondat, True, True).Juste
        If formatcorrectetiquetteMontantMondat = False Then
            RetourString = messaageutilisateur_erreuretiquetteMontantMondat
        ElseIf formatcorrectetiquetteMontantMondat = True Then
        End If

        'verificaton du etiquetteID_Mondat
        messaageutilisateur_erreuretiquetteID_Mondat = "Identificateur Mondat auto. importer"
        formatcorrectetiquetteID_Mondat = Texte_Texte(EtiquetteID_Mondat.Text, 10) ' champt short
        If formatcorrectetiquetteID_Mondat = False Then
            RetourString = messaageutilisateur_erreuretiquetteID_Mondat
        ElseIf formatcorrectetiquetteID_Mondat = True Then
        End If

        'verificaton du etiquetteID_Etablissement
        messaageutilisateur_erreuretiqutteID_etablissement = "Identificateur etablissement auto. importer"
        formatcorrectetiqutteID_etablissement = Texte_Texte(EtiquetteID_Etablissement.Text, 10) ' champt short
        If formatcorrectetiqutteID_etablissement = False Then
            RetourString = messaageutilisateur_erreuretiqutteID_etablissement
        ElseIf formatcorrectetiqutteID_etablissement = True Then
        End If

        'verificaton du etiquetteidentification
        messaageutilisateur_erreuretiquetteidentification = "Identificateur operation auto calculer par le system"
        ' Checked last, so a failure here outranks every other message in RetourString.
        formatcorrectetiquetteidentification = Texte_Texte(EtiquetteIdentification.Text, 10) ' champt short
        If formatcorrectetiquetteidentification = False Then
            RetourString = messaageutilisateur_erreuretiquetteidentification
        ElseIf formatcorrectetiquetteidentification = True Then
        End If


        ' cette condition decide si on continue ou pas
        formatcorrect = formatcorrectetiquetteidentification And formatcorrectetiqutteID_etablissement And _
                                      formatcorrectetiquetteID_Mondat And formatcorrectetiquetteMontantMondat And formatcorrectetiquetteMontantSizer And _
                                       formatcorrectetiquetteMontantReste And formatcorrectID_CompteaCredite And formatcorrectCompteaCredite And _
                                       formatcorrectCodification And formatcorrectType And formatcorrectListeZoneTexteComptesaCredites And _
                                       formatcorrectListeZoneTexteID_ComptesaCredites And formatcorrectMontant
        ' formatcorrect is True only when all thirteen flags are True; the And chain needs no
        ' short-circuit because every flag was already computed above.
        If formatcorrect = False Then
            ' il faut redemander a lutilisateur de modifier les champs
            Select Case RetourString
                ' Only three messages move focus. The two list messages are the same string, and
                ' Select Case takes the first Case that matches, so a failure in either list
                ' focuses the account-name list. Failures in label fields only show the message
                ' box.
                Case messaageutilisateur_erreurMontant : ZoneTexteMontant.Focus()
                Case messaageutilisateur_erreurListeZoneTexteComptesaCredites : ListeZoneTexteComptesaCredites.Focus()
                Case messaageutilisateur_erreurListeZoneTexteID_ComptesaCredites : ListeZoneTexteID_ComptesaCredites.Focus()
            End Select
            ' Shows the message that survived the checks; nothing is saved on this path and the
            ' form stays open for correction.
            MsgBox(RetourString)
        Else
            ' toutes les champs sont bons tu peux les enregistreer


            'initialisation d'une variable de type operation sur compte a credite
            Dim UneOperation As OperationsurCompteaCredite

            'faire un tranfert des texte vers l'objet operation
            UneOperation.Montant = ZoneTexteMontant.Text


            ' Only the amount and these four identifiers are copied; the account title,
            ' codification, type and the three label amounts were checked but stay on the form.
            UneOperation.ID_CompteaCredite = EtiquetteID_CompteaCredite.Text
            UneOperation.ID_Mondat = EtiquetteID_Mondat.Text
            UneOperation.ID_Etablissement = EtiquetteID_Etablissement.Text
            UneOperation.Identification = EtiquetteIdentification.Text

            ' Same mode test as the TextChanged handlers: a title containing "Modifier" means
            ' update, anything else means add.
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then 'faire une modification de l'operation
                Modifier_Une_Operation_sur_Compte_a_Credite(UneOperation)
                ' Disposing right after the call closes the window, and the operation value is not
                ' used again here.
                Me.Dispose()
            Else ' faire un ajout de l'operation
                Call Ajouter_Une_Operation_sur_Compte_a_Credite(UneOperation)
                Me.Dispose()

            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Closes without copying any field, so neither the add nor the modify routine runs.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAnnuler.Click
        '  les modification que l'employe a fait on ete annuler
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Disposes on every close path, including the window's close box, which bypasses the Cancel
    ''' button.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Order matters: Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites gets both lists plus the
    ''' ID and account labels and runs first, then Selection_Un_Compte_a_credite reads
    ''' EtiquetteID_CompteaCredite.Text. Swapping the two calls would load details for the ID left
    ''' by the previous selection. When they change the labels' text, the labels' TextChanged
    ''' handlers recolour the form.
    ''' </summary>
    Private Sub ListeZoneTexteComptesaCredites_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeZoneTexteComptesaCredites.SelectedIndexChanged
        'affichage manuel de l'ID compte en modification
        'cette procedure permet d'affiche l'ID du compte ayant les coordonees filtrer en listeboite and textboite
        Call Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites(ListeZoneTexteID_ComptesaCredites, ListeZoneTexteComptesaCredites, EtiquetteID_CompteaCredite, EtiquetteCompte)


        'affichage des informtions relativement au compte selectionner 
        Call Selection_Un_Compte_a_credite(EtiquetteID_CompteaCredite.Text, Me)

    End Sub

    ''' <summary>
    ''' The other window's title is set before loading, so that window already shows the modify mode
    ''' while Charger_Un_Compte_a_credite_A_Modifier fills it from the account ID shown here.
    ''' </summary>
    Private Sub BoutonModifierCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonModifierCompte.Click
        'je mets une valeur statique pour etiquette fenetre pcq on utilise une valeur dynamique dans la verification
        FenetreAjouterModifierUnCompteacredite.EtiquetteFenetre.Text = "Modifier un compte a credite"

        Dim ComptesaCreditesAmodifier As Boolean
        ComptesaCreditesAmodifier = Charger_Un_Compte_a_credite_A_Modifier(EtiquetteID_CompteaCredite.Text, FenetreAjouterModifierUnCompteacredite)


        ' The dialog opens only when the load returns True; on False this handler does nothing.
        If ComptesaCreditesAmodifier = False Then
        Else
            ' ShowDialog blocks until that window closes; this handler does not refresh this
            ' form's lists or labels afterwards.
            FenetreAjouterModifierUnCompteacredite.ShowDialog()
        End If
    End Sub

    Private Sub BoutonAjouterUnCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoutonAjouterUnCompte.Click

        'je mets une valeur statique pour etiquette fenetre pcq on utilise une valeur dynamique dans la verification
        FenetreAjouterModifierUnCompteacredite.EtiquetteFenetre.Text = "Ajouter un compte a credite"

        'fonction qui permet de me retourner True or False si oui ou non le compte a ajouter est dans la bd (on dans le stockage)
        ' donc le nom aupriori ne devrait pas etre dans la bd donc on fait le nom qui ne devra pas existe dans la base de donne
        Dim ComptesaCreditesAmodifier As Boolean
        ' Probes with a key expected to be absent, so here False is the wanted outcome and opens
        ' the window empty for adding, while True, meaning a record was loaded, leaves the dialog
        ' closed.
        ComptesaCreditesAmodifier = Charger_Un_Compte_a_credite_A_Modifier("xcxcx", FenetreAjouterModifierUnCompteacredite)

        If ComptesaCreditesAmodifier = False Then
            FenetreAjouterModifierUnCompteacredite.ShowDialog()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub FenetreAjouterModifierUneOperationsurCompteaCredite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim requete As String
        ' Every row of Comptes_a_credites is selected, with no filter at load.
        requete = "Select * From Comptes_a_credites"
        ' Both lists are filled in one call from the same query; they are the pair that the
        ' SelectedIndexChanged handler later passes together to
        ' Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites.
        Call Filtere_TABLEAU_Comptes_a_credites_Sur_Liste_Zone_Texte(ListeZoneTexteID_ComptesaCredites, ListeZoneTexteComptesaCredites, requete)

    End Sub
End Class
