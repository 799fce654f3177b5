''' <summary>
''' Keeps the Recettes_Horts_Budgetaires table in step with the forms that list, select, add and
''' edit its rows, and totals its amounts by year. Three module-level ADO recordsets are opened by
''' the Ouvrir_* routines: one for the whole table, one for any query, and one for a single
''' Identification. The display, load, update and search routines then read them and close them.
''' Results pass between calls through shared fields: Charger_Une_Recette_Hort_Budgetaire fills
''' RecetteHortBudgetaireCharger, Rechercher_La_Recette_Hort_Budgetaire_Court fills
''' RecetteRecetteHortBudgetaireCourt, and Gestion_Recette_Hort_Budget fills
''' GestionRecettesHortsBudgets. Callers must read each field after the call that fills it.
''' </summary>
Module Operations_Sur_Tableau_Recettes_Horts_Budgetaires

    ''' <summary>
    ''' In-memory copy of one table row, with one member per column read or written below; only
    ''' Montant is numeric, and every other column is carried as text.
    ''' </summary>
    Structure RecetteHortBudgetaire
        Dim Identification As String
        Dim ID_Rubrique As String
        Dim ID_Etablissement As String
        Dim Gestion As String
        Dim Recette As String
        Dim DateSizer As String
        ''' <summary>
        ''' Whole number; the grid and combo routines compare the database value of this column
        ''' against Recette_Hort_Budget_Depense to decide whether a row is listed.
        ''' </summary>
        Dim Montant As Integer
    End Structure

    ''' <summary>
    ''' Filled only by Charger_Une_Recette_Hort_Budgetaire on success; on failure it keeps whatever
    ''' the previous successful load left in it.
    ''' </summary>
    Public RecetteHortBudgetaireCharger As RecetteHortBudgetaire
    ''' <summary>
    ''' Identification chosen by the last successful Rechercher_La_Recette_Hort_Budgetaire_Court;
    ''' Proposer_Une_Recette_Hort_Budgetaire_Plus_Court reads it right after that call.
    ''' </summary>
    Public RecetteRecetteHortBudgetaireCourt As String
    ''' <summary>
    ''' Whole-table recordset; only Ajouter_Une_Recette_Hort_Budgetaire opens it through
    ''' Ouvrir_Tableau_Recettes_Horts_Budgetaires and closes it again.
    ''' </summary>
    Public RecordsetRecettesHortsBudgetaires As ADODB.Recordset
    ''' <summary>
    ''' Shared by every routine that runs an arbitrary query, so each opening replaces the previous
    ''' recordset; each user closes it before another routine reopens it.
    ''' </summary>
    Public RecordsetRecettesHortsBudgetairesFiltrer As ADODB.Recordset
    ''' <summary>
    ''' Single-row recordset reopened for each lookup by Identification; the caller of
    ''' Ouvrir_Recette_Hort_Budgetaire must close it.
    ''' </summary>
    Public RecordsetUneRecetteHortBudgetaire As ADODB.Recordset

    ''' <summary>
    ''' Holds three sums written by Gestion_Recette_Hort_Budget: the current year, earlier years and
    ''' later years for one establishment.
    ''' </summary>
    Public GestionRecettesHortsBudgets As MontantsGestion

    ''' <summary>
    ''' Opens every row of the table with an updatable client-side cursor so that Ajouter can count
    ''' the rows and append one.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Recettes_Horts_Budgetaires()

        '1- Préparation de la chaine de requette:

        Dim Requette As String

        ' No ORDER BY is given, so the row order is whatever the provider returns.
        Requette = "Select * From Recettes_Horts_Budgetaires"

        '2- Instanciation de la variable tableau:

        RecordsetRecettesHortsBudgetaires = New ADODB.Recordset

        '3- Indication de la connection:

        With RecordsetRecettesHortsBudgetaires
            ' ChaineDeConnexion is a connection string, so each Open creates its own connection
            ' rather than reusing one.
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' With a client-side cursor ADO supplies a static cursor whatever CursorType asks for;
            ' this is also what gives RecordCount a real value.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With

    End Sub

    ''' <summary>
    ''' Opens the caller's SQL text unchanged, so the caller is responsible for quoting any values
    ''' built into RequetteFilter.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(ByVal RequetteFilter As String)

        '1- Préparation de la chaine de requette:

        '2- Instanciation de la variable tableau:

        RecordsetRecettesHortsBudgetairesFiltrer = New ADODB.Recordset

        '3- Indication de la connection:

        With RecordsetRecettesHortsBudgetairesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Any SELECT works here, including the aggregate queries in
            ' Gestion_Recette_Hort_Budget, since the routine makes no assumption about columns.
            .Open(RequetteFilter)
        End With

    End Sub

    ''' <summary>
    ''' Opens the rows whose Identification matches the given text; the single-record load, edit,
    ''' select and detail routines all go through this.
    ''' </summary>
    Public Sub Ouvrir_Recette_Hort_Budgetaire(ByVal Identification As String)

        '1- Préparation de la chaine de requette:

        Dim Requette As String

        ' Doubling each quote keeps a value such as O'X inside the literal; LIKE is used without
        ' added wildcards, so normally only an exact match is returned, but a % or _ inside
        ' Identification would widen the match.
        Requette = "Select * From Recettes_Horts_Budgetaires WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        '2- Instanciation de la variable tableau:

        RecordsetUneRecetteHortBudgetaire = New ADODB.Recordset

        '3- Indication de la connection:

        With RecordsetUneRecetteHortBudgetaire
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With

    End Sub

    ''' <summary>
    ''' Shows only rows where the value of Recette_Hort_Budget_Depense for the Identification is
    ''' below Montant, one grid row per match under the header row.
    ''' </summary>
    Public Sub Afficher_Tableau_Recettes_Horts_Budgetaires_Filtrer(ByVal RequetteFilter As String,
                                                    ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        '1- Ouverture du tableau:

        Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(RequetteFilter)

        '2- Transfère d'information :

        Dim NombreDeLigne As Integer

        ' An empty result leaves only the header row, which clears rows left over from an earlier
        ' display.
        If RecordsetRecettesHortsBudgetairesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            ' The grid is reset to the header and then grown one row at a time, so skipped records
            ' leave no gaps.
            MicrosoftFlexGrid.Rows = 1
            While Not (RecordsetRecettesHortsBudgetairesFiltrer.EOF)

                ' For example, with Montant 500 a record is listed when the returned value is 499
                ' or less and skipped when it is 500 or more.
                If Recette_Hort_Budget_Depense(RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value) < RecordsetRecettesHortsBudgetairesFiltrer.Fields("Montant").Value Then
                    NombreDeLigne = NombreDeLigne + 1
                    ' Rows must exist before TextMatrix can write to them; NombreDeLigne is both
                    ' the row count shown and the index of the new row.
                    MicrosoftFlexGrid.Rows =
                                       NombreDeLigne + 1
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 0) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 1) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("ID_Rubrique").Value
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 2) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("ID_Etablissement").Value
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 3) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("Gestion").Value
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 4) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("Recette").Value
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 5) =
                                       RecordsetRecettesHortsBudgetairesFiltrer.Fields("DateSizer").Value
                    ' Val turns the field into a number before Chaine_Montant formats it; a
                    ' non-numeric value becomes 0.
                    MicrosoftFlexGrid.TextMatrix(NombreDeLigne, 6) =
                                       Chaine_Montant(Val(RecordsetRecettesHortsBudgetairesFiltrer.Fields("Montant").Value))
                    ' 7 is the MSFlexGrid right-centre alignment, so amounts line up on their
                    ' right edge.
                    MicrosoftFlexGrid.ColAlignment(6) = 7
                End If

                RecordsetRecettesHortsBudgetairesFiltrer.MoveNext()

            End While
        End If

        ' Closing here frees the shared filtered recordset for the next routine that opens it.
        RecordsetRecettesHortsBudgetairesFiltrer.Close()

    End Sub

    ''' <summary>
    ''' Writes one record into column 1 of a seven-row, two-column property grid, in the row order
    ''' set by Redimonsionner_Grid_Proprieter_Tableau_Recettes_Horts_Budgetaires.
    ''' </summary>
    Public Sub Afficher_Detail_Recette_Hort_Budgetaire_Sur_Grid(ByVal Identification As String,
                                                ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        '1- Ouverture du tableau:

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Transfère d'information :

        Dim NombreDeLigne As Integer

        ' With no match, the value column is blanked; this assumes the grid already has seven
        ' rows.
        If RecordsetUneRecetteHortBudgetaire.EOF Then

            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            MicrosoftFlexGrid.TextMatrix(6, 1) = ""

        Else

            ' If the LIKE match returns several rows, each one overwrites the same cells, so the
            ' last row read is the one shown.
            While Not (RecordsetUneRecetteHortBudgetaire.EOF)

                NombreDeLigne = NombreDeLigne + 1
                ' Setting seven rows here ensures that rows 0 to 6 exist before they are written.
                MicrosoftFlexGrid.Rows =
                                   7
                MicrosoftFlexGrid.TextMatrix(0, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
                MicrosoftFlexGrid.TextMatrix(5, 1) =
                                   RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
                MicrosoftFlexGrid.TextMatrix(6, 1) =
                                   Chaine_Montant(RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value)
                ' Right-aligns the value column, amount included.
                MicrosoftFlexGrid.ColAlignment(1) = 7

                RecordsetUneRecetteHortBudgetaire.MoveNext()

            End While

        End If

        ' Closed on both paths, so the single-record recordset is free for the next lookup.
        RecordsetUneRecetteHortBudgetaire.Close()

    End Sub

    ''' <summary>
    ''' Sets up the seven-column list grid filled by
    ''' Afficher_Tableau_Recettes_Horts_Budgetaires_Filtrer; the header text matches the order of
    ''' the columns written there.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Recettes_Horts_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)


        'Attribution des colones du grid:

        With MicrosoftFlexGrid

            Const EtiquetteIdentification As String = "Identification:"
            Const EtiquetteID_Rubrique As String = "ID_Rubrique:"
            Const EtiquetteID_Etablissement As String = "ID_Etablissement:"
            Const EtiquetteGestion As String = "Gestion:"
            Const EtiquetteRecette As String = "Recette:"
            Const EtiquetteDate As String = "Date:"
            Const EtiquetteMontant As String = "Montant:"

            ' Column indexes 0 to 6 below must stay in step with the TextMatrix writes in the
            ' display routine.
            .Cols = 7

            .TextMatrix(0, 0) = EtiquetteIdentification
            .TextMatrix(0, 1) = EtiquetteID_Rubrique
            .TextMatrix(0, 2) = EtiquetteID_Etablissement
            .TextMatrix(0, 3) = EtiquetteGestion
            .TextMatrix(0, 4) = EtiquetteRecette
            .TextMatrix(0, 5) = EtiquetteDate
            .TextMatrix(0, 6) = EtiquetteMontant

            ' Multiplying by 0 gives width 0, so Identification, ID_Rubrique and ID_Etablissement
            ' are still stored in the grid but hidden.
            .ColWidth(0) = .Width * 0 / 100 * 14.6
            .ColWidth(1) = .Width * 0 / 100 * 14.6
            .ColWidth(2) = .Width * 0 / 100 * 14.6
            ' Each visible column gets a quarter of Width times 14.6; for a Width of 1000 that is
            ' 1000 * 25 / 100 * 14.6 = 3650.
            .ColWidth(3) = .Width * 25 / 100 * 14.6
            .ColWidth(4) = .Width * 25 / 100 * 14.6
            .ColWidth(5) = .Width * 25 / 100 * 14.6
            .ColWidth(6) = .Width * 25 / 100 * 14.6

        End With

    End Sub

    ''' <summary>
    ''' Walks the data rows of one column, starting below the header, and replaces each
    ''' Identification with the ID_Rubrique of that record; a cell whose lookup finds nothing is
    ''' left unchanged.
    ''' </summary>
    Public Sub Replace_Identificateur_Recette_Hort_Budgetaire_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid,
                                                     ByVal IndexColone As Integer)

        '1- Remplacement.

        Dim VraiFaux As New Boolean
        Dim Index_Boucle As New Integer
        Dim CondVraiFaux As Boolean

        Const Vrai As Boolean = True

        ' Index_Boucle starts at 0, so a grid holding only its header row never enters the loop.
        While CondVraiFaux = False AndAlso Index_Boucle < MicrosoftFlexGrid.Rows - 1

            Index_Boucle = Index_Boucle + 1

            ' Each call reopens the single-record recordset and, on success, refreshes
            ' RecetteHortBudgetaireCharger, which is read just below.
            VraiFaux = Charger_Une_Recette_Hort_Budgetaire(MicrosoftFlexGrid.TextMatrix(Index_Boucle, IndexColone))

            ' A failed lookup does not stop the loop; it only skips the write for this row.
            If VraiFaux = False Then

                '01 Appel infructeux (Désastre).
                CondVraiFaux = False

            ElseIf VraiFaux = Vrai Then

                '02 Appel réussi (Succées).

                MicrosoftFlexGrid.TextMatrix(Index_Boucle, IndexColone) =
                                                RecetteHortBudgetaireCharger.ID_Rubrique

            End If

            ' The loop stops once the last row, Rows - 1, has been handled; with 4 rows, rows 1, 2
            ' and 3 are processed.
            Select Case Index_Boucle

                Case Is >= MicrosoftFlexGrid.Rows - 1

                    '01 Arreter appels.
                    CondVraiFaux = True

                Case Else

                    '02 Continuer appels.
                    CondVraiFaux = False

            End Select

        End While

    End Sub

    ''' <summary>
    ''' Lays out a two-column grid with field names down column 0 and values in column 1;
    ''' Afficher_Detail_Recette_Hort_Budgetaire_Sur_Grid depends on this row order.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Recettes_Horts_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)


        'Attribution des lignes et des colones du grid:

        With MicrosoftFlexGrid

            Const EtiquetteIdentification As String = "Identification:"
            Const EtiquetteID_Rubrique As String = "ID_Rubrique:"
            Const EtiquetteID_Etablissement As String = "ID_Etablissement:"
            Const EtiquetteGestion As String = "Gestion:"
            Const EtiquetteRecette As String = "Recette:"
            Const EtiquetteDate As String = "Date:"
            Const EtiquetteMontant As String = "Montant:"

            ' Two columns and seven rows give the cells (0..6, 0..1) that the detail routine
            ' writes into.
            .Cols = 2
            .Rows = 7

            .TextMatrix(0, 0) = EtiquetteIdentification
            .TextMatrix(1, 0) = EtiquetteID_Rubrique
            .TextMatrix(2, 0) = EtiquetteID_Etablissement
            .TextMatrix(3, 0) = EtiquetteGestion
            .TextMatrix(4, 0) = EtiquetteRecette
            .TextMatrix(5, 0) = EtiquetteDate
            .TextMatrix(6, 0) = EtiquetteMontant

            ' The label and value columns split the width 20/80, both scaled by the same 14.6
            ' factor used for the list grid.
            .ColWidth(0) = .Width * 0.2 * 14.6
            .ColWidth(1) = .Width * 0.8 * 14.6

        End With

    End Sub

    ''' <summary>
    ''' Refills two parallel combo boxes, with Identification in the first and Recette in the
    ''' second, using the same query and Depense-versus-Montant test as the grid display, so that a
    ''' given index means the same record in both.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Recettes_Horts_Budgetaires_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox,
                                                              ByVal ListeZoneTexteChamps As ComboBox,
                                                              ByVal RequetteFilter As String)

        '1- Vidage de la liste.

        Dim VraiFaux As Boolean
        Dim Index_Boucle As Integer
        Dim CondVraiFaux As Boolean

        ' An empty ID list skips the clearing, because the loop below would otherwise try to
        ' remove index -1.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else

            Index_Boucle = 0

            ' Removal runs from the last index down to 0, so removing an item never shifts an
            ' index that has still to be removed.
            Index_Boucle = ListeZoneTexteID_Champs.Items.Count - 1

            While CondVraiFaux = False

                ' The same index is removed from both lists, which relies on the two combos having
                ' been filled in parallel with equal counts.
                ListeZoneTexteID_Champs.Items.RemoveAt((Index_Boucle))
                ListeZoneTexteChamps.Items.RemoveAt((Index_Boucle))

                '2- Test:

                Index_Boucle = Index_Boucle - 1

                ' The loop ends once index 0 has been removed.
                Select Case Index_Boucle

                    Case < 0
                        CondVraiFaux = True

                    Case Else
                        CondVraiFaux = False

                End Select

            End While

        End If

        '2- Ouverture du tableau:

        Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(RequetteFilter)

        '3- Transfère d'information :

        Dim NombreDeLigne As Integer

        ' With no matching rows both lists stay empty.
        If RecordsetRecettesHortsBudgetairesFiltrer.EOF Then
        Else

            While Not (RecordsetRecettesHortsBudgetairesFiltrer.EOF)

                ' The same test is used as in the grid display, so the combos and the grid list
                ' the same records for the same query.
                If Recette_Hort_Budget_Depense(RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value) < RecordsetRecettesHortsBudgetairesFiltrer.Fields("Montant").Value Then

                    NombreDeLigne = NombreDeLigne + 1
                    ListeZoneTexteID_Champs.Items.Add((RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value))
                    ListeZoneTexteChamps.Items.Add((RecordsetRecettesHortsBudgetairesFiltrer.Fields("Recette").Value))

                End If

                RecordsetRecettesHortsBudgetairesFiltrer.MoveNext()

            End While
        End If

        RecordsetRecettesHortsBudgetairesFiltrer.Close()

    End Sub

    ''' <summary>
    ''' Clears the seven selection labels of a window reached through late binding; the window must
    ''' have these exact member names or a runtime error is raised.
    ''' </summary>
    Public Sub Initialisation_Une_Recette_Hort_Budgetaire_Selectionner(ByVal FenetreSelectionner As Object)

        FenetreSelectionner.EtiquetteID_Recette.Text = ""
        FenetreSelectionner.EtiquetteID_Rubrique.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteGestion.Text = ""
        FenetreSelectionner.EtiquetteRecette.Text = ""
        FenetreSelectionner.EtiquetteDateSizer.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""

    End Sub

    ''' <summary>
    ''' Completes the text typed in the window's Recette box with the shortest Recette that starts
    ''' with it, then selects the added part so that further typing replaces it. For example, typing
    ''' Ea (length 2) with a best match of Eaux (length 4) sets SelectionStart to 2 and
    ''' SelectionLength to 2, which selects ux.
    ''' </summary>
    Public Sub Proposer_Une_Recette_Hort_Budgetaire_Plus_Court(ByVal Fenetre As Object,
                                            ByVal Texte As String)

        '1- Appel pour Trouver la recette.

        Dim Trouver As Boolean = Rechercher_La_Recette_Hort_Budgetaire_Court(Texte)

        ' The search must run first because it sets RecetteRecetteHortBudgetaireCourt, the
        ' Identification loaded below.
        If Trouver = False Then

            ' 00000 marks the absence of a match in the identifier label; the other fields keep
            ' their previous text.
            Fenetre.EtiquetteID_Recette.Text = "00000"

        Else

            '2- Charger la Recette.

            Charger_Une_Recette_Hort_Budgetaire(RecetteRecetteHortBudgetaireCourt)

            '2- Ecriture.
            Fenetre.EtiquetteID_Recette.Text = RecetteHortBudgetaireCharger.Identification
            Fenetre.EtiquetteID_Rubrique.Text = RecetteHortBudgetaireCharger.ID_Rubrique
            Fenetre.EtiquetteID_Etablissement.Text = RecetteHortBudgetaireCharger.ID_Etablissement
            Fenetre.EtiquetteGestion.Text = RecetteHortBudgetaireCharger.Gestion
            Fenetre.ZoneTexteRecette.Text = RecetteHortBudgetaireCharger.Recette
            Fenetre.EtiquetteDateSizer.Text = RecetteHortBudgetaireCharger.DateSizer
            ' All fields come from RecetteHortBudgetaireCharger, just refreshed by
            ' Charger_Une_Recette_Hort_Budgetaire, and the Recette value goes into the editable
            ' box rather than a label.
            Fenetre.EtiquetteMontant.Text = RecetteHortBudgetaireCharger.Montant

            '3a- Localiser.
            Fenetre.ZoneTexteRecette.SelectionStart = Len(Texte)

            '3b- Selectioner.
            Fenetre.ZoneTexteRecette.SelectionLength = Len(Fenetre.ZoneTexteRecette.Text) - Len(Texte)

        End If

    End Sub

    ''' <summary>
    ''' Keeps the identifier combo on the same index as the field combo and shows both selected
    ''' items in labels; this works because Filtere_* fills the two lists in parallel.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Recettes_Horts_Budgetaires(ByVal ListeZoneTexteIDentificateur As ComboBox,
                                                            ByVal ListeZoneTexteChamp As ComboBox,
                                                            ByVal EtiquetteIdentification As Label,
                                                            ByVal EtiquetteChamp As Label)

        ' When nothing is selected, SelectedIndex is -1 and the identifier combo is deselected
        ' too.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem

    End Sub

    ''' <summary>
    ''' Appends a row whose Identification is the current row count plus one, written as five
    ''' digits, and always returns True; database errors are raised as exceptions instead.
    ''' </summary>
    Public Function Ajouter_Une_Recette_Hort_Budgetaire(ByVal La_RecetteHortBudgetaire As RecetteHortBudgetaire) As Boolean

        '1- Ouverture.

        Ouvrir_Tableau_Recettes_Horts_Budgetaires()

        '2- Générer l'identificateur de la recette.

        Dim IdentificationNumerique As Long
        ' EOF on a freshly opened recordset means the table is empty.
        Dim VraiFaux As Boolean = RecordsetRecettesHortsBudgetaires.EOF
        Const Vrai As Boolean = True
        Const Faux As Boolean = False

        If VraiFaux = Faux Then

            ' Moving to the last record makes the whole result known before RecordCount is read.
            RecordsetRecettesHortsBudgetaires.MoveLast()
            ' For example, 41 existing rows give 42, which is formatted as 00042; past 99999 the
            ' Format call simply produces more digits.
            IdentificationNumerique = RecordsetRecettesHortsBudgetaires.RecordCount + 1

        ElseIf VraiFaux = Vrai Then

            ' An empty table starts numbering at 00001.
            IdentificationNumerique = 1

        End If

        '3- Conversion de ce chiffre en une chaine de 5 caractere.

        La_RecetteHortBudgetaire.Identification = Format(IdentificationNumerique, "00000")

        '2- Remplissage.

        RecordsetRecettesHortsBudgetaires.AddNew()
        ' The structure is passed by value, so the generated Identification is written only here
        ' and is not seen in the caller's copy.
        RecordsetRecettesHortsBudgetaires.Fields("Identification").Value = La_RecetteHortBudgetaire.Identification
        RecordsetRecettesHortsBudgetaires.Fields("ID_Rubrique").Value = La_RecetteHortBudgetaire.ID_Rubrique
        RecordsetRecettesHortsBudgetaires.Fields("ID_Etablissement").Value = La_RecetteHortBudgetaire.ID_Etablissement
        RecordsetRecettesHortsBudgetaires.Fields("Gestion").Value = La_RecetteHortBudgetaire.Gestion
        RecordsetRecettesHortsBudgetaires.Fields("Recette").Value = La_RecetteHortBudgetaire.Recette
        RecordsetRecettesHortsBudgetaires.Fields("DateSizer").Value = La_RecetteHortBudgetaire.DateSizer
        RecordsetRecettesHortsBudgetaires.Fields("Montant").Value = La_RecetteHortBudgetaire.Montant
        ' Update writes the new row before the recordset is closed.
        RecordsetRecettesHortsBudgetaires.Update()

        RecordsetRecettesHortsBudgetaires.Close()

        ' No path returns False; the Boolean is kept for callers that test the result.
        Ajouter_Une_Recette_Hort_Budgetaire = True

    End Function

    ''' <summary>
    ''' Overwrites every column of the row matching the structure's Identification; returns False
    ''' when no row matches and changes nothing.
    ''' </summary>
    Public Function Modifier_Une_Recette_Hort_Budgetaire(ByVal La_RecetteHortBudgetaire As RecetteHortBudgetaire) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(La_RecetteHortBudgetaire.Identification)

        '2- Remplissage.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees
            Modifier_Une_Recette_Hort_Budgetaire = False

        Else

            ' Identification is written back with the value used to find the row, so in effect it
            ' stays the same.
            RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value = La_RecetteHortBudgetaire.Identification
            RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value = La_RecetteHortBudgetaire.ID_Rubrique
            RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value = La_RecetteHortBudgetaire.ID_Etablissement
            RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value = La_RecetteHortBudgetaire.Gestion
            RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value = La_RecetteHortBudgetaire.Recette
            RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value = La_RecetteHortBudgetaire.DateSizer
            RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value = La_RecetteHortBudgetaire.Montant
            ' With optimistic locking, the row is locked only while Update runs.
            RecordsetUneRecetteHortBudgetaire.Update()
            Modifier_Une_Recette_Hort_Budgetaire = True

        End If

        ' Closed on both paths, after the update when there was a match.
        RecordsetUneRecetteHortBudgetaire.Close()

    End Function

    ''' <summary>
    ''' Copies the first matching row into RecetteHortBudgetaireCharger and returns True; with no
    ''' match it returns False and leaves that field as it was.
    ''' </summary>
    Public Function Charger_Une_Recette_Hort_Budgetaire(ByVal Identification As String) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Enregistrement.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees
            Charger_Une_Recette_Hort_Budgetaire = False

        Else

            ' Field values are assigned straight into String members and into the Integer Montant,
            ' so a NULL column value raises a conversion error here.
            RecetteHortBudgetaireCharger.Identification = RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
            RecetteHortBudgetaireCharger.ID_Rubrique = RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
            RecetteHortBudgetaireCharger.ID_Etablissement = RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value
            RecetteHortBudgetaireCharger.Gestion = RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value
            RecetteHortBudgetaireCharger.Recette = RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
            RecetteHortBudgetaireCharger.DateSizer = RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
            ' Only the first row is read even if the LIKE match returns several.
            RecetteHortBudgetaireCharger.Montant = RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value
            Charger_Une_Recette_Hort_Budgetaire = True

        End If

        ' Closing after the copy is possible because the values now live in
        ' RecetteHortBudgetaireCharger.
        RecordsetUneRecetteHortBudgetaire.Close()

    End Function

    ''' <summary>
    ''' Fills an add/edit window through late binding: identifiers go to labels, Recette, DateSizer
    ''' and Montant go to text boxes. With no match the window shows 00000 and empty fields, ready
    ''' for a new entry.
    ''' </summary>
    Public Function Charger_Une_Recette_Hort_Budgetaire_A_Modifier(ByVal Identification As String,
                                                    ByVal FenetreAjouterModifier As Object) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Enregistrement.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees

            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            ' The same seven controls are reset on this path, so no values from a previous edit
            ' remain.
            FenetreAjouterModifier.EtiquetteID_Rubrique.Text = ""
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteGestion.Text = ""
            FenetreAjouterModifier.ZoneTexteRecette.Text = ""
            FenetreAjouterModifier.ZoneTexteDateSizer.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            RecordsetUneRecetteHortBudgetaire.Close()
            Charger_Une_Recette_Hort_Budgetaire_A_Modifier = False

        Else

            FenetreAjouterModifier.EtiquetteIdentification.Text =
                                                                RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Rubrique.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteGestion.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value
            FenetreAjouterModifier.ZoneTexteRecette.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
            FenetreAjouterModifier.ZoneTexteDateSizer.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value
            RecordsetUneRecetteHortBudgetaire.Close()
            Charger_Une_Recette_Hort_Budgetaire_A_Modifier = True

        End If

    End Function

    ''' <summary>
    ''' Same as Charger_Une_Recette_Hort_Budgetaire_A_Modifier except that the identifier label is
    ''' named EtiquetteID_Recette, for windows that use that name.
    ''' </summary>
    Public Function Charger_Une_Recette_Hort_Budgetaire_A_Modifier_Mixte(ByVal Identification As String,
                                                ByVal FenetreAjouterModifier As Object) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Enregistrement.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees

            FenetreAjouterModifier.EtiquetteID_Recette.Text = "00000"
            ' The ID_Etablissement and Gestion labels are still expected on this window, as in the
            ' non-mixed version.
            FenetreAjouterModifier.EtiquetteID_Rubrique.Text = ""
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteGestion.Text = ""
            FenetreAjouterModifier.ZoneTexteRecette.Text = ""
            FenetreAjouterModifier.ZoneTexteDateSizer.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            RecordsetUneRecetteHortBudgetaire.Close()
            Charger_Une_Recette_Hort_Budgetaire_A_Modifier_Mixte = False

        Else

            FenetreAjouterModifier.EtiquetteID_Recette.Text =
                                                                RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Rubrique.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteGestion.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value
            FenetreAjouterModifier.ZoneTexteRecette.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
            FenetreAjouterModifier.ZoneTexteDateSizer.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value
            RecordsetUneRecetteHortBudgetaire.Close()
            Charger_Une_Recette_Hort_Budgetaire_A_Modifier_Mixte = True

        End If

    End Function

    ''' <summary>
    ''' Shows one record in a selection window made only of labels; with no match every label shows
    ''' a dot instead of staying blank.
    ''' </summary>
    Public Function Selection_Une_Recette_Hort_Budgetaire(ByVal Identification As String,
                                           ByVal FenetreSelectionner As Object) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Enregistrement.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees

            FenetreSelectionner.EtiquetteID_Recette.Text = "."
            ' Dots as placeholders tell the no-match case apart from a cleared window, which
            ' Initialisation_* leaves empty.
            FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteGestion.Text = "."
            FenetreSelectionner.EtiquetteRecette.Text = "."
            FenetreSelectionner.EtiquetteDateSizer.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            RecordsetUneRecetteHortBudgetaire.Close()
            Selection_Une_Recette_Hort_Budgetaire = False

        Else

            FenetreSelectionner.EtiquetteID_Recette.Text =
                                                                RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Rubrique.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteGestion.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Gestion").Value
            FenetreSelectionner.EtiquetteRecette.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
            FenetreSelectionner.EtiquetteDateSizer.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
            FenetreSelectionner.EtiquetteMontant.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value
            RecordsetUneRecetteHortBudgetaire.Close()
            Selection_Une_Recette_Hort_Budgetaire = True

        End If

    End Function

    ''' <summary>
    ''' Selection variant for windows without ID_Etablissement and Gestion labels; only five labels
    ''' are touched, so those two are never read.
    ''' </summary>
    Public Function Selection_Une_Recette_Hort_Budgetaire_Mixte(ByVal Identification As String,
                                           ByVal FenetreSelectionner As Object) As Boolean

        '1- Ouverture.

        Ouvrir_Recette_Hort_Budgetaire(Identification)

        '2- Enregistrement.

        If RecordsetUneRecetteHortBudgetaire.EOF = True Then
            'Aucune element ne repond au criteriees

            FenetreSelectionner.EtiquetteID_Recette.Text = "."
            ' Only the five labels that exist on this kind of window get a placeholder.
            FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
            FenetreSelectionner.EtiquetteRecette.Text = "."
            FenetreSelectionner.EtiquetteDateSizer.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            RecordsetUneRecetteHortBudgetaire.Close()
            Selection_Une_Recette_Hort_Budgetaire_Mixte = False

        Else

            FenetreSelectionner.EtiquetteID_Recette.Text =
                                                                RecordsetUneRecetteHortBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Rubrique.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("ID_Rubrique").Value
            FenetreSelectionner.EtiquetteRecette.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Recette").Value
            FenetreSelectionner.EtiquetteDateSizer.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("DateSizer").Value
            FenetreSelectionner.EtiquetteMontant.Text =
                                                                    RecordsetUneRecetteHortBudgetaire.Fields("Montant").Value
            RecordsetUneRecetteHortBudgetaire.Close()
            Selection_Une_Recette_Hort_Budgetaire_Mixte = True

        End If

    End Function

    ''' <summary>
    ''' Finds, among rows whose Recette starts with the given text, the one with the shortest
    ''' Recette, stores its Identification in RecetteRecetteHortBudgetaireCourt and returns True;
    ''' returns False with that field unchanged when nothing matches.
    ''' </summary>
    Public Function Rechercher_La_Recette_Hort_Budgetaire_Court(ByVal TexteaChercher As String) As Boolean

        '1- Requette de recherche.

        Dim Requette As String =
                        "Select * From Recettes_Horts_Budgetaires Where Recette Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        '2- Ouverture de la requette.

        Call Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(Requette)

        '5-Test du EOF.

        Dim MeilleurLongueur As Integer
        ' The chosen Identification is kept locally and published only after the scan, so a
        ' partial scan never leaves the shared field half updated.
        Dim ID_Recette_Sortir As String

        ' Appending % after the escaped text makes this a prefix match; with no match the shared
        ' field is left untouched.
        If RecordsetRecettesHortsBudgetairesFiltrer.EOF = True Then
            'Aucune element ne repond au criteriees
            Rechercher_La_Recette_Hort_Budgetaire_Court = False

        Else

            'Des elements repondent au criteriees
            ID_Recette_Sortir = ""

            ' Each row is compared with the best length so far; for Eau typed, Eau potable (11)
            ' then Eaux (4) end with Eaux chosen, and with equal lengths the first row read is
            ' kept.
            While Not (RecordsetRecettesHortsBudgetairesFiltrer.EOF)
                'Parcours de tous les elements

                Dim LongueurRecette As Integer = Len(RecordsetRecettesHortsBudgetairesFiltrer.Fields("Recette").Value)

                '4- Test de MeilleurLongueur.

                Select Case MeilleurLongueur

                    ' While MeilleurLongueur is still 0, each row is taken as the candidate; a
                    ' Recette of length 0 therefore keeps that state for the next row.
                    Case > 0
                        '2a- quand la longueur est plus grande que 0

                    Case Else
                        '2b- Quand la longueur est égal à 0

                        MeilleurLongueur = LongueurRecette
                        ID_Recette_Sortir = RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value

                End Select

                'Comparaison
                Select Case LongueurRecette

                    ' Ties keep the earlier row because only a strictly shorter Recette replaces
                    ' the candidate.
                    Case Is = MeilleurLongueur
                    'Memes longueurs:
                    'Action commune: Pas d'action

                    Case Is < MeilleurLongueur
                        'Longueur plus petite: Mise à jour des valeurs

                        'Mise a jour
                        ID_Recette_Sortir = RecordsetRecettesHortsBudgetairesFiltrer.Fields("Identification").Value
                        ' The length is recomputed from the field and equals LongueurRecette for
                        ' this row.
                        MeilleurLongueur = Len(RecordsetRecettesHortsBudgetairesFiltrer.Fields("Recette").Value)

                    Case Is > MeilleurLongueur
                        'Longueur plus grande: Pas d'action
                End Select

                RecordsetRecettesHortsBudgetairesFiltrer.MoveNext()

            End While

            'Action
            RecetteRecetteHortBudgetaireCourt = ID_Recette_Sortir

            ' True is returned only on this path, after RecetteRecetteHortBudgetaireCourt has been
            ' set.
            Rechercher_La_Recette_Hort_Budgetaire_Court = True

        End If

        ' The filtered recordset is closed on both paths, so callers read the result only from the
        ' shared field.
        RecordsetRecettesHortsBudgetairesFiltrer.Close()

    End Function

    ''' <summary>
    ''' Sums Montant for one establishment in three year bands around the year of DateGestion and
    ''' stores them in GestionRecettesHortsBudgets: Gestion for that year, Reliquat for earlier
    ''' years and Instanse for later ones. Each sum runs its own query through the shared filtered
    ''' recordset.
    ''' </summary>
    Public Sub Gestion_Recette_Hort_Budget(ByVal ID_Etablissement As String,
                                            ByVal DateGestion As Date)

        '1- Requette pour BD:

        Dim Requette As String = ""

        '2- Montant de la gestion (CurrentDateGestion):

        Requette = "Select Sum(Montant) as TotalRecette " &
                    " From Recettes_Horts_Budgetaires " &
                    "Where Gestion ='" & Year(DateGestion) & "' And " &
                    "ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"

        ' Gestion is compared as quoted text; four-digit years sort the same way as text and as
        ' numbers, so =, < and > select the intended years.
        Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(Requette)

        ' SUM over no rows returns NULL rather than 0, hence the IsDBNull test before assigning.
        If IsDBNull(RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value) Then
            GestionRecettesHortsBudgets.Gestion = 0
        Else
            GestionRecettesHortsBudgets.Gestion =
                    RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value
        End If

        RecordsetRecettesHortsBudgetairesFiltrer.Close()

        '3- Montant RAN (<CurrentDateGestion):

        Requette = "Select Sum(Montant) as TotalRecette " &
                    " From Recettes_Horts_Budgetaires " &
                    "Where Gestion <'" & Year(DateGestion) & "' And " &
                    "ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"

        ' The same recordset is reopened for the earlier-years sum, which works only because it
        ' was closed just above.
        Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(Requette)

        If IsDBNull(RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value) Then
            GestionRecettesHortsBudgets.Reliquat = 0
        Else
            GestionRecettesHortsBudgets.Reliquat =
                    RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value
        End If

        RecordsetRecettesHortsBudgetairesFiltrer.Close()

        '4- Montant NAN (>CurrentDateGestion):

        Requette = "Select Sum(Montant) as TotalRecette " &
                    " From Recettes_Horts_Budgetaires " &
                    "Where Gestion >'" & Year(DateGestion) & "' And " &
                    "ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"

        ' Third band, later years; the three queries differ only in the comparison operator.
        Ouvrir_Tableau_Recettes_Horts_Budgetaires_Filtrer(Requette)

        If IsDBNull(RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value) Then
            GestionRecettesHortsBudgets.Instanse = 0
        Else
            GestionRecettesHortsBudgets.Instanse =
                    RecordsetRecettesHortsBudgetairesFiltrer.Fields("TotalRecette").Value
        End If

        ' After this close the three totals are available only through
        ' GestionRecettesHortsBudgets.
        RecordsetRecettesHortsBudgetairesFiltrer.Close()

    End Sub

End Module
