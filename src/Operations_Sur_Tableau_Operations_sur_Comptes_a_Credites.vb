' Reads and writes rows of the Operations_sur_Comptes_a_Credites table through ADO, and shows them
' in FlexGrid controls, combo boxes and form labels. Every lookup goes through one of three
' Ouvrir_ routines, each of which replaces a shared module-level recordset. The calling routine
' then reads or updates that recordset and closes it before returning, so a recordset is only
' usable between its Ouvrir_ call and that Close. The grid display routines expect the grid to be
' laid out first by the matching Redimonsionner_ routine. Single records are found by the
' five-digit Identification text that Ajouter_Une_Operation_sur_Compte_a_Credite assigns.
Imports ADODB

Module Operations_Sur_Tableau_Operations_sur_Comptes_a_Credites
    ''' <summary>
    ''' Shared recordsets: the first holds the whole table, the second holds the result of a query
    ''' supplied by the caller, and the third holds the rows matching one Identification. Each is
    ''' created anew on every open, so opening one again replaces whatever a caller was still
    ''' reading from it.
    ''' </summary>
    Public RecordsetOperationssurComptesaCredites As Recordset,
        RecordsetOperationssurComptesaCreditesFiltrer As Recordset,
        RecordsetUneOperationsurCompteaCredite As Recordset

    ''' <summary>
    ''' One table row in memory. Its field names match the column names the routines below read and
    ''' write, and Montant is kept as a Double.
    ''' </summary>
    Structure OperationsurCompteaCredite
        Dim Identification, ID_Etablissement, ID_Mondat, ID_CompteaCredite As String,
            Montant As Double
    End Structure

    ''' <summary>
    ''' Charger_Une_Operation_sur_Compte_a_Credite fills this only when a row is found. After a
    ''' failed lookup it still holds the previous row.
    ''' </summary>
    Public OperationsurCompteaCrediteCharger As OperationsurCompteaCredite,
        OperationsurCompteaCrediteCourt As String

    ''' <summary>
    ''' Opens the full table with a client-side cursor, which gives a usable RecordCount after
    ''' MoveLast in Ajouter_Une_Operation_sur_Compte_a_Credite. Optimistic locking allows AddNew and
    ''' Update on the result.
    ''' </summary>
    Sub Ouvrir_Tableau_Operations_sur_Comptes_a_Credites()
        Dim Requette As String = "Select * From Operations_sur_Comptes_a_Credites"

        RecordsetOperationssurComptesaCredites = New Recordset

        With RecordsetOperationssurComptesaCredites
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Runs any query text the caller gives, such as a WHERE filter or the SUM in
    ''' Montant_Mondat_Credite, into the filtered recordset. The caller builds and escapes that text
    ''' and must close the recordset afterwards.
    ''' </summary>
    Sub Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(ByVal RequetteFilter As String)
        RecordsetOperationssurComptesaCreditesFiltrer = New Recordset

        With RecordsetOperationssurComptesaCreditesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub

    Sub Ouvrir_Operation_sur_Compte_a_Credite(ByVal Identification As String)
        ' Single quotes are doubled so the value stays inside the SQL literal: an input of O'B
        ' becomes 'O''B'.
        Dim Requette As String = "Select * From Operations_sur_Comptes_a_Credites WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        RecordsetUneOperationsurCompteaCredite = New Recordset

        With RecordsetUneOperationsurCompteaCredite
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid with one row per record of the caller's query, in the five-column order set
    ''' up by Redimonsionner_Grid_Pour_Tableau_Operations_sur_Comptes_a_Credites, then closes the
    ''' recordset.
    ''' </summary>
    Sub Afficher_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim RowIndex As Integer

        Call Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(RequetteFilter)

        If RecordsetOperationssurComptesaCreditesFiltrer.EOF Then
            ' With no records, only the header row remains, which also removes any rows left from
            ' an earlier display.
            MicrosoftFlexGrid.Rows = 1
        Else
            ' Records are written from row 1 on, below the header row, and Rows ends one past the
            ' last filled row: three records fill rows 1 to 3 and leave Rows at 4.
            Do While RecordsetOperationssurComptesaCreditesFiltrer.EOF = False
                RowIndex = RowIndex + 1
                MicrosoftFlexGrid.Rows = RowIndex + 1
                With RecordsetOperationssurComptesaCreditesFiltrer
                    MicrosoftFlexGrid.TextMatrix(RowIndex, 0) = .Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(RowIndex, 1) = .Fields("ID_Etablissement").Value
                    MicrosoftFlexGrid.TextMatrix(RowIndex, 2) = .Fields("ID_Mondat").Value
                    MicrosoftFlexGrid.TextMatrix(RowIndex, 3) = .Fields("ID_CompteaCredite").Value
                    MicrosoftFlexGrid.TextMatrix(RowIndex, 4) = .Fields("Montant").Value

                    .MoveNext()
                End With
            Loop
        End If

        RecordsetOperationssurComptesaCreditesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Shows one record in the two-column layout from
    ''' Redimonsionner_Grid_Proprieter_Tableau_Operations_sur_Comptes_a_Credites, writing the values
    ''' into column 1 beside the labels in column 0.
    ''' </summary>
    Sub Afficher_Detail_Operation_sur_Compte_a_Credite_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim RowIndex As Integer

        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF Then
            ' When nothing matches, the value cells are blanked so that no earlier record's values
            ' stay visible.
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
        Else
            ' Every matching row is written to the same cells, so if several rows match, the last
            ' one read is the one left on screen.
            Do While RecordsetUneOperationsurCompteaCredite.EOF = False
                With RecordsetUneOperationsurCompteaCredite
                    MicrosoftFlexGrid.TextMatrix(0, 1) = .Fields("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(1, 1) = .Fields("ID_Etablissement").Value
                    MicrosoftFlexGrid.TextMatrix(2, 1) = .Fields("ID_Mondat").Value
                    MicrosoftFlexGrid.TextMatrix(3, 1) = .Fields("ID_CompteaCredite").Value
                    MicrosoftFlexGrid.TextMatrix(4, 1) = .Fields("Montant").Value

                    .MoveNext()
                End With
                RowIndex = RowIndex + 1
            Loop
        End If

        RecordsetUneOperationsurCompteaCredite.Close()
    End Sub

    ''' <summary>
    ''' Sets up five columns and a header row for the list view. The row count is set later by
    ''' Afficher_Tableau_Operations_sur_Comptes_a_Credites_Filtrer.
    ''' </summary>
    Sub Redimonsionner_Grid_Pour_Tableau_Operations_sur_Comptes_a_Credites(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        MicrosoftFlexGrid.Cols = 5

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "ID_CompteaCredite:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Montant:"

        ' Each column gets a fifth of the grid width, times 14.3. A Width of 500 gives 100 times
        ' 14.3, which is 1430 per column.
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(3) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(4) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.3
    End Sub

    ''' <summary>
    ''' Walks data rows 1 to Rows minus 1. For each cell in column IndexColone that holds a known
    ''' Identification, it replaces that text with the record's ID_Etablissement. Cells whose value
    ''' is not found are left as they are.
    ''' </summary>
    Sub Replace_Identificateur_Operation_sur_Compte_a_Credite_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        ' A grid with only its header row, or with no rows, starts with FIN set, so the loop body
        ' never runs.
        Dim FIN As Boolean = MicrosoftFlexGrid.Rows <= 1,
            RowIndex As Integer, ResultatChargement As Boolean
        ResultatChargement = True
        While FIN = False
            RowIndex = RowIndex + 1
            ' Each lookup reopens and closes the single-record recordset and overwrites
            ' OperationsurCompteaCrediteCharger, which the True branch then reads.
            ResultatChargement = Charger_Une_Operation_sur_Compte_a_Credite(MicrosoftFlexGrid.TextMatrix(RowIndex, IndexColone))
            Select Case ResultatChargement
                Case False
                    FIN = False
                Case ResultatChargement
                    MicrosoftFlexGrid.TextMatrix(RowIndex, IndexColone) = OperationsurCompteaCrediteCharger.ID_Etablissement
            End Select
            ' Stops after the last data row. With Rows = 4, rows 1, 2 and 3 are processed, and FIN
            ' is set once RowIndex reaches 3.
            Select Case RowIndex
                Case Is >= MicrosoftFlexGrid.Rows - 1
                    FIN = True
                Case Else
                    FIN = False
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Lays the grid out as a vertical form: field labels go in column 0 of rows 0 to 4, and the
    ''' values go in column 1, as filled by Afficher_Detail_Operation_sur_Compte_a_Credite_Sur_Grid.
    ''' </summary>
    Sub Redimonsionner_Grid_Proprieter_Tableau_Operations_sur_Comptes_a_Credites(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        ' Nommer les colones et lignes
        MicrosoftFlexGrid.Cols = 2

        MicrosoftFlexGrid.Rows = 5

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "ID_CompteaCredite:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Montant:"

        ' The widths split the grid 20 to 80 before the 14.6 scale. A Width of 500 gives 100 times
        ' 14.6 = 1460 for column 0, and 400 times 14.6 = 5840 for column 1.
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.6
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 80 / 100) * 14.6
    End Sub

    ''' <summary>
    ''' Reloads two combo boxes as parallel lists from the caller's query. At each index, the first
    ''' box holds a record's Identification and the second holds its ID_CompteaCredite.
    ''' Synchroniser_Listes_Zone_de_Texte_Operations_sur_Comptes_a_Credites relies on this pairing.
    ''' </summary>
    Sub Filtere_TABLEAU_Operations_sur_Comptes_a_Credites_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox,
                                                                             ByVal RequetteFilter As String)
        Dim FIN As Boolean, Index As Integer

        If ListeZoneTexteID_Champs.Items.Count <> 0 Then

            Index = 0

            ' Items are removed from both lists at the same index, counting down from the last
            ' one, so the two lists must start with the same count. With 3 items, indices 2, 1 and
            ' 0 are removed.
            Index = ListeZoneTexteID_Champs.Items.Count - 1

            While FIN = False
                ListeZoneTexteID_Champs.Items.RemoveAt(Index)
                ListeZoneTexteChamps.Items.RemoveAt(Index)
                Index = Index - 1
                Select Case Index
                    Case Is < 0
                        FIN = True
                    Case Else
                        FIN = False
                End Select
            End While
        End If

        Call Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(RequetteFilter)

        If RecordsetOperationssurComptesaCreditesFiltrer.EOF = False Then
            Do While RecordsetOperationssurComptesaCreditesFiltrer.EOF = False
                With RecordsetOperationssurComptesaCreditesFiltrer
                    ' Both Add calls run for every record, so the two lists stay the same length
                    ' and in the same order.
                    ListeZoneTexteID_Champs.Items.Add(.Fields("Identification").Value)
                    ListeZoneTexteChamps.Items.Add(.Fields("ID_CompteaCredite").Value)

                    Index = Index + 1
                    .MoveNext()
                End With
            Loop
        End If

        RecordsetOperationssurComptesaCreditesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Blanks the five value labels of a selection window. The window is late-bound through Object,
    ''' so it must expose controls with exactly these names and a Text property.
    ''' </summary>
    Sub Initialisation_Une_Operation_sur_Compte_a_Credite_Selectionner(ByVal FenetreSelectionner As Object)

        FenetreSelectionner.EtiquetteID_.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteID_Mondat.Text = ""
        FenetreSelectionner.EtiquetteID_CompteaCredite.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
    End Sub

    Sub Proposer_Une_Operation_sur_Compte_a_Credite_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the selection made in the field list to the identifier list at the same index, then
    ''' shows both selected items in the labels.
    ''' </summary>
    Sub Synchroniser_Listes_Zone_de_Texte_Operations_sur_Comptes_a_Credites(ByVal ListeZoneTexteIDentificateur As ComboBox,
                                                                            ByVal ListeZoneTexteChamp As ComboBox,
                                                                            ByVal EtiquetteIdentification As Label,
                                                                            ByVal EtiquetteChamp As Label)
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    ''' <summary>
    ''' Appends a new row and returns True once Update has run. The record arrives ByVal, so the
    ''' Identification assigned here is not visible in the caller's copy.
    ''' </summary>
    Function Ajouter_Une_Operation_sur_Compte_a_Credite(ByVal L__OperationsurCompteaCredite As OperationsurCompteaCredite) As Boolean
        Dim IDato As Long

        Call Ouvrir_Tableau_Operations_sur_Comptes_a_Credites()

        ' An empty table starts numbering at 1.
        If RecordsetOperationssurComptesaCredites.EOF Then
            IDato = 1
        Else
            RecordsetOperationssurComptesaCredites.MoveLast()
            ' The new number is the current row count plus one: with 4 rows, the new
            ' Identification is 00005.
            IDato = RecordsetOperationssurComptesaCredites.RecordCount + 1
        End If

        ' Format pads the number to five digits, so 12 becomes 00012. Numbers above 99999 keep all
        ' their digits.
        L__OperationsurCompteaCredite.Identification = Format(IDato, "00000")
        RecordsetOperationssurComptesaCredites.AddNew()

        With RecordsetOperationssurComptesaCredites
            .Fields("Identification").Value = L__OperationsurCompteaCredite.Identification
            .Fields("ID_Etablissement").Value = L__OperationsurCompteaCredite.ID_Etablissement
            .Fields("ID_Mondat").Value = L__OperationsurCompteaCredite.ID_Mondat
            .Fields("ID_CompteaCredite").Value = L__OperationsurCompteaCredite.ID_CompteaCredite
            .Fields("Montant").Value = L__OperationsurCompteaCredite.Montant
            .Update()
        End With

        RecordsetOperationssurComptesaCredites.Close()

        Return True
    End Function

    ''' <summary>
    ''' Rewrites every column of the row whose Identification matches the given record. When no row
    ''' matches, it returns False without writing anything.
    ''' </summary>
    Function Modifier_Une_Operation_sur_Compte_a_Credite(ByVal L__OperationsurCompteaCredite As OperationsurCompteaCredite) As Boolean

        Call Ouvrir_Operation_sur_Compte_a_Credite(L__OperationsurCompteaCredite.Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF = True Then
            RecordsetUneOperationsurCompteaCredite.Close()
            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            ' Identification is written back with the same value it was looked up by, so the key
            ' does not change.
            .Fields("Identification").Value = L__OperationsurCompteaCredite.Identification
            .Fields("ID_Etablissement").Value = L__OperationsurCompteaCredite.ID_Etablissement
            .Fields("ID_Mondat").Value = L__OperationsurCompteaCredite.ID_Mondat
            .Fields("ID_CompteaCredite").Value = L__OperationsurCompteaCredite.ID_CompteaCredite
            .Fields("Montant").Value = L__OperationsurCompteaCredite.Montant
            .Update()
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Loads one row into OperationsurCompteaCrediteCharger and returns True, or returns False when
    ''' no row matches. The recordset is closed on both paths.
    ''' </summary>
    Function Charger_Une_Operation_sur_Compte_a_Credite(ByVal Identification As String) As Boolean

        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF Then
            RecordsetUneOperationsurCompteaCredite.Close()
            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            OperationsurCompteaCrediteCharger.Identification = .Fields("Identification").Value
            OperationsurCompteaCrediteCharger.ID_Etablissement = .Fields("ID_Etablissement").Value
            OperationsurCompteaCrediteCharger.ID_Mondat = .Fields("ID_Mondat").Value
            OperationsurCompteaCrediteCharger.ID_CompteaCredite = .Fields("ID_CompteaCredite").Value
            OperationsurCompteaCrediteCharger.Montant = .Fields("Montant").Value
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Fills an add/modify window from one row. When no row matches, the window is reset to a blank
    ''' form whose identification reads 00000, and False is returned.
    ''' </summary>
    Function Charger_Une_Operation_sur_Compte_a_Credite_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
            FenetreAjouterModifier.EtiquetteID_CompteaCredite.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""

            RecordsetUneOperationsurCompteaCredite.Close()

            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            FenetreAjouterModifier.EtiquetteIdentification.Text = .Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
            FenetreAjouterModifier.EtiquetteID_CompteaCredite.Text = .Fields("ID_CompteaCredite").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Same as Charger_Une_Operation_sur_Compte_a_Credite_A_Modifier, except that the
    ''' identification goes to a control named EtiquetteID_ rather than EtiquetteIdentification, for
    ''' windows that use that name.
    ''' </summary>
    Function Charger_Une_Operation_sur_Compte_a_Credite_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF Then
            FenetreAjouterModifier.EtiquetteID_.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
            FenetreAjouterModifier.EtiquetteID_CompteaCredite.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""

            RecordsetUneOperationsurCompteaCredite.Close()

            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            FenetreAjouterModifier.EtiquetteID_.Text = .Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
            FenetreAjouterModifier.EtiquetteID_CompteaCredite.Text = .Fields("ID_CompteaCredite").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Shows one row in a selection window's labels and returns whether the row was found.
    ''' </summary>
    Function Selection_Une_Operation_sur_Compte_a_Credite(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        ' Both branches write the identification label EtiquetteID_; "." marks a missing record.
        If RecordsetUneOperationsurCompteaCredite.EOF Then
            FenetreSelectionner.EtiquetteID_.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_CompteaCredite.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."

            RecordsetUneOperationsurCompteaCredite.Close()

            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            FenetreSelectionner.EtiquetteID_.Text = .Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
            FenetreSelectionner.EtiquetteID_CompteaCredite.Text = .Fields("ID_CompteaCredite").Value
            FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Writes the same controls with the same values as
    ''' Selection_Une_Operation_sur_Compte_a_Credite.
    ''' </summary>
    Function Selection_Une_Operation_sur_Compte_a_Credite_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Call Ouvrir_Operation_sur_Compte_a_Credite(Identification)

        If RecordsetUneOperationsurCompteaCredite.EOF Then
            FenetreSelectionner.EtiquetteID_.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_CompteaCredite.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."

            RecordsetUneOperationsurCompteaCredite.Close()

            Return False
        End If

        With RecordsetUneOperationsurCompteaCredite
            FenetreSelectionner.EtiquetteID_.Text = .Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
            FenetreSelectionner.EtiquetteID_CompteaCredite.Text = .Fields("ID_CompteaCredite").Value
            FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value
        End With

        RecordsetUneOperationsurCompteaCredite.Close()

        Return True
    End Function

    ''' <summary>
    ''' Marks each row whose ID_Mondat matches by prefixing A to its ID_Etablissement and saving it,
    ''' so E12 becomes AE12. The rows stay in the table.
    ''' </summary>
    Sub Supprimer_Operatrions_sur_Comptes_a_Credites_Mondat(ByVal ID_Mondat As String)
        Dim Requette As String = "Select * From Operations_sur_Comptes_a_Credites WHERE ID_Mondat Like '" & Replace(ID_Mondat, "'", "''") & "'"

        Call Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(Requette)

        If RecordsetOperationssurComptesaCreditesFiltrer.EOF = False Then
            While RecordsetOperationssurComptesaCreditesFiltrer.EOF = False
                ' Running this again on the same ID_Mondat adds another prefix, giving AAE12.
                RecordsetOperationssurComptesaCreditesFiltrer.Fields("ID_Etablissement").Value = "A" & RecordsetOperationssurComptesaCreditesFiltrer.Fields("ID_Etablissement").Value
                RecordsetOperationssurComptesaCreditesFiltrer.Update()
                RecordsetOperationssurComptesaCreditesFiltrer.MoveNext()
            End While
        End If

        RecordsetOperationssurComptesaCreditesFiltrer.Close()

    End Sub

    ''' <summary>
    ''' Sums Montant over the rows for one ID_Mondat.
    ''' </summary>
    Function Montant_Mondat_Credite(ByVal ID_Mondat As String) As Double
        Montant_Mondat_Credite = 0
        Dim Requette As String = "Select SUM(Montant) as MontantMondatCredite From Operations_sur_Comptes_a_Credites WHERE ID_Mondat Like '" & Replace(ID_Mondat, "'", "''") & "'"

        Call Ouvrir_Tableau_Operations_sur_Comptes_a_Credites_Filtrer(Requette)

        ' An aggregate query always returns one row, so no EOF check is needed. SUM over no
        ' matching rows gives NULL, which is turned into 0.
        If IsDBNull(RecordsetOperationssurComptesaCreditesFiltrer.Fields("MontantMondatCredite").Value) = True Then
            Montant_Mondat_Credite = 0
        Else
            Montant_Mondat_Credite = RecordsetOperationssurComptesaCreditesFiltrer.Fields("MontantMondatCredite").Value
        End If

        RecordsetOperationssurComptesaCreditesFiltrer.Close()
    End Function
End Module
