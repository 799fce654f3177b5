''' <summary>
''' Reads, adds, changes and totals budget mandate records in the Mondats_Budgetaires table through
''' ADODB recordsets, and copies them into MSFlexGrid grids, combo boxes and the labels and text
''' boxes of forms. Three Ouvrir procedures each build or take a query and open a fresh recordset
''' into one of three shared module-level variables. The data routines call one of them, read or
''' update the current rows, then close that same recordset, so a second open on the same variable
''' before the close replaces the first. Lookups by Identification share
''' RecordsetUnMondatBudgetaire, filtered lists and sums share RecordsetMondatsBudgetairesFiltrer,
''' and adding a record uses RecordsetMondatsBudgetaires. Results that outlive a call are left in
''' MondatBudgetaireCharger, NumeroMondatBudgetaireCourt and MondatGestion for callers to read
''' afterwards.
''' </summary>
Module Operations_Sur_Tableau_Mondats_Budgetaires

    ''' <summary>
    ''' One mandate record as held in memory; its five fields match the table columns of the same
    ''' names, which every read and write in the module copies one by one.
    ''' </summary>
    Public Structure MondatBudgetaire
        Dim Identification As String
        Dim ID_Etablissement As String
        Dim Numero As Integer
        Dim DateMondat As Date
        Dim MontantBrut As Double
    End Structure

    ''' <summary>
    ''' Last record read by Charger_Un_Mondat_Budgetaire; a failed lookup leaves the previous values
    ''' here unchanged, so callers must check that function's result before reading this.
    ''' </summary>
    Public MondatBudgetaireCharger As MondatBudgetaire
    ''' <summary>
    ''' Set by Rechercher_Le_Mondat_Budgetaire_Court from the chosen Identification text, which is
    ''' converted to Integer here, so "00007" is stored as 7;
    ''' Proposer_Un_Mondat_Budgetaire_Plus_Court pads it back to five digits with Format.
    ''' </summary>
    Public NumeroMondatBudgetaireCourt As Integer

    ''' <summary>
    ''' Whole-table recordset, opened only by Ouvrir_Tableau_Mondats_Budgetaires and used to append
    ''' new records.
    ''' </summary>
    Public RecordsetMondatsBudgetaires As ADODB.Recordset
    ''' <summary>
    ''' Recordset for caller-supplied SQL, shared by the filtered lists, the prefix search and all
    ''' the SUM queries; each user closes it before the next one opens it.
    ''' </summary>
    Public RecordsetMondatsBudgetairesFiltrer As ADODB.Recordset
    ''' <summary>
    ''' Recordset for lookups of a single Identification, shared by the load, edit, select and mark
    ''' routines.
    ''' </summary>
    Public RecordsetUnMondatBudgetaire As ADODB.Recordset

    ''' <summary>
    ''' Opens every row of the table into RecordsetMondatsBudgetaires; the caller closes it when
    ''' done, as Ajouter_Un_Mondat_Budgetaire does.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Mondats_Budgetaires()
        Dim LeOrdreSql As String
        ' Chr(32) is a space, so the text sent is "Select * From Mondats_Budgetaires".
        LeOrdreSql = "Select * From" + Chr(32) + "Mondats_Budgetaires"
        RecordsetMondatsBudgetaires = New ADODB.Recordset
        With RecordsetMondatsBudgetaires
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Source:=LeOrdreSql)
        End With
    End Sub

    ''' <summary>
    ''' Runs RequetteFilter exactly as given, so the caller builds the whole SQL text and must quote
    ''' any values placed in it; the routines below double single quotes with Replace before doing
    ''' so.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(ByVal RequetteFilter As String)
        RecordsetMondatsBudgetairesFiltrer = New ADODB.Recordset
        With RecordsetMondatsBudgetairesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Source:=RequetteFilter)
        End With
    End Sub

    ''' <summary>
    ''' Like with no wildcard added compares the whole value, so "00042" matches only that code
    ''' unless the argument itself holds wildcard characters; Replace doubles each single quote so a
    ''' value such as O'B stays inside the string literal as O''B.
    ''' </summary>
    Public Sub Ouvrir_Mondat_Budgetaire(ByVal Identification As String)
        Dim LeOrdreSql As String
        LeOrdreSql = "Select * From" + Chr(32) + "Mondats_Budgetaires WHERE Identification Like" + Chr(32) + "'" + Replace(Identification, "'", "''") + "'"
        RecordsetUnMondatBudgetaire = New ADODB.Recordset
        With RecordsetUnMondatBudgetaire
            .ActiveConnection = ChaineDeConnexion
            .CursorType = 2
            .LockType = 3
            .CursorLocation = 3
            .Open(Source:=LeOrdreSql)
        End With
    End Sub

    ''' <summary>
    ''' Lists the records returned by RequetteFilter, one per grid row starting at row 1, below the
    ''' header row. The grid ends with the header and one row per record, or 1 row when there are none.
    ''' </summary>
    Public Sub Afficher_Tableau_Mondats_Budgetaires_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' K_Section starts at 1 because row 0 holds the headers written by
        ' Redimonsionner_Grid_Pour_Tableau_Mondats_Budgetaires.
        Dim K_Section As Integer = 1
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        If RecordsetMondatsBudgetairesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            While RecordsetMondatsBudgetairesFiltrer.EOF = False
                ' Grows the grid by one row so that row K_Section exists before its cells are
                ' written; the cells follow the column order of the headers set by
                ' Redimonsionner_Grid_Pour_Tableau_Mondats_Budgetaires.
                MicrosoftFlexGrid.Rows = K_Section + 1
                MicrosoftFlexGrid.TextMatrix(K_Section, 0) = RecordsetMondatsBudgetairesFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(K_Section, 1) = RecordsetMondatsBudgetairesFiltrer.Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(K_Section, 2) = RecordsetMondatsBudgetairesFiltrer.Fields("Numero").Value
                MicrosoftFlexGrid.TextMatrix(K_Section, 3) = RecordsetMondatsBudgetairesFiltrer.Fields("DateMondat").Value
                MicrosoftFlexGrid.TextMatrix(K_Section, 4) = RecordsetMondatsBudgetairesFiltrer.Fields("MontantBrut").Value
                RecordsetMondatsBudgetairesFiltrer.MoveNext()
                K_Section = K_Section + 1
            End While
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' Shows one record vertically: column 1 of rows 0 to 4 gets the five field values, beside the
    ''' labels that Redimonsionner_Grid_Proprieter_Tableau_Mondats_Budgetaires writes in column 0.
    ''' </summary>
    Public Sub Afficher_Detail_Mondat_Budgetaire_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim K_Section As Integer
        Ouvrir_Mondat_Budgetaire(Identification)
        ' On a miss only the values are blanked and Rows is not set, so the grid must already have
        ' five rows, as the property layout routine gives it.
        If RecordsetUnMondatBudgetaire.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
        Else
            ' Identification is matched by Like, so several rows may come back; each overwrites
            ' the same five cells and the last row read is the one left shown.
            While RecordsetUnMondatBudgetaire.EOF = False
                MicrosoftFlexGrid.Rows = 5
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnMondatBudgetaire.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnMondatBudgetaire.Fields("Numero").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value
                RecordsetUnMondatBudgetaire.MoveNext()
                K_Section = K_Section + 1
            End While
        End If
        RecordsetUnMondatBudgetaire.Close()
    End Sub

    ''' <summary>
    ''' Prepares a five-column list grid whose header row matches the column order used by
    ''' Afficher_Tableau_Mondats_Budgetaires_Filtrer.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Mondats_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 5
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Numero:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Date mondat:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Montant brut:"
        ' Width times 0 gives 0, so the Identification and ID_Etablissement columns hold data but
        ' take no width; the other three get 20, 40 and 40 percent of the width, each scaled by
        ' the same 14.6 factor.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 20 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 40 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 40 / 100 * 14.6
    End Sub

    ''' <summary>
    ''' Replaces, in column IndexColone of the data rows, a mandate Identification by the
    ''' ID_Etablissement of that mandate, looking each cell up with Charger_Un_Mondat_Budgetaire; a
    ''' cell that matches no record keeps its text. Row 0 is skipped because CompteurLigne is
    ''' incremented before its first use, so rows 1 to Rows - 1 are visited.
    ''' </summary>
    Public Sub Replace_Identificateur_Mondat_Budgetaire_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim CompteurLigne As Integer
        Dim UnMondatBudgetaire As Boolean = True
        Dim Fin As Boolean
        While Fin = False AndAlso CompteurLigne < MicrosoftFlexGrid.Rows - 1
            CompteurLigne = CompteurLigne + 1
            ' The lookup also overwrites MondatBudgetaireCharger, so after this routine it holds
            ' the last row that matched.
            Select Case Charger_Un_Mondat_Budgetaire(MicrosoftFlexGrid.TextMatrix(CompteurLigne, IndexColone))
                Case Is = False
                    Fin = False
                Case Is = UnMondatBudgetaire
                    MicrosoftFlexGrid.TextMatrix(CompteurLigne, IndexColone) = MondatBudgetaireCharger.ID_Etablissement
            End Select
            Select Case CompteurLigne
                Case Is = MicrosoftFlexGrid.Rows
                    Fin = True
                Case Else
                    Fin = False
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Sets up the two-column property grid used by Afficher_Detail_Mondat_Budgetaire_Sur_Grid:
    ''' labels in column 0 of rows 0 to 4, values in column 1, split 20 to 80 percent of the width
    ''' with the same 14.6 factor as the list grid.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Mondats_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Numero:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Date mondat:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Montant brut:"
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6
    End Sub

    ''' <summary>
    ''' Refills two combo boxes as parallel lists: item i of ListeZoneTexteID_Champs is the
    ''' Identification and item i of ListeZoneTexteChamps the Numero of the same record, the pairing
    ''' that Synchroniser_Listes_Zone_de_Texte_Mondats_Budgetaires relies on.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Mondats_Budgetaires_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)
        Dim J_liste, K_Section As Integer
        Dim Fin As Boolean
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            ' Removes items from the last index down to 0, taking the same index from both boxes,
            ' so the second box must hold at least as many items as the first; an empty first box
            ' skips this. Example: with 3 items, indexes 2, 1 and 0 are removed, J_liste becomes
            ' -1 and the loop ends.
            J_liste = 0
            J_liste = ListeZoneTexteID_Champs.Items.Count - 1
            While Fin = False
                ListeZoneTexteID_Champs.Items.RemoveAt(J_liste)
                ListeZoneTexteChamps.Items.RemoveAt(J_liste)
                J_liste = J_liste - 1
                Select Case J_liste
                    Case Is < 0
                        Fin = True
                    Case Else
                        Fin = False
                End Select
            End While
        End If
        ' The new items follow the order of the rows returned by RequetteFilter.
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        If RecordsetMondatsBudgetairesFiltrer.EOF Then
        Else
            While RecordsetMondatsBudgetairesFiltrer.EOF = False
                ListeZoneTexteID_Champs.Items.Add(RecordsetMondatsBudgetairesFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetMondatsBudgetairesFiltrer.Fields("Numero").Value)
                RecordsetMondatsBudgetairesFiltrer.MoveNext()
                K_Section = K_Section + 1
            End While
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Sub

    ''' <summary>
    ''' FenetreSelectionner has no declared type, so it is Object and the five label names are
    ''' resolved at run time; the form passed must have controls with exactly these names.
    ''' </summary>
    Public Sub Initialisation_Un_Mondat_Budgetaire_Selectionner(FenetreSelectionner)
        FenetreSelectionner.EtiquetteID_Numero.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteNumero.Text = ""
        FenetreSelectionner.EtiquetteDateMondat.Text = ""
        FenetreSelectionner.EtiquetteMontantBrut.Text = ""
    End Sub

    ''' <summary>
    ''' Completes the number typed so far: Rechercher_Le_Mondat_Budgetaire_Court picks the shortest
    ''' Numero starting with Texte, that record's fields fill the form, and the part of the Numero
    ''' past the typed text is selected so further typing replaces it. With no match only the
    ''' identification label is reset to "00000".
    ''' </summary>
    Public Sub Proposer_Un_Mondat_Budgetaire_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        If Rechercher_Le_Mondat_Budgetaire_Court(Texte) = False Then
            Fenetre.EtiquetteID_Numero.Text = "00000"
        Else
            ' Format rebuilds the five-digit code from the integer in NumeroMondatBudgetaireCourt,
            ' for example 7 becomes "00007".
            Charger_Un_Mondat_Budgetaire(Format(NumeroMondatBudgetaireCourt, "00000"))
            Fenetre.EtiquetteID_Numero.Text = MondatBudgetaireCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = MondatBudgetaireCharger.ID_Etablissement
            Fenetre.ZoneTexteNumero.Text = MondatBudgetaireCharger.Numero
            Fenetre.EtiquetteDateMondat.Text = MondatBudgetaireCharger.DateMondat
            Fenetre.EtiquetteMontantBrut.Text = MondatBudgetaireCharger.MontantBrut
            'Proposer un partie inedite
            Fenetre.ZoneTexteNumero.SelectionStart = Len(Texte)
            ' Example: Texte "12" and Numero 1234 give SelectionStart 2 and SelectionLength 4 - 2
            ' = 2, so "34" is selected.
            Fenetre.ZoneTexteNumero.SelectionLength = Len(Fenetre.ZoneTexteNumero.Text) - Len(Texte)
        End If
    End Sub

    ''' <summary>
    ''' Makes the identifier list follow the choice in ListeZoneTexteChamp by giving it the same
    ''' index, which pairs the right items only while both lists were filled together, then copies
    ''' both selected items into the labels.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Mondats_Budgetaires(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, _
                        ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, ByVal EtiquetteChamp As System.Windows.Forms.Label)
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    ''' <summary>
    ''' Appends a record whose Identification is the row count plus one as five digits: a table of
    ''' 41 rows gives "00042", an empty one "00001"; the other fields are written as passed.
    ''' Le_MondatBudgetaire is a structure passed ByVal, so the code assigned here is not seen by
    ''' the caller. The function returns True on every path that completes.
    ''' </summary>
    Public Function Ajouter_Un_Mondat_Budgetaire(ByVal Le_MondatBudgetaire As MondatBudgetaire) As Boolean
        Dim UnMondatBudgetaire As Boolean = True
        Dim NumerateurMaxi As Long
        Ouvrir_Tableau_Mondats_Budgetaires()
        Select Case RecordsetMondatsBudgetaires.EOF
            Case Is = False
                RecordsetMondatsBudgetaires.MoveLast()
                NumerateurMaxi = RecordsetMondatsBudgetaires.RecordCount + 1
            Case Is = UnMondatBudgetaire
                NumerateurMaxi = 1
        End Select
        Le_MondatBudgetaire.Identification = Format(NumerateurMaxi, "00000")
        RecordsetMondatsBudgetaires.AddNew()
        RecordsetMondatsBudgetaires.Fields("Identification").Value = Le_MondatBudgetaire.Identification
        RecordsetMondatsBudgetaires.Fields("ID_Etablissement").Value = Le_MondatBudgetaire.ID_Etablissement
        RecordsetMondatsBudgetaires.Fields("Numero").Value = Le_MondatBudgetaire.Numero
        RecordsetMondatsBudgetaires.Fields("DateMondat").Value = Le_MondatBudgetaire.DateMondat
        RecordsetMondatsBudgetaires.Fields("MontantBrut").Value = Le_MondatBudgetaire.MontantBrut
        RecordsetMondatsBudgetaires.Update()
        RecordsetMondatsBudgetaires.Close()
        Return True
    End Function

    ''' <summary>
    ''' Finds the stored record with the same Identification and overwrites all five fields with the
    ''' passed values, or returns False without writing when none exists; only the current row after
    ''' opening, the first match, is updated.
    ''' </summary>
    Public Function Modifier_Un_Mondat_Budgetaire(ByVal Le_MondatBudgetaire As MondatBudgetaire) As Boolean
        Ouvrir_Mondat_Budgetaire(Le_MondatBudgetaire.Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            Modifier_Un_Mondat_Budgetaire = False
        Else
            RecordsetUnMondatBudgetaire.Fields("Identification").Value = Le_MondatBudgetaire.Identification
            RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value = Le_MondatBudgetaire.ID_Etablissement
            RecordsetUnMondatBudgetaire.Fields("Numero").Value = Le_MondatBudgetaire.Numero
            RecordsetUnMondatBudgetaire.Fields("DateMondat").Value = Le_MondatBudgetaire.DateMondat
            RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value = Le_MondatBudgetaire.MontantBrut
            RecordsetUnMondatBudgetaire.Update()
            Modifier_Un_Mondat_Budgetaire = True
        End If
        RecordsetUnMondatBudgetaire.Close()
    End Function


    ''' <summary>
    ''' Filled by Mondats_Gestion_Etablissement and read by its callers after it returns.
    ''' </summary>
    Public MondatGestion As MontantsGestion
    ''' <summary>
    ''' For one establishment, Reliquat totals earlier years, Gestion the current year up to a given
    ''' date, and Instanse later years.
    ''' </summary>
    Public Structure MontantsGestion
        Dim Reliquat As Double
        Dim Instanse As Double
        Dim Gestion As Double
    End Structure

    ''' <summary>
    ''' Loads the record with this Identification into MondatBudgetaireCharger and returns True; on
    ''' a miss it returns False and leaves MondatBudgetaireCharger as it was.
    ''' </summary>
    Public Function Charger_Un_Mondat_Budgetaire(ByVal Identification As String) As Boolean
        Ouvrir_Mondat_Budgetaire(Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            Charger_Un_Mondat_Budgetaire = False
        Else
            MondatBudgetaireCharger.Identification = RecordsetUnMondatBudgetaire.Fields("Identification").Value
            MondatBudgetaireCharger.ID_Etablissement = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            MondatBudgetaireCharger.Numero = RecordsetUnMondatBudgetaire.Fields("Numero").Value
            MondatBudgetaireCharger.DateMondat = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
            MondatBudgetaireCharger.MontantBrut = RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value
            Charger_Un_Mondat_Budgetaire = True
        End If
        RecordsetUnMondatBudgetaire.Close()
    End Function


    ''' <summary>
    ''' Fills the add/modify form with the record, or with "00000", "." and empty boxes when it is
    ''' not found, and returns whether it was found; the recordset is closed inside each branch
    ''' rather than after them.
    ''' </summary>
    Public Function Charger_Un_Mondat_Budgetaire_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Mondat_Budgetaire(Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = "."
            FenetreAjouterModifier.ZoneTexteNumero.Text = ""
            FenetreAjouterModifier.ZoneTexteDateMondat.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantBrut.Text = ""
            RecordsetUnMondatBudgetaire.Close()
            Charger_Un_Mondat_Budgetaire_A_Modifier = False
        Else
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnMondatBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.ZoneTexteNumero.Text = RecordsetUnMondatBudgetaire.Fields("Numero").Value
            FenetreAjouterModifier.ZoneTexteDateMondat.Text = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
            FenetreAjouterModifier.ZoneTexteMontantBrut.Text = RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value
            RecordsetUnMondatBudgetaire.Close()
            Charger_Un_Mondat_Budgetaire_A_Modifier = True
        End If
    End Function


    ''' <summary>
    ''' Same as Charger_Un_Mondat_Budgetaire_A_Modifier for forms whose identification label is
    ''' EtiquetteID_Numero; on a miss the establishment label is left empty instead of ".".
    ''' </summary>
    Public Function Charger_Un_Mondat_Budgetaire_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Mondat_Budgetaire(Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            FenetreAjouterModifier.EtiquetteID_Numero.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.ZoneTexteNumero.Text = ""
            FenetreAjouterModifier.ZoneTexteDateMondat.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantBrut.Text = ""
            RecordsetUnMondatBudgetaire.Close()
            Charger_Un_Mondat_Budgetaire_A_Modifier_Mixte = False
        Else
            FenetreAjouterModifier.EtiquetteID_Numero.Text = RecordsetUnMondatBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.ZoneTexteNumero.Text = RecordsetUnMondatBudgetaire.Fields("Numero").Value
            FenetreAjouterModifier.ZoneTexteDateMondat.Text = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
            FenetreAjouterModifier.ZoneTexteMontantBrut.Text = RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value
            RecordsetUnMondatBudgetaire.Close()
            Charger_Un_Mondat_Budgetaire_A_Modifier_Mixte = True
        End If
    End Function

    ''' <summary>
    ''' Shows the record in the labels of a selection form and returns True, or writes "." in all
    ''' five labels and returns False when the Identification matches nothing.
    ''' </summary>
    Public Function Selection_Un_Mondat_Budgetaire(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Mondat_Budgetaire(Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            FenetreSelectionner.EtiquetteID_Numero.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteNumero.Text = "."
            FenetreSelectionner.EtiquetteDateMondat.Text = "."
            FenetreSelectionner.EtiquetteMontantBrut.Text = "."
            RecordsetUnMondatBudgetaire.Close()
            Selection_Un_Mondat_Budgetaire = False
        Else
            FenetreSelectionner.EtiquetteID_Numero.Text = RecordsetUnMondatBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteNumero.Text = RecordsetUnMondatBudgetaire.Fields("Numero").Value
            FenetreSelectionner.EtiquetteDateMondat.Text = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
            FenetreSelectionner.EtiquetteMontantBrut.Text = RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value
            RecordsetUnMondatBudgetaire.Close()
            Selection_Un_Mondat_Budgetaire = True
        End If
    End Function


    ''' <summary>
    ''' Variant for forms with an EtiquetteID_Mondat label: on a miss the date label shows today's
    ''' date instead of ".", and on a hit the amount passes through Chaine_Montant before display.
    ''' </summary>
    Public Function Selection_Un_Mondat_Budgetaire_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Mondat_Budgetaire(Identification)
        If RecordsetUnMondatBudgetaire.EOF Then
            FenetreSelectionner.EtiquetteID_Mondat.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteNumero.Text = "."
            FenetreSelectionner.EtiquetteDateMondat.Text = Date.Today
            FenetreSelectionner.EtiquetteMontantBrut.Text = "."
            RecordsetUnMondatBudgetaire.Close()
            Selection_Un_Mondat_Budgetaire_Mixte = False
        Else
            FenetreSelectionner.EtiquetteID_Mondat.Text = RecordsetUnMondatBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteNumero.Text = RecordsetUnMondatBudgetaire.Fields("Numero").Value
            FenetreSelectionner.EtiquetteDateMondat.Text = RecordsetUnMondatBudgetaire.Fields("DateMondat").Value
            FenetreSelectionner.EtiquetteMontantBrut.Text = Chaine_Montant(RecordsetUnMondatBudgetaire.Fields("MontantBrut").Value)
            RecordsetUnMondatBudgetaire.Close()
            Selection_Un_Mondat_Budgetaire_Mixte = True
        End If
    End Function

    ''' <summary>
    ''' Finds the record whose Numero starts with TexteaChercher and has the fewest characters,
    ''' stores its Identification in NumeroMondatBudgetaireCourt and returns True; when nothing
    ''' matches it returns False and leaves that variable unchanged. The trailing % makes Like a
    ''' prefix match.
    ''' </summary>
    Public Function Rechercher_Le_Mondat_Budgetaire_Court(ByVal TexteaChercher As String) As Boolean
        Dim Position As Integer
        Dim RequetteFind As String
        Dim LaLongeur As Integer
        Dim CodeTemporaire As String
        RequetteFind = "Select * From Mondats_Budgetaires Where Numero Like '" + Replace(TexteaChercher, "'", "''") + "%'"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFind)
        If RecordsetMondatsBudgetairesFiltrer.EOF Then
            Rechercher_Le_Mondat_Budgetaire_Court = False
        Else
            CodeTemporaire = ""
            ' Trace for text "12" and rows read as (00003, 123), (00007, 12), (00009, 125): the
            ' first sets Position to 3 and keeps 00003, the second is shorter so 00007 is kept
            ' with Position 2, the third is longer and ignored. Equal lengths keep the earlier
            ' row.
            While RecordsetMondatsBudgetairesFiltrer.EOF = False
                LaLongeur = Len(RecordsetMondatsBudgetairesFiltrer.Fields("Numero").Value)
                ' Position is 0 only before the first row, so this branch seeds the candidate with
                ' that row; afterwards Position holds the shortest length seen.
                Select Case Position
                    Case Is > 0
                    Case Else
                        Position = LaLongeur
                        CodeTemporaire = RecordsetMondatsBudgetairesFiltrer.Fields("Identification").Value
                End Select

                Select Case LaLongeur
                    Case Is = Position
                    Case Is < Position
                        CodeTemporaire = RecordsetMondatsBudgetairesFiltrer.Fields("Identification").Value
                        Position = Len(RecordsetMondatsBudgetairesFiltrer.Fields("Numero").Value)
                    Case Is > Position
                    Case Else
                End Select
                RecordsetMondatsBudgetairesFiltrer.MoveNext()
            End While
            NumeroMondatBudgetaireCourt = CodeTemporaire
            Rechercher_Le_Mondat_Budgetaire_Court = True
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Function


    ''' <summary>
    ''' Sums MontantBrut of one establishment for mandates dated in year AnneExercice. An aggregate
    ''' without grouping returns one row, and SUM over no matching rows is Null, which is returned
    ''' as 0.
    ''' </summary>
    Public Function Mondats_Etablissement(ByVal ID_Etablissement As String, ByVal AnneExercice As Integer) As Double
        Mondats_Etablissement = 0
        Dim RequetteFilter As String
        RequetteFilter = "Select SUM(MontantBrut) as TotalMondats From Mondats_Budgetaires Where ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' and Year(DateMondat) = " + "'" & AnneExercice & "'"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        If IsDBNull(RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value) Then
            Mondats_Etablissement = 0
        Else
            Mondats_Etablissement = RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Function


    ''' <summary>
    ''' Same as Mondats_Etablissement but over every year before AnneExercice; an establishment with
    ''' no earlier mandates gives 0.
    ''' </summary>
    Public Function Ancien_Mondats_Etablissement(ByVal ID_Etablissement As String, ByVal AnneExercice As Integer) As Double
        Ancien_Mondats_Etablissement = 0
        Dim RequetteFilter As String
        RequetteFilter = "Select SUM(MontantBrut) as TotalMondats From Mondats_Budgetaires Where ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' and Year(DateMondat) < " + "'" & AnneExercice & "'"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        If IsDBNull(RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value) Then
            Ancien_Mondats_Etablissement = 0
        Else
            Ancien_Mondats_Etablissement = RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Function

    ''' <summary>
    ''' Does not delete the row: it prefixes "A" to its ID_Etablissement, so the record stops
    ''' matching queries on its original establishment, such as the Like filters of the sum
    ''' routines; a code "E01" becomes "AE01", and each further call adds another "A". Returns False
    ''' when the Identification is not found.
    ''' </summary>
    Public Function Supprimer_Mondat_Budgetaire(ByVal Id_Mondat As String) As Boolean
        Ouvrir_Mondat_Budgetaire(Id_Mondat)
        If RecordsetUnMondatBudgetaire.EOF Then
            Supprimer_Mondat_Budgetaire = False
        Else
            RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value = "A" & RecordsetUnMondatBudgetaire.Fields("ID_Etablissement").Value
            RecordsetUnMondatBudgetaire.Update()
            Supprimer_Mondat_Budgetaire = True
        End If
        RecordsetUnMondatBudgetaire.Close()
    End Function


    ''' <summary>
    ''' Splits one establishment's mandates around DateGestion into the three MondatGestion totals:
    ''' Gestion from the first of January of DateGestion's year through DateGestion, Reliquat for
    ''' earlier years and Instanse for later years. Mandates of the same year dated after
    ''' DateGestion fall in none of them. Each query opens and closes the shared filtered recordset
    ''' in turn, and a Null sum is stored as 0.
    ''' </summary>
    Public Sub Mondats_Gestion_Etablissement(ByVal ID_Etablissement As String, ByVal DateGestion As Date)
        Dim RequetteFilter As String
        ' Between includes both ends, so mandates dated on DateGestion count. The quoted slashes
        ' in the format string are literal, so the date is written as year/month/day whatever the
        ' regional settings, and the # signs delimit it as a date literal.
        RequetteFilter = "Select SUM(MontantBrut) as TotalMondats From Mondats_Budgetaires Where ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' and DateMondat Between#" & Year(DateGestion) & "/01/01 #and#" + Format(DateGestion, "yyyy'/'MM'/'dd") + "#"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        MondatGestion.Gestion = 0
        If IsDBNull(RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value) Then
            MondatGestion.Gestion = 0
        Else
            MondatGestion.Gestion = RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
        RequetteFilter = "Select SUM(MontantBrut) as TotalMondats From Mondats_Budgetaires Where ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' and Year(DateMondat) < " + "'" & Year(DateGestion) & "'"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        MondatGestion.Reliquat = 0
        If IsDBNull(RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value) Then
            MondatGestion.Reliquat = 0
        Else
            MondatGestion.Reliquat = RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
        RequetteFilter = "Select SUM(MontantBrut) as TotalMondats From Mondats_Budgetaires Where ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' and Year(DateMondat) > " + "'" & Year(DateGestion) & "'"
        Ouvrir_Tableau_Mondats_Budgetaires_Filtrer(RequetteFilter)
        MondatGestion.Instanse = 0
        If IsDBNull(RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value) Then
            MondatGestion.Instanse = 0
        Else
            MondatGestion.Instanse = RecordsetMondatsBudgetairesFiltrer.Fields("TotalMondats").Value
        End If
        RecordsetMondatsBudgetairesFiltrer.Close()
    End Sub

End Module
