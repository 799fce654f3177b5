' Reads and writes rows of the Titres_Annulations table through ADO recordsets and copies them
' into MSFlexGrid grids, combo boxes and late-bound form labels and text boxes. Three public
' recordsets hold the open results: one for the whole table, one for a caller-supplied query and
' one for a single Identification. Each is reopened by an Ouvrir_ routine and then read, written
' and closed by the routine that called it. Every lookup by Identification goes through
' Ouvrir_Titre_Annulation. Charger_Un_Titre_Annulation copies a match into the shared
' TitreAnnulationCharger, which other routines read afterwards. The two Redimonsionner_ routines
' set the grid layouts, which decide the rows and columns the display routines fill.
Imports ADODB

Module Operations_Sur_Tableau_Titres_Annulations

    ''' <summary>
    ''' In-memory copy of one Titres_Annulations row; its field names are the column names that
    ''' Ajouter, Modifier and Charger read and write one to one.
    ''' </summary>
    Structure TitreAnnulation
        'Identificateur
        Dim Identification As String            'Identification unique du Recordset
        'Champs
        Dim ID_TitrePerceptionEmis As String    'ID du Titre de Perceptions Emis
        Dim Numero As Integer                   'Numero du Titre d Annulation
        ''' <summary>
        ''' DateTitre and Montant are assigned straight from the recordset fields in
        ''' Charger_Un_Titre_Annulation, so those columns must convert to Date and Double.
        ''' </summary>
        Dim DateTitre As Date
        Dim Montant As Double
    End Structure

    'Variable Titre d'Annulation
    Public TitreAnnulationCharger As TitreAnnulation
    ''' <summary>
    ''' Set by Rechercher_Le_Titre_Annulation_Court to the Identification it picked, then passed to
    ''' Charger_Un_Titre_Annulation by Proposer_Un_Titre_Annulation_Plus_Court; it keeps its
    ''' previous value when a search finds nothing.
    ''' </summary>
    Public TitreAnnulationCourt As String

    'Variable RecordSet Globale pour la connexion entre le Tableau et le Programme
    Public RecordsetTitresAnnulations As Recordset
    ''' <summary>
    ''' Each Ouvrir_ routine assigns a new Recordset to its variable. A caller must therefore finish
    ''' with one before anything it calls reopens the same variable; the callers here close it
    ''' themselves when they are done.
    ''' </summary>
    Public RecordsetTitresAnnulationsFiltrer As Recordset
    Public RecordsetUnTitreAnnulation As Recordset


    ''' <summary>
    ''' Opens the whole table for Ajouter_Un_Titre_Annulation, which counts its rows and then
    ''' appends to it.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Titres_Annulations()
        'Connextion entre la Base de Donnee et le Tableau des Titres d'Annulations
        Dim Requette As String

        Requette = "Select * From Titres_Annulations"
        RecordsetTitresAnnulations = New Recordset
        With RecordsetTitresAnnulations
            .ActiveConnection = ChaineDeConnexion
            ' ADO constants: CursorType 2 is a dynamic cursor, LockType 3 optimistic locking and
            ' CursorLocation 3 a client-side cursor, which keeps the rows on the client so
            ' RecordCount gives the row count.
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Runs caller-built SQL text unchanged with the same cursor settings, so any value a caller
    ''' embeds must already have its quotes doubled, as the routines below do.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Titres_Annulations_Filtrer(ByVal RequetteFilter As String)
        'Connextion entre la Base de Donnee et le Tableau des Titres d'Annulations
        RecordsetTitresAnnulationsFiltrer = New Recordset
        With RecordsetTitresAnnulationsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(RequetteFilter)
        End With
    End Sub

    ''' <summary>
    ''' Quotes in Identification are doubled so the value stays inside the SQL literal, e.g. O'B
    ''' becomes 'O''B'; with no wildcard added, Like compares against the value as a whole pattern.
    ''' </summary>
    Public Sub Ouvrir_Titre_Annulation(ByVal Identification As String)
        Dim Requette As String

        'Connextion de la Base de Donnees et le Tableau des Titres d'Annulations
        Requette = "Select * From Titres_Annulations WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnTitreAnnulation = New Recordset
        With RecordsetUnTitreAnnulation
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Fills a five-column grid laid out by Redimonsionner_Grid_Pour_Tableau_Titres_Annulations,
    ''' with one row per record of the query, and closes the recordset when it is done.
    ''' </summary>
    Public Sub Afficher_Tableau_Titres_Annulations_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer

        Ouvrir_Tableau_Titres_Annulations_Filtrer(RequetteFilter)

        With RecordsetTitresAnnulationsFiltrer
            ' An empty result leaves only the top row; otherwise rows are written from row 1, below
            ' the header row, and the grid is sized to the record count plus the header.
            If .EOF = True Then
                MicrosoftFlexGrid.Rows = 1
            Else
                i = 1
                While .EOF = False
                    ' The grid grows one row at a time, so with three records Rows goes 2, 3, 4
                    ' and ends at the record count plus the header row.
                    MicrosoftFlexGrid.Rows = i + 1
                    MicrosoftFlexGrid.TextMatrix(i, 0) = .Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(i, 1) = .Fields("ID_TitrePerceptionEmis").Value
                    MicrosoftFlexGrid.TextMatrix(i, 2) = .Fields("Numero").Value
                    MicrosoftFlexGrid.TextMatrix(i, 3) = .Fields("DateTitre").Value
                    MicrosoftFlexGrid.TextMatrix(i, 4) = .Fields("Montant").Value
                    .MoveNext()
                    i = i + 1
                End While
            End If

            .Close()
        End With

    End Sub

    ''' <summary>
    ''' Appends the cancellation titles of one issued perception title below whatever rows the grid
    ''' already holds. Each appended row is tagged "TITRE D'ANNULATION" in column 2, and the amount
    ''' goes in column 5, so the grid must already have at least six columns.
    ''' </summary>
    Public Sub Afficher_Tableau_Titres_Annulations_Titre_Perception_Emis(ByVal ID_TitrePerceptionEmis As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer
        Dim RequetteFilter As String

        RequetteFilter = ""
        RequetteFilter = "Select * From Titres_Annulations Where ID_TitrePerceptionEmis Like '" & Replace(ID_TitrePerceptionEmis, "'", "''") & "'"

        ' Col is fixed at 5 before the loop, so each later CellAlignment change applies to the
        ' amount cell of the row selected by Row.
        MicrosoftFlexGrid.Col = 5

        Ouvrir_Tableau_Titres_Annulations_Filtrer(RequetteFilter)

        With RecordsetTitresAnnulationsFiltrer
            ' With no matching record, the grid is left exactly as it was.
            If .EOF = True Then
            Else
                ' Writing starts below the grid's current last row, so the rows above are kept.
                i = MicrosoftFlexGrid.Rows
                While .EOF = False
                    MicrosoftFlexGrid.Rows = i + 1
                    MicrosoftFlexGrid.TextMatrix(i, 0) = .Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(i, 1) = .Fields("ID_TitrePerceptionEmis").Value
                    MicrosoftFlexGrid.TextMatrix(i, 2) = "TITRE D'ANNULATION"
                    MicrosoftFlexGrid.TextMatrix(i, 3) = .Fields("Numero").Value
                    MicrosoftFlexGrid.TextMatrix(i, 4) = .Fields("DateTitre").Value
                    MicrosoftFlexGrid.TextMatrix(i, 5) = Chaine_Montant(.Fields("Montant").Value)
                    .MoveNext()
                    MicrosoftFlexGrid.Row = i
                    ' MSFlexGrid alignment 7 is right-centre, which right-aligns the formatted
                    ' amount in the current cell.
                    MicrosoftFlexGrid.CellAlignment = 7
                    i = i + 1
                End While
            End If

            .Close()
        End With

    End Sub

    ''' <summary>
    ''' Shows one record vertically in column 1 of the two-column, five-row layout set by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Titres_Annulations, with the field order matching
    ''' that layout's row captions.
    ''' </summary>
    Public Sub Afficher_Detail_Titre_Annulation_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer

        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            ' On no match, the value column is blanked, so the grid must already have five rows.
            If .EOF = True Then
                MicrosoftFlexGrid.TextMatrix(0, 1) = ""
                MicrosoftFlexGrid.TextMatrix(1, 1) = ""
                MicrosoftFlexGrid.TextMatrix(2, 1) = ""
                MicrosoftFlexGrid.TextMatrix(3, 1) = ""
                MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            Else
                While .EOF = False
                    ' If several records match the pattern, each one overwrites the same cells, so
                    ' the last one read stays shown.
                    MicrosoftFlexGrid.Rows = 5
                    'Identification
                    MicrosoftFlexGrid.TextMatrix(0, 1) = .Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(1, 1) = .Fields("ID_TitrePerceptionEmis").Value
                    MicrosoftFlexGrid.TextMatrix(2, 1) = .Fields("Numero").Value
                    MicrosoftFlexGrid.TextMatrix(3, 1) = .Fields("DateTitre").Value
                    MicrosoftFlexGrid.TextMatrix(4, 1) = .Fields("Montant").Value

                    .MoveNext()
                    i = i + 1
                End While
            End If

            .Close()
        End With

    End Sub

    ''' <summary>
    ''' Sets up the multi-row list layout: one header row of captions in row 0, read by
    ''' Afficher_Tableau_Titres_Annulations_Filtrer, which writes data from row 1.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Titres_Annulations(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        'Sub permettant de redimonsionner le grid en fonction des champs et titres du grid des titres d'Annulation
        MicrosoftFlexGrid.Cols = 5

        'Individualisation des Titres du Grid
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_TitrePerceptionEmis:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Numero:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Date:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Montant:"

        ' All five columns get the same width derived from the grid's Width; e.g. Width 1000 gives
        ' 1000 * 20 / 100 * 14.3 = 2860.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3

    End Sub

    ''' <summary>
    ''' Walks the data rows from row 1 down, replacing each cell of column IndexColone that holds a
    ''' known Identification with that record's ID_TitrePerceptionEmis. Cells that match nothing are
    ''' left as they are.
    ''' </summary>
    Public Sub Replace_Identificateur_Titre_Annulation_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim i As Integer
        Dim Fin As Boolean = False

        While Fin = False
            i = i + 1
            ' Charger_Un_Titre_Annulation refills the shared TitreAnnulationCharger on each match,
            ' so after the loop it holds the last record that matched.
            Select Case Charger_Un_Titre_Annulation(MicrosoftFlexGrid.TextMatrix(i, IndexColone))
                Case True
                    MicrosoftFlexGrid.TextMatrix(i, IndexColone) = TitreAnnulationCharger.ID_TitrePerceptionEmis
                Case False
                    Fin = False
            End Select

            Select Case i
                ' The loop ends after the last row (Rows - 1) has been processed; e.g. with Rows =
                ' 4, rows 1, 2 and 3 are visited.
                Case Is >= MicrosoftFlexGrid.Rows - 1
                    Fin = True
                Case Else
                    Fin = False
            End Select
        End While

    End Sub

    ''' <summary>
    ''' Sets up the single-record layout: captions down column 0 in rows 0 to 4 and values in column
    ''' 1, filled by Afficher_Detail_Titre_Annulation_Sur_Grid.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Titres_Annulations(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        'Sub permettant de redimonsionner le grid en fonction des champs et titres du grid des titres d'Annulation
        '(Affichage unique)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5

        'Individualisation des Titres du Grid
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_TitrePerceptionEmis:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Numero:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Date:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Montant:"

        ' The caption column gets 20 percent and the value column 80 percent of the scaled width;
        ' e.g. Width 1000 gives 2920 and 11680.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6

    End Sub

    ''' <summary>
    ''' Rebuilds two parallel combo boxes from a query: the Identification list and a list of Numero
    ''' values at the same indexes, which Synchroniser_Listes_Zone_de_Texte_Titres_Annulations
    ''' relies on.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Titres_Annulations_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, _
                                          ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)
        'Sub permettant de filtrer le Tableau des Titres d'Annulations et de mettre les resultats sur les liste de Zone De Texte
        Dim i As Integer

        Dim Fin As Boolean
        'Vider les listes
        With ListeZoneTexteID_Champs
            If .Items.Count = 0 Then

            Else
                i = 0

                ' Items are removed from the last index down to 0, so the remaining indexes stay
                ' valid. The second list is emptied by the same indexes, so the two lists must
                ' hold the same number of items.
                i = .Items.Count - 1

                While Fin = False
                    .Items.RemoveAt(i)
                    ListeZoneTexteChamps.Items.RemoveAt(i)
                    i = i - 1
                    Select Case i
                        Case Is < 0
                            Fin = True
                        Case Else
                            Fin = False
                    End Select
                End While
            End If
        End With

        'Remplissage des listes
        Ouvrir_Tableau_Titres_Annulations_Filtrer(RequetteFilter)

        Dim Compteur As Integer
        With RecordsetTitresAnnulationsFiltrer
            If .EOF = True Then
            Else
                While .EOF = False
                    ListeZoneTexteID_Champs.Items.Add(.Fields("Identification").Value)
                    ' Both lists get one item per record in the same order, so index k of each
                    ' list belongs to the same record.
                    ListeZoneTexteChamps.Items.Add(.Fields("Numero").Value)

                    .MoveNext()
                    Compteur = Compteur + 1
                End While
            End If

            .Close()
        End With

    End Sub

    ''' <summary>
    ''' Blanks the five detail labels of a selection form; the form is late-bound, so it must expose
    ''' these label names at run time.
    ''' </summary>
    Public Sub Initialisation_Un_Titre_Annulation_Selectionner(ByVal FenetreSelectionner As Object)
        FenetreSelectionner.EtiquetteID_.Text = ""
        FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = ""
        FenetreSelectionner.EtiquetteNumero.Text = ""
        FenetreSelectionner.EtiquetteDateTitre.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
    End Sub

    ''' <summary>
    ''' Suggests a completion while the user types: when the search finds a record, that record's
    ''' details are shown, and the part of the text box beyond what was typed is selected.
    ''' </summary>
    Public Sub Proposer_Un_Titre_Annulation_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        Select Case Rechercher_Le_Titre_Annulation_Court(Texte)
            Case False
                ' No match shows the placeholder "00000" in the identifier label and leaves the
                ' other labels as they were.
                Fenetre.EtiquetteID_.Text = "00000"
            Case True
                'Charger le Titre d'Annulation
                Charger_Un_Titre_Annulation(TitreAnnulationCourt)

                Fenetre.EtiquetteID_.Text = TitreAnnulationCharger.Identification
                Fenetre.EtiquetteID_TitrePerceptionEmis.Text = TitreAnnulationCharger.ID_TitrePerceptionEmis
                Fenetre.EtiquetteNumero.Text = TitreAnnulationCharger.Numero
                Fenetre.EtiquetteDateTitre.Text = TitreAnnulationCharger.DateTitre
                Fenetre.EtiquetteMontant.Text = TitreAnnulationCharger.Montant

                ' Example: typed "AB" with the text box holding "ABCDE" gives SelectionStart 2 and
                ' SelectionLength 3, highlighting "CDE".
                Fenetre.ZoneTexte.SelectionStart = Len(Texte)
                Fenetre.ZoneTexte.SelectionLength = Len(Fenetre.ZoneTexte.Text) - Len(Texte)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the two parallel lists filled by
    ''' Filtere_TABLEAU_Titres_Annulations_Sur_Liste_Zone_Texte aligned: choosing an item in the
    ''' field list selects the same index in the identifier list, and both labels show the chosen
    ''' texts.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Titres_Annulations(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, _
                           ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, _
                           ByVal EtiquetteChamp As System.Windows.Forms.Label)
        With ListeZoneTexteIDentificateur
            .SelectedIndex = ListeZoneTexteChamp.SelectedIndex
            EtiquetteIdentification.Text = .SelectedItem
            EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
        End With
    End Sub

    ''' <summary>
    ''' Appends one record whose Identification is the current row count plus one, zero-padded to
    ''' five digits. The Identification passed in is ignored and replaced.
    ''' </summary>
    Public Function Ajouter_Un_Titre_Annulation(ByVal Le_TitreAnnulation As TitreAnnulation) As Boolean
        'Fonction permettant d'ajouter un Titre d'Annulation dans le tableau DES Titres d'Annulations
        Dim Identificateur As Long

        'Connextion de la Base de Donnees et le Tableau DES Titres d'Annulations
        Ouvrir_Tableau_Titres_Annulations()

        'Calcul de l'identificateur du Titre d'Annulation à ajouter

        If RecordsetTitresAnnulations.EOF = False Then
            ' MoveLast is done before RecordCount is read; on an empty table the EOF branch below
            ' uses 1 instead.
            RecordsetTitresAnnulations.MoveLast()
            Identificateur = RecordsetTitresAnnulations.RecordCount + 1
        Else
            Identificateur = 1
        End If
        ' Example: 12 existing rows give 13, formatted "00013"; an empty table gives "00001".
        Le_TitreAnnulation.Identification = Format(Identificateur, "00000")

        'Connextion de la Base de Donnees et le Tableau DES Titres d'Annulations
        With RecordsetTitresAnnulations
            .AddNew()
            .Fields("Identification").Value = Le_TitreAnnulation.Identification
            .Fields("ID_TitrePerceptionEmis").Value = Le_TitreAnnulation.ID_TitrePerceptionEmis
            .Fields("Numero").Value = Le_TitreAnnulation.Numero
            .Fields("DateTitre").Value = Le_TitreAnnulation.DateTitre
            .Fields("Montant").Value = Le_TitreAnnulation.Montant

            .Update()
            .Close()
        End With

        ' The function returns True whenever it reaches this point; an ADO error raises an
        ' exception instead of returning False.
        Return True
    End Function

    ''' <summary>
    ''' Looks the record up by the Identification in the structure and overwrites its fields. It
    ''' returns False without writing anything when no row matches.
    ''' </summary>
    Public Function Modifier_Un_Titre_Annulation(ByVal Le_TitreAnnulation As TitreAnnulation) As Boolean
        Ouvrir_Titre_Annulation(Le_TitreAnnulation.Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                Modifier_Un_Titre_Annulation = False
            Else
                ' Identification is written back with the same value it was found by, so the
                ' record keeps its key.
                .Fields("Identification").Value = Le_TitreAnnulation.Identification
                .Fields("ID_TitrePerceptionEmis").Value = Le_TitreAnnulation.ID_TitrePerceptionEmis
                .Fields("Numero").Value = Le_TitreAnnulation.Numero
                .Fields("DateTitre").Value = Le_TitreAnnulation.DateTitre
                .Fields("Montant").Value = Le_TitreAnnulation.Montant

                .Update()
                Modifier_Un_Titre_Annulation = True
            End If

            .Close()
        End With
    End Function

    ''' <summary>
    ''' Copies the matching row into the shared TitreAnnulationCharger and returns True. On no match
    ''' it returns False and leaves the previous contents of TitreAnnulationCharger in place.
    ''' </summary>
    Public Function Charger_Un_Titre_Annulation(ByVal Identification As String) As Boolean
        'Connextion entre la Base de Donnee et le Tableau DES Titres d'Annulations
        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                Charger_Un_Titre_Annulation = False
            Else
                'Charger le Titre d'Annulation
                TitreAnnulationCharger.Identification = .Fields("Identification").Value
                TitreAnnulationCharger.ID_TitrePerceptionEmis = .Fields("ID_TitrePerceptionEmis").Value
                TitreAnnulationCharger.Numero = .Fields("Numero").Value
                TitreAnnulationCharger.DateTitre = .Fields("DateTitre").Value
                TitreAnnulationCharger.Montant = .Fields("Montant").Value

                Charger_Un_Titre_Annulation = True
            End If

            .Close()
        End With
    End Function

    ''' <summary>
    ''' Fills an add/modify form from one record, using Etiquette labels for the key fields and
    ''' ZoneTexte text boxes for the editable ones. The recordset is closed in both branches before
    ''' returning.
    ''' </summary>
    Public Function Charger_Un_Titre_Annulation_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                ' "00000" is shown as the identifier when nothing matches, and the editable boxes
                ' are cleared.
                FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = ""
                FenetreAjouterModifier.ZoneTexteNumero.Text = ""
                FenetreAjouterModifier.ZoneTexteDateTitre.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""

                .Close()
                Return False
            Else
                'Charger le Titre d'Annulation
                FenetreAjouterModifier.EtiquetteIdentification.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreAjouterModifier.ZoneTexteNumero.Text = .Fields("Numero").Value
                FenetreAjouterModifier.ZoneTexteDateTitre.Text = .Fields("DateTitre").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value

                .Close()
                Return True
            End If
        End With

    End Function

    ''' <summary>
    ''' Same as Charger_Un_Titre_Annulation_A_Modifier, except that the identifier goes to a label
    ''' named EtiquetteID_ on the form.
    ''' </summary>
    Public Function Charger_Un_Titre_Annulation_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                FenetreAjouterModifier.EtiquetteID_.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = ""
                FenetreAjouterModifier.ZoneTexteNumero.Text = ""
                FenetreAjouterModifier.ZoneTexteDateTitre.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""

                .Close()
                Return False
            Else
                'Charger le Titre d'Annulation
                FenetreAjouterModifier.EtiquetteID_.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreAjouterModifier.ZoneTexteNumero.Text = .Fields("Numero").Value
                FenetreAjouterModifier.ZoneTexteDateTitre.Text = .Fields("DateTitre").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value

                .Close()
                Return True
            End If
        End With

    End Function

    ''' <summary>
    ''' Shows one record in the five labels of a selection form; when nothing matches, each label
    ''' shows "." instead.
    ''' </summary>
    Public Function Selection_Un_Titre_Annulation(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'Connextion entre la Base de Donnee et le Tableau DES Titres d'Annulations
        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                FenetreSelectionner.EtiquetteID_.Text = "."
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteNumero.Text = "."
                FenetreSelectionner.EtiquetteDateTitre.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."

                Selection_Un_Titre_Annulation = False
            Else
                'Charger le Titre d'Annulation
                FenetreSelectionner.EtiquetteID_.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreSelectionner.EtiquetteNumero.Text = .Fields("Numero").Value
                FenetreSelectionner.EtiquetteDateTitre.Text = .Fields("DateTitre").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value

                Selection_Un_Titre_Annulation = True
            End If

            .Close()
        End With
    End Function

    ''' <summary>
    ''' Same behaviour and result as Selection_Un_Titre_Annulation for a second kind of form with
    ''' the same label names.
    ''' </summary>
    Public Function Selection_Un_Titre_Annulation_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'Connextion entre la Base de Donnee et le Tableau DES Titres d'Annulations
        Ouvrir_Titre_Annulation(Identification)

        With RecordsetUnTitreAnnulation
            If .EOF = True Then
                FenetreSelectionner.EtiquetteID_.Text = "."
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteNumero.Text = "."
                FenetreSelectionner.EtiquetteDateTitre.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."

                Selection_Un_Titre_Annulation_Mixte = False
            Else
                'Charger le Titre d'Annulation
                FenetreSelectionner.EtiquetteID_.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreSelectionner.EtiquetteNumero.Text = .Fields("Numero").Value
                FenetreSelectionner.EtiquetteDateTitre.Text = .Fields("DateTitre").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value

                Selection_Un_Titre_Annulation_Mixte = True
            End If

            .Close()
        End With
    End Function

    ''' <summary>
    ''' Runs a prefix query and, when it returns rows, stores in TitreAnnulationCourt the
    ''' Identification of the row whose measured value is shortest, then returns True. It returns
    ''' False on no rows.
    ''' </summary>
    Public Function Rechercher_Le_Titre_Annulation_Court(ByVal TexteaChercher As String) As Boolean
        Dim RequetteFilter As String
        Dim i As Integer

        'Charger le Titre d'Annulation.
        RequetteFilter = "Select * From Titres_Annulations Where  Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Ouvrir_Tableau_Titres_Annulations_Filtrer(RequetteFilter)

        With RecordsetTitresAnnulationsFiltrer
            If .EOF = True Then
                Rechercher_Le_Titre_Annulation_Court = False
            Else
                Dim Court As String
                Court = ""
                While .EOF = False
                    Dim C As Integer
                    C = Len(.Fields("").Value)
                    ' i holds the shortest length seen so far; while it is still 0, the current
                    ' row seeds both i and Court.
                    Select Case i
                        Case Is <= 0
                            i = C
                            Court = .Fields("Identification").Value
                        Case Else

                    End Select

                    ' A later row replaces the pick only when it is strictly shorter, so ties keep
                    ' the earlier row; e.g. lengths 5, 3, 3 select the second row.
                    Select Case C
                        Case i
                        Case Is < i
                            Court = .Fields("Identification").Value
                            i = Len(.Fields("").Value)
                        Case Is > i
                        Case Else
                    End Select

                    .MoveNext()
                End While
                TitreAnnulationCourt = Court

                Rechercher_Le_Titre_Annulation_Court = True
            End If

            .Close()
        End With

    End Function


    ''' <summary>
    ''' Returns the total Montant of all cancellation titles linked to one issued perception title,
    ''' computed by the database with Sum.
    ''' </summary>
    Public Function Reduction_Titre_Perception_Emis(ByVal ID_TitrePerceptionEmis As String) As Double
        Dim RequetteFilter As String

        Reduction_Titre_Perception_Emis = 0

        RequetteFilter = "Select Sum(Montant) as TotalReduction From Titres_Annulations Where ID_TitrePerceptionEmis Like '" & Replace(ID_TitrePerceptionEmis, "'", "''") & "'"

        'Sélection des titres d'annulation du titre de perception
        Ouvrir_Tableau_Titres_Annulations_Filtrer(RequetteFilter)

        ' Sum over no matching rows returns NULL, which is turned into 0; e.g. amounts 100.5 and
        ' 49.5 return 150.
        If IsDBNull(RecordsetTitresAnnulationsFiltrer.Fields("TotalReduction").Value) = True Then
            Reduction_Titre_Perception_Emis = 0
        Else
            Reduction_Titre_Perception_Emis = RecordsetTitresAnnulationsFiltrer.Fields("TotalReduction").Value
        End If

    End Function

End Module
