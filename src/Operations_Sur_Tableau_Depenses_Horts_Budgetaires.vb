' Reads and writes rows of the Depenses_Horts_Budgetaires table through ADODB recordsets, and
' shows them on FlexGrids, combo boxes and form labels. Each query helper opens a fresh recordset
' into one of three module-level Recordset variables. Every public routine that uses a helper
' closes that recordset before it returns, so two such routines must not overlap on the same
' variable. Loaded or computed results are passed back through shared module fields:
' DepenseHortBudgetaireCharger, DepenseHortBudgetaireCourt and GestionDepensesHortsBudgets. A grid
' has to be laid out by one of the Redimonsionner routines before a fill routine writes into it,
' because the fills assume its header row or label column.
Imports ADODB
Module Operations_Sur_Tableau_Depenses_Horts_Budgetaires
    ''' <summary>
    ''' One row of the table. The members follow the column order that every fill and save routine
    ''' uses (grid column or row 0 to 6). Only MontantDepense is numeric; the date is kept as text.
    ''' </summary>
    Public Structure DepenseHortBudgetaire
        Dim Identification As String 'The Identification
        Dim ID_Etablissement As String
        Dim Gestion As String
        Dim DateSizer As String
        Dim MontantDepense As Double
        Dim ID_Rubrique As String
        Dim ID_Recette As String
    End Structure


    ''' <summary>
    ''' Set only when Charger_Une_Depense_Hort_Budgetaire finds a row. On a miss it keeps the
    ''' previous record's values, so readers such as Replace_Identificateur and Proposer depend on
    ''' that function's Boolean result.
    ''' </summary>
    Public DepenseHortBudgetaireCharger As DepenseHortBudgetaire 'The charger DepenseHortBudgetaire
    ''' <summary>
    ''' Identification picked by Rechercher_La_Depense_Hort_Budgetaire_Court. It changes only when
    ''' that search returns True.
    ''' </summary>
    Public DepenseHortBudgetaireCourt As String 'The Trier DepenseHortBudgetaire au plus court
    'Declaration des depenses Hort Budget
    Public RecordsetDepensesHortsBudgetaires As Recordset 'Permet de recuperer toutes les depenses Hort Budget
    ''' <summary>
    ''' Shared by every routine that runs a caller-built query: the list grid fill, the combo fill,
    ''' the shortest-match search and the sums. Each of them reopens it and closes it, so none of
    ''' them can be called while another is still reading it.
    ''' </summary>
    Public RecordsetDepensesHortsBudgetairesFiltrer As Recordset 'Permet de recuperer les depenses Hort Budget filtres
    ''' <summary>
    ''' Reopened by every lookup by Identification. Each lookup closes it in every branch before
    ''' returning.
    ''' </summary>
    Public RecordsetUneDepenseHortBudgetaire As Recordset 'Permet de recuperer une depense Hort Budget

    ''' <summary>
    ''' Holds three totals for one establishment, filled by Gestion_Depenses_Horts_Budgets: Gestion
    ''' for the current year, Reliquat for earlier years and Instanse for later years.
    ''' </summary>
    Public GestionDepensesHortsBudgets As Operations_Sur_Tableau_Mondats_Budgetaires.MontantsGestion

    ''' <summary>
    ''' Opens the whole table with a client-side cursor and optimistic locking.
    ''' Ajouter_Une_Depense_Hort_Budgetaire can then read RecordCount and call AddNew/Update on it.
    ''' Setting ActiveConnection to the ChaineDeConnexion string makes ADO open a connection from
    ''' that string.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Depenses_Horts_Budgetaires()
        Dim Requette As String 'Pour stocker la requette SQL

        Requette = "Select * From Depenses_Horts_Budgetaires"

        RecordsetDepensesHortsBudgetaires = New Recordset
        With RecordsetDepensesHortsBudgetaires
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient

            .Open(Requette)
        End With
    End Sub
    ''' <summary>
    ''' Runs RequetteFilter exactly as given. Callers build the full SQL and double any quotes in
    ''' values they embed.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(ByVal RequetteFilter As String)


        RecordsetDepensesHortsBudgetairesFiltrer = New Recordset
        With RecordsetDepensesHortsBudgetairesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient

            .Open(RequetteFilter)
        End With
    End Sub
    ''' <summary>
    ''' Doubling single quotes keeps the identification inside one SQL string literal. With no
    ''' wildcard in the pattern, Like behaves as an equality test on ordinary identifiers.
    ''' </summary>
    Public Sub Ouvrir_Depense_Hort_Budgetaire(ByVal Identification As String)
        Dim Requette As String 'Pour stocker la requette SQL

        Requette = "Select * From Depenses_Horts_Budgetaires WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        RecordsetUneDepenseHortBudgetaire = New Recordset
        With RecordsetUneDepenseHortBudgetaire
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient

            .Open(Requette)
        End With
    End Sub
    ''' <summary>
    ''' Fills the list grid from row 1 down and leaves row 0 for the headers set by
    ''' Redimonsionner_Grid_Pour_Tableau_Depenses_Horts_Budgetaires. Rows grows by one for each
    ''' record. Three records therefore end with Rows = 4 and data in rows 1 to 3. Columns 0 to 6
    ''' follow the structure's member order. Every column must be non-Null, because CStr of a DBNull
    ''' raises an exception.
    ''' </summary>
    Public Sub Afficher_Tableau_Depenses_Horts_Budgetaires_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer = 1 'Pour definir le nombre de ligne par rapport au nombre d'etablissement

        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(RequetteFilter)

        ' An empty result cuts the grid back to the header row only, which removes rows from any
        ' earlier fill.
        If RecordsetDepensesHortsBudgetairesFiltrer.EOF = True Then
            MicrosoftFlexGrid.Rows = 1
        Else
            Do While RecordsetDepensesHortsBudgetairesFiltrer.EOF = False
                'Definir le nombre de ligne par rapport au nombre d'etablissement
                MicrosoftFlexGrid.Rows = i + 1

                'Afficher les ID_Etablissement
                MicrosoftFlexGrid.TextMatrix(i, 0) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(i, 1) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("ID_Etablissement").Value)
                MicrosoftFlexGrid.TextMatrix(i, 2) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("Gestion").Value)
                MicrosoftFlexGrid.TextMatrix(i, 3) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("DateSizer").Value)
                MicrosoftFlexGrid.TextMatrix(i, 4) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("MontantDepense").Value)
                MicrosoftFlexGrid.TextMatrix(i, 5) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("ID_Rubrique").Value)
                MicrosoftFlexGrid.TextMatrix(i, 6) = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("ID_Recette").Value)

                'Incrementer le nombre de ligne par rapport au nombre d'etablissement
                i = i + 1
                RecordsetDepensesHortsBudgetairesFiltrer.MoveNext()
            Loop
        End If

        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Fills column 1 of the vertical grid laid out by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Depenses_Horts_Budgetaires, one field per row in
    ''' structure order. If several rows match, each pass overwrites the same cells, so the last row
    ''' read is what stays shown.
    ''' </summary>
    Public Sub Afficher_Detail_Depense_Hort_Budgetaire_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer 'Pour definir le nombre de ligne par rapport au nombre d'etablissement

        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        ' No match blanks the value column and leaves the label column intact.
        If RecordsetUneDepenseHortBudgetaire.EOF = True Then
            'DepenseHortBudgetaire
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            MicrosoftFlexGrid.TextMatrix(6, 1) = ""

        Else

            Do While RecordsetUneDepenseHortBudgetaire.EOF = False

                'Definir le nombre de ligne par rapport au nombre d'etablissement
                MicrosoftFlexGrid.Rows = 7

                'Afficher les Identification's sur le Grid
                'DepenseHortBudgetaire
                MicrosoftFlexGrid.TextMatrix(0, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(1, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value)
                MicrosoftFlexGrid.TextMatrix(2, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value)
                MicrosoftFlexGrid.TextMatrix(3, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value)
                MicrosoftFlexGrid.TextMatrix(4, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value)
                MicrosoftFlexGrid.TextMatrix(5, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value)
                MicrosoftFlexGrid.TextMatrix(6, 1) = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value)

                'Incrementer le nombre de ligne par rapport au nombre d'etablissement
                i = i + 1
                RecordsetUneDepenseHortBudgetaire.MoveNext()
            Loop

        End If

        'Fermer RecordsetEtablissement
        RecordsetUneDepenseHortBudgetaire.Close()
    End Sub

    ''' <summary>
    ''' Sets up the seven-column list grid: header labels in row 0 and equal column widths. Each
    ''' width is Width*14/100*14.3. For example a Width of 500 gives 70, then 1001.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Depenses_Horts_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 7
        'Redimensionner les columns

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Gestion:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Date:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "MontantDepense:"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "ID_Rubrique:"
        MicrosoftFlexGrid.TextMatrix(0, 6) = "ID_Recette:"

        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(3) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(4) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(5) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(6) = (MicrosoftFlexGrid.Width * 14 / 100) * 14.3

    End Sub
    ''' <summary>
    ''' Walks rows 1 to Rows-1 of column IndexColone. Each cell is treated as an Identification, and
    ''' the cell is overwritten with the matching record's ID_Etablissement. Cells with no matching
    ''' record keep their text. With Rows = 4 it visits rows 1, 2 and 3 and stops after row 3. A
    ''' grid with only a header row (Rows &lt;= 1) is never entered.
    ''' </summary>
    Public Sub Replace_Identificateur_Depense_Hort_Budgetaire_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, _
                                                                       ByVal IndexColone As Integer)
        Dim Return_boolean As Boolean = True
        Dim IndexLigne As Integer
        Dim Fin As Boolean = MicrosoftFlexGrid.Rows <= 1

        Do While Fin = False
            'Charger la depense que on veut selectionner
            IndexLigne = IndexLigne + 1
            ' Return_boolean is True, so the second Case handles a successful load. Only then is
            ' DepenseHortBudgetaireCharger current for this cell.
            Select Case Charger_Une_Depense_Hort_Budgetaire(MicrosoftFlexGrid.TextMatrix(IndexLigne, IndexColone))
                Case False
                    Fin = False
                Case Return_boolean
                    'Changer la place d'affichage
                    MicrosoftFlexGrid.TextMatrix(IndexLigne, IndexColone) = DepenseHortBudgetaireCharger.ID_Etablissement
                Case Else
            End Select
            ' The loop ends exactly when the row just handled is the last one.
            Select Case IndexLigne
                Case MicrosoftFlexGrid.Rows - 1
                    Fin = True
                Case Else
                    Fin = False
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' Lays out the vertical detail grid: 2 columns by 7 rows, with field labels in column 0. The
    ''' widths are 20% and 80% of Width, each times 14.6. A Width of 500 gives 1460 and 5840.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Depenses_Horts_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        'Redimensionner les columns
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 7

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Gestion:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Date:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "MontantDepense:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "ID_Rubrique:"
        MicrosoftFlexGrid.TextMatrix(6, 0) = "ID_Recette:"

        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 0.2) * 14.6
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 0.8) * 14.6
    End Sub
    ''' <summary>
    ''' Rebuilds two parallel combo boxes from RequetteFilter. The first gets Identification and the
    ''' second gets ID_Recette, so one index refers to the same record in both.
    ''' Synchroniser_Listes_Zone_de_Texte_Depenses_Horts_Budgetaires relies on that pairing. The
    ''' second combo must hold at least as many items as the first, since both are cleared with the
    ''' same index.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Depenses_Horts_Budgetaires_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, _
                                                                        ByVal ListeZoneTexteChamps As ComboBox, _
                                                                        ByVal RequetteFilter As String)
        Dim Fin As Boolean
        Dim i As Integer 'Pour definir le nombre de ligne par rapport au nombre d'etablissement
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            'Suprimer tous les elements
            i = 0
            ' Removal goes from the last index down to 0, so each index is still valid when
            ' RemoveAt uses it. The loop stops once i drops below 0.
            i = ListeZoneTexteID_Champs.Items.Count - 1
            Do While Fin = False
                ListeZoneTexteID_Champs.Items.RemoveAt(i)
                ListeZoneTexteChamps.Items.RemoveAt(i)
                i = i - 1
                Select Case i
                    Case Is < 0
                        Fin = True
                    Case Else
                        Fin = False
                End Select
            Loop
        End If


        ' Items are added in pairs, in the order the query returns them. This keeps both lists
        ' aligned index by index.
        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(RequetteFilter)
        i = 0

        If RecordsetDepensesHortsBudgetairesFiltrer.EOF = True Then
        Else
            Do While RecordsetDepensesHortsBudgetairesFiltrer.EOF = False

                'Definir le nombre de ligne par rapport au nombre d'etablissement
                ListeZoneTexteID_Champs.Items.Add(RecordsetDepensesHortsBudgetairesFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetDepensesHortsBudgetairesFiltrer.Fields("ID_Recette").Value)

                'Incrementer le nombre de ligne par rapport au nombre d'etablissement
                i = i + 1
                RecordsetDepensesHortsBudgetairesFiltrer.MoveNext()
            Loop
        End If

        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Blanks the seven labels of a selection form. The parameter is late-bound, so the form only
    ''' has to expose controls with these names; they are resolved at run time.
    ''' </summary>
    Public Sub Initialisation_Une_Depense_Hort_Budgetaire_Selectionner(ByVal FenetreSelectionner)

        FenetreSelectionner.EtiquetteID_.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteGestion.Text = ""
        FenetreSelectionner.EtiquetteDateSizer.Text = ""
        FenetreSelectionner.EtiquetteMontantDepense.Text = ""
        FenetreSelectionner.EtiquetteID_Rubrique.Text = ""
        FenetreSelectionner.EtiquetteID_Recette.Text = ""

    End Sub
    ''' <summary>
    ''' Autocomplete step. It finds the matching expense with the shortest value, shows all its
    ''' fields, then selects the text box content past what was typed. For example, with Texte "ab"
    ''' and the box holding "abcde", SelectionStart becomes 2 and SelectionLength 3. On no match
    ''' only the ID label changes, to "00000", and the other labels keep their old text.
    ''' </summary>
    Public Sub Proposer_Une_Depense_Hort_Budgetaire_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        'Rechercher la depense avec une correspendance aux lettres
        If Rechercher_La_Depense_Hort_Budgetaire_Court(Texte) = False Then

            'Si on ne trouve pas la depense avec une correspendance aux lettres
            Fenetre.EtiquetteID_.Text = "00000"
            Exit Sub
        Else

            ' The Boolean result is not checked. The identification comes from the search that
            ' just succeeded.
            Charger_Une_Depense_Hort_Budgetaire(DepenseHortBudgetaireCourt)


            Fenetre.EtiquetteID_.Text = DepenseHortBudgetaireCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = DepenseHortBudgetaireCharger.ID_Etablissement
            Fenetre.EtiquetteGestion.Text = DepenseHortBudgetaireCharger.Gestion
            Fenetre.EtiquetteDateSizer.Text = DepenseHortBudgetaireCharger.DateSizer
            Fenetre.EtiquetteMontantDepense.Text = DepenseHortBudgetaireCharger.MontantDepense
            Fenetre.EtiquetteID_Rubrique.Text = DepenseHortBudgetaireCharger.ID_Rubrique
            Fenetre.EtiquetteID_Recette.Text = DepenseHortBudgetaireCharger.ID_Recette

            Fenetre.ZoneTexte.SelectionStart = Len(Texte)
            Fenetre.ZoneTexte.SelectionLength = Len(Fenetre.ZoneTexte.Text) - Len(Texte)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected index from the field combo to the identifier combo and shows both
    ''' selected items. Correct pairs depend on both lists having been filled together by
    ''' Filtere_TABLEAU_Depenses_Horts_Budgetaires_Sur_Liste_Zone_Texte.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Depenses_Horts_Budgetaires(ByVal ListeZoneTexteIDentificateur As ComboBox, _
                                                                            ByVal ListeZoneTexteChamp As ComboBox, _
                                                                            ByVal EtiquetteIdentification As Label, _
                                                                            ByVal EtiquetteChamp As Label)
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub


    ''' <summary>
    ''' Appends a row. The new Identification is the current row count plus one, padded to five
    ''' digits: 12 rows give "00013" and an empty table gives "00001". The argument is passed ByVal,
    ''' so the caller's copy does not see the generated Identification. The function returns True
    ''' whenever it reaches the end; failures surface as exceptions.
    ''' </summary>
    Public Function Ajouter_Une_Depense_Hort_Budgetaire(ByVal La_DepenseHortBudgetaire As DepenseHortBudgetaire) As Boolean
        Dim Return_boolean As Boolean = True
        Dim MaxIDentification As Long

        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires()
        Select Case RecordsetDepensesHortsBudgetaires.EOF
            Case False
                'Aller a la derniere position
                RecordsetDepensesHortsBudgetaires.MoveLast()

                'Calculer SourceIDentification
                MaxIDentification = RecordsetDepensesHortsBudgetaires.RecordCount + 1

            ' Return_boolean is True here, so this branch is the empty-table case.
            Case Return_boolean
                'La depense est evidemment la premiere
                MaxIDentification = 1
        End Select

        'Redimonsionner Identification
        La_DepenseHortBudgetaire.Identification = Format(MaxIDentification, "00000")


        'Creation dun nouveau enregistrement a la BASE de donne
        RecordsetDepensesHortsBudgetaires.AddNew()

        '*******************************************  Mise a jour de le BASE de donne  **********************************************
        'Redimonsionner les donners pour eviter les cast avec nul

        'DepenseHortBudgetaire
        RecordsetDepensesHortsBudgetaires.Fields("Identification").Value = La_DepenseHortBudgetaire.Identification
        RecordsetDepensesHortsBudgetaires.Fields("ID_Etablissement").Value = La_DepenseHortBudgetaire.ID_Etablissement
        RecordsetDepensesHortsBudgetaires.Fields("Gestion").Value = La_DepenseHortBudgetaire.Gestion
        RecordsetDepensesHortsBudgetaires.Fields("DateSizer").Value = La_DepenseHortBudgetaire.DateSizer
        RecordsetDepensesHortsBudgetaires.Fields("MontantDepense").Value = La_DepenseHortBudgetaire.MontantDepense
        RecordsetDepensesHortsBudgetaires.Fields("ID_Rubrique").Value = La_DepenseHortBudgetaire.ID_Rubrique
        RecordsetDepensesHortsBudgetaires.Fields("ID_Recette").Value = La_DepenseHortBudgetaire.ID_Recette


        'Mise a jour
        RecordsetDepensesHortsBudgetaires.Update()
        '*******************************************  FIN Mise a jour de le BASE de donne  ******************************************

        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetaires.Close()
        Return Return_boolean
    End Function

    ''' <summary>
    ''' Looks up the row by the argument's Identification and overwrites all seven columns with the
    ''' argument's values; Identification is rewritten unchanged. Returns False without writing when
    ''' no row matches.
    ''' </summary>
    Public Function Modifier_Une_Depense_Hort_Budgetaire(ByVal La_DepenseHortBudgetaire As DepenseHortBudgetaire) As Boolean
        Dim Return_boolean As Boolean

        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(La_DepenseHortBudgetaire.Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                Return_boolean = False
            Case Else
                'DepenseHortBudgetaire
                RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value = La_DepenseHortBudgetaire.Identification
                RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value = La_DepenseHortBudgetaire.ID_Etablissement
                RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value = La_DepenseHortBudgetaire.Gestion
                RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value = La_DepenseHortBudgetaire.DateSizer
                RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value = La_DepenseHortBudgetaire.MontantDepense
                RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value = La_DepenseHortBudgetaire.ID_Rubrique
                RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value = La_DepenseHortBudgetaire.ID_Recette
                'Mise a jour
                RecordsetUneDepenseHortBudgetaire.Update()
                'Modification fonctionnne
                Return_boolean = True
        End Select
        'FERMER L'ENREGISTREMENT
        RecordsetUneDepenseHortBudgetaire.Close()

        Return Return_boolean
    End Function

    ''' <summary>
    ''' Copies the matching row into DepenseHortBudgetaireCharger, converting the amount with CDbl
    ''' and the rest with CStr. Returns False and leaves the shared record untouched when nothing
    ''' matches.
    ''' </summary>
    Public Function Charger_Une_Depense_Hort_Budgetaire(ByVal Identification As String) As Boolean
        Dim Return_boolean As Boolean
        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                Return_boolean = False
            Case Else

                'DepenseHortBudgetaire
                DepenseHortBudgetaireCharger.Identification = CStr(RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value)
                DepenseHortBudgetaireCharger.ID_Etablissement = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value)
                DepenseHortBudgetaireCharger.Gestion = CStr(RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value)
                DepenseHortBudgetaireCharger.DateSizer = CStr(RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value)
                DepenseHortBudgetaireCharger.MontantDepense = CDbl(RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value)
                DepenseHortBudgetaireCharger.ID_Rubrique = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value)
                DepenseHortBudgetaireCharger.ID_Recette = CStr(RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value)

                Return_boolean = True
        End Select
        'FERMER L'ENREGISTREMENT
        RecordsetUneDepenseHortBudgetaire.Close()

        Return Return_boolean
    End Function
    ''' <summary>
    ''' Loads a record into an edit form that uses EtiquetteIdentification and editable boxes for
    ''' date and amount. On a miss, the ID label becomes "00000" and four fields are cleared, while
    ''' EtiquetteID_Etablissement and EtiquetteGestion keep their old text. Each branch closes the
    ''' recordset itself because Return leaves before any shared close.
    ''' </summary>
    Public Function Charger_Une_Depense_Hort_Budgetaire_A_Modifier(ByVal Identification As String, _
                                                                   ByVal FenetreAjouterModifier As Object) As Boolean
        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"

                FenetreAjouterModifier.ZoneTexteDateSizer.Text = ""
                FenetreAjouterModifier.ZoneTexteMontantDepense.Text = ""
                FenetreAjouterModifier.EtiquetteID_Rubrique.Text = ""
                FenetreAjouterModifier.EtiquetteID_Recette.Text = ""

                RecordsetUneDepenseHortBudgetaire.Close()
                Return False
            Case Else

                ' Field values go straight into Text and rely on late-bound conversion. A Null
                ' column would not convert to text.
                FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteGestion.Text = RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value
                FenetreAjouterModifier.ZoneTexteDateSizer.Text = RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value
                FenetreAjouterModifier.ZoneTexteMontantDepense.Text = RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value
                FenetreAjouterModifier.EtiquetteID_Rubrique.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value
                FenetreAjouterModifier.EtiquetteID_Recette.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value

                RecordsetUneDepenseHortBudgetaire.Close()
                Return True
        End Select

    End Function
    ''' <summary>
    ''' Same load as Charger_Une_Depense_Hort_Budgetaire_A_Modifier, but for a form whose ID label
    ''' is named EtiquetteID_. On a miss it also clears the establishment and gestion labels, so
    ''' every field is reset.
    ''' </summary>
    Public Function Charger_Une_Depense_Hort_Budgetaire_A_Modifier_Mixte(ByVal Identification As String, _
                                                                   ByVal FenetreAjouterModifier As Object) As Boolean
        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                FenetreAjouterModifier.EtiquetteID_.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
                FenetreAjouterModifier.EtiquetteGestion.Text = ""
                FenetreAjouterModifier.ZoneTexteDateSizer.Text = ""
                FenetreAjouterModifier.ZoneTexteMontantDepense.Text = ""
                FenetreAjouterModifier.EtiquetteID_Rubrique.Text = ""
                FenetreAjouterModifier.EtiquetteID_Recette.Text = ""

                RecordsetUneDepenseHortBudgetaire.Close()
                Return False
            Case Else
                FenetreAjouterModifier.EtiquetteID_.Text = RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteGestion.Text = RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value
                FenetreAjouterModifier.ZoneTexteDateSizer.Text = RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value
                FenetreAjouterModifier.ZoneTexteMontantDepense.Text = RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value
                FenetreAjouterModifier.EtiquetteID_Rubrique.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value
                FenetreAjouterModifier.EtiquetteID_Recette.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value

                RecordsetUneDepenseHortBudgetaire.Close()
                Return True
        End Select

    End Function
    ''' <summary>
    ''' Shows a record on read-only labels of a selection form. On a miss, every label shows "."
    ''' instead of being blank, and the function returns False.
    ''' </summary>
    Public Function Selection_Une_Depense_Hort_Budgetaire(ByVal Identification As String, _
                                                                   ByVal FenetreSelectionner As Object) As Boolean
        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                FenetreSelectionner.EtiquetteID_.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteGestion.Text = "."
                FenetreSelectionner.EtiquetteDateSizer.Text = "."
                FenetreSelectionner.EtiquetteMontantDepense.Text = "."
                FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
                FenetreSelectionner.EtiquetteID_Recette.Text = "."

                RecordsetUneDepenseHortBudgetaire.Close()
                Return False
            Case Else

                FenetreSelectionner.EtiquetteID_.Text = RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteGestion.Text = RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value
                FenetreSelectionner.EtiquetteDateSizer.Text = RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value
                FenetreSelectionner.EtiquetteMontantDepense.Text = RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value
                FenetreSelectionner.EtiquetteID_Rubrique.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value
                FenetreSelectionner.EtiquetteID_Recette.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value

                RecordsetUneDepenseHortBudgetaire.Close()
                Return True
        End Select

    End Function
    ''' <summary>
    ''' Same steps, controls and placeholders as Selection_Une_Depense_Hort_Budgetaire.
    ''' </summary>
    Public Function Selection_Une_Depense_Hort_Budgetaire_Mixte(ByVal Identification As String, _
                                                                   ByVal FenetreSelectionner As Object) As Boolean
        'Ouvrir la base de donnees
        Call Ouvrir_Depense_Hort_Budgetaire(Identification)

        Select Case RecordsetUneDepenseHortBudgetaire.EOF
            Case True
                FenetreSelectionner.EtiquetteID_.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteGestion.Text = "."
                FenetreSelectionner.EtiquetteDateSizer.Text = "."
                FenetreSelectionner.EtiquetteMontantDepense.Text = "."
                FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
                FenetreSelectionner.EtiquetteID_Recette.Text = "."
                RecordsetUneDepenseHortBudgetaire.Close()
                Return False
            Case Else
                FenetreSelectionner.EtiquetteID_.Text = RecordsetUneDepenseHortBudgetaire.Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteGestion.Text = RecordsetUneDepenseHortBudgetaire.Fields("Gestion").Value
                FenetreSelectionner.EtiquetteDateSizer.Text = RecordsetUneDepenseHortBudgetaire.Fields("DateSizer").Value
                FenetreSelectionner.EtiquetteMontantDepense.Text = RecordsetUneDepenseHortBudgetaire.Fields("MontantDepense").Value
                FenetreSelectionner.EtiquetteID_Rubrique.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Rubrique").Value
                FenetreSelectionner.EtiquetteID_Recette.Text = RecordsetUneDepenseHortBudgetaire.Fields("ID_Recette").Value
                RecordsetUneDepenseHortBudgetaire.Close()
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Runs a prefix Like query (the text followed by %). It then scans every result and keeps the
    ''' Identification of the row with the shortest measured value; ties keep the earlier row. For
    ''' example, lengths 5, 3, 3 in that order pick the second row. On success the winner goes to
    ''' DepenseHortBudgetaireCourt; with no rows it returns False and leaves that field unchanged.
    ''' </summary>
    Public Function Rechercher_La_Depense_Hort_Budgetaire_Court(ByVal TexteaChercher As String) As Boolean
        Dim Requette As String 'Pour stocker la requette SQL
        Dim LongeurMin As Integer
        Dim Longeur As Integer


        Requette = "Select * From Depenses_Horts_Budgetaires Where  Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette)
        LongeurMin = 0
        Dim BIDON As String
        If RecordsetDepensesHortsBudgetairesFiltrer.EOF = True Then
            'Fermer RecordsetDepensesHortsBudgetaires
            RecordsetDepensesHortsBudgetairesFiltrer.Close()
            Return False
        Else

            'Parcourir RecordsetDepensesHortsBudgetaires pour trouve l'element le plus court
            BIDON = ""
            Do While Not RecordsetDepensesHortsBudgetairesFiltrer.EOF
                Longeur = Len(RecordsetDepensesHortsBudgetairesFiltrer.Fields("").Value)
                ' Seeds the minimum from the first row. Because the test is <= 0, a zero-length
                ' value also lets the next row replace it.
                If LongeurMin <= 0 Then
                    LongeurMin = Longeur
                    BIDON = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("Identification").Value)
                End If
                ' Only a strictly shorter value replaces the current choice. Equal or longer
                ' values fall through the empty Case branches.
                Select Case Longeur
                    Case LongeurMin
                    Case Is < LongeurMin
                        BIDON = CStr(RecordsetDepensesHortsBudgetairesFiltrer.Fields("Identification").Value)
                        LongeurMin = Len(RecordsetDepensesHortsBudgetairesFiltrer.Fields("").Value)
                    Case Is > LongeurMin
                End Select
                RecordsetDepensesHortsBudgetairesFiltrer.MoveNext()
            Loop
            ' Published for Proposer_Une_Depense_Hort_Budgetaire_Plus_Court, which then loads this
            ' Identification.
            DepenseHortBudgetaireCourt = BIDON

            'Fermer RecordsetDepensesHortsBudgetaires
            RecordsetDepensesHortsBudgetairesFiltrer.Close()
            Return True

        End If
    End Function


    ''' <summary>
    ''' Computes three sums of MontantDepense for one establishment, split by Gestion against the
    ''' year of DateGestion: equal (current), less (earlier) and greater (later). The year is
    ''' compared as a quoted string, so four-digit years order the same as numbers. An aggregate
    ''' query always returns one row, so each result is read without an EOF check.
    ''' </summary>
    Public Sub Gestion_Depenses_Horts_Budgets(ByVal ID_Etablissement As String, ByVal DateGestion As Date)
        Dim Requette As String 'Pour stocker la requette SQL

        Requette = ""

        ''Somme des depenses
        Requette = "Select Sum(MontantDepense) as TotalDepense From Depenses_Horts_Budgetaires Where Gestion =" & _
                    "'" & Year(DateGestion) & "' And ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"
        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette)
        ' SUM over no matching rows returns Null, which is stored as 0.
        If IsDBNull(RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value) Then
            GestionDepensesHortsBudgets.Gestion = 0
        Else
            GestionDepensesHortsBudgets.Gestion = RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value
        End If
        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()

        ''Somme des depenses reliquat
        Requette = "Select Sum(MontantDepense) as TotalDepense From Depenses_Horts_Budgetaires Where Gestion <" & _
                    "'" & Year(DateGestion) & "' And ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"
        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette)
        If IsDBNull(RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value) Then
            GestionDepensesHortsBudgets.Reliquat = 0
        Else
            GestionDepensesHortsBudgets.Reliquat = RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value
        End If
        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()

        ''Somme des depenses en instance
        Requette = "Select Sum(MontantDepense) as TotalDepense From Depenses_Horts_Budgetaires Where Gestion >" & _
                    "'" & Year(DateGestion) & "' And ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"
        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette)
        If IsDBNull(RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value) Then
            GestionDepensesHortsBudgets.Instanse = 0
        Else
            GestionDepensesHortsBudgets.Instanse = RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value
        End If
        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()

    End Sub
    ''' <summary>
    ''' Totals MontantDepense over the rows tied to one ID_Recette, and returns 0 when none match.
    ''' The value is returned by assigning to the function name.
    ''' </summary>
    Public Function Recette_Hort_Budget_Depense(ByVal ID_RecetteHortBudget As String) As Double
        Dim Requette As String 'Pour stocker la requette SQL
        Requette = ""
        Requette = "Select Sum(MontantDepense) as TotalDepense From Depenses_Horts_Budgetaires Where ID_Recette Like '" & Replace(ID_RecetteHortBudget, "'", "''") & "'"
        Call Ouvrir_Tableau_Depenses_Horts_Budgetaires_Filtrer(Requette)
        If IsDBNull(RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value) Then
            Recette_Hort_Budget_Depense = 0
        Else
            Recette_Hort_Budget_Depense = RecordsetDepensesHortsBudgetairesFiltrer.Fields("TotalDepense").Value
        End If
        'Fermer RecordsetDepensesHortsBudgetaires
        RecordsetDepensesHortsBudgetairesFiltrer.Close()
    End Function

End Module
