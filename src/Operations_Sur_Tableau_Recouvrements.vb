''' <summary>
''' Reads, adds and edits rows of the Recouvrements table through ADODB recordsets opened on the
''' shared connection string ChaineDeConnexion, and shows them in MSFlexGrid grids, combo boxes and
''' form labels. Three Ouvrir_ subs each replace one module-level recordset (whole table, caller's
''' query, or one row by Identification); the display, load, edit and sum routines open through one
''' of them, read, then close it, so a later call overwrites what an earlier one opened.
''' Charger_Un_Recouvrement leaves its row in RecouvrementCharger, and
''' Rechercher_Le_Recouvrement_Court leaves its result in TitrePerceptionEmisRecouvrementCourt, for
''' the caller to read right after. The Redimonsionner_ subs set grid headers and widths; the
''' Afficher_ subs fill data rows from row 1 and assume the column count those subs set.
''' </summary>
Module Operations_Sur_Tableau_Recouvrements

    ''' <summary>
    ''' In-memory copy of one Recouvrements row; each field name is the column name used in the
    ''' Fields(...) reads and writes below.
    ''' </summary>
    Structure Recouvrement

        ''' <summary>
        ''' Five-digit zero-padded text assigned by Ajouter_Un_Recouvrement, e.g. "00013"; every
        ''' single-row lookup matches on it.
        ''' </summary>
        Dim Identification As String
        Dim ID_Etablissement As String
        Dim ID_TitrePerceptionEmis As String
        Dim DateRecouvrement As Date
        Dim Montant As Double
    End Structure

    ''' <summary>
    ''' Written only by Charger_Un_Recouvrement when a row is found; after a failed lookup it still
    ''' holds the previous row, so read it only after a True return.
    ''' </summary>
    Public RecouvrementCharger As Recouvrement

    ''' <summary>
    ''' Set by Rechercher_Le_Recouvrement_Court to the Identification of the matching row with the
    ''' shortest ID_TitrePerceptionEmis, then passed to Charger_Un_Recouvrement by
    ''' Proposer_Un_Recouvrement_Plus_Court.
    ''' </summary>
    Public TitrePerceptionEmisRecouvrementCourt As String

    ''' <summary>
    ''' Whole-table recordset opened by Ouvrir_Tableau_Recouvrements; Ajouter_Un_Recouvrement uses
    ''' it to count rows and append, then closes it.
    ''' </summary>
    Public RecordsetRecouvrements As ADODB.Recordset

    ''' <summary>
    ''' Replaced by every call to Ouvrir_Tableau_Recouvrements_Filtrer; the routine that opened it
    ''' reads it and closes it before returning.
    ''' </summary>
    Public RecordsetRecouvrementsFiltrer As ADODB.Recordset

    ''' <summary>
    ''' Single-row recordset replaced by every Ouvrir_Recouvrement call and closed by the routine
    ''' that requested it.
    ''' </summary>
    Public RecordsetUnRecouvrement As ADODB.Recordset
    '---------------------------------------------------------------------------------------------------
    Public RecouvrementGestion As Operations_Sur_Tableau_Mondats_Budgetaires.MontantsGestion
    '---------------------------------------------------------------------------------------------------
    Public Sub Ouvrir_Tableau_Recouvrements()
        Dim SQL As String
        SQL = "Select * From Recouvrements"
        ' A fresh Recordset on every call. With a client-side cursor ADO provides a static, fully
        ' fetched set, so RecordCount is exact; Ajouter_Un_Recouvrement relies on that. Optimistic
        ' locking permits AddNew and Update.
        RecordsetRecouvrements = New ADODB.Recordset
        With RecordsetRecouvrements
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Giving a connection string rather than a Connection object makes Open set up its own
            ' connection for this recordset.
            .Open(SQL)
        End With
    End Sub
    '-------------------------------------------------------------------------------------------------
    Public Sub Ouvrir_Tableau_Recouvrements_Filtrer(ByVal RequetteFilter As String)
        ' The query text is run exactly as passed, so callers that build it from user text double
        ' its quotes themselves, as the search and sum routines here do.
        RecordsetRecouvrementsFiltrer = New ADODB.Recordset
        With RecordsetRecouvrementsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub
    '------------------------------------------------------------------------------------------------
    Public Sub Ouvrir_Recouvrement(ByVal Identification As String)
        Dim SQL As String
        ' Doubling single quotes keeps a quote in the identifier inside the SQL literal. With no
        ' wildcard in the pattern, Like matches only the given value.
        SQL = "Select * From Recouvrements WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        RecordsetUnRecouvrement = New ADODB.Recordset
        With RecordsetUnRecouvrement
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(SQL)
        End With
    End Sub
    '-----------------------------------------------------------------------------------------------
    Public Sub Afficher_Tableau_Recouvrements_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim Ligne As Integer
        ' Selecting column 4 makes the CellAlignment set inside the loop apply to the Montant cell
        ' of each row.
        MicrosoftFlexGrid.Col = 4
        ' Row 0 holds the headers from Redimonsionner_Grid_Pour_Tableau_Recouvrements, so data
        ' starts at row 1.
        Ligne = 1

        Call Ouvrir_Tableau_Recouvrements_Filtrer(RequetteFilter)
        With RecordsetRecouvrementsFiltrer
            If .EOF Then
                ' An empty result shrinks the grid to its header row, dropping any rows from an
                ' earlier display.
                MicrosoftFlexGrid.Rows = 1
            Else
                Do While Not (.EOF)
                    ' The grid grows one row per record, so Rows always equals the last written
                    ' row plus one; three records leave Rows = 4.
                    MicrosoftFlexGrid.Rows = Ligne + 1
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 0, .Fields("Identification").Value)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 1, .Fields("ID_Etablissement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 2, .Fields("ID_TitrePerceptionEmis").Value)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 3, .Fields("DateRecouvrement").Value)
                    ' Montant is formatted by Chaine_Montant for display; the other columns take
                    ' the raw field values.
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 4, Chaine_Montant(.Fields("Montant").Value))
                    .MoveNext()
                    ' Row is set to the row just written, with Col fixed at 4, so alignment 7
                    ' (MSFlexGrid's right-centre) right-aligns that row's amount.
                    MicrosoftFlexGrid.Row = Ligne
                    MicrosoftFlexGrid.CellAlignment = 7
                    Ligne = Ligne + 1
                Loop
            End If
            .Close()
        End With

    End Sub

    ''' <summary>
    ''' Six-column layout matching Afficher_Tableau_Recouvrements_Titre_Perception_Emis, which adds
    ''' Type and Numero columns that are absent from the table.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Recouvrements_Titre_Perception_Emis(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 6

        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(0, 1, "ID_Titre:")
        MicrosoftFlexGrid.set_TextMatrix(0, 2, "Type")
        MicrosoftFlexGrid.set_TextMatrix(0, 3, "Numero")
        MicrosoftFlexGrid.set_TextMatrix(0, 4, "Date")
        MicrosoftFlexGrid.set_TextMatrix(0, 5, "Montant")

        ' Columns 0 and 1 get zero width: they are hidden but still hold Identification and the
        ' title key. Visible widths are Width × percent / 100 × 14.7; for Width 500, column 2 gets
        ' 500 × 35 / 100 × 14.7 = 2572.5. The visible percentages total 100.
        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(2, MicrosoftFlexGrid.Width * 35 / 100 * 14.7)
        MicrosoftFlexGrid.set_ColWidth(3, MicrosoftFlexGrid.Width * 15 / 100 * 14.7)
        MicrosoftFlexGrid.set_ColWidth(4, MicrosoftFlexGrid.Width * 20 / 100 * 14.7)
        MicrosoftFlexGrid.set_ColWidth(5, MicrosoftFlexGrid.Width * 30 / 100 * 14.7)
    End Sub
    '----------------------------------------------------------------------------------------------------
    Public Sub Afficher_Tableau_Recouvrements_Titre_Perception_Emis(ByVal ID_TitrePerceptionEmis As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim Ligne As Integer
        Dim RequetteFilter As String
        RequetteFilter = ""

        ' Exact match on the title after doubling quotes, so only recoveries of this one title are
        ' listed.
        RequetteFilter = "Select * From Recouvrements Where ID_TitrePerceptionEmis Like '" & Replace(ID_TitrePerceptionEmis, "'", "''") & "'"
        ' Column 5 is the amount column in this layout, so the alignment in the loop targets it.
        MicrosoftFlexGrid.Col = 5
        Ligne = 1

        Call Ouvrir_Tableau_Recouvrements_Filtrer(RequetteFilter)
        With RecordsetRecouvrementsFiltrer
            If .EOF Then
                MicrosoftFlexGrid.Rows = 1
            Else
                Do While Not (.EOF)
                    MicrosoftFlexGrid.Rows = Ligne + 1
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 0, .Fields("Identification").Value)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 1, .Fields("ID_TitrePerceptionEmis").Value)
                    ' Every row is labelled RECOUVREMENT and numbered by its position, giving 1,
                    ' 2, 3… in the Numero column.
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 2, "RECOUVREMENT")
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 3, Ligne)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 4, .Fields("DateRecouvrement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(Ligne, 5, Chaine_Montant(.Fields("Montant").Value))

                    .MoveNext()
                    MicrosoftFlexGrid.Row = Ligne
                    MicrosoftFlexGrid.CellAlignment = 7

                    Ligne = Ligne + 1
                Loop
            End If
            .Close()
        End With

    End Sub
    '-------------------------------------------------------------------------------------------------

    Public Sub Afficher_Tableau_Recouvrements_Filtrer_Par_Titre(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Merges consecutive records that share an ID_TitrePerceptionEmis into one grid row whose
        ' column 4 carries their summed Montant. Titre is compared only with the previous record,
        ' so the query must return each title's records next to each other (e.g. ordered by
        ' title).
        Dim Titre As String
        ' Ligne starts at 0; the first record's title differs from the empty Titre, so the Case
        ' Else branch moves it to row 1 before writing.
        Dim Ligne As Integer

        Call Ouvrir_Tableau_Recouvrements_Filtrer(RequetteFilter)
        With RecordsetRecouvrementsFiltrer
            If .EOF Then
                MicrosoftFlexGrid.Rows = 1
            Else
                Titre = ""
                Do While Not (.EOF)
                    Select Case Titre
                        Case .Fields("ID_TitrePerceptionEmis").Value
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 0, .Fields("Identification").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 1, .Fields("ID_Etablissement").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 2, .Fields("ID_TitrePerceptionEmis").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 3, .Fields("DateRecouvrement").Value)
                            ' Adds this record's Montant to the amount already in the cell, while
                            ' the other columns take the latest record's values. Records T1 10, T1
                            ' 5, T2 7 give row 1 = T1 with 15 and row 2 = T2 with 7.
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 4, MicrosoftFlexGrid.get_TextMatrix(Ligne, 4) + .Fields("Montant").Value)
                        Case Else
                            Ligne = Ligne + 1

                            MicrosoftFlexGrid.Rows = Ligne + 1

                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 0, .Fields("Identification").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 1, .Fields("ID_Etablissement").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 2, .Fields("ID_TitrePerceptionEmis").Value)
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 3, .Fields("DateRecouvrement").Value)
                            ' The raw amount is stored, not Chaine_Montant text, so the addition
                            ' in the other branch can read it back as a number.
                            Call MicrosoftFlexGrid.set_TextMatrix(Ligne, 4, .Fields("Montant").Value)

                            ' Remembers the title of the row just opened so the next record with
                            ' the same title merges into it.
                            Titre = .Fields("ID_TitrePerceptionEmis").Value
                    End Select
                    .MoveNext()

                Loop
            End If

            .Close()
        End With

    End Sub
    '----------------------------------------------------------------------------------------------------------
    Public Sub Afficher_Detail_Recouvrement_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Fills column 1 of the two-column property grid laid out by
        ' Redimonsionner_Grid_Proprieter_Tableau_Recouvrements, one field per row 0–4.
        Dim Ligne As Integer

        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                ' When no row matches, the value cells are blanked and the labels in column 0
                ' stay.
                MicrosoftFlexGrid.set_TextMatrix(0, 1, "")
                MicrosoftFlexGrid.set_TextMatrix(1, 1, "")
                MicrosoftFlexGrid.set_TextMatrix(2, 1, "")
                MicrosoftFlexGrid.set_TextMatrix(3, 1, "")
                MicrosoftFlexGrid.set_TextMatrix(4, 1, "")
            Else
                ' The lookup is by Identification, so normally one row is read; if several match,
                ' the last one's values remain.
                Do While Not (.EOF)
                    MicrosoftFlexGrid.Rows = 5
                    MicrosoftFlexGrid.set_TextMatrix(0, 1, .Fields("Identification").Value)
                    MicrosoftFlexGrid.set_TextMatrix(1, 1, .Fields("ID_Etablissement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(2, 1, .Fields("ID_TitrePerceptionEmis").Value)
                    MicrosoftFlexGrid.set_TextMatrix(3, 1, .Fields("DateRecouvrement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(4, 1, .Fields("Montant").Value)
                    .MoveNext()
                    Ligne = Ligne + 1
                Loop
            End If
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Five-column layout for Afficher_Tableau_Recouvrements_Filtrer. Identification and
    ''' ID_Etablissement get zero width and stay readable but hidden; title, date and amount share
    ''' the width 50/25/25.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Recouvrements(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 5

        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(0, 1, "ID_Etablissement:")
        MicrosoftFlexGrid.set_TextMatrix(0, 2, "Titre:")
        MicrosoftFlexGrid.set_TextMatrix(0, 3, "Date:")
        MicrosoftFlexGrid.set_TextMatrix(0, 4, "Montant:")

        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(2, MicrosoftFlexGrid.Width * 50 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(3, MicrosoftFlexGrid.Width * 25 / 100 * 14.6)
        MicrosoftFlexGrid.set_ColWidth(4, MicrosoftFlexGrid.Width * 25 / 100 * 14.6)
    End Sub

    ''' <summary>
    ''' Goes through data rows 1 to Rows-1, treating each cell in column IndexColone as a
    ''' recouvrement Identification. When that row exists, the cell is replaced with its
    ''' ID_Etablissement. Each row costs one query through Charger_Un_Recouvrement.
    ''' </summary>
    Public Sub Replace_Identificateur_Recouvrement_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim Trouver As Boolean
        Dim Ligne As Integer

        Trouver = False
        ' A header-only grid has no data rows, and the loop below would otherwise read row 1
        ' before testing the end.
        If MicrosoftFlexGrid.Rows <= 1 Then Exit Sub
        Do While Not (Trouver)

            Ligne = Ligne + 1
            Select Case Charger_Un_Recouvrement(MicrosoftFlexGrid.get_TextMatrix(Ligne, IndexColone))
                Case Is = True
                    Call MicrosoftFlexGrid.set_TextMatrix(Ligne, IndexColone, RecouvrementCharger.ID_Etablissement)
                Case Is = False
                    Trouver = False
            End Select

            ' The loop ends after the last data row is handled; with Rows = 4, rows 1, 2 and 3 are
            ' processed.
            Select Case Ligne
                Case Is = MicrosoftFlexGrid.Rows - 1
                    Trouver = True
                Case Else
                    Trouver = False
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' Vertical property layout: five rows with field labels in column 0 and values written by
    ''' Afficher_Detail_Recouvrement_Sur_Grid into column 1, widths split 20/80.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Recouvrements(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5
        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(1, 0, "ID_Etablissement:")
        MicrosoftFlexGrid.set_TextMatrix(2, 0, "ID_TitrePerceptionEmis:")
        MicrosoftFlexGrid.set_TextMatrix(3, 0, "DateRecouvrement:")
        MicrosoftFlexGrid.set_TextMatrix(4, 0, "Montant:")

        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0.2 * 14.6)
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0.8 * 14.6)
    End Sub

    ''' <summary>
    ''' Rebuilds two parallel combo boxes from a query: Identification in the first and
    ''' ID_TitrePerceptionEmis in the second, at the same index.
    ''' Synchroniser_Listes_Zone_de_Texte_Recouvrements depends on that pairing.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Recouvrements_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)
        Dim Trouver As Boolean
        Dim IndexListeZoneTexte As Integer
        Dim NumeroDeLigne As Integer

        If ListeZoneTexteID_Champs.Items.Count = 0 Then

        Else
            IndexListeZoneTexte = 0
            ' Clearing runs from the last index down to 0, removing the same index from both
            ' lists, so the second list must hold at least as many items as the first.
            IndexListeZoneTexte = ListeZoneTexteID_Champs.Items.Count - 1

            ' Trouver starts False by default and becomes True once index 0 has been removed.
            Do While Not (Trouver)
                Call ListeZoneTexteID_Champs.Items.RemoveAt(IndexListeZoneTexte)
                Call ListeZoneTexteChamps.Items.RemoveAt(IndexListeZoneTexte)

                IndexListeZoneTexte = IndexListeZoneTexte - 1
                Select Case IndexListeZoneTexte
                    Case Is < 0
                        Trouver = True
                    Case Else
                        Trouver = False
                End Select
            Loop
        End If

        Call Ouvrir_Tableau_Recouvrements_Filtrer(RequetteFilter)
        With RecordsetRecouvrementsFiltrer
            If .EOF Then

            Else
                Do While Not (.EOF)
                    ' Both lists gain one item per record, keeping index i in one paired with
                    ' index i in the other.
                    Call ListeZoneTexteID_Champs.Items.Add(.Fields("Identification").Value)
                    Call ListeZoneTexteChamps.Items.Add(.Fields("ID_TitrePerceptionEmis").Value)
                    NumeroDeLigne = NumeroDeLigne + 1
                    .MoveNext()
                Loop
            End If
            .Close()
        End With
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Initialisation_Un_Recouvrement_Selectionner(ByVal FenetreSelectionner As Object)
        FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = ""
        FenetreSelectionner.EtiquetteDateRecouvrement.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
    End Sub

    ''' <summary>
    ''' Autocompletes a title being typed. If no title starts with Texte, the label shows "00000".
    ''' Otherwise the row with the shortest matching title is loaded and shown, and the characters
    ''' beyond what was typed are selected in the text box.
    ''' </summary>
    Public Sub Proposer_Un_Recouvrement_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        If Rechercher_Le_Recouvrement_Court(Texte) = False Then
            Fenetre.EtiquetteID_TitrePerceptionEmis.Text = "00000"
        Else
            ' Rechercher_Le_Recouvrement_Court has just set TitrePerceptionEmisRecouvrementCourt
            ' to an Identification, so this load is expected to succeed and refill
            ' RecouvrementCharger.
            Call Charger_Un_Recouvrement(TitrePerceptionEmisRecouvrementCourt)
            Fenetre.EtiquetteID_TitrePerceptionEmis.Text = RecouvrementCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = RecouvrementCharger.ID_Etablissement
            Fenetre.EtiquetteID_TitrePerceptionEmis.Text = RecouvrementCharger.ID_TitrePerceptionEmis
            Fenetre.EtiquetteDateRecouvrement.Text = RecouvrementCharger.DateRecouvrement
            Fenetre.EtiquetteMontant.Text = RecouvrementCharger.Montant

            ' With "AB" typed and the box holding "ABC12", the selection starts at 2 and covers 3
            ' characters, so typing on replaces the proposed remainder.
            Fenetre.ZoneTexteTitrePerceptionEmis.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteTitrePerceptionEmis.SelectionLength = Len(Fenetre.ZoneTexteTitrePerceptionEmis.Text) - Len(Texte)
        End If
    End Sub

    Public Sub Synchroniser_Listes_Zone_de_Texte_Recouvrements(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, ByVal EtiquetteChamp As System.Windows.Forms.Label)
        ' Copies the index chosen in the title list to the identifier list, relying on the paired
        ' filling done by Filtere_TABLEAU_Recouvrements_Sur_Liste_Zone_Texte; the labels then show
        ' both items at that index.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    ''' <summary>
    ''' Appends a row whose Identification is the current row count plus one, formatted to five
    ''' digits: 12 rows give "00013" and an empty table gives "00001". Le_Recouvrement is a
    ''' structure passed ByVal, so the caller's copy never receives the new Identification. The
    ''' result is only ever set to True; errors propagate as exceptions.
    ''' </summary>
    Public Function Ajouter_Un_Recouvrement(ByVal Le_Recouvrement As Recouvrement) As Boolean
        Dim IndexNouveauRecouvrement As Long
        Ajouter_Un_Recouvrement = True
        Call Ouvrir_Tableau_Recouvrements()

        Select Case RecordsetRecouvrements.EOF
            Case Is = False
                ' MoveLast before reading RecordCount leaves the cursor at the end ahead of
                ' AddNew.
                Call RecordsetRecouvrements.MoveLast()
                IndexNouveauRecouvrement = RecordsetRecouvrements.RecordCount + 1
            Case Is = True
                IndexNouveauRecouvrement = 1
        End Select

        Le_Recouvrement.Identification = Format(IndexNouveauRecouvrement, "00000")

        Call RecordsetRecouvrements.AddNew()
        RecordsetRecouvrements.Fields("Identification").Value = Le_Recouvrement.Identification
        RecordsetRecouvrements.Fields("ID_Etablissement").Value = Le_Recouvrement.ID_Etablissement
        RecordsetRecouvrements.Fields("ID_TitrePerceptionEmis").Value = Le_Recouvrement.ID_TitrePerceptionEmis
        RecordsetRecouvrements.Fields("DateRecouvrement").Value = Le_Recouvrement.DateRecouvrement
        RecordsetRecouvrements.Fields("Montant").Value = Le_Recouvrement.Montant
        ' Update writes the new row; Close releases the whole-table recordset.
        Call RecordsetRecouvrements.Update()
        Call RecordsetRecouvrements.Close()
    End Function

    ''' <summary>
    ''' Finds the row by Identification and overwrites all five columns. Identification is written
    ''' with the value it was found by, so it stays the same. Returns False without writing when no
    ''' row matches.
    ''' </summary>
    Public Function Modifier_Un_Recouvrement(ByVal Le_Recouvrement As Recouvrement) As Boolean
        Call Ouvrir_Recouvrement(Le_Recouvrement.Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                Modifier_Un_Recouvrement = False
            Else
                .Fields("Identification").Value = Le_Recouvrement.Identification
                .Fields("ID_Etablissement").Value = Le_Recouvrement.ID_Etablissement
                .Fields("ID_TitrePerceptionEmis").Value = Le_Recouvrement.ID_TitrePerceptionEmis
                .Fields("DateRecouvrement").Value = Le_Recouvrement.DateRecouvrement
                .Fields("Montant").Value = Le_Recouvrement.Montant
                .Update()
                Modifier_Un_Recouvrement = True
            End If
            .Close()
        End With
    End Function

    ''' <summary>
    ''' Copies the matching row into RecouvrementCharger and returns True. On a miss it returns
    ''' False and the structure keeps its earlier contents.
    ''' </summary>
    Public Function Charger_Un_Recouvrement(ByVal Identification As String) As Boolean
        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                Charger_Un_Recouvrement = False
            Else
                RecouvrementCharger.Identification = .Fields("Identification").Value
                RecouvrementCharger.ID_Etablissement = .Fields("ID_Etablissement").Value
                RecouvrementCharger.ID_TitrePerceptionEmis = .Fields("ID_TitrePerceptionEmis").Value
                RecouvrementCharger.DateRecouvrement = .Fields("DateRecouvrement").Value
                RecouvrementCharger.Montant = .Fields("Montant").Value

                Charger_Un_Recouvrement = True
            End If
            .Close()
        End With
    End Function

    ''' <summary>
    ''' Fills an add/edit form: key fields go to labels and date and amount go to editable text
    ''' boxes. A miss shows "00000" and blanks and returns False. The recordset is closed inside
    ''' each branch.
    ''' </summary>
    Public Function Charger_Un_Recouvrement_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = ""
                FenetreAjouterModifier.ZoneTexteDateRecouvrement.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""

                .Close()

                Charger_Un_Recouvrement_A_Modifier = False
            Else
                FenetreAjouterModifier.EtiquetteIdentification.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreAjouterModifier.ZoneTexteDateRecouvrement.Text = .Fields("DateRecouvrement").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
                .Close()

                Charger_Un_Recouvrement_A_Modifier = True
            End If
        End With
    End Function

    ''' <summary>
    ''' Same steps as Charger_Un_Recouvrement_A_Modifier, except that the Identification value and
    ''' the "00000" placeholder are written to EtiquetteID_TitrePerceptionEmis rather than
    ''' EtiquetteIdentification.
    ''' </summary>
    Public Function Charger_Un_Recouvrement_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = ""
                FenetreAjouterModifier.ZoneTexteDateRecouvrement.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""

                .Close()

                Charger_Un_Recouvrement_A_Modifier_Mixte = False
            Else
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreAjouterModifier.ZoneTexteDateRecouvrement.Text = .Fields("DateRecouvrement").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
                .Close()

                Charger_Un_Recouvrement_A_Modifier_Mixte = True
            End If
        End With
    End Function

    ''' <summary>
    ''' Shows one row on a selection form's labels; when none matches, every label shows "." and the
    ''' result is False.
    ''' </summary>
    Public Function Selection_Un_Recouvrement(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteDateRecouvrement.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."

                Selection_Un_Recouvrement = False
            Else
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreSelectionner.EtiquetteDateRecouvrement.Text = .Fields("DateRecouvrement").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value

                Selection_Un_Recouvrement = True
            End If
            .Close()
        End With
    End Function
    ''' <summary>
    ''' Same steps, labels and placeholders as Selection_Un_Recouvrement.
    ''' </summary>
    Public Function Selection_Un_Recouvrement_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Call Ouvrir_Recouvrement(Identification)
        With RecordsetUnRecouvrement
            If .EOF Then
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
                FenetreSelectionner.EtiquetteDateRecouvrement.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."

                Selection_Un_Recouvrement_Mixte = False
            Else
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = .Fields("ID_TitrePerceptionEmis").Value
                FenetreSelectionner.EtiquetteDateRecouvrement.Text = .Fields("DateRecouvrement").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value

                Selection_Un_Recouvrement_Mixte = True
            End If
            .Close()
        End With
    End Function
    'Cette procedure recherche le recouvrement avec le titre de perceptio emis court.
    Public Function Rechercher_Le_Recouvrement_Court(ByVal TexteaChercher As String) As Boolean
        Dim SQL As String
        Dim Longueur As Integer
        Dim IDentificateurCourt As String

        ' Prefix match: the text, with its quotes doubled, is followed by the % wildcard, so every
        ' title starting with the typed text qualifies.
        SQL = "Select * From Recouvrements Where ID_TitrePerceptionEmis Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        With RecordsetRecouvrementsFiltrer
            If .EOF Then
                Rechercher_Le_Recouvrement_Court = False
            Else
                IDentificateurCourt = ""

                Do While Not (.EOF)
                    ' Longueur starts at 0, so the first record seeds both the length and the
                    ' candidate Identification.
                    Select Case Longueur
                        Case Is > 0

                        Case Else
                            Longueur = Len(.Fields("ID_TitrePerceptionEmis").Value)
                            IDentificateurCourt = .Fields("Identification").Value
                    End Select

                    Select Case Len(.Fields("ID_TitrePerceptionEmis").Value)
                        Case Is = Longueur

                        ' Only a strictly shorter title replaces the candidate, so among equal
                        ' lengths the first record read wins. Titles AB1, AB, AB9 searched with
                        ' "AB" select the row holding AB.
                        Case Is < Longueur
                            IDentificateurCourt = .Fields("Identification").Value
                            Longueur = Len(.Fields("ID_TitrePerceptionEmis").Value)

                        Case Is > Longueur

                    End Select

                    .MoveNext()
                Loop

                ' The Identification of the chosen row, not its title, is stored for
                ' Proposer_Un_Recouvrement_Plus_Court to load.
                TitrePerceptionEmisRecouvrementCourt = IDentificateurCourt

                Rechercher_Le_Recouvrement_Court = True
            End If
            Call .Close()
        End With

    End Function

    ''' <summary>
    ''' Total recovered for one title, matched exactly.
    ''' </summary>
    Public Function Recouvrement_Un_Titre_de_Perception_Emis(ByVal ID_TitrePerceptionEmis As String) As Double
        Dim SQL As String

        Recouvrement_Un_Titre_de_Perception_Emis = 0

        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_TitrePerceptionEmis Like '" & Replace(ID_TitrePerceptionEmis, "'", "''") & "'"

        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        ' An aggregate without GROUP BY always returns one row, so the field is read without an
        ' EOF test; SUM over no rows is NULL, which becomes 0.
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            Recouvrement_Un_Titre_de_Perception_Emis = 0
        Else
            Recouvrement_Un_Titre_de_Perception_Emis = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
    End Function

    ''' <summary>
    ''' True when recoveries plus the amount from Reduction_Titre_Perception_Emis reach Montant.
    ''' With Montant 1000, recoveries 700 and reduction 300, the sum 1000 ≥ 1000 gives True.
    ''' </summary>
    Public Function Etat_Titre_Perception_Emis(ByVal ID_TitrePerceptionEmis As String, ByVal Montant As Double) As Boolean
        Dim RecettePercu As Double

        Etat_Titre_Perception_Emis = False

        RecettePercu = Recouvrement_Un_Titre_de_Perception_Emis(ID_TitrePerceptionEmis) + Reduction_Titre_Perception_Emis(ID_TitrePerceptionEmis)
        Select Case RecettePercu
            Case Is >= Montant
                Etat_Titre_Perception_Emis = True
            Case Else
                Etat_Titre_Perception_Emis = False
        End Select

    End Function


    ''' <summary>
    ''' Total recovered by one establishment with DateRecouvrement in year AnneExercice; no matching
    ''' row gives 0.
    ''' </summary>
    Public Function Recouvrement_Etablissement(ByVal ID_Etablissement As String, ByVal AnneExercice As Integer) As Double
        Dim SQL As String

        Recouvrement_Etablissement = 0

        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and Year(DateRecouvrement) = '" & AnneExercice & "'"

        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            Recouvrement_Etablissement = 0
        Else
            Recouvrement_Etablissement = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
    End Function

    ''' <summary>
    ''' Same total, restricted to recoveries dated in years before AnneExercice.
    ''' </summary>
    Public Function Ancien_Recouvrement_Etablissement(ByVal ID_Etablissement As String, ByVal AnneExercice As Integer) As Double
        Dim SQL As String

        Ancien_Recouvrement_Etablissement = 0

        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and Year(DateRecouvrement) < '" & AnneExercice & "'"

        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            Ancien_Recouvrement_Etablissement = 0
        Else
            Ancien_Recouvrement_Etablissement = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
    End Function

    ''' <summary>
    ''' Writes three totals for one establishment into RecouvrementGestion. Gestion covers the first
    ''' day of DateGestion's year through DateGestion itself; Reliquat covers earlier years;
    ''' Instanse covers later years. Rows dated later in DateGestion's own year fall in none of the
    ''' three.
    ''' </summary>
    Public Sub Recouvrements_Gestion_Etablissement(ByVal ID_Etablissement As String, ByVal DateGestion As Date)
        Dim SQL As String

        ' Quoting the slashes in the format makes them literal, so the # date literal reads
        ' year/month/day whatever the system's date separator is.
        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and DateRecouvrement Between #" & Year(DateGestion) & "/01/01 # and #" & Format(DateGestion, "yyyy'/'MM'/'dd") & "#"
        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            RecouvrementGestion.Gestion = 0
        Else
            RecouvrementGestion.Gestion = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
        '--------------------------------------------------------------------------
        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and Year(DateRecouvrement) < '" & Year(DateGestion) & "'"
        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            RecouvrementGestion.Reliquat = 0
        Else
            RecouvrementGestion.Reliquat = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
        '--------------------------------------------------------------------------
        SQL = "Select SUM(Montant) as TotalRecouvrement From Recouvrements Where ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "' and Year(DateRecouvrement) > '" & Year(DateGestion) & "'"
        Call Ouvrir_Tableau_Recouvrements_Filtrer(SQL)
        If IsDBNull(RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value) Then
            RecouvrementGestion.Instanse = 0
        Else
            RecouvrementGestion.Instanse = RecordsetRecouvrementsFiltrer.Fields("TotalRecouvrement").Value
        End If
        Call RecordsetRecouvrementsFiltrer.Close()
    End Sub

End Module
