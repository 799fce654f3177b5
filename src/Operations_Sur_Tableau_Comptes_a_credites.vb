' Reads and writes the Comptes_a_credites table through ADO recordsets, and shows its four columns
' (Identification, Codification, Compte, Type) in MSFlexGrid grids, combo boxes, and the labels
' and text boxes of late-bound forms. Three module-level recordsets are shared: the whole table
' for adding, a filtered one for lists and prefix searches, and a single-record one for lookups,
' edits and loads. Each Ouvrir_ routine replaces its recordset, and the routine that called it
' closes the recordset after reading. Charger_Un_Compte_a_credite and
' Rechercher_Le_Compte_a_credite_Court leave their results in CompteacrediteCharger and
' CodificationCompteacrediteCourt, so callers read those module fields right after the call. The
' Redimonsionner_ routines set the grid columns, rows and headers that the Afficher_ routines then
' write into.
Imports Gestion_Budget_Etablissements_Publics.Gestion_Bases_de_Donnees

Module Operations_Sur_Tableau_Comptes_a_credites
    'Declaration des Types
    Structure Compteacredite
        ''' <summary>
        ''' Each field matches a column of the same name in Comptes_a_credites, and every routine
        ''' here reads or writes them as text.
        ''' </summary>
        Dim Identification As String
        Dim Codification As String
        Dim Compte As String
        Dim Type As String
    End Structure
    ''' <summary>
    ''' Filled only by Charger_Un_Compte_a_credite on a successful lookup, so a failed lookup leaves
    ''' the previous record's values in place.
    ''' </summary>
    Public CompteacrediteCharger As Compteacredite
    ''' <summary>
    ''' Set by Rechercher_Le_Compte_a_credite_Court to the Identification, not the Codification, of
    ''' the shortest match, because Proposer_Un_Compte_a_credite_Plus_Court passes it to
    ''' Charger_Un_Compte_a_credite, which looks records up by Identification.
    ''' </summary>
    Public CodificationCompteacrediteCourt As String
    '
    Public RecordsetComptesacredites As ADODB.Recordset
    ''' <summary>
    ''' The filtered and single-record sets are rebuilt on every Ouvrir_ call, so a routine must
    ''' finish reading one before another routine reopens it.
    ''' </summary>
    Public RecordsetComptesacreditesFiltrer As ADODB.Recordset
    Public RecordsetUnCompteacredite As ADODB.Recordset
    '
    Public Sub Ouvrir_Tableau_Comptes_a_credites()
        ' Opens the whole table with a client-side cursor and optimistic locking so
        ' Ajouter_Un_Compte_a_credite can count rows, append a record and call Update on the same
        ' recordset.
        Dim RequetteSelectionComptesacredites As String = "Select * From Comptes_a_credites"
        '
        RecordsetComptesacredites = New ADODB.Recordset
        With RecordsetComptesacredites
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSelectionComptesacredites)
        End With
    End Sub
    '
    Public Sub Ouvrir_Tableau_Comptes_a_credites_Filtrer(ByVal RequetteFilter As String)
        ' The caller supplies the full SQL text, which runs unchanged. Both the grid display and
        ' the prefix search reuse this one shared recordset.
        RecordsetComptesacreditesFiltrer = New ADODB.Recordset
        With RecordsetComptesacreditesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub
    '
    Public Sub Ouvrir_Compte_a_credite(ByVal Identification As String)
        ' Like is given no wildcard, so it matches the identifier exactly. Doubling quotes keeps
        ' an apostrophe inside the literal, so O'B becomes 'O''B'.
        Dim RequetteSelectionUnCompteacredite As String = "Select * From Comptes_a_credites WHERE Identification Like " & "'" & Replace(Identification, "'", "''") & "'"
        RecordsetUnCompteacredite = New ADODB.Recordset
        With RecordsetUnCompteacredite
            .ActiveConnection = Gestion_Bases_de_Donnees.ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSelectionUnCompteacredite)
        End With
    End Sub
    '
    Public Sub Afficher_Tableau_Comptes_a_credites_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Row 0 holds the headers written by Redimonsionner_Grid_Pour_Tableau_Comptes_a_credites,
        ' so data starts at row 1. An empty result cuts the grid back to that header row alone.
        Dim I As Integer = 1
        '
        Ouvrir_Tableau_Comptes_a_credites_Filtrer(RequetteFilter)
        If RecordsetComptesacreditesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            While Not RecordsetComptesacreditesFiltrer.EOF
                ' The first record goes into row 1 below the header, and the grid grows by one row for each record
                ' read.
                MicrosoftFlexGrid.Rows = I + 1
                MicrosoftFlexGrid.TextMatrix(I, 0) = RecordsetComptesacreditesFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(I, 1) = RecordsetComptesacreditesFiltrer.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(I, 2) = RecordsetComptesacreditesFiltrer.Fields("Compte").Value
                MicrosoftFlexGrid.TextMatrix(I, 3) = RecordsetComptesacreditesFiltrer.Fields("Type").Value
                RecordsetComptesacreditesFiltrer.MoveNext()
                I = I + 1
            End While
        End If
        RecordsetComptesacreditesFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Fills the value column of the two-column property grid laid out by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Comptes_a_credites. Rows 0 to 3 take the four fields,
    ''' and a missing record blanks all four. If several rows matched, the last one read would
    ''' remain.
    ''' </summary>
    Public Sub Afficher_Detail_Compte_a_credite_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim I As Integer
        '
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
        Else
            While Not RecordsetUnCompteacredite.EOF
                MicrosoftFlexGrid.Rows = 4
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnCompteacredite.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnCompteacredite.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnCompteacredite.Fields("Compte").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnCompteacredite.Fields("Type").Value
                RecordsetUnCompteacredite.MoveNext()
                I = I + 1
            End While
        End If
        RecordsetUnCompteacredite.Close()
    End Sub

    Public Sub Redimonsionner_Grid_Pour_Tableau_Comptes_a_credites(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Four equal columns: each width is a quarter of the control Width times 14.3, so a Width
        ' of 400 gives 1430 per column.
        MicrosoftFlexGrid.Cols = 4
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Compte:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Type:"

        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * (25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * (25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * (25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * (25 / 100) * 14.3
    End Sub

    Public Sub Replace_Identificateur_Compte_a_credite_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        ' Assigning 1 to a Boolean gives True, so the Case RingOnUsingCI branch below is the one
        ' taken when the lookup succeeds.
        Dim RingOnUsingCI As Boolean = 1
        Dim StopLoop As Boolean
        Dim Index As Integer

        ' Index is incremented before use, so the loop visits rows 1 to Rows-1 and skips the
        ' header row. With Rows = 4 it reads rows 1, 2 and 3, and it stops through the Index <
        ' Rows - 1 test.
        While StopLoop = 0 AndAlso Index < MicrosoftFlexGrid.Rows - 1
            Index = Index + 1
            ' Each cell is treated as an Identification, and every cell costs one database query.
            ' A found record replaces the cell text with its Codification, and a cell with no
            ' match keeps its text.
            Select Case Charger_Un_Compte_a_credite(MicrosoftFlexGrid.TextMatrix(Index, IndexColone))
                Case False
                    StopLoop = False
                Case RingOnUsingCI
                    MicrosoftFlexGrid.TextMatrix(Index, IndexColone) = CompteacrediteCharger.Codification
            End Select
            ' Index stays below Rows inside the loop, so this check leaves StopLoop False.
            Select Case Index
                Case MicrosoftFlexGrid.Rows
                    StopLoop = True
                Case Else
                    StopLoop = False
            End Select
        End While
    End Sub
    '
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Comptes_a_credites(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Property-sheet layout with four rows of labels in column 0 and values in column 1, which
        ' Afficher_Detail_Compte_a_credite_Sur_Grid writes into.
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 4
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Compte:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Type:"

        ' Splits the width 20/80 and scales both parts by 14.6, so a Width of 400 gives columns of
        ' 1168 and 4672.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6
    End Sub
    '
    Public Sub Filtere_TABLEAU_Comptes_a_credites_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)
        ' Keeps two combo boxes in parallel: item i of the identifier list and item i of the
        ' Codification list come from the same record.
        ' Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites depends on that pairing.
        Dim I, J As Integer
        Dim StopLoop As Boolean
        '
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
            'Do Nothing
        Else
            'Retirer Tous Les Elements Char Compte Le User a Saisi Un Car Le Liste_Zone_Texte N'est Pas Vide.
            J = 0
            ' Removes items from the last index down to 0 in both lists at once, so the remaining
            ' indexes never shift while removing. Both lists are expected to hold the same number
            ' of items.
            J = ListeZoneTexteID_Champs.Items.Count - 1
            While StopLoop = False
                ListeZoneTexteID_Champs.Items.RemoveAt(J)
                ListeZoneTexteChamps.Items.RemoveAt(J)
                J = J - 1
                Select Case J
                    Case Is < 0
                        StopLoop = True
                    Case Else
                        StopLoop = False
                End Select
            End While
        End If
        'Remplir Le ListeZoneTexte
        Ouvrir_Tableau_Comptes_a_credites_Filtrer(RequetteFilter)
        ' Refills both lists in recordset order, one Identification and one Codification for each
        ' row, which restores the index pairing.
        If RecordsetComptesacreditesFiltrer.EOF Then
            'Do Nothing
        Else
            While Not RecordsetComptesacreditesFiltrer.EOF
                ListeZoneTexteID_Champs.Items.Add(RecordsetComptesacreditesFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetComptesacreditesFiltrer.Fields("Codification").Value)

                RecordsetComptesacreditesFiltrer.MoveNext()
                I = I + 1
            End While
        End If
        RecordsetComptesacreditesFiltrer.Close()
    End Sub
    '
    Public Sub Initialisation_Un_Compte_a_credite_Selectionner(ByVal FenetreSelectionner)
        ' The parameter has no type, so the form is late-bound and must expose these four labels
        ' by name.
        With FenetreSelectionner
            .EtiquetteID_Codification.Text = ""
            .EtiquetteCodification.Text = ""
            .EtiquetteCompte.Text = ""
            .EtiquetteType.Text = ""
        End With
    End Sub
    '
    Public Sub Proposer_Un_Compte_a_credite_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        ' When no Codification starts with Texte, only the identifier label changes, to "00000",
        ' and the other fields keep their previous contents. The Boolean result compares equal to
        ' 0 when it is False.
        With Fenetre
            'Chercher Le Plus Court Compteacredite Qui Commence Par Le Texte.
            If Rechercher_Le_Compte_a_credite_Court(Texte) = 0 Then
                'Anomalie: Le Compteacredite N'as Pas etais Trouver.
                .EtiquetteID_Codification.Text = "00000"
            Else
                ' CodificationCompteacrediteCourt holds an Identification, which is the key this
                ' lookup uses, so CompteacrediteCharger receives the shortest matching record.
                Charger_Un_Compte_a_credite(CodificationCompteacrediteCourt)
                '
                .EtiquetteID_Codification.Text = CompteacrediteCharger.Identification
                .ZoneTexteCodification.Text = CompteacrediteCharger.Codification
                .EtiquetteCompte.Text = CompteacrediteCharger.Compte
                .EtiquetteType.Text = CompteacrediteCharger.Type
                'Marquer la difference du Compteacredite propose:
                .ZoneTexteCodification.SelectionStart = Len(Texte)
                ' Selects the characters the proposal adds after the typed text, so typing
                ' replaces them. With Texte "60" and proposal "601", the selection starts at 2 and
                ' is 1 long.
                .ZoneTexteCodification.SelectionLength = Len(.ZoneTexteCodification.Text) - Len(Texte)
            End If
        End With
    End Sub
    '
    Public Sub Synchroniser_Listes_Zone_de_Texte_Comptes_a_credites(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, ByVal EtiquetteChamp As System.Windows.Forms.Label)
        'Synchroniser La ZoneTexteIdentificateur Avec Champ.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        ' Moves the identifier list to the index chosen in the field list, relying on the pairing
        ' built by Filtere_TABLEAU_Comptes_a_credites_Sur_Liste_Zone_Texte. Both labels then show
        ' the selected items.
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    '
    Public Function Ajouter_Un_Compte_a_credite(ByVal Le_Compteacredite As Compteacredite) As Boolean
        ' The new identifier is the row count plus one, so an empty table starts at 1.
        Dim IDentification As Long
        '
        Ouvrir_Tableau_Comptes_a_credites()
        'Determiner IDentification
        Select Case RecordsetComptesacredites.EOF
            Case False 'RecordsetComptesacredites N'est Pas Vide.
                RecordsetComptesacredites.MoveLast()
                ' With a client-side cursor, RecordCount gives the number of rows loaded, so a
                ' table of 12 rows gives 13.
                IDentification = RecordsetComptesacredites.RecordCount + 1
            Case True 'RecordsetComptesacredites EST Vide.
                'Ajouter le 1er Enregistrement.
                IDentification = 1
        End Select
        ' Pads to five digits, so 13 becomes "00013". The structure is passed ByVal, so only this
        ' copy receives the identifier and the caller's variable keeps its own value.
        Le_Compteacredite.Identification = Format(IDentification, "00000")
        'AJOUTER Un Nouvel enregistrement Coter Client.
        With RecordsetComptesacredites
            ' AddNew, then Update, writes the row through the full-table recordset opened above,
            ' and Close releases it. The function returns True whenever these calls complete.
            .AddNew()
            .Fields("Identification").Value = Le_Compteacredite.Identification
            .Fields("Codification").Value = Le_Compteacredite.Codification
            .Fields("Compte").Value = Le_Compteacredite.Compte
            .Fields("Type").Value = Le_Compteacredite.Type
            .Update()
            .Close()
        End With
        Ajouter_Un_Compte_a_credite = True
    End Function
    '
    Public Function Modifier_Un_Compte_a_credite(ByVal Le_Compteacredite As Compteacredite) As Boolean
        'Initialisation Pour Garantir L'integiter...
        Ouvrir_Compte_a_credite(Le_Compteacredite.Identification)
        ' Returns False when no row has this Identification. Otherwise all four columns are
        ' overwritten from the structure and saved with Update.
        If RecordsetUnCompteacredite.EOF Then
            Modifier_Un_Compte_a_credite = False
        Else
            'Modifier les Champs.
            With RecordsetUnCompteacredite
                .Fields("Identification").Value = Le_Compteacredite.Identification
                .Fields("Codification").Value = Le_Compteacredite.Codification
                .Fields("Compte").Value = Le_Compteacredite.Compte
                .Fields("Type").Value = Le_Compteacredite.Type
                .Update()
            End With
            Modifier_Un_Compte_a_credite = True
        End If
        RecordsetUnCompteacredite.Close()
    End Function
    '
    Public Function Charger_Un_Compte_a_credite(ByVal Identification As String) As Boolean
        ' Returns True and fills CompteacrediteCharger on a match. On no match it returns False
        ' and leaves the shared structure unchanged.
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            'Anomalie: Le Compteacredite N'as Pas etais Trouver.
            Charger_Un_Compte_a_credite = False
        Else
            'Charger Un_Compteacredite.
            CompteacrediteCharger.Identification = RecordsetUnCompteacredite.Fields("Identification").Value
            CompteacrediteCharger.Codification = RecordsetUnCompteacredite.Fields("Codification").Value
            CompteacrediteCharger.Compte = RecordsetUnCompteacredite.Fields("Compte").Value
            CompteacrediteCharger.Type = RecordsetUnCompteacredite.Fields("Type").Value
            Charger_Un_Compte_a_credite = True
        End If
        RecordsetUnCompteacredite.Close()
    End Function
    '
    Public Function Charger_Un_Compte_a_credite_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        ' Loads the record into a late-bound edit form whose identifier label is
        ' EtiquetteIdentification. On no match it shows "00000" and empties the edit fields. The
        ' recordset is closed in each branch separately.
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            'Anomalie: Le Compteacredite N'as Pas etais Trouver.
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteCompte.Text = ""
            FenetreAjouterModifier.ListeZoneTexteType.Text = ""
            RecordsetUnCompteacredite.Close()
            Charger_Un_Compte_a_credite_A_Modifier = False
        Else
            'Charger Un_Compteacredite.
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnCompteacredite.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnCompteacredite.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteCompte.Text = RecordsetUnCompteacredite.Fields("Compte").Value
            FenetreAjouterModifier.ListeZoneTexteType.Text = RecordsetUnCompteacredite.Fields("Type").Value
            With RecordsetUnCompteacredite
                .Close()
            End With
            Charger_Un_Compte_a_credite_A_Modifier = True
        End If
    End Function
    '
    Public Function Charger_Un_Compte_a_credite_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        ' Same as Charger_Un_Compte_a_credite_A_Modifier, except that the identifier goes to
        ' EtiquetteID_Codification, for forms that name that label differently.
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            'Anomalie: Le Compteacredite N'as Pas etais Trouver.
            FenetreAjouterModifier.EtiquetteID_Codification.Text = "00000"
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteCompte.Text = ""
            FenetreAjouterModifier.ListeZoneTexteType.Text = ""
            RecordsetUnCompteacredite.Close()
            Charger_Un_Compte_a_credite_A_Modifier_Mixte = False
        Else
            'Charger Un_Compteacredite.
            FenetreAjouterModifier.EtiquetteID_Codification.Text = RecordsetUnCompteacredite.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnCompteacredite.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteCompte.Text = RecordsetUnCompteacredite.Fields("Compte").Value
            FenetreAjouterModifier.ListeZoneTexteType.Text = RecordsetUnCompteacredite.Fields("Type").Value
            With RecordsetUnCompteacredite
                .Close()
            End With
            Charger_Un_Compte_a_credite_A_Modifier_Mixte = True
        End If
    End Function
    '
    Public Function Selection_Un_Compte_a_credite(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        ' A missing record shows "." in the four labels. A found record writes its identifier to
        ' EtiquetteIdentification, while the missing-record branch uses EtiquetteID_Codification,
        ' so the form needs both labels.
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            'Anomalie: Le Compteacredite N'as Pas etais Trouver.
            FenetreSelectionner.EtiquetteID_Codification.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteCompte.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            Selection_Un_Compte_a_credite = False
        Else
            'Trouver le Compteacredite
            FenetreSelectionner.EtiquetteIdentification.Text = RecordsetUnCompteacredite.Fields("Identification").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnCompteacredite.Fields("Codification").Value
            FenetreSelectionner.EtiquetteCompte.Text = RecordsetUnCompteacredite.Fields("Compte").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnCompteacredite.Fields("Type").Value
            Selection_Un_Compte_a_credite = True
        End If
        RecordsetUnCompteacredite.Close()
    End Function
    '
    Public Function Selection_Un_Compte_a_credite_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        ' Like Selection_Un_Compte_a_credite, but both branches write the identifier to
        ' EtiquetteID_Codification.
        Ouvrir_Compte_a_credite(Identification)
        If RecordsetUnCompteacredite.EOF Then
            'Anomalie: Le Compteacredite N'as Pas etais Trouver.
            FenetreSelectionner.EtiquetteID_Codification.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteCompte.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            Selection_Un_Compte_a_credite_Mixte = False
        Else
            'Trouver le Compteacredite
            FenetreSelectionner.EtiquetteID_Codification.Text = RecordsetUnCompteacredite.Fields("Identification").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnCompteacredite.Fields("Codification").Value
            FenetreSelectionner.EtiquetteCompte.Text = RecordsetUnCompteacredite.Fields("Compte").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnCompteacredite.Fields("Type").Value
            Selection_Un_Compte_a_credite_Mixte = True
        End If
        RecordsetUnCompteacredite.Close()
    End Function
    '
    Public Function Rechercher_Le_Compte_a_credite_Court(ByVal TexteaChercher As String) As Boolean
        ' Finds the record with the shortest Codification that starts with the given text. Equal
        ' lengths keep the first one read. For "60" with 6011 (00003), 601 (00007) and 6012
        ' (00009), it picks 00007.
        Dim RequetteSelectionComptesacredites As String
        Dim TailleCodificationTemporaire, TailleCodification As Integer
        Dim CodificationCompteacrediteCourtTemporaire As String
        'Ouvrir Le AdoDc
        RequetteSelectionComptesacredites = "Select * From Comptes_a_credites Where Codification Like " & "'" & Replace(TexteaChercher, "'", "''") & "%'"
        ' Quotes are doubled, and % is appended so Like does a prefix match.
        Ouvrir_Tableau_Comptes_a_credites_Filtrer(RequetteSelectionComptesacredites)
        If RecordsetComptesacreditesFiltrer.EOF Then
            Rechercher_Le_Compte_a_credite_Court = False
        Else
            'Etablir La Longeur Du Plus Court.
            CodificationCompteacrediteCourtTemporaire = ""
            While Not RecordsetComptesacreditesFiltrer.EOF
                TailleCodification = Len(RecordsetComptesacreditesFiltrer.Fields("Codification").Value)
                ' While no length has been recorded yet (still 0), the current record becomes the
                ' candidate, which seeds the comparison with the first row.
                Select Case TailleCodificationTemporaire
                    Case Is > 0
                        'Ne rien faire
                    Case Else
                        'Etablir La Longeur Du Premier.
                        TailleCodificationTemporaire = TailleCodification
                        CodificationCompteacrediteCourtTemporaire = RecordsetComptesacreditesFiltrer.Fields("Identification").Value
                End Select
                ' Only a strictly shorter Codification replaces the candidate, so ties keep the
                ' record read first.
                Select Case TailleCodification
                    Case Is = TailleCodificationTemporaire
                        'Ne rien faire
                    Case Is < TailleCodificationTemporaire
                        CodificationCompteacrediteCourtTemporaire = RecordsetComptesacreditesFiltrer.Fields("Identification").Value
                        TailleCodificationTemporaire = Len(RecordsetComptesacreditesFiltrer.Fields("Codification").Value)
                    Case Is > TailleCodificationTemporaire
                        'Ne Rein Faire
                End Select
                RecordsetComptesacreditesFiltrer.MoveNext()
            End While
            ' Publishes the winning Identification for Proposer_Un_Compte_a_credite_Plus_Court to
            ' load.
            CodificationCompteacrediteCourt = CodificationCompteacrediteCourtTemporaire
            '
            Rechercher_Le_Compte_a_credite_Court = True
        End If
        RecordsetComptesacreditesFiltrer.Close()
    End Function
    '
End Module
