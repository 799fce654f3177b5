Option Explicit On
Imports AxMSFlexGridLib
''' <summary>
''' Every procedure works through module-wide recordsets and PrecompteMondatCharger, so calls are
''' not reentrant: one operation must finish before another of the same kind starts.
''' </summary>
Module Operations_Sur_Tableau_Precomptes_Mondats
    'Ce type est utilisé pour charger les différents précomptes_mondats de la base séléctionnée
    Structure PrecompteMondat
        ''' <summary>
        ''' Identification is a zero-padded key of at least five digits assigned by
        ''' Ajouter_Un_Precompte_Mondat. The other codes are text, and Montant is the only number.
        ''' </summary>
        Dim Identification As String
        Dim ID_Etablissement As String
        Dim ID_Mondat As String
        Dim ID_Section As String
        Dim ID_Chapitre As String
        Dim ID_Article As String
        Dim Montant As Double
    End Structure
    'Cette variable sera utilisée pour charger les données d'un précompte mondat
    'que l'on aura séléctionnée
    Public PrecompteMondatCharger As PrecompteMondat
    ''' <summary>
    ''' Holds the Identification found by Rechercher_Le_Precompte_Mondat_Court, whatever its name
    ''' says. It keeps its previous value when the search finds nothing.
    ''' </summary>
    Public ID_MondatPrecompteMondatCourt As String
    'Cette variable sera utilisée pour accder au précomptes_mondats de la base ouverte
    Public RecordsetPrecomptesMondats As ADODB.Recordset
    'Ce record permet d'afficher les pré comptes mondats filtrés
    Public RecordsetPrecomptesMondatsFiltrer As ADODB.Recordset
    'cette variable permet de charger un précompte mondat seule de la base de données
    Public RecordsetUnPrecompteMondat As ADODB.Recordset
    'Cette procedure permet de charger tous les précompte_mondat de la base
    'Qui est ouverte
    Sub Ouvrir_Tableau_Precomptes_Mondats()
        Dim Requette As String 'cette variable contiendra la requette qui défini la source du recordset
        'ici on charge dans le recordsetPrecomptesMondats tous les précompte_mondat qui sont enregistrés
        '---------End of the initialisation

        Requette = "Select * From Precomptes_Mondats"
        ' Each call replaces the module-wide recordset, and the caller must close it when done.
        RecordsetPrecomptesMondats = New ADODB.Recordset
        With RecordsetPrecomptesMondats
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' A client-side cursor makes ADO return a static, fully fetched copy whatever
            ' CursorType asks for, and RecordCount depends on this. Changes go back to the table
            ' row by row on Update, under optimistic locking.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub
    'Cette procedure permet d'ouvrir seulement certains précomptes_mondats selon un critère de sélection que
    'L'on a défini dans la chaine "RequetteFilter"
    Sub Ouvrir_Tableau_Precomptes_Mondats_Filtrer(ByVal RequetteFilter As String)
        'ici on charge dans le recordsetPrecomptesMondats tous les précomptes_mondats qui sont enregistrés
        '---------End of the initialisation
        RecordsetPrecomptesMondatsFiltrer = New ADODB.Recordset
        ' Every filtered operation in this module shares this one recordset, so a second filtered
        ' call replaces the first one's rows.
        With RecordsetPrecomptesMondatsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' RequetteFilter is run unchanged, so the caller must double the quotes in any value
            ' it embeds.
            .Open(RequetteFilter)
        End With
    End Sub
    'Cette procedure permet d'ouvrir un précomptes_mondat de la base connecte
    Sub Ouvrir_Precompte_Mondat(ByVal Identification As String)
        Dim Requette As String 'cette variable contiendra la requette qui défini la source du recordset
        'ici on charge dans le recordset_Un_precomptes_mondat
        '---------End of the initialisation

        Requette = "Select * From Precomptes_Mondats WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnPrecompteMondat = New ADODB.Recordset
        With RecordsetUnPrecompteMondat
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub
    'Cette procedure permet d'ouvrir seulement certains précomptes_mondats selon un critère de sélection que
    'L'on a défini dans la chaine "RequetteFilter"
    Sub Afficher_Tableau_Precomptes_Mondats_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGrid)
        'ici on Ouvre un Filtrage des  précomptes_mondats qui sont enregistrés selon une requette que
        'On a défini dans la variable "RequetteFilter"
        '---------End of the initialisation
        Ouvrir_Tableau_Precomptes_Mondats_Filtrer(RequetteFilter)
        'on affiche la liste des précomptes_mondats charges dans le tableau
        Dim ligne As Integer
        ' An empty result leaves only the header row. The grid must already have 7 columns, as set
        ' by Redimonsionner_Grid_Pour_Tableau_Precomptes_Mondats.
        If RecordsetPrecomptesMondatsFiltrer.EOF = True Then
            MicrosoftFlexGrid.Rows = 1
        Else
            While RecordsetPrecomptesMondatsFiltrer.EOF = False
                ligne += 1
                ' The grid grows by one row per record while row 0 stays the header, so 3 records
                ' end with Rows = 4.
                MicrosoftFlexGrid.Rows = ligne + 1 'une ligne est réserver comme entête du colonnes
                MicrosoftFlexGrid.TextMatrix(ligne, 0) = RecordsetPrecomptesMondatsFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 1) = RecordsetPrecomptesMondatsFiltrer.Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 2) = RecordsetPrecomptesMondatsFiltrer.Fields("ID_Mondat").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 3) = RecordsetPrecomptesMondatsFiltrer.Fields("ID_Section").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 4) = RecordsetPrecomptesMondatsFiltrer.Fields("ID_Chapitre").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 5) = RecordsetPrecomptesMondatsFiltrer.Fields("ID_Article").Value
                MicrosoftFlexGrid.TextMatrix(ligne, 6) = RecordsetPrecomptesMondatsFiltrer.Fields("Montant").Value
                RecordsetPrecomptesMondatsFiltrer.MoveNext()
            End While
        End If
        RecordsetPrecomptesMondatsFiltrer.Close()
    End Sub
    'supprimer un pré_comptes_mondat de la base de données ouverte en modifiant son identification
    'pour éviter qu'on puisse le selctionner avec le tri par défaut
    Sub Supprimer_Precomptes_Mondat(ByVal ID_Mondat As String)
        Dim Requette As String
        'ici on Ouvre un Filtrage des  pré_comptes_mondats qui sont concernés par l'établissement
        Requette = ""
        ' All rows with this ID_Mondat are marked, not just one.
        Requette = "Select * From Precomptes_Mondats WHERE Id_Mondat Like '" & Replace(ID_Mondat, "'", "''") & "'"
        'On charge les pré_comptes_mondats correspondants au requete
        Ouvrir_Tableau_Precomptes_Mondats_Filtrer(Requette)
        If RecordsetPrecomptesMondatsFiltrer.EOF = True Then
            'en cas de premier lancement de la base de données
        Else
            While RecordsetPrecomptesMondatsFiltrer.EOF = False
                ' Marking as deleted prefixes "A" to the ID_Etablissement of every row whose
                ' ID_Mondat matches. Nothing is removed, and each further call on the same
                ' ID_Mondat adds another "A", e.g. "12" becomes "A12" then "AA12".
                RecordsetPrecomptesMondatsFiltrer.Fields("ID_Etablissement").Value = "A" & RecordsetPrecomptesMondatsFiltrer.Fields("ID_Etablissement").Value
                ' Update runs per row, so rows already passed stay changed if a later Update
                ' fails.
                RecordsetPrecomptesMondatsFiltrer.Update()
                RecordsetPrecomptesMondatsFiltrer.MoveNext()
            End While
        End If
        RecordsetPrecomptesMondatsFiltrer.Close()
    End Sub
    'cette procedure va afficher tous les détails d'un précomptes_mondat dans une Grid
    Sub Afficher_Detail_Precompte_Mondat_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGrid)
        'ici on ouvre un filtre pour selectionner certains précomptes_mondats selon le critère défini
        'Ils sont chargés dans le record "RecordSetUnPrecomptesMondat"
        '------fin initialisation
        Dim ligne As Integer
        Ouvrir_Precompte_Mondat(Identification)

        ' When no record matches, the value column is blanked for rows 0 to 6.
        If RecordsetUnPrecompteMondat.EOF = True Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            MicrosoftFlexGrid.TextMatrix(6, 1) = ""
        Else
            While RecordsetUnPrecompteMondat.EOF = False
                ligne += 1
                MicrosoftFlexGrid.Rows = 7 'une ligne par champ, comme dans Redimonsionner_Grid_Proprieter_Tableau_Precomptes_Mondats
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnPrecompteMondat.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
                MicrosoftFlexGrid.TextMatrix(5, 1) = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
                MicrosoftFlexGrid.TextMatrix(6, 1) = RecordsetUnPrecompteMondat.Fields("Montant").Value

                RecordsetUnPrecompteMondat.MoveNext()
            End While
        End If
        RecordsetUnPrecompteMondat.Close()
    End Sub
    'Cette procedure est utilisée pour imposer de nouvelles dimensions de colonnes pour
    'L'affichage tableau de précomptes_mondats
    Sub Redimonsionner_Grid_Pour_Tableau_Precomptes_Mondats(ByVal MicrosoftFlexGrid As AxMSFlexGrid)
        ' Columns 0 to 6 must stay in the order that Afficher_Tableau_Precomptes_Mondats_Filtrer
        ' fills them.
        MicrosoftFlexGrid.Cols = 7 'affectation du nombre de colonnes

        'Définition des entêtes des colonnes
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "ID_Chapitre:"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "ID_Article:"
        MicrosoftFlexGrid.TextMatrix(0, 6) = "Montant:"

        'affectation d'une nouvelle dimensionde onglets colonnes
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(5) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(6) = MicrosoftFlexGrid.Width * 14 / 100 * 14.3
    End Sub
    'cette procedure va remplacer la ligne identificateur par la ligne de désignation
    'dans le tableau de précomptes_mondats afficher sur grid
    Sub Replace_Identificateur_Precompte_Mondat_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim BonSignal As Boolean = True
        Dim OnContinue As Boolean
        Dim ligne As Integer
        ' Walks data rows from 1 to Rows - 1, skipping header row 0. Row 1 is read before the end
        ' test, so the grid needs at least one data row.
        While OnContinue = False
            ligne += 1
            Dim Verification As Boolean
            ' Each row costs one database query, and cells whose value matches no Identification
            ' keep their text. Loading also overwrites the shared PrecompteMondatCharger.
            Verification = Charger_Un_Precompte_Mondat(MicrosoftFlexGrid.TextMatrix(ligne, IndexColone))
            Select Case Verification
                Case False
                    OnContinue = False
                Case BonSignal
                    MicrosoftFlexGrid.TextMatrix(ligne, IndexColone) = PrecompteMondatCharger.ID_Etablissement
            End Select

            Select Case ligne
                Case Is >= MicrosoftFlexGrid.Rows - 1
                    OnContinue = True
                Case Else
                    OnContinue = False
            End Select
        End While
    End Sub
    'cette procedure va afficher le tableau de précomptes_mondats dans sor
    'Pour la fenetre permettant de visualiser ou modifier le contenu d'un précomptes_mondat
    Sub Redimonsionner_Grid_Proprieter_Tableau_Precomptes_Mondats(ByVal MicrosoftFlexGrid As AxMSFlexGrid)
        'affectation du nombre de colonnes
        MicrosoftFlexGrid.Cols = 2
        ' Seven rows, one per field, with the label in column 0 and the value in column 1.
        ' Afficher_Detail_Precompte_Mondat_Sur_Grid writes column 1 in the same row order.
        MicrosoftFlexGrid.Rows = 7 'affectation du nombre de lignes
        'Définition des entêtes des colonnes
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "ID_Chapitre:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "ID_Article:"
        MicrosoftFlexGrid.TextMatrix(6, 0) = "Montant:"

        'affectation d'une nouvelle dimensionde onglets colonnes
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * (20 / 100)) * 14.6
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * (80 / 100)) * 14.6
    End Sub
    'ListeZoneTexteID_Champs est généralement une list-box permettant de contenir  des données confidentielles
    'telles que les identificateurs de données du tableau chargé
    'ListeZoneTexteChamps est généralement une list-box permettant de contenir généralement des données
    'telles que les désignations de donn"es du tableau chargé
    Sub Filtere_TABLEAU_Precomptes_Mondats_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)
        'on nettoit d'abord les listes zones de textes avant d'entreprendre l'affichage proprement dit
        Dim OnContinue As Boolean
        Dim ligne As Integer
        ' The two combo boxes are parallel lists: index i in one holds the Identification, and
        ' index i in the other the ID_Mondat of the same record. They are emptied together from
        ' the end, so the second list must hold at least as many items as the first.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
            'déjà c'est vide ya ras toutes , donc rien a nettoyer
        Else
            ligne = 0
            ligne = ListeZoneTexteID_Champs.Items.Count - 1
            While OnContinue = False
                ListeZoneTexteID_Champs.Items.RemoveAt(ligne)
                ListeZoneTexteChamps.Items.RemoveAt(ligne)
                ligne -= 1
                Select Case ligne
                    Case Is < 0
                        OnContinue = True
                    Case Else
                        OnContinue = False
                End Select
            End While
            'aprés le nettoyement, on passe a l'affichage
        End If
        Ouvrir_Tableau_Precomptes_Mondats_Filtrer(RequetteFilter)
        If RecordsetPrecomptesMondatsFiltrer.EOF = True Then
            'si c'est vide donc on ne va rien faire
        Else
            While RecordsetPrecomptesMondatsFiltrer.EOF = False
                ligne += 1
                ' Adding both values in the same pass keeps the indexes of the two lists aligned.
                ListeZoneTexteID_Champs.Items.Add(RecordsetPrecomptesMondatsFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetPrecomptesMondatsFiltrer.Fields("ID_Mondat").Value)
                RecordsetPrecomptesMondatsFiltrer.MoveNext()
            End While
        End If
        RecordsetPrecomptesMondatsFiltrer.Close()
    End Sub
    'cette procedure va initialiser les variables d'un précomptes_mondatSelectionner
    'lorsqu'aucun pré_comptes_mondat n'est sélectionner
    Sub Initialisation_Un_Precompte_Mondat_Selectionner(ByVal FenetreSelectionner As Object)
        FenetreSelectionner.EtiquetteID_ID_Mondat.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteID_Mondat.Text = ""
        FenetreSelectionner.EtiquetteID_Section.Text = ""
        FenetreSelectionner.EtiquetteID_Chapitre.Text = ""
        FenetreSelectionner.EtiquetteID_Article.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
    End Sub
    ''' <summary>
    ''' Autocompletion for the ID_Mondat text box: proposes the record with the shortest ID_Mondat
    ''' starting with Texte and copies all of its fields into the window. Fenetre is late-bound, so
    ''' it must expose every control named below or a run-time error occurs.
    ''' </summary>
    Sub Proposer_Un_Precompte_Mondat_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        'cette procedure permet de procéder à l'autocompleter
        'on vérifie si rechercher_pré_comptes_mondat retourne la position du Caractére diférent de la position
        'du dernier caractére de la chaine
        If Rechercher_Le_Precompte_Mondat_Court(Texte) = False Then
            ' "00000" in the identification label marks that no ID_Mondat starts with the typed
            ' text. The other fields keep their previous contents.
            Fenetre.EtiquetteID_ID_Mondat.Text = "00000"
        Else
            'Avant de remplir le champ on vérifie (dans fichier modules) si ce réel pré_comptes_mondat existe
            Charger_Un_Precompte_Mondat(ID_MondatPrecompteMondatCourt)
            'Alors on poursuit le remplissage des autres
            Fenetre.EtiquetteID_ID_Mondat.Text = PrecompteMondatCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = PrecompteMondatCharger.ID_Etablissement
            Fenetre.ZoneTexteID_Mondat.Text = PrecompteMondatCharger.ID_Mondat
            Fenetre.EtiquetteID_Section.Text = PrecompteMondatCharger.ID_Section
            Fenetre.EtiquetteID_Chapitre.Text = PrecompteMondatCharger.ID_Chapitre
            Fenetre.EtiquetteID_Article.Text = PrecompteMondatCharger.ID_Article
            Fenetre.EtiquetteMontant.Text = PrecompteMondatCharger.Montant
            'selectionner la suite du texte
            Fenetre.ZoneTexteID_Mondat.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteID_Mondat.SelectionLength = Len(Fenetre.ZoneTexteID_Mondat.Text) - Len(Texte)
        End If
    End Sub
    Sub Synchroniser_Listes_Zone_de_Texte_Precomptes_Mondats(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        'cette procedure syncronise les deux listes zones de textes (on en a pas besoin lors de l'utilisation de
        'l'element comboBox et sa propriete ItemData
        'Donc on affect le nouveau index
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    'cette fonction permet d'ajouter un pré_comptes_mondat dans la base de données
    Function Ajouter_Un_Precompte_Mondat(ByVal Le_PrecompteMondat As PrecompteMondat) As Boolean
        Dim BonSignal As Boolean = True
        'On ouvre d'abord la table "Precomptes_mondats" pas toujours facile à consulter
        Dim MaxCheckitem As Long
        Ouvrir_Tableau_Precomptes_Mondats()
        ' BonSignal is True, so the second Case is the empty table.
        Select Case RecordsetPrecomptesMondats.EOF
            Case False
                RecordsetPrecomptesMondats.MoveLast()
                ' The new number is the row count plus one. For example, 41 rows give 42, stored
                ' below as "00042", and an empty table starts at "00001". The client-side cursor
                ' makes RecordCount exact.
                MaxCheckitem = RecordsetPrecomptesMondats.RecordCount + 1
            Case BonSignal
                MaxCheckitem = 1
        End Select
        'la zone de texte identification n'est pas affichable, mais celle ci doit etre crée automatiquement
        'dans l'enregistrement car pouvant servir comme identificateur d'un établissement
        Le_PrecompteMondat.Identification = Format(MaxCheckitem, "00000")
        RecordsetPrecomptesMondats.AddNew()
        RecordsetPrecomptesMondats.Fields("Identification").Value = Le_PrecompteMondat.Identification
        RecordsetPrecomptesMondats.Fields("ID_Etablissement").Value = Le_PrecompteMondat.ID_Etablissement
        RecordsetPrecomptesMondats.Fields("ID_Mondat").Value = Le_PrecompteMondat.ID_Mondat
        RecordsetPrecomptesMondats.Fields("ID_Section").Value = Le_PrecompteMondat.ID_Section
        RecordsetPrecomptesMondats.Fields("ID_Chapitre").Value = Le_PrecompteMondat.ID_Chapitre
        RecordsetPrecomptesMondats.Fields("ID_Article").Value = Le_PrecompteMondat.ID_Article
        RecordsetPrecomptesMondats.Fields("Montant").Value = Le_PrecompteMondat.Montant
        RecordsetPrecomptesMondats.Update()
        RecordsetPrecomptesMondats.Close()
        Ajouter_Un_Precompte_Mondat = True
    End Function
    Function Modifier_Un_Precompte_Mondat(ByVal Le_PrecompteMondat As PrecompteMondat) As Boolean
        'On charger le pré_comptes_mondat a modifier
        Ouvrir_Precompte_Mondat(Le_PrecompteMondat.Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            Modifier_Un_Precompte_Mondat = False
        Else
            'sil'existe
            RecordsetUnPrecompteMondat.Fields("Identification").Value = Le_PrecompteMondat.Identification
            RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value = Le_PrecompteMondat.ID_Etablissement
            RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value = Le_PrecompteMondat.ID_Mondat
            RecordsetUnPrecompteMondat.Fields("ID_Section").Value = Le_PrecompteMondat.ID_Section
            RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value = Le_PrecompteMondat.ID_Chapitre
            RecordsetUnPrecompteMondat.Fields("ID_Article").Value = Le_PrecompteMondat.ID_Article
            RecordsetUnPrecompteMondat.Fields("Montant").Value = Le_PrecompteMondat.Montant
            RecordsetUnPrecompteMondat.Update()

            Modifier_Un_Precompte_Mondat = True
        End If
        RecordsetUnPrecompteMondat.Close()
    End Function
    'Cette fonction permet de charger un précompte_mondat vers la variable PrecompteMondatCharger
    Function Charger_Un_Precompte_Mondat(ByVal Identification As String) As Boolean
        'On charger le précompte mondat a modifier
        Ouvrir_Precompte_Mondat(Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            ' When nothing matches, PrecompteMondatCharger is left as it was, so callers must
            ' check the return value before reading it.
            Charger_Un_Precompte_Mondat = False
        Else
            'sil_existe
            PrecompteMondatCharger.Identification = RecordsetUnPrecompteMondat.Fields("Identification").Value
            PrecompteMondatCharger.ID_Etablissement = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
            PrecompteMondatCharger.ID_Mondat = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
            PrecompteMondatCharger.ID_Section = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
            PrecompteMondatCharger.ID_Chapitre = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
            PrecompteMondatCharger.ID_Article = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
            PrecompteMondatCharger.Montant = RecordsetUnPrecompteMondat.Fields("Montant").Value
            Charger_Un_Precompte_Mondat = True
        End If
        RecordsetUnPrecompteMondat.Close()
    End Function
    'cette fonction permet de charger un précompte_mondat vers la fontre d'ajouter ou de modification
    Function Charger_Un_Precompte_Mondat_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'On charger le précompte_mondat a modifier
        Ouvrir_Precompte_Mondat(Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Article.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            ' The recordset is closed inside each branch here, not after the If.
            RecordsetUnPrecompteMondat.Close()
            Charger_Un_Precompte_Mondat_A_Modifier = False
        Else
            'sil_existe
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnPrecompteMondat.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Article.Text = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnPrecompteMondat.Fields("Montant").Value
            RecordsetUnPrecompteMondat.Close()
            Charger_Un_Precompte_Mondat_A_Modifier = True
        End If
    End Function
    ''' <summary>
    ''' Same as Charger_Un_Precompte_Mondat_A_Modifier, except that the Identification goes to
    ''' EtiquetteID_ID_Mondat instead of EtiquetteIdentification.
    ''' </summary>
    Function Charger_Un_Precompte_Mondat_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'On charger le précompte_mondat a modifier
        Ouvrir_Precompte_Mondat(Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            FenetreAjouterModifier.EtiquetteID_ID_Mondat.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Article.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            RecordsetUnPrecompteMondat.Close()
            Charger_Un_Precompte_Mondat_A_Modifier_Mixte = False
        Else
            'sil_existe
            FenetreAjouterModifier.EtiquetteID_ID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Article.Text = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnPrecompteMondat.Fields("Montant").Value
            RecordsetUnPrecompteMondat.Close()
            Charger_Un_Precompte_Mondat_A_Modifier_Mixte = True
        End If
    End Function
    'cette fonction permet de selectionner un pré_comptes_mondat
    'dans la base de données pour le mettre dans la vue detail d'un pré_comptes_mondat
    Function Selection_Un_Precompte_Mondat(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'On charger le pré_comptes_mondat a ajouter à la vue
        Ouvrir_Precompte_Mondat(Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            ' When nothing is found, every label shows ".". Both branches write the Identification
            ' label EtiquetteID_ID_Mondat.
            FenetreSelectionner.EtiquetteID_ID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            Selection_Un_Precompte_Mondat = False
        Else
            'sil_existe
            FenetreSelectionner.EtiquetteID_ID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnPrecompteMondat.Fields("Montant").Value
            Selection_Un_Precompte_Mondat = True
        End If
        RecordsetUnPrecompteMondat.Close()
    End Function
    ''' <summary>
    ''' Same as Selection_Un_Precompte_Mondat: both branches use EtiquetteID_ID_Mondat for the
    ''' Identification.
    ''' </summary>
    Function Selection_Un_Precompte_Mondat_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'On charger le pré_comptes_mondat a ajouter à la vue
        Ouvrir_Precompte_Mondat(Identification)
        If RecordsetUnPrecompteMondat.EOF = True Then
            FenetreSelectionner.EtiquetteID_ID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            Selection_Un_Precompte_Mondat_Mixte = False
        Else
            'sil_existe
            FenetreSelectionner.EtiquetteID_ID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnPrecompteMondat.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_Mondat.Text = RecordsetUnPrecompteMondat.Fields("ID_Mondat").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnPrecompteMondat.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnPrecompteMondat.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnPrecompteMondat.Fields("ID_Article").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnPrecompteMondat.Fields("Montant").Value
            Selection_Un_Precompte_Mondat_Mixte = True
        End If
        RecordsetUnPrecompteMondat.Close()
    End Function
    'cette fonction permet de rechercher le pré_comptes_mondat le plus court  earliest
    'à son exactitude dans le tableau charge
    Function Rechercher_Le_Precompte_Mondat_Court(ByVal TexteaChercher As String) As Boolean
        'Cette fonction cherche la plus petit valeur d"un pré_comptes_mondat dans la base et le sauvegarde
        'dans la variable ID_MondatPrecompteMondatCourt
        '-------fin initialisation

        Dim Requette As String

        ' The trailing % makes this a prefix search on ID_Mondat: typing "12" matches "12", "123"
        ' and "12A". Quotes in the typed text are doubled so they stay literal.
        Requette = "Select * From Precomptes_Mondats Where ID_Mondat Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Ouvrir_Tableau_Precomptes_Mondats_Filtrer(Requette)
        Dim Dernier_ID_Mondat_attreint As Integer
        If RecordsetPrecomptesMondatsFiltrer.EOF = True Then
            'cela veut dire qu'on a atteint l'extremite du tableau, donc on procede a la validation
            Rechercher_Le_Precompte_Mondat_Court = False
        Else
            Dim Le_Precompte_Mondat_Court_ID_Mondat As String = ""
            'On cherche pour sortir la valeur minimale
            While RecordsetPrecomptesMondatsFiltrer.EOF = False
                'En premier lieu on calcule la longueur de la chaine de caractere
                '(identificateur de pré_comptes_mondat) du record courant
                Dim Longueur_Identificateur_Precompte_Mondat As Integer
                Longueur_Identificateur_Precompte_Mondat = Len(RecordsetPrecomptesMondatsFiltrer.Fields("ID_Mondat").Value)
                'Donc on procéde à la comparaison pour trouver le + petit ID_MondatCourt
                Select Case Dernier_ID_Mondat_attreint
                    Case Is > 0
                        '(on a déjà déterminer la longeur courte)
                    Case Else
                        'si la longeur courte n'a pas encore été déterminée on la charge avec
                        'le "Longueur_Identificateur_Precompte_Mondat" du tout premier "ID_Mondat"
                        Dernier_ID_Mondat_attreint = Longueur_Identificateur_Precompte_Mondat
                        Le_Precompte_Mondat_Court_ID_Mondat = RecordsetPrecomptesMondatsFiltrer.Fields("Identification").Value
                End Select
                'on vérifie si la longueur courte est supérieure ou inférieur a la longueur analysée
                Select Case Longueur_Identificateur_Precompte_Mondat
                    Case Dernier_ID_Mondat_attreint
                        'Camarche pas donc ce n'est pas le bon ID_Mondat
                    Case Is < Dernier_ID_Mondat_attreint
                        Le_Precompte_Mondat_Court_ID_Mondat = RecordsetPrecomptesMondatsFiltrer.Fields("Identification").Value
                        Dernier_ID_Mondat_attreint = Len(RecordsetPrecomptesMondatsFiltrer.Fields("ID_Mondat").Value)
                    Case Is > Dernier_ID_Mondat_attreint
                End Select
                RecordsetPrecomptesMondatsFiltrer.MoveNext()
            End While
            ' What is stored is the Identification of the shortest match, not its ID_Mondat.
            ' Proposer_Un_Precompte_Mondat_Plus_Court loads the record by that key.
            ID_MondatPrecompteMondatCourt = Le_Precompte_Mondat_Court_ID_Mondat
            Rechercher_Le_Precompte_Mondat_Court = True
        End If
        RecordsetPrecomptesMondatsFiltrer.Close()
    End Function
End Module
