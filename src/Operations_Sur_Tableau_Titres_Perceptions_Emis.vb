''' <summary>
''' Reads and writes the Titres_Perceptions_Emis table through ADODB recordsets, and shows its rows
''' in MSFlexGrid controls, parallel combo boxes and the labels and text boxes of late-bound forms.
''' Three module-level recordsets are shared: one for the whole table, one for any filter query and
''' one for a single title looked up by Identification. Each caller first runs the matching Ouvrir
''' routine, reads the open recordset and closes it before returning.
''' Charger_Un_Titre_Perception_Emis copies one row into the shared TitrePerceptionEmisCharger.
''' Rechercher_Le_Titre_Perception_Emis_Court leaves an identifier in
''' TitrePerceptionEmisTitrePerceptionEmisCourt, which Proposer_Un_Titre_Perception_Emis_Plus_Court
''' then loads.
''' </summary>
Module Operations_Sur_Tableau_Titres_Perceptions_Emis

    ''' <summary>
    ''' In-memory copy of one table row, used to pass data in and out of the add, modify and load
    ''' routines; field i holds the title text, which is read from and written to the column named
    ''' TitrePerceptionEmis.
    ''' </summary>
    Public Structure TitrePerceptionEmis
        Dim Identification As String
        Dim ID_Etablissement As String
        Dim ID_ChapitreRecette As String
        Dim Numero As Integer
        Dim dateTitre As Date
        Dim i As String
        Dim Montant As Double
    End Structure
    ''' <summary>
    ''' Totals for the last grid display; Instanses receives the number of rows that
    ''' Afficher_Tableau_Titres_Perceptions_Emis_Filtrer actually placed in the grid.
    ''' </summary>
    Public Structure TitresPerceptionsEmisEtablissement
        Dim Instanses As Integer
        Dim Montant As Double
    End Structure

    ''' <summary>
    ''' Shared result of Charger_Un_Titre_Perception_Emis. A failed lookup leaves it unchanged, so
    ''' its contents are only current after a call that returned True.
    ''' </summary>
    Public TitrePerceptionEmisCharger As TitrePerceptionEmis
    ''' <summary>
    ''' Identifier of the shortest matching title, written by
    ''' Rechercher_Le_Titre_Perception_Emis_Court and read by
    ''' Proposer_Un_Titre_Perception_Emis_Plus_Court, so the search must run first.
    ''' </summary>
    Public TitrePerceptionEmisTitrePerceptionEmisCourt As String

    ''' <summary>
    ''' Each open routine replaces the recordset in its own field, so two nested uses of the same
    ''' field would overwrite each other's open recordset.
    ''' </summary>
    Public RecordsetTitresPerceptionsEmis As ADODB.Recordset
    Public RecordsetTitresPerceptionsEmisFiltrer As ADODB.Recordset
    Public RecordsetUnTitrePerceptionEmis As ADODB.Recordset
    Public TitresPerceptionsEmisEtablissementChargre As TitresPerceptionsEmisEtablissement


    Public Sub Ouvrir_Tableau_Titres_Perceptions_Emis()
        ' Fetches every row in no set order; Ajouter_Un_Titre_Perception_Emis relies on this full
        ' set to count rows.
        Dim RequetteSQL As String = "Select * From Titres_Perceptions_Emis"
        RecordsetTitresPerceptionsEmis = New ADODB.Recordset
        With RecordsetTitresPerceptionsEmis
            ' A connection string is assigned rather than a connection object, so each open
            ' creates its own connection for this recordset.
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' With a client-side cursor ADO fetches the rows locally and supplies a static cursor
            ' whatever CursorType asks for, so RecordCount is known; the optimistic lock still
            ' allows AddNew and Update.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With
    End Sub
    ''' <summary>
    ''' Runs the caller's complete SQL text unchanged, so the caller must build the query and double
    ''' any quotes in the values it embeds.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Titres_Perceptions_Emis_Filtrer(ByVal RequetteFilter As String)
        '-------------------------------------------------------------------------------------------------------
        ' Ouverture des Champs, verification des Champs Effacé.
        '-------------------------------------------------------------------------------------------------------
        RecordsetTitresPerceptionsEmisFiltrer = New ADODB.Recordset
        With RecordsetTitresPerceptionsEmisFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With

    End Sub
    Public Sub Ouvrir_Titre_Perception_Emis(ByVal Identification As String)
        ' Doubling each apostrophe keeps an identifier such as O'B inside the SQL string literal;
        ' with no wildcard added, Like compares against the identifier text itself.
        Dim RequetteSQL As String = "Select * From Titres_Perceptions_Emis WHERE Identification Like '" + Replace(Identification, "'", "''") + "'"
        RecordsetUnTitrePerceptionEmis = New ADODB.Recordset
        With RecordsetUnTitrePerceptionEmis
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With
    End Sub

    ''' <summary>
    ''' The grid must already have nine columns and its header row, as set by
    ''' Redimonsionner_Grid_Pour_Tableau_Titres_Perceptions_Emis, because rows are filled from
    ''' column 0 to 8 starting at row 1.
    ''' </summary>
    Public Sub Afficher_Tableau_Titres_Perceptions_Emis_Filtrer(ByVal RequetteFilter As String, _
    ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal AfficherTous As Boolean)

        '-------------------------------------------------------------------------------------------------------
        ' Cette procedure affiche Dans Un "MicrosoftFlexGrid" les Titres_Perceptions_Emis.
        ' Les Données proviennent de "la requette" qui doit Etre passer comme un parametre.
        '-------------------------------------------------------------------------------------------------------
        Dim Annuler As Boolean
        ' Counts the rows written so far and doubles as the grid row index; it starts at 0, so the
        ' first kept record goes to row 1 below the header.
        Dim Enregistrement As Integer

        Ouvrir_Tableau_Titres_Perceptions_Emis_Filtrer(RequetteFilter)

        If RecordsetTitresPerceptionsEmisFiltrer.EOF Then
            ' With no matching records, only the header row is kept and any earlier rows are
            ' dropped.
            MicrosoftFlexGrid.Rows = 1
        Else
            Annuler = False
            MicrosoftFlexGrid.Rows = 1
            While Not RecordsetTitresPerceptionsEmisFiltrer.EOF
                ' When AfficherTous is True every record is shown; otherwise
                ' Etat_Titre_Perception_Emis decides for each record, and a True result skips it.
                Select Case AfficherTous
                    Case True
                        Annuler = False
                    Case False
                        ' si Etat_Titre_Perception_Emis = false donc c'est un Titre_Perception_Emis recouvrable .
                        Annuler = Etat_Titre_Perception_Emis(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value, RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Montant").Value)
                End Select
                If Not Annuler Then
                    Enregistrement = Enregistrement + 1
                    ' The grid grows one row at a time, so Rows is always the header plus the kept
                    ' records; for example, after the third kept record Rows is 4.
                    MicrosoftFlexGrid.Rows = Enregistrement + 1
                    ' Assignation des valeur dans le grid.

                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 0) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 1) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("ID_Etablissement").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 2) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("ID_ChapitreRecette").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 3) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Numero").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 4) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("dateTitre").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 5) = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("TitrePerceptionEmis").Value
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 6) = Chaine_Montant(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Montant").Value)
                    ' The settled column is the sum of recoveries and reductions for this
                    ' identifier; for example, recovered 300 plus reduced 100 gives 400 before
                    ' Chaine_Montant formats it.
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 7) = Chaine_Montant(CStr(Recouvrement_Un_Titre_de_Perception_Emis(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value) + Reduction_Titre_Perception_Emis(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value)))
                    ' The remaining balance is the amount minus both sums; with Montant 1000,
                    ' recovered 300 and reduced 100 the cell shows 600, formatted by
                    ' Chaine_Montant.
                    MicrosoftFlexGrid.TextMatrix(Enregistrement, 8) = Chaine_Montant(CStr(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Montant").Value - Recouvrement_Un_Titre_de_Perception_Emis(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value) - Reduction_Titre_Perception_Emis(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value)))
                    ' Row and Col pick the single cell that CellAlignment changes, so each of the
                    ' three amount cells of this row is selected in turn and set to value 7, the
                    ' grid's right-centre alignment.
                    MicrosoftFlexGrid.Row = Enregistrement
                    MicrosoftFlexGrid.Col = 6
                    MicrosoftFlexGrid.CellAlignment = 7
                    MicrosoftFlexGrid.Col = 7
                    MicrosoftFlexGrid.CellAlignment = 7
                    MicrosoftFlexGrid.Col = 8
                    MicrosoftFlexGrid.CellAlignment = 7
                End If
                ' Skipped records are still passed over here, so filtering never stops the loop
                ' early.
                RecordsetTitresPerceptionsEmisFiltrer.MoveNext()
            End While
        End If
        ' Reports the number of displayed rows, not the number the query returned, and gives 0 for
        ' an empty result.
        TitresPerceptionsEmisEtablissementChargre.Instanses = Enregistrement
        '-------------------------------------------------------------------------------------
        ' Fermer la Connection.
        '-------------------------------------------------------------------------------------
        RecordsetTitresPerceptionsEmisFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Fills column 1 of a seven-row property grid, one field per row, in the order of labels set
    ''' by Redimonsionner_Grid_Proprieter_Tableau_Titres_Perceptions_Emis.
    ''' </summary>
    Public Sub Afficher_Detail_Titre_Perception_Emis_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim cpt As Integer
        Ouvrir_Titre_Perception_Emis(Identification)
        ' The not-found branch clears rows 0 to 6 without setting Rows, so the grid must already
        ' have at least seven rows.
        If RecordsetUnTitrePerceptionEmis.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            MicrosoftFlexGrid.TextMatrix(6, 1) = ""
        Else
            ' Every matching record writes the same seven cells, so when more than one row
            ' matches, the last record read is what stays shown.
            While Not RecordsetUnTitrePerceptionEmis.EOF
                cpt = cpt + 1
                MicrosoftFlexGrid.Rows = 7
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
                MicrosoftFlexGrid.TextMatrix(5, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
                MicrosoftFlexGrid.TextMatrix(6, 1) = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
                RecordsetUnTitrePerceptionEmis.MoveNext()
            End While
        End If
        RecordsetUnTitrePerceptionEmis.Close()

    End Sub
    ''' <summary>
    ''' Sets the nine headers for the list grid; each width is the control's width times a
    ''' percentage, divided by 100, times a fixed factor.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Titres_Perceptions_Emis(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        '-------------------------------------------------------------------------------------------------------
        'Cette Procedure redimensionne le "MicrosoftFlexGrid" selon L'affichage de la Table "Titres_Perceptions_Emis"
        '-------------------------------------------------------------------------------------------------------
        MicrosoftFlexGrid.Cols = 9
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Chapitre"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Numero"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "date"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "Titre"
        MicrosoftFlexGrid.TextMatrix(0, 6) = "Montant"
        MicrosoftFlexGrid.TextMatrix(0, 7) = "Recouvrer/Reduit"
        MicrosoftFlexGrid.TextMatrix(0, 8) = "Reste"
        ' Columns 0 and 1 get zero width, which hides the identifiers while keeping them in the
        ' cells for later lookups.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0 / 100 * 14.3
        ' For example, with a Width of 1000 this column gets 1000 * 22 / 100 * 14.6 = 3212.
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 22 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 6 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 10 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(5) = MicrosoftFlexGrid.Width * 15 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(6) = MicrosoftFlexGrid.Width * 15 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(7) = MicrosoftFlexGrid.Width * 15 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(8) = MicrosoftFlexGrid.Width * 15 / 100 * 14.6
    End Sub
    ''' <summary>
    ''' Replaces each identifier in the given column, from row 1 to the last row, by the title text
    ''' of that record; rows whose identifier is not found keep their text.
    ''' </summary>
    Public Sub Replace_Identificateur_Titre_Perception_Emis_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        '-------------------------------------------------------------------------------------------------------
        ' Cette Procedure permt de Remplacer L'identificateur Par le Texte Titre.
        '-------------------------------------------------------------------------------------------------------
        Dim Terminer As Boolean
        Dim Enregistrer As Integer
        ' With only the header row present the loop would read row 1, which does not exist, so the
        ' walk runs only when there is at least one data row.
        If MicrosoftFlexGrid.Rows > 1 Then
            While Not Terminer
                Enregistrer = Enregistrer + 1
                ' Each successful load overwrites TitrePerceptionEmisCharger, so the value written
                ' to the cell is that of the record just found.
                Select Case Charger_Un_Titre_Perception_Emis(MicrosoftFlexGrid.TextMatrix(Enregistrer, IndexColone))

                    Case True
                        MicrosoftFlexGrid.TextMatrix(Enregistrer, IndexColone) = TitrePerceptionEmisCharger.i

                    Case False
                        Terminer = False

                End Select
                ' The loop stops once the row just handled is the last one; for example, with Rows
                ' = 4 it handles rows 1, 2 and 3 and stops after row 3.
                Select Case Enregistrer + 1
                    Case MicrosoftFlexGrid.Rows
                        Terminer = True
                    Case Else
                        Terminer = False
                End Select
            End While
        End If
    End Sub
    ''' <summary>
    ''' Lays out the two-column property grid: row labels in column 0 and values in column 1, split
    ''' at 20% and 80% of the control width times the same factor as the list grid.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Titres_Perceptions_Emis(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 7
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_ChapitreRecette:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Numero:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "date:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "Titre:"
        MicrosoftFlexGrid.TextMatrix(6, 0) = "Montant:"
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 0.2 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 0.8 * 14.6

    End Sub

    ''' <summary>
    ''' Empties both combo boxes, then refills them in step from the query so that index n in one
    ''' combo refers to the same record as index n in the other.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Titres_Perceptions_Emis_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, _
    ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        Dim Terminer As Boolean
        Dim cpt As Integer

        ' Both lists are cleared from the last index down to 0, using the count of the identifier
        ' list; the text list must hold at least as many items or RemoveAt fails.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            cpt = 0
            cpt = ListeZoneTexteID_Champs.Items.Count - 1
            While Not Terminer
                ListeZoneTexteID_Champs.Items.RemoveAt(cpt)
                ListeZoneTexteChamps.Items.RemoveAt(cpt)
                cpt = cpt - 1
                ' The loop ends once index 0 has been removed and cpt reaches -1.
                Select Case cpt
                    Case -1
                        Terminer = True
                    Case Else
                        Terminer = False
                End Select
            End While
        End If

        '-------------------------------------------------------------------------------------------------------
        ' Cette procedure filtre le Tableau_Titres_Perceptions_Emis sur un Liste_Zone_Texte ou ListeZoneTexteLettre 
        ' est une liste de "Lettre_Alphabethique" avec un Premier_Caractere_Liste.
        ' elle affiche une Liste_Zone_Texte par les premiers "Titres_Perceptions_Emis".
        ' Les Données proviennent de la requette Passer comme un Parametre.
        '-------------------------------------------------------------------------------------------------------
        Ouvrir_Tableau_Titres_Perceptions_Emis_Filtrer(RequetteFilter)
        ' An empty result leaves both combo boxes empty.
        If RecordsetTitresPerceptionsEmisFiltrer.EOF Then
        Else
            While Not RecordsetTitresPerceptionsEmisFiltrer.EOF
                cpt = cpt + 1
                ' Adding the identifier and the title in the same pass keeps the two lists
                ' aligned, which Synchroniser_Listes_Zone_de_Texte_Titres_Perceptions_Emis depends
                ' on.
                ListeZoneTexteID_Champs.Items.Add(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("TitrePerceptionEmis").Value)
                '------------------------------------------------------
                RecordsetTitresPerceptionsEmisFiltrer.MoveNext()
            End While
        End If
        RecordsetTitresPerceptionsEmisFiltrer.Close()
    End Sub
    ''' <summary>
    ''' The form is passed as Object, so each control is found by name when the code runs, and a
    ''' form without one of these seven controls fails at that line.
    ''' </summary>
    Public Sub Initialisation_Un_Titre_Perception_Emis_Selectionner(ByVal FenetreSelectionner As Object)
        '-------------------------------------------------------------------------------------------------------
        ' Cette procedure est destinee a initialiser les champs d'un Titre_Perception_Emis selectionner .
        '-------------------------------------------------------------------------------------------------------
        FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = ""
        FenetreSelectionner.EtiquetteNumero.Text = ""
        FenetreSelectionner.EtiquettedateTitre.Text = ""
        FenetreSelectionner.EtiquetteTitrePerceptionEmis.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
    End Sub
    ''' <summary>
    ''' Works as an autocomplete: the shortest title that starts with the typed text fills the form,
    ''' and the part not yet typed is selected so that further typing replaces it.
    ''' </summary>
    Public Sub Proposer_Un_Titre_Perception_Emis_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        '-------------------------------------------------------------------------------------
        ' cette procedure affiche le premier Titre_Perception_Emis
        ' dans l'ordre alphabetique c'est a dire le premier Titre_Perception_Emis court.
        '-------------------------------------------------------------------------------------
        If Not Rechercher_Le_Titre_Perception_Emis_Court(Texte) Then
            ' When no title starts with the text, only the identifier label is changed, to
            ' "00000"; the other fields keep whatever they showed before.
            Fenetre.EtiquetteID_TitrePerceptionEmis.Text = "00000"

        Else
            ' Uses the identifier left by the search in the condition above, which is why the
            ' search has to run before this load.
            Charger_Un_Titre_Perception_Emis(TitrePerceptionEmisTitrePerceptionEmisCourt)

            Fenetre.EtiquetteID_TitrePerceptionEmis.Text = TitrePerceptionEmisCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = TitrePerceptionEmisCharger.ID_Etablissement
            Fenetre.EtiquetteID_ChapitreRecette.Text = TitrePerceptionEmisCharger.ID_ChapitreRecette
            Fenetre.EtiquetteNumero.Text = TitrePerceptionEmisCharger.Numero
            Fenetre.EtiquettedateTitre.Text = TitrePerceptionEmisCharger.dateTitre
            Fenetre.ZoneTexteTitrePerceptionEmis.Text = TitrePerceptionEmisCharger.i
            Fenetre.EtiquetteMontant.Text = TitrePerceptionEmisCharger.Montant

            ' For example, with Texte "Ab" and the title "Abcde", the selection starts at 2 and
            ' covers 5 - 2 = 3 characters, so "cde" is highlighted.
            Fenetre.ZoneTexteTitrePerceptionEmis.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteTitrePerceptionEmis.SelectionLength = Len(Fenetre.ZoneTexteTitrePerceptionEmis.Text) - Len(Texte)
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected index of the title combo to the identifier combo; this only picks the
    ''' right identifier because both lists were filled in the same order.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Titres_Perceptions_Emis(ByVal ListeZoneTexteIDentificateur As ComboBox, _
    ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        '-------------------------------------------------------------------------------------------------------
        '	Cette Procedure syncronise Deux ZoneTextes_Listes les Titres_Perceptions_Emis Court sur l'action d'un Clique Droite .
        '-------------------------------------------------------------------------------------------------------
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    ''' <summary>
    ''' Builds a new identifier from the row count, writes every field of the given structure as one
    ''' new row, and returns True once Update has run.
    ''' </summary>
    Public Function Ajouter_Un_Titre_Perception_Emis(ByVal Le_TitrePerceptionEmis As TitrePerceptionEmis) As Boolean
        '--------------------------------------------------------------------------------------------------------
        'Cette Fonction a un Titre_Perception_Emis comme arguement .
        'elle doit Cree un Nouveau Titre_Perception_Emis  dans "la Tables Titres_Perceptions_Emis".
        '--------------------------------------------------------------------------------------------------------
        'Les Données a inserer dans la table "Titres_Perceptions_Emis" proviennent d'un "TitrePerceptionEmis".
        '--------------------------------------------------------------------------------------------------------
        Dim IdentificationCalcul As Long
        ' Opens the full table, both to count its rows and to have a recordset on which AddNew can
        ' run.
        Ouvrir_Tableau_Titres_Perceptions_Emis()

        Select Case RecordsetTitresPerceptionsEmis.EOF
            Case False
                RecordsetTitresPerceptionsEmis.MoveLast()
                ' The new number is the row count plus one; for example, 41 existing rows give 42,
                ' which the format below turns into "00042".
                IdentificationCalcul = RecordsetTitresPerceptionsEmis.RecordCount + 1
            Case True
                IdentificationCalcul = 1
        End Select
        ' The structure is passed ByVal, so this new identifier is set only on the local copy and
        ' the caller does not see it.
        Le_TitrePerceptionEmis.Identification = Format(IdentificationCalcul, "00000")
        With RecordsetTitresPerceptionsEmis
            ' AddNew starts a blank row and Update writes all seven fields to the table in one
            ' step.
            .AddNew()
            .Fields.Item("Identification").Value = Le_TitrePerceptionEmis.Identification
            .Fields.Item("ID_Etablissement").Value = Le_TitrePerceptionEmis.ID_Etablissement
            .Fields.Item("ID_ChapitreRecette").Value = Le_TitrePerceptionEmis.ID_ChapitreRecette
            .Fields.Item("Numero").Value = Le_TitrePerceptionEmis.Numero
            .Fields.Item("dateTitre").Value = Le_TitrePerceptionEmis.dateTitre
            .Fields.Item("TitrePerceptionEmis").Value = Le_TitrePerceptionEmis.i
            .Fields.Item("Montant").Value = Le_TitrePerceptionEmis.Montant
            .Update()
        End With
        '-------------------------------------------------------------------
        RecordsetTitresPerceptionsEmis.Close()
        Return True
    End Function
    ''' <summary>
    ''' Finds the row by the structure's Identification and rewrites all seven fields; returns False
    ''' and changes nothing when that identifier is not in the table.
    ''' </summary>
    Public Function Modifier_Un_Titre_Perception_Emis(ByVal Le_TitrePerceptionEmis As TitrePerceptionEmis) As Boolean
        '-------------------------------------------------------------------------------------------------------
        ' Cette Fonction modifie la Table Titres_Perceptions_Emis
        ' elle prend un seul arguement de type Enregistrement Titre_Perception_Emis.
        '-------------------------------------------------------------------------------------------------------
        'Les Données a inserer dans la table "Titres_Perceptions_Emis" proviennent d'un "TitrePerceptionEmis".
        '-------------------------------------------------------------------------------------------------------
        Ouvrir_Titre_Perception_Emis(Le_TitrePerceptionEmis.Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            Modifier_Un_Titre_Perception_Emis = False
        Else
            With RecordsetUnTitrePerceptionEmis
                ' Identification is written back with the value it was just found by, so it stays
                ' the same.
                .Fields.Item("Identification").Value = Le_TitrePerceptionEmis.Identification
                .Fields.Item("ID_Etablissement").Value = Le_TitrePerceptionEmis.ID_Etablissement
                .Fields.Item("ID_ChapitreRecette").Value = Le_TitrePerceptionEmis.ID_ChapitreRecette
                .Fields.Item("Numero").Value = Le_TitrePerceptionEmis.Numero
                .Fields.Item("dateTitre").Value = Le_TitrePerceptionEmis.dateTitre
                .Fields.Item("TitrePerceptionEmis").Value = Le_TitrePerceptionEmis.i
                .Fields.Item("Montant").Value = Le_TitrePerceptionEmis.Montant
                .Update()
            End With
            Modifier_Un_Titre_Perception_Emis = True
        End If
        RecordsetUnTitrePerceptionEmis.Close()
    End Function
    ''' <summary>
    ''' Returns True and fills TitrePerceptionEmisCharger when the identifier is found; on False the
    ''' shared structure keeps its earlier contents.
    ''' </summary>
    Public Function Charger_Un_Titre_Perception_Emis(ByVal Identification As String) As Boolean
        '----------------------------------------------------------------------------------------------------
        '  Cette Fonction charge un Titre_Perception_Emis de la Tables Titres_Perceptions_Emis dans une Structure Titre_Perception_Emis.
        '----------------------------------------------------------------------------------------------------
        Ouvrir_Titre_Perception_Emis(Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            Charger_Un_Titre_Perception_Emis = False
        Else
            ' Each field is assigned through an implicit conversion from the field value, so a
            ' Null in any of these columns raises a conversion error instead of loading.
            TitrePerceptionEmisCharger.Identification = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
            TitrePerceptionEmisCharger.ID_Etablissement = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
            TitrePerceptionEmisCharger.ID_ChapitreRecette = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
            TitrePerceptionEmisCharger.Numero = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
            TitrePerceptionEmisCharger.dateTitre = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
            TitrePerceptionEmisCharger.i = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
            TitrePerceptionEmisCharger.Montant = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
            Charger_Un_Titre_Perception_Emis = True
        End If
        RecordsetUnTitrePerceptionEmis.Close()
    End Function
    ''' <summary>
    ''' Fills an add/modify form; on a miss it puts "00000" in the identifier label and empties the
    ''' other fields, then returns False.
    ''' </summary>
    Public Function Charger_Un_Titre_Perception_Emis_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        '----------------------------------------------------------------------------------------
        ' Cette Fonction charge un ensemble de champs Titres_Perceptions_Emis de la Tables "Titres_Perceptions_Emis"
        ' et les envoi sur le bon endroit dans "Les ZonesTextes" d'un Formulaires_Ajouter Modifier .
        '----------------------------------------------------------------------------------------
        Ouvrir_Titre_Perception_Emis(Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = ""
            FenetreAjouterModifier.ZoneTexteNumero.Text = ""
            FenetreAjouterModifier.ZoneTextedateTitre.Text = ""
            FenetreAjouterModifier.ZoneTexteTitrePerceptionEmis.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            ' The recordset is closed inside each branch rather than once after the If, so both
            ' paths release it before returning.
            RecordsetUnTitrePerceptionEmis.Close()
            Charger_Un_Titre_Perception_Emis_A_Modifier = False
        Else
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
            FenetreAjouterModifier.ZoneTexteNumero.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
            FenetreAjouterModifier.ZoneTextedateTitre.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
            FenetreAjouterModifier.ZoneTexteTitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
            RecordsetUnTitrePerceptionEmis.Close()
            Charger_Un_Titre_Perception_Emis_A_Modifier = True
        End If
    End Function
    ''' <summary>
    ''' Does the same as Charger_Un_Titre_Perception_Emis_A_Modifier, except that the identifier
    ''' goes to a label named EtiquetteID_TitrePerceptionEmis, for forms that use that name.
    ''' </summary>
    Public Function Charger_Un_Titre_Perception_Emis_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        Ouvrir_Titre_Perception_Emis(Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = ""
            FenetreAjouterModifier.ZoneTexteNumero.Text = ""
            FenetreAjouterModifier.ZoneTextedateTitre.Text = ""
            FenetreAjouterModifier.ZoneTexteTitrePerceptionEmis.Text = ""
            FenetreAjouterModifier.ZoneTexteMontant.Text = ""
            RecordsetUnTitrePerceptionEmis.Close()
            Charger_Un_Titre_Perception_Emis_A_Modifier_Mixte = False
        Else
            FenetreAjouterModifier.EtiquetteID_TitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
            FenetreAjouterModifier.ZoneTexteNumero.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
            FenetreAjouterModifier.ZoneTextedateTitre.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
            FenetreAjouterModifier.ZoneTexteTitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
            FenetreAjouterModifier.ZoneTexteMontant.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
            RecordsetUnTitrePerceptionEmis.Close()
            Charger_Un_Titre_Perception_Emis_A_Modifier_Mixte = True
        End If
    End Function
    ''' <summary>
    ''' Fills a selection form's labels; on a miss every label shows "." and the function returns
    ''' False.
    ''' </summary>
    Public Function Selection_Un_Titre_Perception_Emis(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        '----------------------------------------------------------------------------------------
        ' Cette Focntion charge un ensemble de champs Titre_Perception_Emis de la Tables Titres_Perceptions_Emis
        ' et les envoi sur le bon endroit dans "Les ZonesTextes" d'un Formulaire Selectionner .
        '----------------------------------------------------------------------------------------
        Ouvrir_Titre_Perception_Emis(Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteNumero.Text = "."
            FenetreSelectionner.EtiquettedateTitre.Text = "."
            FenetreSelectionner.EtiquetteTitrePerceptionEmis.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            Selection_Un_Titre_Perception_Emis = False
        Else
            FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
            FenetreSelectionner.EtiquetteNumero.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
            FenetreSelectionner.EtiquettedateTitre.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
            FenetreSelectionner.EtiquetteTitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
            Selection_Un_Titre_Perception_Emis = True
        End If
        RecordsetUnTitrePerceptionEmis.Close()
    End Function
    ''' <summary>
    ''' Same as Selection_Un_Titre_Perception_Emis: the identifier is always written to
    ''' EtiquetteID_TitrePerceptionEmis.
    ''' </summary>
    Public Function Selection_Un_Titre_Perception_Emis_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean


        ' Looks up the record with the same single-row query as the other loaders, and the
        ' not-found case below shows the same "." placeholders.
        Ouvrir_Titre_Perception_Emis(Identification)
        If RecordsetUnTitrePerceptionEmis.EOF Then
            FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteNumero.Text = "."
            FenetreSelectionner.EtiquettedateTitre.Text = "."
            FenetreSelectionner.EtiquetteTitrePerceptionEmis.Text = "."
            FenetreSelectionner.EtiquetteMontant.Text = "."
            Selection_Un_Titre_Perception_Emis_Mixte = False
        Else
            FenetreSelectionner.EtiquetteID_TitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("ID_ChapitreRecette").Value
            FenetreSelectionner.EtiquetteNumero.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Numero").Value
            FenetreSelectionner.EtiquettedateTitre.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("dateTitre").Value
            FenetreSelectionner.EtiquetteTitrePerceptionEmis.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("TitrePerceptionEmis").Value
            FenetreSelectionner.EtiquetteMontant.Text = RecordsetUnTitrePerceptionEmis.Fields.Item("Montant").Value
            Selection_Un_Titre_Perception_Emis_Mixte = True
        End If
        RecordsetUnTitrePerceptionEmis.Close()
    End Function
    ''' <summary>
    ''' Finds, among titles that begin with the given text, the one with the fewest characters, and
    ''' stores its identifier for Proposer_Un_Titre_Perception_Emis_Plus_Court.
    ''' </summary>
    Public Function Rechercher_Le_Titre_Perception_Emis_Court(ByVal TexteaChercher As String) As Boolean
        '-------------------------------------------------------------------------------------
        ' cette Focntion retoune un "string" (TitrePerceptionEmisTitrePerceptionEmisCourt) qui represente le Titre_Perception_Emis court
        ' dans l'ordre alphabetique c'est a dire un Titre_Perception_Emis court.
        ' - Ensuite si on chosi le bon element , en charge tous les informations du "TitrePerceptionEmisCharger" qui est de type "TitrePerceptionEmis".
        '-------------------------------------------------------------------------------------
        Dim RequeteRechercheTitrepercepionemisCourt As String
        Dim TitrePerceptionEmisCourt As String
        Dim TitreCourt As Integer
        Dim LenTexte As Integer

        ' The trailing % makes this a prefix match, and apostrophes in the typed text are doubled
        ' to keep it inside the SQL literal.
        RequeteRechercheTitrepercepionemisCourt = "Select * From Titres_Perceptions_Emis Where TitrePerceptionEmis Like '" + Replace(TexteaChercher, "'", "''") + "%'"
        Ouvrir_Tableau_Titres_Perceptions_Emis_Filtrer(RequeteRechercheTitrepercepionemisCourt)

        If RecordsetTitresPerceptionsEmisFiltrer.EOF Then
            Rechercher_Le_Titre_Perception_Emis_Court = False
        Else
            TitrePerceptionEmisCourt = ""
            While Not RecordsetTitresPerceptionsEmisFiltrer.EOF
                LenTexte = Len(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("TitrePerceptionEmis").Value)
                ' TitreCourt starts at 0, so the first record always becomes the current best; a
                ' record whose title is empty leaves it at 0, and the next record then takes its
                ' place.
                Select Case TitreCourt
                    Case Is <= 0
                        TitreCourt = LenTexte
                        TitrePerceptionEmisCourt = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value
                    Case Else
                End Select
                ' Only a strictly shorter title replaces the current best, so a tie keeps the
                ' earlier record. For example, "Abcd" (00003), "Abc" (00007) and "Abx" (00009)
                ' give 00007.
                Select Case LenTexte
                    Case TitreCourt
                    Case Is < TitreCourt
                        TitrePerceptionEmisCourt = RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("Identification").Value
                        TitreCourt = Len(RecordsetTitresPerceptionsEmisFiltrer.Fields.Item("TitrePerceptionEmis").Value)
                    Case Is > TitreCourt
                End Select
                RecordsetTitresPerceptionsEmisFiltrer.MoveNext()
            End While
            ' Written only when at least one row matched; on False the shared identifier keeps the
            ' value from an earlier search.
            TitrePerceptionEmisTitrePerceptionEmisCourt = TitrePerceptionEmisCourt
            Rechercher_Le_Titre_Perception_Emis_Court = True
        End If
        RecordsetTitresPerceptionsEmisFiltrer.Close()
    End Function
End Module
