' Reads and writes the Ministers table through ADO and shows the rows in FlexGrid controls, combo
' boxes and late-bound form controls. Three openers each build a fresh client-side recordset into
' a module-level variable: all rows, a caller-supplied query, or the rows matching one
' Identification. The other routines open one of them, read or update it, and close it before
' returning. Lookups hand results back through the shared MinisterCharger and
' NominationMinisterCourt fields, so a caller reads them right after the call that sets them. Grid
' routines expect the matching Redimonsionner routine to have laid the grid out first.
Option Explicit On
Module Operations_Sur_Tableau_Ministers
    ''' <summary>
    ''' Designation is the value stored in the table's Minister column, and Identification is the
    ''' five-digit key written by Ajouter_Un_Minister.
    ''' </summary>
    Structure Minister
        Dim Identification As String
        Dim Designation As String
    End Structure
    ''' <summary>
    ''' Filled by Charger_Un_Minister on a hit; a miss leaves the previous record's values in place,
    ''' so check the Boolean result before reading it.
    ''' </summary>
    Public MinisterCharger As Minister
    ''' <summary>
    ''' Identification of the shortest prefix match, set by Rechercher_Le_Minister_Court only when
    ''' it finds at least one row.
    ''' </summary>
    Public NominationMinisterCourt As String
    ''' <summary>
    ''' Each opener replaces its variable with a new recordset, so two routines sharing one variable
    ''' must not be interleaved: the second open would replace the first one's rows.
    ''' </summary>
    Public RecordsetMinisters, RecordsetMinistersFiltrer As ADODB.Recordset
    Public RecordsetUnMinister As ADODB.Recordset
    ''' <summary>
    ''' Opens every row, updatable, into RecordsetMinisters; Ajouter_Un_Minister is the caller that
    ''' appends to it.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Ministers()
        Dim RequetteSQL As String

        RequetteSQL = "Select * From Ministers"
        RecordsetMinisters = New ADODB.Recordset
        With RecordsetMinisters
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With
    End Sub
    ''' <summary>
    ''' Runs whatever SQL the caller passes; display, combo filling and the prefix search all share
    ''' this one recordset and close it themselves.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Ministers_Filtrer(ByVal RequetteFilter As String)
        RecordsetMinistersFiltrer = New ADODB.Recordset
        With RecordsetMinistersFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With

    End Sub
    Public Sub Ouvrir_Minister(ByVal Identification As String)
        Dim RequetteSQL As String

        ' Quotes are doubled so an apostrophe in the key stays inside the literal.
        RequetteSQL = "Select * From Ministers WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnMinister = New ADODB.Recordset
        With RecordsetUnMinister
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With
    End Sub
    ''' <summary>
    ''' Fills a list-style grid laid out by Redimonsionner_Grid_Pour_Tableau_Ministers, keeping row
    ''' 0 as the header.
    ''' </summary>
    Public Sub Afficher_Tableau_Ministers_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim IndexGrid As Integer

        Ouvrir_Tableau_Ministers_Filtrer(RequetteFilter)
        If RecordsetMinistersFiltrer.EOF = True Then
            ' With no match the grid shrinks to the header row alone, clearing any earlier
            ' results.
            MicrosoftFlexGrid.Rows = 1
        Else
            While RecordsetMinistersFiltrer.EOF = False
                IndexGrid = IndexGrid + 1
                ' The grid grows one row per record, so three records end with Rows = 4.
                MicrosoftFlexGrid.Rows = IndexGrid + 1
                MicrosoftFlexGrid.TextMatrix(IndexGrid, 0) = RecordsetMinistersFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(IndexGrid, 1) = RecordsetMinistersFiltrer.Fields("Minister").Value
                RecordsetMinistersFiltrer.MoveNext()
            End While
        End If
        RecordsetMinistersFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Targets the two-row property grid from Redimonsionner_Grid_Proprieter_Tableau_Ministers,
    ''' with values in column 1 beside the labels in column 0.
    ''' </summary>
    Public Sub Afficher_Detail_Minister_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim IndexGrid As Integer

        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF = True Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
        Else
            While RecordsetUnMinister.EOF = False
                IndexGrid = IndexGrid + 1
                ' One match leaves Rows at 2; with several matches each later row overwrites the
                ' same two cells while Rows keeps growing.
                MicrosoftFlexGrid.Rows = IndexGrid + 1
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnMinister.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnMinister.Fields("Minister").Value
                RecordsetUnMinister.MoveNext()
            End While
        End If
        RecordsetUnMinister.Close()
    End Sub
    Public Sub Redimonsionner_Grid_Pour_Tableau_Ministers(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "Minister:"
        ' Each column gets half the grid width times 14.3, so Width 2000 gives 14300 per column.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 50 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 50 / 100 * 14.3
    End Sub
    ''' <summary>
    ''' Walks data rows 1 to Rows - 1 and swaps each key in column IndexColone for its designation;
    ''' keys with no matching row stay as they were.
    ''' </summary>
    Public Sub Replace_Identificateur_Minister_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim IndexGrid As Integer
        Dim RetourFonc As Boolean
        Dim Terminer As Boolean
        ' A grid holding only the header has nothing to convert.
        If MicrosoftFlexGrid.Rows < 2 Then Exit Sub
        Do Until Terminer
            IndexGrid = IndexGrid + 1
            ' Each row reopens RecordsetUnMinister and overwrites MinisterCharger.
            RetourFonc = Charger_Un_Minister(MicrosoftFlexGrid.TextMatrix(IndexGrid, IndexColone))
            If RetourFonc = False Then
                Terminer = False
            Else
                If CBool(RetourFonc) = True Then
                    MicrosoftFlexGrid.TextMatrix(IndexGrid, IndexColone) = MinisterCharger.Designation
                End If
            End If
            ' The loop stops after the last row, Rows - 1.
            Select Case IndexGrid
                Case MicrosoftFlexGrid.Rows - 1
                    Terminer = True
                Case Else
                    Terminer = False
            End Select
        Loop
    End Sub
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Ministers(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 2
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "Minister:"
        ' The columns split 1:4, so Width 2000 gives 5840 and 23360.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6
    End Sub
    ''' <summary>
    ''' Refills two parallel combo boxes, keys in the first and names in the second, so the same
    ''' index in each refers to the same row.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Ministers_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)
        Dim Terminer As Boolean
        Dim Index As Integer
        If ListeZoneTexteID_Champs.Items.Count <> 0 Then
            Index = 0
            Index = ListeZoneTexteID_Champs.Items.Count - 1
            Do Until Terminer = True
                ' Both lists are emptied from the last index down using the first list's count, so
                ' the second list must hold at least as many items.
                ListeZoneTexteID_Champs.Items.RemoveAt(Index)
                ListeZoneTexteChamps.Items.RemoveAt(Index)
                Index = Index - 1
                Select Case Index
                    Case Is < 0
                        Terminer = True
                    Case Else
                        Terminer = False
                End Select
            Loop
        End If
        Ouvrir_Tableau_Ministers_Filtrer(RequetteFilter)
        If RecordsetMinistersFiltrer.EOF = False Then
            While RecordsetMinistersFiltrer.EOF = False
                ListeZoneTexteID_Champs.Items.Add(RecordsetMinistersFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetMinistersFiltrer.Fields("Minister").Value)
                RecordsetMinistersFiltrer.MoveNext()
            End While
        End If
        RecordsetMinistersFiltrer.Close()
    End Sub
    Public Sub Initialisation_Un_Minister_Selectionner(ByVal FenetreSelectionner As Object)
        With FenetreSelectionner
            .EtiquetteID_Nomination.Text = ""
            .EtiquetteMinister.Text = ""
        End With
    End Sub
    ''' <summary>
    ''' Autocompletes a typed name: finds the shortest name starting with Texte, shows its key and
    ''' name in the labels, and selects the untyped tail of the text box.
    ''' </summary>
    Public Sub Proposer_Un_Minister_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        With Fenetre
            Select Case Rechercher_Le_Minister_Court(Texte)
                Case False
                    ' "00000" marks no match in the key label.
                    .EtiquetteID_Nomination.Text = "00000"
                Case True
                    Charger_Un_Minister(NominationMinisterCourt)
                    .EtiquetteID_Nomination.Text = MinisterCharger.Identification
                    .EtiquetteMinister.Text = MinisterCharger.Designation
                    ' Typing "Fin" in a box holding "Finance" selects from position 3 for 4
                    ' characters, so further typing replaces the suggested tail.
                    .ZoneTexteNomination.SelectionStart = Len(Texte)
                    .ZoneTexteNomination.SelectionLength = Len(.ZoneTexteNomination.Text) - Len(Texte)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Relies on the paired indexes from Filtere_TABLEAU_Ministers_Sur_Liste_Zone_Texte: choosing a
    ''' name selects the key at the same index.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Ministers(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, ByVal EtiquetteChamp As System.Windows.Forms.Label)
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    ''' <summary>
    ''' The new key is the row count plus one, in five digits. Le_Minister is a structure passed
    ''' ByVal, so the generated Identification does not reach the caller.
    ''' </summary>
    Public Function Ajouter_Un_Minister(ByVal Le_Minister As Operations_Sur_Tableau_Ministers.Minister) As Boolean
        Dim Label As Long
        Ouvrir_Tableau_Ministers()
        With RecordsetMinisters
            Select Case .EOF
                Case False
                    .MoveLast()
                    ' With 41 existing rows the new key becomes "00042"; an empty table starts at
                    ' "00001".
                    Label = .RecordCount + 1
                Case True
                    Label = 1
            End Select
            Le_Minister.Identification = Format(Label, "00000")
            .AddNew()
            .Fields("Identification").Value = Le_Minister.Identification
            .Fields("Minister").Value = Le_Minister.Designation
            .Update()
            .Close()
        End With
        Return True
    End Function
    ''' <summary>
    ''' Rewrites the row whose key matches Le_Minister.Identification; returns False and changes
    ''' nothing when no row matches.
    ''' </summary>
    Public Function Modifier_Un_Minister(ByVal Le_Minister As Operations_Sur_Tableau_Ministers.Minister) As Boolean
        Ouvrir_Minister(Le_Minister.Identification)
        If RecordsetUnMinister.EOF Then
            Modifier_Un_Minister = False
        Else
            With RecordsetUnMinister
                .Fields("Identification").Value = Le_Minister.Identification
                .Fields("Minister").Value = Le_Minister.Designation
                .Update()
            End With
            Modifier_Un_Minister = True
        End If
        RecordsetUnMinister.Close()
    End Function
    Public Function Charger_Un_Minister(ByVal Identification As String) As Boolean
        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF Then
            Charger_Un_Minister = False
        Else
            MinisterCharger.Identification = RecordsetUnMinister.Fields("Identification").Value
            MinisterCharger.Designation = RecordsetUnMinister.Fields("Minister").Value
            Charger_Un_Minister = True
        End If
        RecordsetUnMinister.Close()
    End Function
    ''' <summary>
    ''' The form is late-bound as Object, so EtiquetteIdentification and ZoneTexteMinister are
    ''' resolved at run time, and a form lacking them raises an error when the call runs.
    ''' </summary>
    Public Function Charger_Un_Minister_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF Then
            With FenetreAjouterModifier
                .EtiquetteIdentification.text = "00000"
                .ZoneTexteMinister.text = ""
            End With
            RecordsetUnMinister.Close()
            Charger_Un_Minister_A_Modifier = False
        Else
            With FenetreAjouterModifier
                .EtiquetteIdentification.text = RecordsetUnMinister.Fields("Identification").value
                .ZoneTexteMinister.text = RecordsetUnMinister.Fields("Minister").value
            End With
            RecordsetUnMinister.Close()
            Charger_Un_Minister_A_Modifier = True
        End If
    End Function
    ''' <summary>
    ''' Same as Charger_Un_Minister_A_Modifier except that the key goes to EtiquetteID_Nomination,
    ''' for forms using that label name.
    ''' </summary>
    Public Function Charger_Un_Minister_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF Then
            With FenetreAjouterModifier
                .EtiquetteID_Nomination.text = "00000"
                .ZoneTexteMinister.text = ""
            End With
            RecordsetUnMinister.Close()
            Charger_Un_Minister_A_Modifier_Mixte = False

        Else
            With FenetreAjouterModifier
                .EtiquetteID_Nomination.text = RecordsetUnMinister.Fields("Identification").value
                .ZoneTexteMinister.text = RecordsetUnMinister.Fields("Minister").value
            End With
            RecordsetUnMinister.Close()
            Charger_Un_Minister_A_Modifier_Mixte = True
        End If
    End Function
    ''' <summary>
    ''' On a miss both labels show "." instead of being cleared.
    ''' </summary>
    Public Function Selection_Un_Minister(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF Then
            With FenetreSelectionner
                .EtiquetteID_Nomination.text = "."
                .EtiquetteMinister.text = "."
            End With
            Selection_Un_Minister = False
        Else
            With FenetreSelectionner
                .EtiquetteIdentification.text = RecordsetUnMinister.Fields("Identification").value
                .EtiquetteMinister.text = RecordsetUnMinister.Fields("Minister").value
            End With
            Selection_Un_Minister = True
        End If
        RecordsetUnMinister.Close()
    End Function
    ''' <summary>
    ''' Variant for forms whose key label is EtiquetteID_Minister; a miss shows "." for the key and
    ''' blanks the name.
    ''' </summary>
    Public Function Selection_Un_Minister_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Ouvrir_Minister(Identification)
        If RecordsetUnMinister.EOF Then
            With FenetreSelectionner
                .EtiquetteID_Minister.text = "."
                .EtiquetteMinister.text = ""
            End With
            RecordsetUnMinister.Close()
            Selection_Un_Minister_Mixte = False
        Else
            With FenetreSelectionner
                .EtiquetteID_Minister.text = RecordsetUnMinister.Fields("Identification").value
                .EtiquetteMinister.text = RecordsetUnMinister.Fields("Minister").value
            End With
            RecordsetUnMinister.Close()
            Selection_Un_Minister_Mixte = True
        End If
    End Function
    ''' <summary>
    ''' Returns True when some name starts with the text, and stores in NominationMinisterCourt the
    ''' key of the shortest such name.
    ''' </summary>
    Public Function Rechercher_Le_Minister_Court(ByVal TexteaChercher As String) As Boolean
        Dim RequetteSQl As String
        Dim LongeurPlusCourt As Integer
        Dim LongeurNomination As Integer
        Dim NominationCourt As String
        ' The trailing % makes this a prefix search on Minister, and every quote is doubled so
        ' an apostrophe in the typed text stays inside the literal.
        RequetteSQl = "Select * From Ministers Where Minister Like '" & Replace(TexteaChercher, "'", "''", 1, -1) & "%'"
        Ouvrir_Tableau_Ministers_Filtrer(RequetteSQl)
        If RecordsetMinistersFiltrer.EOF Then
            Rechercher_Le_Minister_Court = False
        Else
            NominationCourt = ""
            With RecordsetMinistersFiltrer
                While .EOF = False
                    LongeurNomination = Len(.Fields("Minister").Value)
                    ' LongeurPlusCourt starts at 0, so the first row sets the initial minimum.
                    If Not LongeurPlusCourt > 0 Then
                        'Initialisation 
                        LongeurPlusCourt = LongeurNomination
                        NominationCourt = RecordsetMinistersFiltrer.Fields("Identification").Value
                    End If
                    ' Only a strictly shorter name replaces the current pick, so ties keep the
                    ' earlier row: for "Fin", "Finance" (7) then "Fine" (4) picks "Fine".
                    Select Case LongeurNomination
                        Case LongeurPlusCourt
                        Case Is < LongeurPlusCourt
                            NominationCourt = RecordsetMinistersFiltrer.Fields("Identification").Value
                            LongeurPlusCourt = Len(.Fields("Minister").Value)
                        Case Is > LongeurPlusCourt
                    End Select
                    .MoveNext()
                End While
                NominationMinisterCourt = NominationCourt
                Rechercher_Le_Minister_Court = True
            End With
        End If
        RecordsetMinistersFiltrer.Close()
    End Function
End Module
