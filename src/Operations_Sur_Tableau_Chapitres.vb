''' <summary>
''' Reads and writes rows of the Chapitres table through ADO recordsets and shows them in flex
''' grids, combo boxes and the labels and text boxes of forms. Three Ouvrir_ routines open the whole
''' table, a caller-supplied query, or the rows matching one Identification. Each one replaces a
''' module-level recordset that the display, load and save routines then walk and close. Loaded
''' values are passed on through the shared ChapitreCharger and ChapitreChapitreCourt. Forms are
''' late-bound Object parameters, so each one must expose the exact control names used by the
''' routine it is passed to.
''' </summary>
Module Operations_Sur_Tableau_Chapitres
    ''' <summary>
    ''' Holds the row read by the last successful Charger_Un_Chapitre call. A lookup that finds
    ''' nothing leaves the earlier values here, so read it only after a True return.
    ''' </summary>
    Public ChapitreCharger As Chapitre
    '***Type pour charger un enregistrement**
    Structure Chapitre
        Dim Identification As String
        Dim ID_Section As String
        Dim ID_Minister As String
        Dim Codification As String
        Dim Chapitre As String
    End Structure
    ''' <summary>
    ''' Identification picked by Rechercher_Le_Chapitre_Court and read right after it by
    ''' Proposer_Un_Chapitre_Plus_Court.
    ''' </summary>
    Public ChapitreChapitreCourt As String
    ''' <summary>
    ''' Each of these three recordsets is replaced by a new instance every time its Ouvrir_ routine
    ''' runs. A routine that opens one while another still walks the same variable would replace
    ''' that other routine's rows.
    ''' </summary>
    Public RecordsetChapitres As ADODB.Recordset
    Public RecordsetChapitresFiltrer As ADODB.Recordset
    Public RecordsetUnChapitre As ADODB.Recordset
    ''' <summary>
    ''' Opens every row with an optimistic lock so that Ajouter_Un_Chapitre can append through
    ''' AddNew and Update. The caller must close RecordsetChapitres afterwards.
    ''' </summary>
    Sub Ouvrir_Tableau_Chapitres()
        Dim RequeteSQL As String
        RequeteSQL = "Select * From Chapitres"
        RecordsetChapitres = New ADODB.Recordset
        With RecordsetChapitres
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequeteSQL)
        End With
    End Sub
    '***Ouvrir le tableau Chapitres filtrés par une requette*
    Sub Ouvrir_Tableau_Chapitres_Filtrer(ByVal RequetteFilter As String)
        ' Runs the given SQL text exactly as received, so the caller must build a valid statement
        ' and double any quotes itself. Rechercher_Le_Chapitre_Court shows how.
        RecordsetChapitresFiltrer = New ADODB.Recordset
        With RecordsetChapitresFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub
    '****Ouvrir un Chapitre************************************
    Sub Ouvrir_Chapitre(ByVal Identification As String)
        Dim RequeteSQL As String
        ' Quotes are doubled so that a value such as O'Neil stays inside the literal. Because the
        ' match uses Like with no wildcard added, it is exact unless the value itself contains %
        ' or _, which then match several rows.
        RequeteSQL = "Select * From Chapitres WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnChapitre = New ADODB.Recordset
        With RecordsetUnChapitre
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequeteSQL)
        End With
    End Sub
    '****Afficher un tableau Chapitres avec filtre sur une grid flex et redimosionner le nombre de lignes*******************
    Sub Afficher_Tableau_Chapitres_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer
        ' The grid must already have five columns, which
        ' Redimonsionner_Grid_Pour_Tableau_Chapitres sets, because every record fills columns 0 to
        ' 4 of its row.
        Ouvrir_Tableau_Chapitres_Filtrer(RequetteFilter)
        If RecordsetChapitresFiltrer.EOF Then
            ' With no match only the header row stays, so rows from an earlier display are
            ' dropped.
            MicrosoftFlexGrid.Rows = 1
        Else
            i = 1
            While Not RecordsetChapitresFiltrer.EOF
                ' The grid grows by one row per record starting at row 1, below the header row, so
                ' it ends with one row per record plus the header. An empty result leaves a single row.
                MicrosoftFlexGrid.Rows = i + 1
                MicrosoftFlexGrid.TextMatrix(i, 0) = RecordsetChapitresFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(i, 1) = RecordsetChapitresFiltrer.Fields("ID_Section").Value
                MicrosoftFlexGrid.TextMatrix(i, 2) = RecordsetChapitresFiltrer.Fields("ID_Minister").Value
                MicrosoftFlexGrid.TextMatrix(i, 3) = RecordsetChapitresFiltrer.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(i, 4) = RecordsetChapitresFiltrer.Fields("Chapitre").Value
                RecordsetChapitresFiltrer.MoveNext()
                i += 1
            End While
        End If
        ' Closing here releases the filtered rows, so other routines that reuse
        ' RecordsetChapitresFiltrer start from a fresh open.
        RecordsetChapitresFiltrer.Close()
    End Sub
    '****Afficher le détail d'un Chapitre sur une grid flex et redimosionner le nombre de lignes*******************
    Sub Afficher_Detail_Chapitre_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer
        ' Fills column 1 of the five-row property layout made by
        ' Redimonsionner_Grid_Proprieter_Tableau_Chapitres, one field per row.
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            ' On a miss the grid's row count is not changed, so these writes rely on the grid
            ' already having five rows.
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
        Else
            ' Every match writes to the same five cells. If Identification matches several rows,
            ' the last one read is what stays visible.
            While Not RecordsetUnChapitre.EOF
                MicrosoftFlexGrid.Rows = 5
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnChapitre.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnChapitre.Fields("ID_Section").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnChapitre.Fields("ID_Minister").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnChapitre.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnChapitre.Fields("Chapitre").Value
                RecordsetUnChapitre.MoveNext()
                i += 1
            End While
        End If
        RecordsetUnChapitre.Close()

    End Sub
    '***Redimensionner pour un tableau Chapitres***
    Sub Redimonsionner_Grid_Pour_Tableau_Chapitres(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Sets up a list layout: row 0 holds the headers and each later row is one record, as
        ' filled by Afficher_Tableau_Chapitres_Filtrer.
        MicrosoftFlexGrid.Cols = 5
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Chapitre:"
        ' Each of the five columns gets the same width, computed as Width times 0.2 times 14.3.
        ' For a Width of 500 that is 500 × 20 / 100 × 14.3 = 1430.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
    End Sub
    '**Fonction de remplacement des identifications sur un grid***
    Sub Replace_Identificateur_Chapitre_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        ' Swaps each cell of the given column, from row 1 to the last row, for the ID_Section of
        ' the chapter whose Identification matches the cell text. Cells with no matching chapter
        ' keep their text.
        Dim CellvideTrouver As Boolean
        Dim sortie As Boolean
        Dim ChapitreRechercher As Boolean
        ChapitreRechercher = True
        ' With only the header row, or none, the loop is skipped entirely.
        CellvideTrouver = MicrosoftFlexGrid.Rows <= 1
        Dim i As Integer
        While Not CellvideTrouver
            i += 1
            ' Each lookup reloads ChapitreCharger, so the value written below always belongs to
            ' the current row's match.
            ChapitreRechercher = Charger_Un_Chapitre(MicrosoftFlexGrid.TextMatrix(i, IndexColone))
            If sortie = False Then
                If ChapitreRechercher = True Then
                    MicrosoftFlexGrid.TextMatrix(i, IndexColone) = ChapitreCharger.ID_Section

                End If
            End If
            ' Stops after the last row has been handled. With Rows = 3, i takes the values 1 and
            ' 2, and the check i = Rows - 1 = 2 ends the loop.
            Select Case i
                Case MicrosoftFlexGrid.Rows - 1
                    CellvideTrouver = True
                Case Else
                    CellvideTrouver = False
            End Select
        End While
    End Sub
    '***Redimensionner pour un tableau Chapitres***
    Sub Redimonsionner_Grid_Proprieter_Tableau_Chapitres(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Sets up a two-column property sheet: labels in column 0 and values in column 1, filled
        ' by Afficher_Detail_Chapitre_Sur_Grid.
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Chapitre:"
        ' The columns split Width in the ratio 0.2 to 0.8, each scaled by 14.6. For a Width of
        ' 1000 this gives 2920 and 11680.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6
    End Sub
    '***Filter un tableau dans deux listes de zones de textes***
    Sub Filtere_TABLEAU_Chapitres_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)
        Dim B As Boolean
        Dim A As Integer
        Dim I As Integer
        If ListeZoneTexteID_Champs.Items.Count <> 0 Then
            I = 0
            I = ListeZoneTexteID_Champs.Items.Count - 1
            While Not B
                ListeZoneTexteID_Champs.Items.RemoveAt(I)
                ListeZoneTexteChamps.Items.RemoveAt(I)
                I -= 1
                Select Case I
                    Case Is < 0
                        B = True
                    Case Else
                        B = False
                End Select
            End While
        End If
        ' Each record adds its Identification to the first list and its Chapitre to the second at
        ' the same time. This keeps the indices of the two lists in step, which
        ' Synchroniser_Listes_Zone_de_Texte_Chapitres depends on.
        Ouvrir_Tableau_Chapitres_Filtrer(RequetteFilter)
        If Not RecordsetChapitresFiltrer.EOF Then
            While Not RecordsetChapitresFiltrer.EOF
                ListeZoneTexteID_Champs.Items.Add(RecordsetChapitresFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetChapitresFiltrer.Fields("Chapitre").Value)
                RecordsetChapitresFiltrer.MoveNext()
                A += 1
            End While
        End If
        RecordsetChapitresFiltrer.Close()
    End Sub
    '***Initialiser à vide un seul Chapitre selectionner sur une fenetre de selection***
    Sub Initialisation_Un_Chapitre_Selectionner(ByVal FenetreSelectionner As Object)
        ' Because the window is late-bound, a form without any of these four controls fails at run
        ' time when that line is reached.
        FenetreSelectionner.EtiquetteID_Chapitre.Text = ""
        FenetreSelectionner.EtiquetteID_Section.Text = ""
        FenetreSelectionner.EtiquetteCodificationChapitre.Text = ""
        FenetreSelectionner.EtiquetteChapitre.Text = ""
    End Sub
    '***Proposer un Chapitre le plus court sur une fenetre de selection ou d'ajout
    Sub Proposer_Un_Chapitre_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        Dim IdentifientChapitrePlusCourt As Boolean
        ' Rechercher_Le_Chapitre_Court must run first, because it sets ChapitreChapitreCourt,
        ' which is loaded below.
        IdentifientChapitrePlusCourt = Rechercher_Le_Chapitre_Court(Texte)
        If IdentifientChapitrePlusCourt = False Then
            ' "00000" marks that no chapter name starts with the typed text. The other fields keep
            ' whatever they already held.
            Fenetre.EtiquetteID_Chapitre.Text = "00000"
        Else
            Charger_Un_Chapitre(ChapitreChapitreCourt)
            Fenetre.EtiquetteID_Chapitre.Text = ChapitreCharger.Identification
            Fenetre.EtiquetteID_Section.Text = ChapitreCharger.ID_Section
            Fenetre.EtiquetteID_Minister.Text = ChapitreCharger.ID_Minister
            Fenetre.EtiquetteCodification.Text = ChapitreCharger.Codification
            Fenetre.ZoneTexteChapitre.Text = ChapitreCharger.Chapitre
            ' Selects the part of the proposed name beyond what was typed, so that further typing
            ' replaces it. For Texte "Agri" and the name "Agriculture", the selection starts at 4
            ' and is 11 - 4 = 7 characters long.
            Fenetre.ZoneTexteChapitre.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteChapitre.SelectionLength = Len(Fenetre.ZoneTexteChapitre.Text) - Len(Texte)
        End If
    End Sub
    '****Synchronisation d'une liste de zone de texte identificateur avec une liste de zone de texte semblauble******
    Sub Synchroniser_Listes_Zone_de_Texte_Chapitres(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        ' Moves the identifier list to the index chosen in the name list. This works only while
        ' both lists were filled together, as Filtere_TABLEAU_Chapitres_Sur_Liste_Zone_Texte does.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    '***Ajouter un Chapitre***
    Function Ajouter_Un_Chapitre(ByVal Le_Chapitre As Chapitre) As Boolean
        ' Etat stays True, so the case expressions below reduce to plain constants. Etat = False
        ' is False and matches a table that already has rows. Etat = True is True and matches an
        ' empty table.
        Dim Etat As Boolean = True
        Dim IndentiteCurrentEnregistrement As Long
        Ouvrir_Tableau_Chapitres()
        Select Case RecordsetChapitres.EOF
            Case Etat = False
                RecordsetChapitres.MoveLast()
                ' The new identifier is the row count plus one. With 12 rows it becomes 13, which
                ' is formatted below as "00013". An empty table gives "00001".
                IndentiteCurrentEnregistrement = RecordsetChapitres.RecordCount + 1
            Case Etat = True
                IndentiteCurrentEnregistrement = 1
        End Select
        ' Le_Chapitre is a structure passed ByVal, so the caller's copy never receives this
        ' generated Identification.
        Le_Chapitre.Identification = Format(IndentiteCurrentEnregistrement, "00000")
        RecordsetChapitres.AddNew()
        RecordsetChapitres.Fields("Identification").Value = Le_Chapitre.Identification
        RecordsetChapitres.Fields("ID_Section").Value = Le_Chapitre.ID_Section
        RecordsetChapitres.Fields("ID_Minister").Value = Le_Chapitre.ID_Minister
        RecordsetChapitres.Fields("Codification").Value = Le_Chapitre.Codification
        RecordsetChapitres.Fields("Chapitre").Value = Le_Chapitre.Chapitre
        RecordsetChapitres.Update()
        RecordsetChapitres.Close()
        ' Returns True whenever it completes. Any ADO error during the open or the Update is
        ' raised as an exception instead of producing False.
        Return True


    End Function
    '***Modifier un Chapitre***
    Function Modifier_Un_Chapitre(ByVal Le_Chapitre As Chapitre) As Boolean
        ' Identification selects the row to change and is then written back unchanged, so this
        ' routine cannot renumber a chapter. It returns False with nothing written when no row
        ' matches.
        Ouvrir_Chapitre(Le_Chapitre.Identification)
        If RecordsetUnChapitre.EOF Then
            RecordsetUnChapitre.Close()
            Return False
        End If
        ' Only the first matching row is edited and saved by Update.
        RecordsetUnChapitre.Fields("Identification").Value = Le_Chapitre.Identification
        RecordsetUnChapitre.Fields("ID_Section").Value = Le_Chapitre.ID_Section
        RecordsetUnChapitre.Fields("ID_Minister").Value = Le_Chapitre.ID_Minister
        RecordsetUnChapitre.Fields("Codification").Value = Le_Chapitre.Codification
        RecordsetUnChapitre.Fields("Chapitre").Value = Le_Chapitre.Chapitre
        RecordsetUnChapitre.Update()
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '***Charger un Chapitre***
    Function Charger_Un_Chapitre(ByVal Identification As String) As Boolean
        ' Fills the shared ChapitreCharger. Replace_Identificateur_Chapitre_Sur_Grid and
        ' Proposer_Un_Chapitre_Plus_Court read their results from it, not from a return value.
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            RecordsetUnChapitre.Close()
            Return False
        End If
        ChapitreCharger.Identification = RecordsetUnChapitre.Fields("Identification").Value
        ChapitreCharger.ID_Section = RecordsetUnChapitre.Fields("ID_Section").Value
        ChapitreCharger.ID_Minister = RecordsetUnChapitre.Fields("ID_Minister").Value
        ChapitreCharger.Codification = RecordsetUnChapitre.Fields("Codification").Value
        ChapitreCharger.Chapitre = RecordsetUnChapitre.Fields("Chapitre").Value
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '***Charger un Chapitre Section Nationale pour la modification**
    Function Charger_Un_Chapitre_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        ' On a miss the form shows "00000" and empty fields, the same marker
        ' Proposer_Un_Chapitre_Plus_Court uses for "no chapter".
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteChapitre.Text = ""

            RecordsetUnChapitre.Close()
            Return False
        End If
        FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnChapitre.Fields("Identification").Value
        FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnChapitre.Fields("ID_Section").Value
        FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnChapitre.Fields("ID_Minister").Value
        FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnChapitre.Fields("Codification").Value
        FenetreAjouterModifier.ZoneTexteChapitre.Text = RecordsetUnChapitre.Fields("Chapitre").Value
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '***Charger un Chapitre(mixte) Nationale pour la modification**
    Function Charger_Un_Chapitre_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        ' Identical to Charger_Un_Chapitre_A_Modifier except that the identifier goes to a control
        ' named EtiquetteID_Chapitre. The form passed in must have that control.
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteChapitre.Text = ""

            RecordsetUnChapitre.Close()
            Return False
        End If
        FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnChapitre.Fields("Identification").Value
        FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnChapitre.Fields("ID_Section").Value
        FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnChapitre.Fields("ID_Minister").Value
        FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnChapitre.Fields("Codification").Value
        FenetreAjouterModifier.ZoneTexteChapitre.Text = RecordsetUnChapitre.Fields("Chapitre").Value
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '***Selectionner un pour impliquer dans d'autre table***
    Function Selection_Un_Chapitre(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        ' On a miss every label shows ".", which signals that no chapter is selected for the
        ' related table.
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteChapitre.Text = "."

            RecordsetUnChapitre.Close()
            Return False
        End If
        FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnChapitre.Fields("Identification").Value
        FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnChapitre.Fields("ID_Section").Value
        FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnChapitre.Fields("ID_Minister").Value
        FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnChapitre.Fields("Codification").Value
        FenetreSelectionner.EtiquetteChapitre.Text = RecordsetUnChapitre.Fields("Chapitre").Value
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '***Selectionner un pour impliquer dans d'autre table pour Mixte***
    Function Selection_Un_Chapitre_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        ' Identical to Selection_Un_Chapitre except that the code goes to a label named
        ' EtiquetteCodificationChapitre, the name Initialisation_Un_Chapitre_Selectionner also
        ' uses.
        Ouvrir_Chapitre(Identification)
        If RecordsetUnChapitre.EOF Then
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteCodificationChapitre.Text = "."
            FenetreSelectionner.EtiquetteChapitre.Text = "."

            RecordsetUnChapitre.Close()
            Return False
        End If
        FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnChapitre.Fields("Identification").Value
        FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnChapitre.Fields("ID_Section").Value
        FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnChapitre.Fields("ID_Minister").Value
        FenetreSelectionner.EtiquetteCodificationChapitre.Text = RecordsetUnChapitre.Fields("Codification").Value
        FenetreSelectionner.EtiquetteChapitre.Text = RecordsetUnChapitre.Fields("Chapitre").Value
        RecordsetUnChapitre.Close()
        Return True
    End Function
    '**Rechercher le Chapitre le plus court pour la proposition d'ajout*
    Function Rechercher_Le_Chapitre_Court(ByVal TexteaChercher As String) As Boolean
        Dim RequeteSQL As String
        Dim I As Integer
        Dim IdentificationPlusCourt As String = ""
        ' Appending % turns Like into a prefix match, so the search for "Agr" finds every name
        ' that begins with those letters.
        RequeteSQL = "Select * From Chapitres Where Chapitre Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        Ouvrir_Tableau_Chapitres_Filtrer(RequeteSQL)
        If RecordsetChapitresFiltrer.EOF Then
            RecordsetChapitresFiltrer.Close()
            Return False
        Else
            While Not RecordsetChapitresFiltrer.EOF
                Dim SelectionChapitre As Integer = Len(RecordsetChapitresFiltrer.Fields("Chapitre").Value)
                Select Case I
                    Case Is > 0
                    Case Else
                        I = SelectionChapitre
                        IdentificationPlusCourt = RecordsetChapitresFiltrer.Fields("Identification").Value
                End Select
                ' Only a strictly shorter name replaces the candidate, so among equal lengths the
                ' first row read wins. For lengths 9, 4 and 4, the second row is chosen.
                Select Case SelectionChapitre
                    Case Is = I
                    Case Is < I
                        IdentificationPlusCourt = RecordsetChapitresFiltrer.Fields("Identification").Value
                        I = Len(RecordsetChapitresFiltrer.Fields("Chapitre").Value)
                    Case Is > I
                End Select
                RecordsetChapitresFiltrer.MoveNext()
            End While
            ChapitreChapitreCourt = IdentificationPlusCourt
            RecordsetChapitresFiltrer.Close()
            Return True
        End If
    End Function
End Module
