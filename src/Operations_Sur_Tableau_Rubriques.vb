' Reads and writes rows of the Rubriques table through ADODB recordsets, and shows them on flex
' grids, combo boxes and late-bound windows. Three Ouvrir_ routines each open a fresh recordset
' into one of the module-level recordset fields. Each routine that calls one walks the result to
' EOF and then closes it. Charger_Une_Rubrique copies a found row into the shared RubriqueCharger,
' which callers read right after a True return. Rechercher_La_Rubrique_Court leaves the identifier
' of the shortest prefix match in RubriqueRubriqueCourt, and Proposer_Une_Rubrique_Plus_Court then
' loads that row.
Imports AxMSFlexGridLib

Module Operations_Sur_Tableau_Rubriques
    ''' <summary>
    ''' Only Charger_Une_Rubrique sets this, and only when a row is found. After a miss it still
    ''' holds the previous row, so read it only after a True return.
    ''' </summary>
    Public RubriqueCharger As Rubrique
    ''' <summary>
    ''' Holds the Identification of the shortest Rubrique found by the last successful
    ''' Rechercher_La_Rubrique_Court.
    ''' </summary>
    Public RubriqueRubriqueCourt As String
    ''' <summary>
    ''' These hold the whole table, a caller-built query and a single row by Identification. Each
    ''' Ouvrir_ call replaces the reference, so a nested open of the same field would lose the outer
    ''' recordset.
    ''' </summary>
    Public RecordsetRubriques, RecordsetRubriquesFiltrer, RecordsetUneRubrique As ADODB.Recordset

    ''' <summary>
    ''' Holds the three columns of one Rubriques row, all as strings.
    ''' </summary>
    Structure Rubrique
        Dim Identification, Codification, Rubrique As String
    End Structure

    Public Sub Ouvrir_Tableau_Rubriques()

        Dim Requette As String = "Select * From Rubriques"

        RecordsetRubriques = New ADODB.Recordset
        With RecordsetRubriques
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' A client-side cursor gives a real RecordCount, and Ajouter_Une_Rubrique depends on
            ' it to number new rows.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    Public Sub Ouvrir_Tableau_Rubriques_Filtrer(ByVal RequetteFilter As String)

        RecordsetRubriquesFiltrer = New ADODB.Recordset
        With RecordsetRubriquesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The query text is run exactly as the caller built it.
            .Open(RequetteFilter)
        End With
    End Sub

    Public Sub Ouvrir_Rubrique(ByVal Identification As String)

        ' Single quotes are doubled so the value stays inside the literal. Like adds no wildcard
        ' here, so the value is matched as a pattern as given.
        Dim Requette As String = "Select * From Rubriques WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        RecordsetUneRubrique = New ADODB.Recordset
        With RecordsetUneRubrique
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    ''' <summary>
    ''' Fills grid rows from 1 upward and leaves row 0 for the headers set by
    ''' Redimonsionner_Grid_Pour_Tableau_Rubriques. When nothing matches, the grid shrinks to the
    ''' header row.
    ''' </summary>
    Public Sub Afficher_Tableau_Rubriques_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGrid)

        Dim Index As Integer

        Ouvrir_Tableau_Rubriques_Filtrer(RequetteFilter)
        If RecordsetRubriquesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            Do Until RecordsetRubriquesFiltrer.EOF
                Index += 1
                ' Rows grows before each write so the TextMatrix index stays in range. For
                ' example, the third record gives Index 3 and Rows 4.
                MicrosoftFlexGrid.Rows = Index + 1
                ' CStr fails on a Null value in any of these three columns.
                MicrosoftFlexGrid.TextMatrix(Index, 0) = CStr(RecordsetRubriquesFiltrer.Fields("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(Index, 1) = CStr(RecordsetRubriquesFiltrer.Fields("Codification").Value)
                MicrosoftFlexGrid.TextMatrix(Index, 2) = CStr(RecordsetRubriquesFiltrer.Fields("Rubrique").Value)
                RecordsetRubriquesFiltrer.MoveNext()
            Loop
        End If
        RecordsetRubriquesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Writes column 1 of the three-row grid laid out by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Rubriques and blanks it on a miss. If several rows
    ''' match, each overwrites the previous one, so the last row is what shows.
    ''' </summary>
    Public Sub Afficher_Detail_Rubrique_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGrid)

        Dim Index As Integer

        Ouvrir_Rubrique(Identification)
        If RecordsetUneRubrique.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
        Else
            Do Until RecordsetUneRubrique.EOF
                Index += 1
                MicrosoftFlexGrid.TextMatrix(0, 1) = CStr(RecordsetUneRubrique.Fields("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(1, 1) = CStr(RecordsetUneRubrique.Fields("Codification").Value)
                MicrosoftFlexGrid.TextMatrix(2, 1) = CStr(RecordsetUneRubrique.Fields("Rubrique").Value)
                RecordsetUneRubrique.MoveNext()
            Loop
        End If
        RecordsetUneRubrique.Close()
    End Sub

    Public Sub Redimonsionner_Grid_Pour_Tableau_Rubriques(ByVal MicrosoftFlexGrid As AxMSFlexGrid)

        MicrosoftFlexGrid.Cols = 3
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Rubrique:"
        ' Each column gets 33% of the control's Width, scaled by 14.3. For example, Width 600
        ' gives 600*33/100*14.3 = 2831.4 per column.
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 33 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 33 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = (MicrosoftFlexGrid.Width * 33 / 100) * 14.3
    End Sub

    ''' <summary>
    ''' Walks data rows 1 to Rows-1 of one column. Each cell whose text loads a row through
    ''' Charger_Une_Rubrique is replaced by that row's Codification, and other cells are left
    ''' unchanged.
    ''' </summary>
    Public Sub Replace_Identificateur_Rubrique_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGrid, ByVal IndexColone As Integer)

        Dim Index As Integer
        Dim IdentificateRubrique As String
        Dim Fin As Boolean

        With MicrosoftFlexGrid
            ' A grid with only its header row (Rows ≤ 1) skips the loop entirely.
            Fin = .Rows <= 1
            Do Until Fin = True
                Index += 1
                ' Each call opens and closes RecordsetUneRubrique and overwrites RubriqueCharger
                ' when a row is found.
                Select Case Charger_Une_Rubrique(MicrosoftFlexGrid.TextMatrix(Index, IndexColone))
                    Case False
                        Fin = False
                    Case True
                        .TextMatrix(Index, IndexColone) = RubriqueCharger.Codification
                End Select
                Select Case Index
                    ' Stops after the last row. For example, with Rows 4 the loop visits Index 1,
                    ' 2 and 3 and ends at 3.
                    Case Is >= .Rows - 1
                        Fin = True
                    Case Else
                        Fin = False
                End Select
            Loop
        End With
    End Sub

    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Rubriques(ByVal MicrosoftFlexGrid As AxMSFlexGrid)

        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 3
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Rubrique:"
        ' Gives the label column 20% and the value column 80% of Width, scaled by 14.6. For
        ' example, Width 500 gives 1460 and 5840.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * (20 / 100) * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * (80 / 100) * 14.6
    End Sub

    ''' <summary>
    ''' Both combo boxes are emptied by the same index and refilled in step, so item i of one
    ''' matches item i of the other. The second box must hold at least as many items as the first,
    ''' or RemoveAt throws.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Rubriques_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        Dim Fin As Boolean
        Dim Index As Integer

        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            Index = 0
            ' Removes from the last index down to 0. For example, three items are removed at 2,
            ' then 1, then 0.
            Index = ListeZoneTexteID_Champs.Items.Count - 1
            Do Until Fin = True
                ListeZoneTexteID_Champs.Items.RemoveAt(Index)
                ListeZoneTexteChamps.Items.RemoveAt(Index)
                Index -= 1
                Select Case Index
                    Case Is < 0
                        Fin = True
                    Case Else
                        Fin = False
                End Select
            Loop
        End If
        Ouvrir_Tableau_Rubriques_Filtrer(RequetteFilter)
        If RecordsetRubriquesFiltrer.EOF Then
        Else
            Do Until RecordsetRubriquesFiltrer.EOF
                ' Adds the raw field Value objects, not strings, and pairs each Identification
                ' with its Rubrique at the same position.
                ListeZoneTexteID_Champs.Items.Add(RecordsetRubriquesFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetRubriquesFiltrer.Fields("Rubrique").Value)
                RecordsetRubriquesFiltrer.MoveNext()
                Index += 1
            Loop
        End If
        RecordsetRubriquesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' The parameter has no type, so the window is late-bound and the three labels are looked up by
    ''' name at run time.
    ''' </summary>
    Public Sub Initialisation_Une_Rubrique_Selectionner(ByVal FenetreSelectionner)

        FenetreSelectionner.EtiquetteID_Rubrique.Text = ""
        FenetreSelectionner.EtiquetteCodification.Text = ""
        FenetreSelectionner.EtiquetteRubrique.Text = ""
    End Sub

    ''' <summary>
    ''' Completes the typed text with the shortest Rubrique that starts with it. When nothing
    ''' matches, only the identifier label changes, to "00000", and the other controls keep their
    ''' text.
    ''' </summary>
    Public Sub Proposer_Une_Rubrique_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        If Rechercher_La_Rubrique_Court(Texte) = False Then
            Fenetre.EtiquetteID_Rubrique.Text = "00000"
            Exit Sub
        End If
        ' The return value is not checked, because the identifier comes from a row the search just
        ' found.
        Charger_Une_Rubrique(RubriqueRubriqueCourt)

        Fenetre.EtiquetteID_Rubrique.Text = RubriqueCharger.Identification
        Fenetre.EtiquetteCodification.Text = RubriqueCharger.Codification
        Fenetre.ZoneTexteRubrique.Text = RubriqueCharger.Rubrique
        ' Selects the completed tail so more typing replaces it. For example, typing "Fra" and
        ' matching "France" gives SelectionStart 3 and SelectionLength 3.
        Fenetre.ZoneTexteRubrique.SelectionStart = Len(Texte)
        Fenetre.ZoneTexteRubrique.SelectionLength = Len(Fenetre.ZoneTexteRubrique.Text) - Len(Texte)
    End Sub

    ''' <summary>
    ''' Copies the selection index from the name list to the identifier list. This needs both lists
    ''' to be filled in the same order, as Filtere_TABLEAU_Rubriques_Sur_Liste_Zone_Texte fills
    ''' them.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Rubriques(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)

        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    ''' <summary>
    ''' Ignores the incoming Identification and numbers the new row RecordCount+1 as five digits.
    ''' For example, 41 existing rows give "00042". The structure is passed ByVal, so the caller's
    ''' copy keeps its old Identification. The function returns True whenever no exception is
    ''' raised.
    ''' </summary>
    Public Function Ajouter_Une_Rubrique(ByVal La_Rubrique As Rubrique) As Boolean

        Dim Compteur As Long

        Ouvrir_Tableau_Rubriques()
        With RecordsetRubriques
            Select Case .EOF
                Case False
                    ' Moves to the last record before RecordCount is read.
                    .MoveLast()
                    Compteur = .RecordCount + 1
                Case True
                    Compteur = 1
            End Select
            La_Rubrique.Identification = CStr(Format(Compteur, "00000"))
            .AddNew()
            .Fields("Identification").Value = La_Rubrique.Identification
            .Fields("Codification").Value = La_Rubrique.Codification
            .Fields("Rubrique").Value = La_Rubrique.Rubrique
            .Update()
            .Close()
        End With
        Return True
    End Function

    ''' <summary>
    ''' Finds the row by La_Rubrique.Identification and rewrites all three columns, returning False
    ''' when no row matches.
    ''' </summary>
    Public Function Modifier_Une_Rubrique(ByVal La_Rubrique As Rubrique) As Boolean

        Ouvrir_Rubrique(La_Rubrique.Identification)
        With RecordsetUneRubrique
            If .EOF Then
                Modifier_Une_Rubrique = False
            Else
                .Fields("Identification").Value = La_Rubrique.Identification
                .Fields("Codification").Value = La_Rubrique.Codification
                .Fields("Rubrique").Value = La_Rubrique.Rubrique
                .Update()
                Modifier_Une_Rubrique = True
            End If
        End With
        RecordsetUneRubrique.Close()
    End Function

    ''' <summary>
    ''' On a hit, fills RubriqueCharger and returns True. On a miss it returns False and leaves
    ''' RubriqueCharger unchanged.
    ''' </summary>
    Public Function Charger_Une_Rubrique(ByVal Identification As String) As Boolean

        Ouvrir_Rubrique(Identification)
        With RecordsetUneRubrique
            If .EOF Then
                Charger_Une_Rubrique = False
            Else
                RubriqueCharger.Identification = CStr(.Fields("Identification").Value)
                RubriqueCharger.Codification = CStr(.Fields("Codification").Value)
                RubriqueCharger.Rubrique = CStr(.Fields("Rubrique").Value)
                Charger_Une_Rubrique = True
            End If
        End With
        RecordsetUneRubrique.Close()
    End Function

    ''' <summary>
    ''' Fills the EtiquetteIdentification label and two text boxes of a late-bound window. On a miss
    ''' it shows "00000" and blanks both boxes. The recordset is closed on both paths before
    ''' returning.
    ''' </summary>
    Public Function Charger_Une_Rubrique_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        Ouvrir_Rubrique(Identification)
        With RecordsetUneRubrique
            If .EOF Then
                FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
                FenetreAjouterModifier.ZoneTexteCodification.Text = ""
                FenetreAjouterModifier.ZoneTexteRubrique.Text = ""
                RecordsetUneRubrique.Close()
                Return False
            End If
            FenetreAjouterModifier.EtiquetteIdentification.Text = .Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = .Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteRubrique.Text = .Fields("Rubrique").Value

        End With
        RecordsetUneRubrique.Close()
        Return True
    End Function

    ''' <summary>
    ''' Does the same as Charger_Une_Rubrique_A_Modifier but writes the identifier to a label named
    ''' EtiquetteID_Rubrique.
    ''' </summary>
    Public Function Charger_Une_Rubrique_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        Ouvrir_Rubrique(Identification)
        With RecordsetUneRubrique
            If .EOF Then
                FenetreAjouterModifier.EtiquetteID_Rubrique.Text = "00000"
                FenetreAjouterModifier.ZoneTexteCodification.Text = ""
                FenetreAjouterModifier.ZoneTexteRubrique.Text = ""
                RecordsetUneRubrique.Close()
                Return False
            End If
            FenetreAjouterModifier.EtiquetteID_Rubrique.Text = .Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = .Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteRubrique.Text = .Fields("Rubrique").Value

        End With
        RecordsetUneRubrique.Close()
        Return True
    End Function


    ''' <summary>
    ''' The window is late-bound. Its controls are looked up by name at run time, and a miss and a
    ''' hit both write EtiquetteID_Rubrique.
    ''' </summary>
    Public Function Selection_Une_Rubrique(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Rubrique(Identification)
        With RecordsetUneRubrique
            If .EOF Then
                ' A miss shows "." in all three labels instead of leaving the previous values.
                FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
                FenetreSelectionner.EtiquetteCodification.Text = "."
                FenetreSelectionner.EtiquetteRubrique.Text = "."
                Selection_Une_Rubrique = False
            Else
                FenetreSelectionner.EtiquetteID_Rubrique.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteCodification.Text = .Fields("Codification").Value
                FenetreSelectionner.EtiquetteRubrique.Text = .Fields("Rubrique").Value
                Selection_Une_Rubrique = True
            End If
        End With
        RecordsetUneRubrique.Close()
    End Function

    ''' <summary>
    ''' Does the same as Selection_Une_Rubrique and writes the same three labels.
    ''' </summary>
    Public Function Selection_Une_Rubrique_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Rubrique(Identification)
        With RecordsetUneRubrique
            If .EOF Then
                FenetreSelectionner.EtiquetteID_Rubrique.Text = "."
                FenetreSelectionner.EtiquetteCodification.Text = "."
                FenetreSelectionner.EtiquetteRubrique.Text = "."
                Selection_Une_Rubrique_Mixte = False
            Else
                FenetreSelectionner.EtiquetteID_Rubrique.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteCodification.Text = .Fields("Codification").Value
                FenetreSelectionner.EtiquetteRubrique.Text = .Fields("Rubrique").Value
                Selection_Une_Rubrique_Mixte = True
            End If
        End With
        RecordsetUneRubrique.Close()
    End Function

    ''' <summary>
    ''' Runs a prefix search on Rubrique and keeps the Identification of the shortest match. An
    ''' empty search text becomes "%" and matches every row.
    ''' </summary>
    Public Function Rechercher_La_Rubrique_Court(ByVal TexteaChercher As String) As Boolean

        Dim LenCourt As Integer
        Dim Requette As String
        Dim Identificateur As String

        LenCourt = 0
        Requette = "Select * From Rubriques Where Rubrique Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Ouvrir_Tableau_Rubriques_Filtrer(Requette)
        If RecordsetRubriquesFiltrer.EOF Then
            Rechercher_La_Rubrique_Court = False
        Else
            Identificateur = ""
            Do Until RecordsetRubriquesFiltrer.EOF
                ' LenCourt starts at 0, so the first record seeds both LenCourt and
                ' Identificateur.
                Select Case LenCourt
                    Case Is > 0
                    Case Else
                        LenCourt = Len(RecordsetRubriquesFiltrer.Fields("Rubrique").Value)
                        Identificateur = RecordsetRubriquesFiltrer.Fields("Identification").Value
                End Select

                ' Only a strictly shorter name replaces the current choice, so on a tie the
                ' earlier row wins. For example, lengths 6, 4, 4 select the second row.
                Select Case (Len(RecordsetRubriquesFiltrer.Fields("Rubrique").Value))
                    Case LenCourt
                    Case Is < LenCourt
                        Identificateur = RecordsetRubriquesFiltrer.Fields("Identification").Value
                        LenCourt = Len(RecordsetRubriquesFiltrer.Fields("Rubrique").Value)
                    Case Is > LenCourt
                End Select
                RecordsetRubriquesFiltrer.MoveNext()
            Loop
            RubriqueRubriqueCourt = Identificateur
            Rechercher_La_Rubrique_Court = True
        End If
        RecordsetRubriquesFiltrer.Close()
    End Function
End Module
