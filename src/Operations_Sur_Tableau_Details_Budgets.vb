''' <summary>
''' Reads, adds and updates rows of the Details_Budgets table through ADO recordsets, and copies
''' them into FlexGrid controls, combo boxes and late-bound windows. Three module-level recordsets
''' are shared. Each Ouvrir_ routine replaces one of them with a freshly opened recordset, and the
''' caller reads it and then closes it, so a routine must be done with one recordset before another
''' call reopens it. Single-row lookups go through Ouvrir_Detail_Budget, keyed on Identification.
''' Lists, prefix searches and sums go through Ouvrir_Tableau_Details_Budgets_Filtrer with SQL that
''' the caller builds. Charger_Un_Detail_Budget copies a found row into DetailBudgetCharger, which
''' Proposer_Un_Detail_Budget_Plus_Court and Replace_Identificateur_Detail_Budget_Sur_Grid then
''' read.
''' </summary>
Module Operations_Sur_Tableau_Details_Budgets

    'Afficher un details_Budget	 

    Public Structure DetailBudget
        ''' <summary>
        ''' Five-digit zero-padded key such as "00043", assigned by Ajouter_Un_Detail_Budget; every
        ''' single-row lookup in this module matches on it.
        ''' </summary>
        Dim Identification As String
        Dim ID_Budget As String
        Dim ID_Section As String
        Dim ID_Chapitre As String
        Dim ID_Article As String
        Dim Montant As Double
        ''' <summary>
        ''' Montant_Details_Budget counts rows whose Type is 'Depense' as expenses and rows with any
        ''' other non-Null Type as revenue.
        ''' </summary>
        Dim Type As String
        ''' <summary>
        ''' Compared as a bare number against the year passed to the sum functions.
        ''' </summary>
        Dim AnneGestion As Integer
        ''' <summary>
        ''' Prefix-searched by Rechercher_Le_Detail_Budget_Court and matched with Like by the sum
        ''' functions.
        ''' </summary>
        Dim ID_Etablissement As String

    End Structure

    ''' <summary>
    ''' Shared result of Charger_Un_Detail_Budget; a failed lookup leaves the previous row's values
    ''' here, so readers should check that function's return value first.
    ''' </summary>
    Public DetailBudgetCharger As DetailBudget

    ''' <summary>
    ''' Set by Rechercher_Le_Detail_Budget_Court; despite its name it holds the Identification of
    ''' the matched row, which Proposer_Un_Detail_Budget_Plus_Court then passes to
    ''' Charger_Un_Detail_Budget.
    ''' </summary>
    Public ID_EtablissementDetailBudgetCourt As String

    ''' <summary>
    ''' Whole-table recordset, opened and closed only by Ajouter_Un_Detail_Budget.
    ''' </summary>
    Public RecordsetDetailsBudgets As ADODB.Recordset
    ''' <summary>
    ''' Holds the result of every query built outside Ouvrir_Detail_Budget; each open replaces it,
    ''' so it must be closed before another routine reopens it.
    ''' </summary>
    Public RecordsetDetailsBudgetsFiltrer As ADODB.Recordset
    ''' <summary>
    ''' The rows matched on Identification, opened by Ouvrir_Detail_Budget and closed by each
    ''' routine that calls it.
    ''' </summary>
    Public RecordsetUnDetailBudget As ADODB.Recordset
    '_______________________________________________________________________

    Public Sub Ouvrir_Tableau_Details_Budgets()
        Dim Requette As String
        Requette = "Select * From Details_Budgets"
        RecordsetDetailsBudgets = New ADODB.Recordset
        With RecordsetDetailsBudgets
            .ActiveConnection = ChaineDeConnexion
            ' In ADO, CursorType 2 is a dynamic cursor, LockType 3 is optimistic locking and
            ' CursorLocation 3 is a client-side cursor; the client cursor gives a usable
            ' RecordCount, which Ajouter_Un_Detail_Budget relies on.
            .CursorType = 2 '0..3
            .LockType = 3
            .CursorLocation = 3
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Runs the caller's complete SQL text unchanged, so quoting any value in it is the caller's
    ''' job, as the Replace(..., "'", "''") calls elsewhere in this module do.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Details_Budgets_Filtrer(ByVal RequetteFilter As String)
        RecordsetDetailsBudgetsFiltrer = New ADODB.Recordset
        With RecordsetDetailsBudgetsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2 '0..3
            .LockType = 3
            .CursorLocation = 3
            .Open(RequetteFilter)
        End With
    End Sub

    Public Sub Ouvrir_Detail_Budget(ByVal Identification As String)
        Dim Requette As String
        ' Doubling each apostrophe keeps it literal, so A'B becomes 'A''B'. With no wildcard in
        ' the pattern Like acts as an equality test, but a % or _ inside Identification would
        ' still match several rows.
        Requette = "Select * From Details_Budgets WHERE Identification Like '" + Replace(Identification, "'", "''") + "'"
        RecordsetUnDetailBudget = New ADODB.Recordset

        With RecordsetUnDetailBudget
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Fills a multi-row grid with one record per row below header row 0, in the nine-column order
    ''' set by Redimonsionner_Grid_Pour_Tableau_Details_Budgets.
    ''' </summary>
    Public Sub Afficher_Tableau_Details_Budgets_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        Dim N As Integer = 1

        ' FlexGrid alignment 7 is right-center, applied here to the amount column.
        MicrosoftFlexGrid.set_ColAlignment(5, 7)

        Ouvrir_Tableau_Details_Budgets_Filtrer(RequetteFilter)

        ' An empty result shrinks the grid to the header row alone, which also removes rows left
        ' from an earlier fill.
        If RecordsetDetailsBudgetsFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            Do While Not RecordsetDetailsBudgetsFiltrer.EOF

                ' Grows the grid one row per record: with three records Rows goes to 2, 3 and then
                ' 4, leaving rows 1 to 3 filled.
                MicrosoftFlexGrid.Rows = N + 1
                MicrosoftFlexGrid.set_TextMatrix(N, 0, RecordsetDetailsBudgetsFiltrer.Fields("Identification").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 1, RecordsetDetailsBudgetsFiltrer.Fields("ID_Budget").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 2, RecordsetDetailsBudgetsFiltrer.Fields("ID_Section").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 3, RecordsetDetailsBudgetsFiltrer.Fields("ID_Chapitre").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 4, RecordsetDetailsBudgetsFiltrer.Fields("ID_Article").Value)

                'Choix du nombres chiffre apres la virgule

                MicrosoftFlexGrid.set_TextMatrix(N, 5, Chaine_Montant(RecordsetDetailsBudgetsFiltrer.Fields("Montant").Value))


                MicrosoftFlexGrid.set_TextMatrix(N, 6, RecordsetDetailsBudgetsFiltrer.Fields("Type").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 7, RecordsetDetailsBudgetsFiltrer.Fields("AnneGestion").Value)
                MicrosoftFlexGrid.set_TextMatrix(N, 8, RecordsetDetailsBudgetsFiltrer.Fields("ID_Etablissement").Value)
                RecordsetDetailsBudgetsFiltrer.MoveNext()
                N = N + 1

            Loop

        End If
        ' Closing here frees the shared filtered recordset for the next routine that opens it.
        Call RecordsetDetailsBudgetsFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Shows one record vertically: row r of column 1 holds the value whose label
    ''' Redimonsionner_Grid_Proprieter_Tableau_Details_Budgets wrote in row r of column 0.
    ''' </summary>
    Public Sub Afficher_Detail_Detail_Budget_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim I As Integer
        Ouvrir_Detail_Budget(Identification)
        ' On a miss the nine value cells are blanked, which needs a grid that already has nine
        ' rows, as Redimonsionner_Grid_Proprieter_Tableau_Details_Budgets sets up.
        If RecordsetUnDetailBudget.EOF Then

            MicrosoftFlexGrid.set_TextMatrix(0, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(1, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(2, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(3, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(4, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(5, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(6, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(7, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(8, 1, "")

        Else
            ' If the Like pattern matches several rows, each one overwrites the same cells, so the
            ' last row read is the one shown.
            Do While Not RecordsetUnDetailBudget.EOF
                MicrosoftFlexGrid.Rows = 9
                MicrosoftFlexGrid.set_TextMatrix(0, 1, RecordsetUnDetailBudget.Fields("Identification").Value)
                MicrosoftFlexGrid.set_TextMatrix(1, 1, RecordsetUnDetailBudget.Fields("ID_Budget").Value)
                MicrosoftFlexGrid.set_TextMatrix(2, 1, RecordsetUnDetailBudget.Fields("ID_Section").Value)
                MicrosoftFlexGrid.set_TextMatrix(3, 1, RecordsetUnDetailBudget.Fields("ID_Chapitre").Value)
                MicrosoftFlexGrid.set_TextMatrix(4, 1, RecordsetUnDetailBudget.Fields("ID_Article").Value)
                ' Unlike the list view, the amount is written as the raw field value without going
                ' through Chaine_Montant.
                MicrosoftFlexGrid.set_TextMatrix(5, 1, RecordsetUnDetailBudget.Fields("Montant").Value)
                MicrosoftFlexGrid.set_TextMatrix(6, 1, RecordsetUnDetailBudget.Fields("Type").Value)
                MicrosoftFlexGrid.set_TextMatrix(7, 1, RecordsetUnDetailBudget.Fields("AnneGestion").Value)
                MicrosoftFlexGrid.set_TextMatrix(8, 1, RecordsetUnDetailBudget.Fields("ID_Etablissement").Value)
                RecordsetUnDetailBudget.MoveNext()
                I = I + 1
            Loop
        End If
        Call RecordsetUnDetailBudget.Close()
    End Sub

    ''' <summary>
    ''' Sets up the nine-column list layout used by Afficher_Tableau_Details_Budgets_Filtrer, with
    ''' header texts in row 0 in field order.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Details_Budgets(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'Redimonsionnement de grid
        MicrosoftFlexGrid.Cols = 9
        'Entete des champs
        MicrosoftFlexGrid.set_TextMatrix(0, 0, ("Identification:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 1, ("ID_Budget:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 2, ("ID_Section:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 3, ("ID_Chapitre:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 4, ("Article:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 5, ("Montant:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 6, ("Type:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 7, ("Gestion:"))
        MicrosoftFlexGrid.set_TextMatrix(0, 8, ("ID_Etablissement:"))

        'Postion du chague champ
        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        ' A factor of 0 gives a width of zero, so columns 0 to 3 and 8 are hidden while still
        ' holding their data. For a Width of 1000, column 4 gets 1000*40/100*14.3 = 5720, and
        ' columns 5 to 7 each get 1000*20/100*14.6 = 2920.
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(2, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(3, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(4, MicrosoftFlexGrid.Width * 40 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(5, MicrosoftFlexGrid.Width * 20 / 100 * 14.6)
        MicrosoftFlexGrid.set_ColWidth(6, MicrosoftFlexGrid.Width * 20 / 100 * 14.6)
        MicrosoftFlexGrid.set_ColWidth(7, MicrosoftFlexGrid.Width * 20 / 100 * 14.6)
        MicrosoftFlexGrid.set_ColWidth(8, MicrosoftFlexGrid.Width * 0 / 100 * 14.6)

    End Sub

    ''' <summary>
    ''' Walks the data rows of a grid and, for each cell in column IndexColone holding a known
    ''' Identification, replaces the cell text with that row's ID_Budget; cells with no match are
    ''' left as they were.
    ''' </summary>
    Public Sub Replace_Identificateur_Detail_Budget_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim Continuer_Id_Ligne As Boolean = True
        Dim Sortie, Identificateur As Boolean
        Dim Compteur_Ligne, Resultat_ID, ID_Budget As Integer
        ' A grid holding only its header row (Rows of 1 or less) skips the loop entirely.
        Sortie = MicrosoftFlexGrid.Rows <= 1
        Do Until Sortie = True
            Compteur_Ligne = Compteur_Ligne + 1

            ' Each lookup overwrites the shared DetailBudgetCharger, so after the loop it holds
            ' the last row found.
            Identificateur = Charger_Un_Detail_Budget(MicrosoftFlexGrid.get_TextMatrix(Compteur_Ligne, IndexColone))

            If Identificateur = False Then
                Sortie = False
            Else
                ' Continuer_Id_Ligne stays True throughout, so this test passes whenever the
                ' lookup succeeded.
                If Identificateur = Continuer_Id_Ligne Then
                    MicrosoftFlexGrid.set_TextMatrix(Compteur_Ligne, IndexColone, (DetailBudgetCharger.ID_Budget))

                End If
            End If
            ' Stops once the last data row is handled: with Rows = 4 the loop visits rows 1, 2 and
            ' 3, and exits after row 3 because 3 >= 4 - 1.
            Select Case Compteur_Ligne
                Case Is >= MicrosoftFlexGrid.Rows - 1
                    Sortie = True
                Case Else
                    Sortie = False
            End Select

        Loop

    End Sub

    ''' <summary>
    ''' Sets up a two-column, nine-row property layout, with labels in column 0 and the values that
    ''' Afficher_Detail_Detail_Budget_Sur_Grid fills in column 1.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Details_Budgets(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'Redimonsionnement de grid
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 9
        'Entete des champs
        MicrosoftFlexGrid.set_TextMatrix(0, 0, ("Identification:"))
        MicrosoftFlexGrid.set_TextMatrix(1, 0, ("ID_Budget:"))
        MicrosoftFlexGrid.set_TextMatrix(2, 0, ("ID_Section:"))
        MicrosoftFlexGrid.set_TextMatrix(3, 0, ("ID_Chapitre:"))
        MicrosoftFlexGrid.set_TextMatrix(4, 0, ("ID_Article:"))
        MicrosoftFlexGrid.set_TextMatrix(5, 0, ("Montant:"))
        MicrosoftFlexGrid.set_TextMatrix(6, 0, ("Type:"))
        MicrosoftFlexGrid.set_TextMatrix(7, 0, ("AnneGestion:"))
        MicrosoftFlexGrid.set_TextMatrix(8, 0, ("ID_Etablissement:"))

        'Postion du chague champ
        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0.2 * 14.6)
        ' Column 0 gets Width*0.2*14.6 and column 1 gets Width*0.8*14.6, which is 2920 and 11680
        ' for a Width of 1000.
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0.8 * 14.6)

    End Sub
    ''' <summary>
    ''' Refills two combo boxes in parallel from the caller's query: the first gets each row's
    ''' Identification and the second its ID_Etablissement, so the same index in both refers to the
    ''' same row.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Details_Budgets_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        Dim I As Integer
        Dim Sortir_AfficheListe As Boolean
        Dim Compteur As Integer

        ' Empty lists skip the clearing loop.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then

        Else
            I = 0
            ' Removes items from the last index down to 0 on both lists together, so the second
            ' list must hold at least as many items as the first, or RemoveAt throws
            ' ArgumentOutOfRangeException.
            I = ListeZoneTexteID_Champs.Items.Count - 1

            Do Until Sortir_AfficheListe = True

                Call ListeZoneTexteID_Champs.Items.RemoveAt(I)
                Call ListeZoneTexteChamps.Items.RemoveAt(I)
                I = I - 1
                Select Case I
                    Case Is < 0
                        Sortir_AfficheListe = True
                    Case Else
                        Sortir_AfficheListe = False
                End Select
            Loop
        End If

        Ouvrir_Tableau_Details_Budgets_Filtrer(RequetteFilter)

        ' When the query returns no row, both lists stay empty after the clearing above.
        If RecordsetDetailsBudgetsFiltrer.EOF Then

        Else
            Do While Not RecordsetDetailsBudgetsFiltrer.EOF

                Call ListeZoneTexteID_Champs.Items.Add(RecordsetDetailsBudgetsFiltrer.Fields("Identification").Value)
                Call ListeZoneTexteChamps.Items.Add(RecordsetDetailsBudgetsFiltrer.Fields("ID_Etablissement").Value)

                RecordsetDetailsBudgetsFiltrer.MoveNext()
                Compteur = Compteur + 1

            Loop

        End If
        RecordsetDetailsBudgetsFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Blanks the nine labels of a selection window. The window is late-bound, so each control name
    ''' is resolved at run time; EtiquetteID_ID_Etablissement is the label that other routines fill
    ''' with the Identification.
    ''' </summary>
    Public Sub Initialisation_Un_Detail_Budget_Selectionner(ByVal FenetreSelectionner As Object)

        FenetreSelectionner.EtiquetteID_ID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteID_Budget.Text = ""
        FenetreSelectionner.EtiquetteID_Section.Text = ""
        FenetreSelectionner.EtiquetteID_Chapitre.Text = ""
        FenetreSelectionner.EtiquetteID_Article.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
        FenetreSelectionner.EtiquetteType.Text = ""
        FenetreSelectionner.EtiquetteAnneGestion.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""

    End Sub

    ''' <summary>
    ''' Autocompletes the establishment text box. It looks up the row with the shortest
    ''' ID_Etablissement starting with Texte, fills the window with that row, and selects the
    ''' suggested remainder so that further typing overwrites it.
    ''' </summary>
    Public Sub Proposer_Un_Detail_Budget_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        Dim Details_BudgetChercher As Boolean
        Details_BudgetChercher = Rechercher_Le_Detail_Budget_Court(Texte)

        ' With no prefix match, the identification label shows "00000" and the other controls keep
        ' their text.
        If Details_BudgetChercher = False Then
            Fenetre.EtiquetteID_ID_Etablissement.Text = "00000"
        Else
            ' Loads the chosen row into DetailBudgetCharger, using the Identification that the
            ' search stored in ID_EtablissementDetailBudgetCourt.
            Charger_Un_Detail_Budget(ID_EtablissementDetailBudgetCourt)
            Fenetre.EtiquetteID_ID_Etablissement.Text = (DetailBudgetCharger.Identification)
            Fenetre.EtiquetteID_Budget.Text = (DetailBudgetCharger.ID_Budget)
            Fenetre.EtiquetteID_Section.Text = (DetailBudgetCharger.ID_Section)
            Fenetre.EtiquetteID_Chapitre.Text = (DetailBudgetCharger.ID_Chapitre)
            Fenetre.EtiquetteID_Article.Text = (DetailBudgetCharger.ID_Article)
            Fenetre.EtiquetteMontant.Text = (DetailBudgetCharger.Montant)
            Fenetre.EtiquetteType.Text = (DetailBudgetCharger.Type)
            Fenetre.EtiquetteAnneGestion.Text = (DetailBudgetCharger.AnneGestion)
            Fenetre.ZoneTexteID_Etablissement.Text = (DetailBudgetCharger.ID_Etablissement)


            ' Selects the text past what was typed: Texte "12" with the suggestion "125" gives
            ' SelectionStart 2 and SelectionLength 1.
            Fenetre.ZoneTexteID_Etablissement.SelectionStart = (Len(Texte))
            Fenetre.ZoneTexteID_Etablissement.SelectionLength = (Len(Fenetre.ZoneTexteID_Etablissement.Text) - Len(Texte))


        End If
    End Sub

    ''' <summary>
    ''' Relies on the parallel order built by Filtere_TABLEAU_Details_Budgets_Sur_Liste_Zone_Texte:
    ''' choosing an entry in the field list selects the entry at the same index in the identifier
    ''' list, and both labels then show the selected items.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Details_Budgets(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)

        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem

    End Sub

    ''' <summary>
    ''' Appends a row built from Le_DetailBudget under a new Identification; the structure is passed
    ''' ByVal, so the caller's copy does not receive the generated Identification.
    ''' </summary>
    Public Function Ajouter_Un_Detail_Budget(ByVal Le_DetailBudget As DetailBudget) As Boolean

        Dim IndetifitantExiter As Boolean = True
        Dim FinFichier As Boolean
        Dim Identificateur As Long
        Call Ouvrir_Tableau_Details_Budgets()
        FinFichier = RecordsetDetailsBudgets.EOF

        ' With rows present, the next key is the row count plus one, so 42 rows give 43, formatted
        ' "00043"; an empty table gives "00001".
        If FinFichier = False Then

            Call RecordsetDetailsBudgets.MoveLast()

            Identificateur = RecordsetDetailsBudgets.RecordCount + 1

        Else
            ' In this branch FinFichier is True, so this test always passes.
            If FinFichier = IndetifitantExiter Then

                Identificateur = 1

            End If
        End If

        ' The "00000" format pads to five digits, and values above 99999 keep all their digits.
        Le_DetailBudget.Identification = Format(Identificateur, "00000")

        With RecordsetDetailsBudgets
            Call .AddNew()
            .Fields("Identification").Value = Le_DetailBudget.Identification
            .Fields("ID_Budget").Value = Le_DetailBudget.ID_Budget
            .Fields("ID_Section").Value = Le_DetailBudget.ID_Section
            .Fields("ID_Chapitre").Value = Le_DetailBudget.ID_Chapitre
            .Fields("ID_Article").Value = Le_DetailBudget.ID_Article
            .Fields("Montant").Value = Le_DetailBudget.Montant
            .Fields("Type").Value = Le_DetailBudget.Type
            .Fields("AnneGestion").Value = Le_DetailBudget.AnneGestion
            .Fields("ID_Etablissement").Value = Le_DetailBudget.ID_Etablissement


            ' Update writes the new row through the optimistic lock set in
            ' Ouvrir_Tableau_Details_Budgets.
            Call .Update()
        End With


        Call RecordsetDetailsBudgets.Close()


        ' True is the only value this function assigns, so a database error shows up as an
        ' exception, not as a False result.
        Ajouter_Un_Detail_Budget = True
    End Function

    ''' <summary>
    ''' Overwrites every column of the row whose Identification matches, including Identification
    ''' itself with the same value; returns False without writing when no row matches.
    ''' </summary>
    Public Function Modifier_Un_Detail_Budget(ByVal Le_DetailBudget As DetailBudget) As Boolean

        Call Ouvrir_Detail_Budget(Le_DetailBudget.Identification)
        If RecordsetUnDetailBudget.EOF Then
            Modifier_Un_Detail_Budget = False
        Else
            With RecordsetUnDetailBudget
                .Fields("Identification").Value = Le_DetailBudget.Identification
                .Fields("ID_Budget").Value = Le_DetailBudget.ID_Budget
                .Fields("ID_Section").Value = Le_DetailBudget.ID_Section
                .Fields("ID_Chapitre").Value = Le_DetailBudget.ID_Chapitre
                .Fields("ID_Article").Value = Le_DetailBudget.ID_Article
                .Fields("Montant").Value = Le_DetailBudget.Montant
                .Fields("Type").Value = Le_DetailBudget.Type
                .Fields("AnneGestion").Value = Le_DetailBudget.AnneGestion
                .Fields("ID_Etablissement").Value = Le_DetailBudget.ID_Etablissement


                Call .Update()
                Modifier_Un_Detail_Budget = True
            End With
        End If
        ' Closed on both paths, since a lookup that finds nothing still leaves the recordset open.
        Call RecordsetUnDetailBudget.Close()

    End Function


    ''' <summary>
    ''' Copies the matched row into the shared DetailBudgetCharger and returns True; on a miss it
    ''' returns False and leaves DetailBudgetCharger as it was.
    ''' </summary>
    Public Function Charger_Un_Detail_Budget(ByVal Identification As String) As Boolean
        Call Ouvrir_Detail_Budget(Identification)

        If RecordsetUnDetailBudget.EOF Then
            Charger_Un_Detail_Budget = False

        Else
            With RecordsetUnDetailBudget


                DetailBudgetCharger.Identification = .Fields("Identification").Value
                DetailBudgetCharger.ID_Budget = .Fields("ID_Budget").Value
                DetailBudgetCharger.ID_Section = .Fields("ID_Section").Value
                DetailBudgetCharger.ID_Chapitre = .Fields("ID_Chapitre").Value
                DetailBudgetCharger.ID_Article = .Fields("ID_Article").Value
                ' A Null column cannot convert to String, Double or Integer, so such a value
                ' raises an error in these assignments.
                DetailBudgetCharger.Montant = .Fields("Montant").Value
                DetailBudgetCharger.Type = .Fields("Type").Value
                DetailBudgetCharger.AnneGestion = .Fields("AnneGestion").Value
                DetailBudgetCharger.ID_Etablissement = .Fields("ID_Etablissement").Value


                Charger_Un_Detail_Budget = True
            End With
        End If
        Call RecordsetUnDetailBudget.Close()

    End Function

    ''' <summary>
    ''' Fills an edit window, with Montant in an editable text box and the other fields in labels;
    ''' this variant does not show Type.
    ''' </summary>
    Public Function Charger_Un_Detail_Budget_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Detail_Budget(Identification)

        ' A miss shows "00000" as the identification, blanks the other controls and returns False;
        ' the recordset is closed separately in each branch.
        If RecordsetUnDetailBudget.EOF Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Budget.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Article.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            FenetreAjouterModifier.EtiquetteAnneGestion.Text = ""
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""

            RecordsetUnDetailBudget.Close()
            Charger_Un_Detail_Budget_A_Modifier = False
        Else

            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnDetailBudget.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Budget.Text = RecordsetUnDetailBudget.Fields("ID_Budget").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnDetailBudget.Fields("ID_Section").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnDetailBudget.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Article.Text = RecordsetUnDetailBudget.Fields("ID_Article").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnDetailBudget.Fields("Montant").Value
            FenetreAjouterModifier.EtiquetteAnneGestion.Text = RecordsetUnDetailBudget.Fields("AnneGestion").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnDetailBudget.Fields("ID_Etablissement").Value


            RecordsetUnDetailBudget.Close()
            Charger_Un_Detail_Budget_A_Modifier = True
        End If

    End Function
    ''' <summary>
    ''' Same lookup as Charger_Un_Detail_Budget_A_Modifier, for a window with other controls: the
    ''' Identification goes into EtiquetteID_ID_Etablissement, Type into a list box and AnneGestion
    ''' into an editable text box.
    ''' </summary>
    Public Function Charger_Un_Detail_Budget_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Detail_Budget(Identification)

        If RecordsetUnDetailBudget.EOF Then
            FenetreAjouterModifier.EtiquetteID_ID_Etablissement.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Budget.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Article.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            FenetreAjouterModifier.ListeZoneTexteType.Text = ""
            FenetreAjouterModifier.ZoneTexteAnneGestion.Text = ""
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""

            RecordsetUnDetailBudget.Close()
            Charger_Un_Detail_Budget_A_Modifier_Mixte = False
        Else

            FenetreAjouterModifier.EtiquetteID_ID_Etablissement.Text = RecordsetUnDetailBudget.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Budget.Text = RecordsetUnDetailBudget.Fields("ID_Budget").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnDetailBudget.Fields("ID_Section").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnDetailBudget.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Article.Text = RecordsetUnDetailBudget.Fields("ID_Article").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnDetailBudget.Fields("Montant").Value
            FenetreAjouterModifier.ListeZoneTexteType.Text = RecordsetUnDetailBudget.Fields("Type").Value
            FenetreAjouterModifier.ZoneTexteAnneGestion.Text = RecordsetUnDetailBudget.Fields("AnneGestion").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnDetailBudget.Fields("ID_Etablissement").Value


            RecordsetUnDetailBudget.Close()
            Charger_Un_Detail_Budget_A_Modifier_Mixte = True
        End If

    End Function
    ''' <summary>
    ''' Shows a row in the read-only labels of a selection window; a miss puts "." in every label
    ''' and returns False.
    ''' </summary>
    Public Function Selection_Un_Detail_Budget(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Call Ouvrir_Detail_Budget(Identification)

        If RecordsetUnDetailBudget.EOF Then

            FenetreSelectionner.EtiquetteID_ID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Budget.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            FenetreSelectionner.EtiquetteAnneGestion.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."

            Selection_Un_Detail_Budget = False
        Else
            FenetreSelectionner.EtiquetteID_ID_Etablissement.Text = RecordsetUnDetailBudget.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Budget.Text = RecordsetUnDetailBudget.Fields("ID_Budget").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnDetailBudget.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnDetailBudget.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnDetailBudget.Fields("ID_Article").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnDetailBudget.Fields("Montant").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnDetailBudget.Fields("Type").Value
            FenetreSelectionner.EtiquetteAnneGestion.Text = RecordsetUnDetailBudget.Fields("AnneGestion").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnDetailBudget.Fields("ID_Etablissement").Value



            Selection_Un_Detail_Budget = True
        End If

        ' Closed once after both branches, where the edit loaders close inside each branch.
        Call RecordsetUnDetailBudget.Close()


    End Function
    ''' <summary>
    ''' Writes the same controls and the same "." placeholders as Selection_Un_Detail_Budget.
    ''' </summary>
    Public Function Selection_Un_Detail_Budget_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Call Ouvrir_Detail_Budget(Identification)

        If RecordsetUnDetailBudget.EOF Then

            FenetreSelectionner.EtiquetteID_ID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Budget.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            FenetreSelectionner.EtiquetteAnneGestion.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."

            Selection_Un_Detail_Budget_Mixte = False
        Else
            FenetreSelectionner.EtiquetteID_ID_Etablissement.Text = RecordsetUnDetailBudget.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Budget.Text = RecordsetUnDetailBudget.Fields("ID_Budget").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnDetailBudget.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnDetailBudget.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnDetailBudget.Fields("ID_Article").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnDetailBudget.Fields("Montant").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnDetailBudget.Fields("Type").Value
            FenetreSelectionner.EtiquetteAnneGestion.Text = RecordsetUnDetailBudget.Fields("AnneGestion").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnDetailBudget.Fields("ID_Etablissement").Value

            Selection_Un_Detail_Budget_Mixte = True
        End If

        Call RecordsetUnDetailBudget.Close()

    End Function

    ''' <summary>
    ''' Finds, among rows whose ID_Etablissement starts with TexteaChercher, the one with the
    ''' shortest ID_Etablissement, and stores its Identification in
    ''' ID_EtablissementDetailBudgetCourt; when lengths are equal, the first row read wins.
    ''' </summary>
    Public Function Rechercher_Le_Detail_Budget_Court(ByVal TexteaChercher As String) As Boolean

        Dim RequetteFilter As String
        Dim Cols_Pas_Entier_Cours As Integer
        Dim Colonne_Pas_Entier_Cours As String
        Dim Longueur_ID As Integer
        ' The trailing % turns this into a prefix search, and apostrophes are doubled as in
        ' Ouvrir_Detail_Budget.
        RequetteFilter = "Select * From Details_Budgets Where ID_Etablissement Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Call Ouvrir_Tableau_Details_Budgets_Filtrer(RequetteFilter)

        If RecordsetDetailsBudgetsFiltrer.EOF Then

            Rechercher_Le_Detail_Budget_Court = False

        Else
            Colonne_Pas_Entier_Cours = ""

            Do While Not RecordsetDetailsBudgetsFiltrer.EOF

                Longueur_ID = Len(RecordsetDetailsBudgetsFiltrer.Fields("ID_Etablissement").Value)

                ' While the best length is still 0, the current row becomes the best, which seeds
                ' the search with the first row.
                Select Case Cols_Pas_Entier_Cours
                    Case Is > 0

                    Case Else
                        Cols_Pas_Entier_Cours = Longueur_ID
                        Colonne_Pas_Entier_Cours = RecordsetDetailsBudgetsFiltrer.Fields("Identification").Value
                End Select

                ' Only a strictly shorter value replaces the best. With text "12" and rows
                ' 0001/"1234", 0002/"12" and 0003/"125", the best goes to 0001 (length 4), then
                ' 0002 (length 2), and 0003 (length 3) is skipped, giving "0002".
                Select Case Longueur_ID

                    Case Cols_Pas_Entier_Cours

                    Case Is < Cols_Pas_Entier_Cours
                        Colonne_Pas_Entier_Cours = RecordsetDetailsBudgetsFiltrer.Fields("Identification").Value
                        Cols_Pas_Entier_Cours = Len(RecordsetDetailsBudgetsFiltrer.Fields("ID_Etablissement").Value)

                    Case Is > Cols_Pas_Entier_Cours


                End Select
                RecordsetDetailsBudgetsFiltrer.MoveNext()

            Loop

            ID_EtablissementDetailBudgetCourt = Colonne_Pas_Entier_Cours
            Rechercher_Le_Detail_Budget_Court = True


        End If
        RecordsetDetailsBudgetsFiltrer.Close()
    End Function

    ''' <summary>
    ''' Pair of totals returned by Montant_Details_Budget.
    ''' </summary>
    Structure MontantDetailsBudget
        Dim Depense As Double
        Dim Recette As Double

    End Structure

    ''' <summary>
    ''' Sums Montant for one establishment and year in two queries: rows with Type 'Depense' give
    ''' Depense, and the remaining rows give Recette.
    ''' </summary>
    Public Function Montant_Details_Budget(ByVal Id_Etablissement As String, ByVal AnneExercice As Integer) As MontantDetailsBudget

        Montant_Details_Budget.Depense = 0
        Montant_Details_Budget.Recette = 0
        Dim ReqenteFiltre As String
        ' AnneExercice is concatenated as a bare number, so the year comparison is numeric, not a
        ' text match.
        ReqenteFiltre = "Select Sum(Montant) as DepenseSizer From Details_Budgets where ID_Etablissement Like '" & Replace(Id_Etablissement, "'", "''") & "' And AnneGestion =" & AnneExercice & " And Type Like'Depense'"
        Call Ouvrir_Tableau_Details_Budgets_Filtrer(ReqenteFiltre)

        ' SUM over no matching row returns one row holding Null, not an empty result, so the field
        ' is read without an EOF test and Null maps to 0.
        If IsDBNull(RecordsetDetailsBudgetsFiltrer.Fields("DepenseSizer").Value) Then

            Montant_Details_Budget.Depense = 0

        Else

            Montant_Details_Budget.Depense = RecordsetDetailsBudgetsFiltrer.Fields("DepenseSizer").Value

        End If
        RecordsetDetailsBudgetsFiltrer.Close()


        ' Rows with a Null Type fail both Like and Not Like, so they count in neither total. For
        ' example, amounts 100 and 50 of Type Depense and 200 of another Type give Depense 150 and
        ' Recette 200.
        ReqenteFiltre = "Select Sum(Montant) as RecetteSizer From Details_Budgets where ID_Etablissement Like '" & Replace(Id_Etablissement, "'", "''") & "' And AnneGestion =" & AnneExercice & " and Type Not Like 'Depense'"
        Call Ouvrir_Tableau_Details_Budgets_Filtrer(ReqenteFiltre)

        If IsDBNull(RecordsetDetailsBudgetsFiltrer.Fields("RecetteSizer").Value) Then

            Montant_Details_Budget.Recette = 0

        Else

            Montant_Details_Budget.Recette = RecordsetDetailsBudgetsFiltrer.Fields("RecetteSizer").Value

        End If
        RecordsetDetailsBudgetsFiltrer.Close()


    End Function
    ''' <summary>
    ''' Totals Montant for one article, establishment and year across every Type, so expense and
    ''' revenue amounts are added together; returns 0 when nothing matches.
    ''' </summary>
    Public Function Montant_Details_Dugetaire_D_Un_Article(ByVal Id_Etablissement As String, _
                                                           ByVal AnneExercice As Integer, _
                                                           ByVal ID_Article As String) As Double

        Dim Total_ArticleBudgetaire As Double = 0

        Dim ReqenteFiltre As String
        ReqenteFiltre = "Select Sum(Montant) as TotalArticleBudgetaire" & _
                        " From Details_Budgets" & _
                        " where ID_Etablissement Like '" & Replace(Id_Etablissement, "'", "''") & "'" & _
                        " And AnneGestion =" & AnneExercice & _
                        " And ID_Article Like'" & Replace(ID_Article, "'", "''") & "'"
        Call Ouvrir_Tableau_Details_Budgets_Filtrer(ReqenteFiltre)

        ' As in Montant_Details_Budget, no matching row yields Null, which is mapped to 0.
        If IsDBNull(RecordsetDetailsBudgetsFiltrer.Fields("TotalArticleBudgetaire").Value) Then

            Total_ArticleBudgetaire = 0

        Else

            Total_ArticleBudgetaire = RecordsetDetailsBudgetsFiltrer.Fields("TotalArticleBudgetaire").Value

        End If
        RecordsetDetailsBudgetsFiltrer.Close()

        Return Total_ArticleBudgetaire
    End Function

End Module
