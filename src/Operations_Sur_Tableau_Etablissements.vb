Module Operations_Sur_Tableau_Etablissements

    ''' <summary>
    ''' Filled by Charger_Un_Etablissement. Its contents are only meaningful after a call that
    ''' returned True, and each call overwrites the previous record.
    ''' </summary>
    Public EtablissementCharger As Etablissement
    ''' <summary>
    ''' Set by Rechercher_L_Etablissement_Court to the Identification of the shortest matching name.
    ''' It is read by Proposer_Un_Etablissement_Plus_Court.
    ''' </summary>
    Public EtablissementEtablissementCourt As String
    'Les recordsets utiliser par les operations effectuer sur le tableau ZONE_DE_TEXTE_ETABLISSEMENTS
    'Le recordset qui reprend toutes les lignes et tous les champs de la table ETABLISSEMENTS
    Public RecordsetEtablissements As ADODB.Recordset
    Public RecordsetEtablissementsFiltrer As ADODB.Recordset
    'Le recordset qui rassemble l'information d'un seul ET unique Etablissement selectioner 
    Public RecordsetUnEtablissement As ADODB.Recordset

    ''' <summary>
    ''' Each field matches a column of the Etablissements table with the same name. Every reader and
    ''' writer in this module uses these six columns in this order.
    ''' </summary>
    Public Structure Etablissement
        Public Identification As String                 '0Les derniers chiffres de la chaine sont des numeros d'identification des ETABLISSEMENTS GERES par logiciel
        Public Id_Minister As String                    '1La deuxieme identification selon liste fournie par le ministere en activite par commune,un ET pourrait ne pas avoir un identificateur,dans ce cas l'utilisateur cliquera sur le bouton generer,le systeme id cree
        Public Codification As String                   '2Pour les ETABLISSEMENTs qui ne figurent pas dans le classment du ministere n'ont pas des Id_Ministers,leurement un code leur est attribuer par l'utilisateur
        Public Etablissement As String                  '3Chainage AVEC LA TABLE DES COMMUNES DANS LA TABLE ETABLISSEMENT_ST on gardera l'identification de la commune
        Public Adresse As String                        '4L'adresse est geree par l'utilisateur
        Public CompteGeneral As String                  '5Chainage AVEC LA TABLE CONFIGURATION_DES_COMPTES_GENERAUX_DES_ETDS, le compte general designe le configuration_desd'etabllissement l'ensemble des configuration_desdu PCG pour la representation budgetaire de l'ensemble des domaines fonctionnels figurants
    End Structure

    Public Sub Ouvrir_Tableau_Etablissements()
        Dim RequetteFilter As String
        RequetteFilter = "Select * From Etablissements"
        RecordsetEtablissements = New ADODB.Recordset
        With RecordsetEtablissements
            .ActiveConnection = ChaineDeConnexion
            ' A client-side cursor gets a static cursor from ADO whatever CursorType asks for. Its
            ' RecordCount is the real row count, which Ajouter_Un_Etablissement relies on to
            ' number a new row.
            .CursorType = 2         'Type de curseur dynamique adOpenDynamic  
            .LockType = 3           'Type du verrou utiliser en Optimiste adLockOptimistic
            .CursorLocation = 3     'Type de la localisation du Curseur avec le client adUseClient
            .Open(RequetteFilter)   'Source des Actions
        End With
    End Sub

    ''' <summary>
    ''' The caller builds the whole query. Any value placed inside it has to be quoted by the
    ''' caller.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Etablissements_Filtrer(RequetteFilter As String)
        'Le recordset qui rassemble les informations sur les ETABLISSEMENTS de l'EXERCICE COMPTABLE demander pour un affichage dans la ZONE_DE_TEXTE_ETABLISSEMENT normal ou flash
        'L'utilisation d'un principe,le systeme devra identifier pour un affichage simple ou flash la colonne de l'exercice a filtrer 
        RecordsetEtablissementsFiltrer = New ADODB.Recordset
        With RecordsetEtablissementsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2         'Type de curseur dynamique adOpenDynamic  
            .LockType = 3           'Type du verrou utiliser en Optimiste adLockOptimistic
            .CursorLocation = 3     'Type de la localisation du Curseur avec le client adUseClient
            .Open(RequetteFilter)   'Source des Actions
        End With
    End Sub

    Public Sub Ouvrir_Etablissement(Identification As String)
        Dim RequetteFilter, Chaine As String
        ' No wildcard is added, so Like compares the whole value here. A "%" or "_" inside
        ' Identification still acts as a pattern character. Single quotes are doubled to keep the
        ' value inside the literal.
        RequetteFilter = "Select * From Etablissements WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnEtablissement = New ADODB.Recordset
        With RecordsetUnEtablissement
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2         'Type de curseur dynamique adOpenDynamic  
            .LockType = 3           'Type du verrou utiliser en Optimiste adLockOptimistic
            .CursorLocation = 3     'Type de la localisation du Curseur avec le client adUseClient
            .Open(RequetteFilter)   'Source des Actions
        End With
    End Sub

    ''' <summary>
    ''' An empty result leaves one row in the grid. Otherwise the grid grows by one row per record,
    ''' and the first record goes into row 1, below the header row.
    ''' </summary>
    Public Sub Afficher_Tableau_Etablissements_Filtrer(RequetteFilter As String, MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim I As Integer
        Ouvrir_Tableau_Etablissements_Filtrer(RequetteFilter)
        If RecordsetEtablissementsFiltrer.EOF = True Then
            MicrosoftFlexGrid.Rows = 1
        Else
            I = 1
            While RecordsetEtablissementsFiltrer.EOF = False            'Remplir le grid dans les differentes colonnes et lignes
                MicrosoftFlexGrid.Rows = I + 1
                MicrosoftFlexGrid.TextMatrix(I, 0) = RecordsetEtablissementsFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(I, 1) = RecordsetEtablissementsFiltrer.Fields("Id_Minister").Value
                MicrosoftFlexGrid.TextMatrix(I, 2) = RecordsetEtablissementsFiltrer.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(I, 3) = RecordsetEtablissementsFiltrer.Fields("Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(I, 4) = RecordsetEtablissementsFiltrer.Fields("Adresse").Value
                MicrosoftFlexGrid.TextMatrix(I, 5) = RecordsetEtablissementsFiltrer.Fields("CompteGeneral").Value
                RecordsetEtablissementsFiltrer.MoveNext()
                I = I + 1
            End While
        End If
        ' The recordset is closed in both branches. RecordsetEtablissementsFiltrer is shared by
        ' several procedures and is reopened on each call.
        RecordsetEtablissementsFiltrer.Close()
    End Sub

    Public Sub Afficher_Detail_Etablissement_Sur_Grid(Identification As String, MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid) 'RECUPERER_INFORMATION_TABLE_ET_AFFICHER_DETAIL_SUR_GRID
        ' The grid must already have six rows and two columns. When no row matches, column 1 is
        ' emptied so that no earlier record stays on screen.
        Ouvrir_Etablissement(Identification)
        If RecordsetUnEtablissement.EOF = True Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
        Else
            MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnEtablissement.Fields("Identification").Value
            MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnEtablissement.Fields("Id_Minister").Value
            MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnEtablissement.Fields("Codification").Value
            MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnEtablissement.Fields("Etablissement").Value
            MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnEtablissement.Fields("Adresse").Value
            MicrosoftFlexGrid.TextMatrix(5, 1) = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            RecordsetUnEtablissement.MoveNext()
        End If
        RecordsetUnEtablissement.Close()
    End Sub

    Public Sub Redimonsionner_Grid_Pour_Tableau_Etablissements(MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid) ' REDIMONNSIONNER_GRID_POUR_LES_ETABLISSEMENT
        MicrosoftFlexGrid.Cols = 6
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Id_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "Id_Minister:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Code:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Adresse:"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "Compte general:"
        ' All six columns get the same width: the grid Width times 0.16 times 14.3. For a Width of
        ' 1000 each column is 2288.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(5) = MicrosoftFlexGrid.Width * (16 / 100) * 14.3
    End Sub

    Public Sub Replace_Identificateur_Etablissement_Sur_Grid(MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, IndexColone As Integer) ' Replacer_Identificateur_Du_Grid
        Dim VraiStatue, TerminerRegroupement As Boolean
        VraiStatue = True
        TerminerRegroupement = MicrosoftFlexGrid.Rows <= 1
        Dim I As Integer
        While TerminerRegroupement = False
            I = I + 1
            ' Each cell is expected to hold an Identification and is replaced by that
            ' establishment's Id_Minister. Cells that match no row are left unchanged. Counting
            ' starts at row 1, so row 0 is not read.
            Select Case Charger_Un_Etablissement(MicrosoftFlexGrid.TextMatrix(I, IndexColone))
                Case False
                    TerminerRegroupement = False
                Case VraiStatue
                    MicrosoftFlexGrid.TextMatrix(I, IndexColone) = EtablissementCharger.Id_Minister
            End Select
            Select Case I
                Case MicrosoftFlexGrid.Rows - 1
                    TerminerRegroupement = True
                Case Else
                    TerminerRegroupement = False
            End Select
        End While
    End Sub

    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Etablissements(MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        'Utiliser pour le formulaire csvfroidmodification,il garantie un tableau a deux colonnes pour la modification du grid de commune
        MicrosoftFlexGrid.Cols = 2
        ' Six rows, one per field, in the same order that Afficher_Detail_Etablissement_Sur_Grid
        ' writes the values into column 1.
        MicrosoftFlexGrid.Rows = 6
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Id_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "Id_Minister:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Code:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Etablissement:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Adresse:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "Compte general:"
        ' The label column takes 0.2 and the value column 0.8 of the Width, both scaled by 14.6.
        ' For a Width of 1000 that gives 2920 and 11680.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6
    End Sub

    Public Sub Filtere_TABLEAU_Etablissements_Sur_Liste_Zone_Texte(ListeZoneTexteID_Champs As ComboBox, ListeZoneTexteChamps As ComboBox, RequetteFilter As String) 'Fonction qui prends en parametre les deux ListeZoneTexte et vider le contenu de celles-cis  
        'Cette procedure est appelee par le formulaire de suppression,modification
        Dim Termine As Boolean
        Dim Tampon, Compteur As Integer
        ' An empty list is skipped, because Compteur would start at -1 and RemoveAt would fail.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            Tampon = 0
            'Le champ [DESIGNATION_ADMINISTRATIF_ACTUELLE] de la table STRING_TABLES_BASES est scrupuleusement egale aux designations figurants dans les 7 tables presentees
            ' instruction de suppression
            Compteur = ListeZoneTexteID_Champs.Items.Count - 1 ''Ne pas enlever -1
            While Termine = False
                ListeZoneTexteID_Champs.Items.RemoveAt(Compteur)
                ListeZoneTexteChamps.Items.RemoveAt(Compteur)
                Compteur = Compteur - 1
                Select Case Compteur
                    Case Is < 0
                        Termine = True
                    Case Else
                        Termine = False
                End Select
            End While
        End If
        Ouvrir_Tableau_Etablissements_Filtrer(RequetteFilter)
        If RecordsetEtablissementsFiltrer.EOF = True Then 'si le recordset est vide ne rien ajouter
        Else
            Tampon = 0
            ' Both lists are filled in the same order, so index i in one list names the same
            ' establishment as index i in the other.
            ' Synchroniser_Listes_Zone_de_Texte_Etablissements depends on this pairing.
            While RecordsetEtablissementsFiltrer.EOF = False
                ListeZoneTexteID_Champs.Items.Add(RecordsetEtablissementsFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetEtablissementsFiltrer.Fields("Etablissement").Value)
                RecordsetEtablissementsFiltrer.MoveNext()
                Tampon = Tampon + 1
            End While
        End If
        RecordsetEtablissementsFiltrer.Close()
    End Sub

    ''' <summary>
    ''' The form is late-bound and must have these six labels.
    ''' </summary>
    Public Sub Initialisation_Un_Etablissement_Selectionner(FenetreSelectionner As Object)
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteId_Minister.Text = ""
        FenetreSelectionner.EtiquetteCodification.Text = ""
        FenetreSelectionner.EtiquetteEtablissement.Text = ""
        FenetreSelectionner.EtiquetteAdresse.Text = ""
        FenetreSelectionner.EtiquetteCompteGeneral.Text = ""
    End Sub

    Public Sub Proposer_Un_Etablissement_Plus_Court(Fenetre As Object, Texte As String)
        Dim StatueEtablissement As Boolean
        StatueEtablissement = Rechercher_L_Etablissement_Court(Texte)                                           '^Prends en parametre une chaine de caractere.Prepare une requette adapter pour un filtre sur la commune
        If StatueEtablissement = False Then                                                                 'appelle la procedure d'ouverture du tableau de la commune en donnant en parametre la requette
            ' "00000" tells the form that no name starts with the typed text. The other labels
            ' keep what they held before.
            Fenetre.EtiquetteID_Etablissement.Text = "00000"
            Exit Sub
        End If
        ' The Identification comes from the same table that Rechercher_L_Etablissement_Court has
        ' just read, so the load is expected to find the row. EtablissementCharger is read right
        ' after.
        Charger_Un_Etablissement(EtablissementEtablissementCourt) 'permets via le recordset d'extraire au niveau de la fenetre selectionner par reference dans le formulaire ouvrir les informations
        Fenetre.EtiquetteID_Etablissement.Text = EtablissementCharger.Identification
        Fenetre.EtiquetteId_Minister.Text = EtablissementCharger.Id_Minister
        Fenetre.EtiquetteCodification.Text = EtablissementCharger.Codification
        Fenetre.ZoneTexteEtablissement.Text = EtablissementCharger.Etablissement
        Fenetre.EtiquetteAdresse.Text = EtablissementCharger.Adresse
        Fenetre.EtiquetteCompteGeneral.Text = EtablissementCharger.CompteGeneral
        ' This completes the typed text. For the typed text "Col" and the name "College", the
        ' start is 3 and the length is 7 - 3 = 4, so only "lege" is selected and the next key
        ' typed replaces it.
        Fenetre.ZoneTexteEtablissement.SelectionStart = Len(Texte)
        Fenetre.ZoneTexteEtablissement.SelectionLength = Len(Fenetre.ZoneTexteEtablissement.Text) - Len(Texte)
    End Sub

    Public Sub Synchroniser_Listes_Zone_de_Texte_Etablissements(ListeZoneTexteIDentificateur As ComboBox, ListeZoneTexteChamp As ComboBox, EtiquetteIdentification As Label, EtiquetteChamp As Label)
        'Elle prends en parametre toute les listes zone de texte des etablissement et aussi certains label des champs
        'Les controles de la ZoneDeTexteEtablissement
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        ' The identifier list follows the index of the name list. With no selection (index -1)
        ' both labels receive Nothing.
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    Public Function Ajouter_Un_Etablissement(L_Etablissement As Etablissement) As Boolean
        Dim VraiStatue As Boolean
        VraiStatue = True
        Dim Id As Long
        Ouvrir_Tableau_Etablissements()
        Select Case RecordsetEtablissements.EOF
            Case False
                RecordsetEtablissements.MoveLast()
                ' The new number is the row count plus one, not the highest stored identifier.
                ' With 12 rows the new Identification is "00013"; with an empty table it is
                ' "00001". MoveLast makes the whole result fetched before RecordCount is read.
                Id = RecordsetEtablissements.RecordCount + 1
            Case VraiStatue
                Id = 1
        End Select
        ' The identifier is always stored as five zero-padded digits, for example 7 becomes
        ' "00007". Callers show "00000" to mean that no establishment was found.
        L_Etablissement.Identification = Format(Id, "00000")
        RecordsetEtablissements.AddNew()
        RecordsetEtablissements.Fields("Identification").Value = L_Etablissement.Identification
        RecordsetEtablissements.Fields("Id_Minister").Value = L_Etablissement.Id_Minister
        RecordsetEtablissements.Fields("Codification").Value = L_Etablissement.Codification
        RecordsetEtablissements.Fields("Etablissement").Value = L_Etablissement.Etablissement
        RecordsetEtablissements.Fields("Adresse").Value = L_Etablissement.Adresse
        RecordsetEtablissements.Fields("CompteGeneral").Value = L_Etablissement.CompteGeneral
        RecordsetEtablissements.Update()
        RecordsetEtablissements.Close()
        Return True
    End Function

    Public Function Modifier_Un_Etablissement(L_Etablissement As Etablissement) As Boolean
        ' The row is found by Identification, and the same value is written back. Returns False
        ' and changes nothing when the row does not exist.
        Ouvrir_Etablissement(L_Etablissement.Identification) 'Ouvrir_table toutes les informations sur un seul etablissement identifier par son [Identification]
        If RecordsetUnEtablissement.EOF = True Then
            Modifier_Un_Etablissement = False
        Else
            RecordsetUnEtablissement.Fields("Identification").Value = L_Etablissement.Identification
            RecordsetUnEtablissement.Fields("Id_Minister").Value = L_Etablissement.Id_Minister
            RecordsetUnEtablissement.Fields("Codification").Value = L_Etablissement.Codification
            RecordsetUnEtablissement.Fields("Etablissement").Value = L_Etablissement.Etablissement
            RecordsetUnEtablissement.Fields("Adresse").Value = L_Etablissement.Adresse
            RecordsetUnEtablissement.Fields("CompteGeneral").Value = L_Etablissement.CompteGeneral
            RecordsetUnEtablissement.Update()
            Modifier_Un_Etablissement = True
        End If
        RecordsetUnEtablissement.Close()
    End Function

    ''' <summary>
    ''' Copies one row into EtablissementCharger and returns False when no row matches. A Null in
    ''' any of the six columns makes the conversion to String fail, so every column is expected to
    ''' hold a value.
    ''' </summary>
    Public Function Charger_Un_Etablissement(Identification As String) As Boolean
        Ouvrir_Etablissement(Identification)
        If RecordsetUnEtablissement.EOF = True Then
            Charger_Un_Etablissement = False
        Else
            EtablissementCharger.Identification = RecordsetUnEtablissement.Fields("Identification").Value
            EtablissementCharger.Id_Minister = RecordsetUnEtablissement.Fields("Id_Minister").Value
            EtablissementCharger.Codification = RecordsetUnEtablissement.Fields("Codification").Value
            EtablissementCharger.Etablissement = RecordsetUnEtablissement.Fields("Etablissement").Value
            EtablissementCharger.Adresse = RecordsetUnEtablissement.Fields("Adresse").Value
            EtablissementCharger.CompteGeneral = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            Charger_Un_Etablissement = True
        End If
        RecordsetUnEtablissement.Close()
    End Function

    Public Function Charger_Un_Etablissement_A_Modifier(Identification As String, FenetreAjouterModifier As Object) As Boolean 'Charger_Un_Etablissement_A_Modifier
        Ouvrir_Etablissement(Identification)
        ' The form is late-bound. It must have EtiquetteIdentification and the ZoneTexte controls
        ' used below, or the call fails at run time. An unknown identifier resets the form and
        ' shows "00000".
        If RecordsetUnEtablissement.EOF = True Then  ''Semblablement que la table est vide
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteId_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteEtablissement.Text = ""
            FenetreAjouterModifier.ZoneTexteAdresse.Text = ""
            FenetreAjouterModifier.ZoneTexteCompteGeneral.Text = ""
            RecordsetUnEtablissement.Close()
            Charger_Un_Etablissement_A_Modifier = False
        Else
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnEtablissement.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteId_Minister.Text = RecordsetUnEtablissement.Fields("Id_Minister").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnEtablissement.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteEtablissement.Text = RecordsetUnEtablissement.Fields("Etablissement").Value
            FenetreAjouterModifier.ZoneTexteAdresse.Text = RecordsetUnEtablissement.Fields("Adresse").Value
            FenetreAjouterModifier.ZoneTexteCompteGeneral.Text = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            RecordsetUnEtablissement.Close()
            Charger_Un_Etablissement_A_Modifier = True
        End If
    End Function

    Public Function Charger_Un_Etablissement_A_Modifier_Mixte(Identification As String, FenetreAjouterModifier As Object) As Boolean 'Charger_Un_Etablissement_A_Modifier
        Ouvrir_Etablissement(Identification)
        ' Same as Charger_Un_Etablissement_A_Modifier, except that the form's identifier control
        ' is EtiquetteID_Etablissement.
        If RecordsetUnEtablissement.EOF = True Then  ''Semblablement que la table est vide
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = "00000"
            FenetreAjouterModifier.EtiquetteId_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteEtablissement.Text = ""
            FenetreAjouterModifier.ZoneTexteAdresse.Text = ""
            FenetreAjouterModifier.ZoneTexteCompteGeneral.Text = ""
            RecordsetUnEtablissement.Close()
            Charger_Un_Etablissement_A_Modifier_Mixte = False
        Else
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnEtablissement.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteId_Minister.Text = RecordsetUnEtablissement.Fields("Id_Minister").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnEtablissement.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteEtablissement.Text = RecordsetUnEtablissement.Fields("Etablissement").Value
            FenetreAjouterModifier.ZoneTexteAdresse.Text = RecordsetUnEtablissement.Fields("Adresse").Value
            FenetreAjouterModifier.ZoneTexteCompteGeneral.Text = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            RecordsetUnEtablissement.Close()
            Charger_Un_Etablissement_A_Modifier_Mixte = True
        End If
    End Function

    Public Function Selection_Un_Etablissement(Identification As String, FenetreSelectionner As Object) As Boolean
        Ouvrir_Etablissement(Identification)
        ' An unknown identifier fills every label with ".".
        If RecordsetUnEtablissement.EOF = True Then ''Si table des operations ordinaire vide
            FenetreSelectionner.EtiquetteIdentification.Text = "."
            FenetreSelectionner.EtiquetteId_Minister.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteEtablissement.Text = "."
            FenetreSelectionner.EtiquetteAdresse.Text = "."
            FenetreSelectionner.EtiquetteCompteGeneral.Text = "."
            Selection_Un_Etablissement = False
        Else  ''Si table non vide
            FenetreSelectionner.EtiquetteIdentification.Text = RecordsetUnEtablissement.Fields("Identification").Value
            FenetreSelectionner.EtiquetteId_Minister.Text = RecordsetUnEtablissement.Fields("Id_Minister").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnEtablissement.Fields("Codification").Value
            FenetreSelectionner.EtiquetteEtablissement.Text = RecordsetUnEtablissement.Fields("Etablissement").Value
            FenetreSelectionner.EtiquetteAdresse.Text = RecordsetUnEtablissement.Fields("Adresse").Value
            FenetreSelectionner.EtiquetteCompteGeneral.Text = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            Selection_Un_Etablissement = True
        End If
        RecordsetUnEtablissement.Close()
    End Function

    Public Function Selection_Un_Etablissement_Mixte(Identification As String, FenetreSelectionner As Object) As Boolean
        Ouvrir_Etablissement(Identification)
        ' Here only the identifier label gets "." and the others are emptied. This form uses
        ' EtiquetteCodificationEtablissement for the code.
        If RecordsetUnEtablissement.EOF = True Then ''Si table des operations ordinaire vide
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteId_Minister.Text = ""
            FenetreSelectionner.EtiquetteCodificationEtablissement.Text = ""
            FenetreSelectionner.EtiquetteEtablissement.Text = ""
            FenetreSelectionner.EtiquetteAdresse.Text = ""
            FenetreSelectionner.EtiquetteCompteGeneral.Text = ""
            Selection_Un_Etablissement_Mixte = False
        Else  ''Si table non vide
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnEtablissement.Fields("Identification").Value
            FenetreSelectionner.EtiquetteId_Minister.Text = RecordsetUnEtablissement.Fields("Id_Minister").Value
            FenetreSelectionner.EtiquetteCodificationEtablissement.Text = RecordsetUnEtablissement.Fields("Codification").Value
            FenetreSelectionner.EtiquetteEtablissement.Text = RecordsetUnEtablissement.Fields("Etablissement").Value
            FenetreSelectionner.EtiquetteAdresse.Text = RecordsetUnEtablissement.Fields("Adresse").Value
            FenetreSelectionner.EtiquetteCompteGeneral.Text = RecordsetUnEtablissement.Fields("CompteGeneral").Value
            Selection_Un_Etablissement_Mixte = True
        End If
        RecordsetUnEtablissement.Close()
    End Function

    ''' <summary>
    ''' Matches names that start with the typed text and keeps the Identification of the shortest
    ''' one. On a tie the first row read wins, because an equal length changes nothing. The
    ''' Identification goes into EtablissementEtablissementCourt, and the function returns False
    ''' when no name matches.
    ''' </summary>
    Public Function Rechercher_L_Etablissement_Court(TexteaChercher As String) As Boolean
        Dim Requette As String
        Dim LongeurMinimum, LongeurActuelle As Integer
        Dim EtablissementActuel As String
        ' The "%" is added after the typed text, so this is a prefix search. Single quotes are
        ' doubled so the text stays inside the SQL literal.
        Requette = "Select * From Etablissements Where Etablissement Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Ouvrir_Tableau_Etablissements_Filtrer(Requette)
        If RecordsetEtablissementsFiltrer.EOF = True Then
            Rechercher_L_Etablissement_Court = False
        Else
            EtablissementActuel = ""
            While RecordsetEtablissementsFiltrer.EOF = False
                LongeurActuelle = Len(RecordsetEtablissementsFiltrer.Fields("Etablissement").Value) 'Initialiser LongeurMinimum
                ' LongeurMinimum starts at 0, so the first row read sets the starting minimum and
                ' its Identification.
                Select Case LongeurMinimum
                    Case Is <= 0
                        LongeurMinimum = LongeurActuelle
                        EtablissementActuel = RecordsetEtablissementsFiltrer.Fields("Identification").Value
                    Case Else
                End Select
                Select Case LongeurActuelle
                    Case LongeurMinimum
                    ' Only a strictly shorter name replaces the current choice. For the text
                    ' "Lyc", the names "Lycee Nord" (10) and "Lycee" (5) give "Lycee".
                    Case Is < LongeurMinimum
                        EtablissementActuel = RecordsetEtablissementsFiltrer.Fields("Identification").Value
                        LongeurMinimum = Len(RecordsetEtablissementsFiltrer.Fields("Etablissement").Value)
                    Case Is > LongeurMinimum
                End Select
                RecordsetEtablissementsFiltrer.MoveNext()
            End While
            EtablissementEtablissementCourt = EtablissementActuel
            Rechercher_L_Etablissement_Court = True
        End If
        RecordsetEtablissementsFiltrer.Close()
    End Function


End Module
