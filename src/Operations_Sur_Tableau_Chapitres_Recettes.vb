''' <summary>
''' Reads and writes rows of the Chapitres_Recettes table through ADO recordsets and shows them on
''' MSFlexGrid grids, combo boxes and form labels. Three module-level recordsets are shared: one for
''' the whole table (used to add rows), one for any caller-supplied SQL (lists, grids, prefix
''' search) and one for a single row looked up by Identification (load, edit, display). Each public
''' routine opens its recordset, reads or writes it, and closes it before returning, so they do not
''' depend on call order. Two routines pass results through module state:
''' Charger_Un_Chapitre_Recette fills ChapitreRecetteCharger, and
''' Rechercher_Le_Chapitre_Recette_Court sets ChapitreRecetteChapitreRecetteCourt. Forms are passed
''' as Object and their controls are reached by name at run time.
''' </summary>
Module Operations_Sur_Tableau_Chapitres_Recettes

    ''' <summary>
    ''' In-memory copy of one table row; Libelle holds the value of the ChapitreRecette column,
    ''' while the other members match columns of the same name.
    ''' </summary>
    Public Structure ChapitreRecette
        Dim Identification As String
        Dim ID_Minister As String
        Dim Codification As String
        Dim Libelle As String
        Dim ID_ArticleBudgetaire As String
    End Structure

    ''' <summary>
    ''' Filled by Charger_Un_Chapitre_Recette on a successful lookup and read afterwards by
    ''' Replace_Identificateur_Chapitre_Recette_Sur_Grid and
    ''' Proposer_Un_Chapitre_Recette_Plus_Court; a failed lookup leaves the previous row's values in
    ''' place.
    ''' </summary>
    Public ChapitreRecetteCharger As ChapitreRecette
    ''' <summary>
    ''' Identification of the shortest matching label, set by Rechercher_Le_Chapitre_Recette_Court
    ''' only when at least one row matched.
    ''' </summary>
    Public ChapitreRecetteChapitreRecetteCourt As String
    ''' <summary>
    ''' Whole-table recordset opened by Ouvrir_Tableau_Chapitres_Recettes;
    ''' Ajouter_Un_Chapitre_Recette uses it to count rows and append.
    ''' </summary>
    Public RecordsetChapitresRecettes As ADODB.Recordset
    ''' <summary>
    ''' Recordset for arbitrary SQL; each caller opens it, walks it to EOF and closes it.
    ''' </summary>
    Public RecordsetChapitresRecettesFiltrer As ADODB.Recordset
    ''' <summary>
    ''' Single-row recordset opened by Identification and shared by every load, edit and display
    ''' routine.
    ''' </summary>
    Public RecordsetUnChapitreRecette As ADODB.Recordset

    ''' <summary>
    ''' Opens every row with an updatable cursor so the caller can AddNew and Update on it; the
    ''' caller must Close it.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Chapitres_Recettes()

        ' définition de la commande SQL à exécuter
        Dim cmd As String = "Select * From Chapitres_Recettes"

        ' création d'une instance de classe Recordset
        RecordsetChapitresRecettes = New ADODB.RecordsetClass

        ' spécification des propriétés
        With RecordsetChapitresRecettes
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' A client-side cursor lets RecordCount report the real row count, which the ID
            ' generation in Ajouter_Un_Chapitre_Recette depends on.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' ouverture du jeu d'enregistrements
            .Open(cmd)
        End With

    End Sub

    ''' <summary>
    ''' RequetteFilter is a complete SQL statement passed straight to Open, not just a WHERE clause,
    ''' so callers build the whole Select.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Chapitres_Recettes_Filtrer(ByVal RequetteFilter As String)


        ' création d'une instance de classe Recordset
        RecordsetChapitresRecettesFiltrer = New ADODB.RecordsetClass

        ' spécification des propriétés
        With RecordsetChapitresRecettesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' ouverture du jeu d'enregistrements
            .Open(RequetteFilter)
        End With

    End Sub

    ''' <summary>
    ''' Single quotes in Identification are doubled so the value stays inside the SQL string
    ''' literal; Like has no wildcard here, so it acts as an equality test on the text.
    ''' </summary>
    Public Sub Ouvrir_Chapitre_Recette(ByVal Identification As String)

        ' définition de la commande SQL à exécuter
        Dim cmd As String = "Select * From Chapitres_Recettes WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        ' création d'une instance de classe Recordset
        RecordsetUnChapitreRecette = New ADODB.RecordsetClass

        ' spécification des propriétés
        With RecordsetUnChapitreRecette
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' ouverture du jeu d'enregistrements
            .Open(cmd)
        End With

    End Sub

    ''' <summary>
    ''' Fills the grid from row 1 down, keeping row 0 for the headers set by
    ''' Redimonsionner_Grid_Pour_Tableau_Chapitres_Recettes; columns 0 to 4 follow that header
    ''' order.
    ''' </summary>
    Public Sub Afficher_Tableau_Chapitres_Recettes_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'Ecrire le code pour ouvrir le tableau Chapitres_Recettes et l'afficher sur le champs "MicrosoftFlexGrid":
        Ouvrir_Tableau_Chapitres_Recettes_Filtrer(RequetteFilter)

        Dim i As Integer = 1

        ' With no result the grid is cut back to its header row, which also removes rows left from
        ' an earlier, larger result.
        If RecordsetChapitresRecettesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1


        Else
            Do While Not RecordsetChapitresRecettesFiltrer.EOF
                ' The grid grows one row per record read, so after the loop Rows equals the record
                ' count plus the header. Record k goes into row k, starting at row 1.
                MicrosoftFlexGrid.Rows = i + 1
                ' Column 3 receives the ChapitreRecette field, which the structure calls Libelle.
                MicrosoftFlexGrid.TextMatrix(i, 0) = RecordsetChapitresRecettesFiltrer.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(i, 1) = RecordsetChapitresRecettesFiltrer.Fields("ID_Minister").Value
                MicrosoftFlexGrid.TextMatrix(i, 2) = RecordsetChapitresRecettesFiltrer.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(i, 3) = RecordsetChapitresRecettesFiltrer.Fields("ChapitreRecette").Value
                MicrosoftFlexGrid.TextMatrix(i, 4) = RecordsetChapitresRecettesFiltrer.Fields("ID_ArticleBudgetaire").Value

                RecordsetChapitresRecettesFiltrer.MoveNext()
                i = i + 1
            Loop
        End If

        'fermer la connexion:
        RecordsetChapitresRecettesFiltrer.Close()


    End Sub

    ''' <summary>
    ''' Expects the two-column, five-row layout from
    ''' Redimonsionner_Grid_Proprieter_Tableau_Chapitres_Recettes: field names in column 0, values
    ''' in column 1.
    ''' </summary>
    Public Sub Afficher_Detail_Chapitre_Recette_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'Ecrire le code pour ouvrir le tableau Chapitres_Recettes et l'afficher sur le champs "MicrosoftFlexGrid":
        Ouvrir_Chapitre_Recette(Identification)

        Dim i As Integer

        ' When no row matches, the value column is blanked so values from a previous record do not
        ' stay on screen.
        If RecordsetUnChapitreRecette.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""

        Else
            ' Each matching row writes the same five cells, so if several rows match, the last one
            ' read is what stays displayed.
            Do While Not RecordsetUnChapitreRecette.EOF
                MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnChapitreRecette.Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnChapitreRecette.Fields("Codification").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value
                RecordsetUnChapitreRecette.MoveNext()
                i = i + 1
            Loop
        End If

        'fermer la connexion:
        RecordsetUnChapitreRecette.Close()


    End Sub

    ''' <summary>
    ''' Prepares a five-column list grid whose header order matches the columns filled by
    ''' Afficher_Tableau_Chapitres_Recettes_Filtrer; the row count is left to that routine.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Chapitres_Recettes(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        MicrosoftFlexGrid.Cols = 5

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "ChapitreRecette:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "ID_ArticleBudgetaire:"

        ' Each column gets the same 20% share of the grid width, scaled by 14.3; for a Width of
        ' 1000 that gives 1000 * 20 / 100 * 14.3 = 2860.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 20 / 100 * 14.3

    End Sub

    ''' <summary>
    ''' Replaces each Identification found in column IndexColone with the text
    ''' "Codification.Libelle" of that row, for example Codification 12 and Libelle ABC give
    ''' "12.ABC". Cells whose value matches no row are left unchanged, and each cell costs one open
    ''' and close of the single-row recordset through Charger_Un_Chapitre_Recette.
    ''' </summary>
    Public Sub Replace_Identificateur_Chapitre_Recette_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)

        Dim Appliquer As Boolean = True
        'Mettre à jour la colonne Numero_Compte dans la Grid:
        If MicrosoftFlexGrid.Rows > 1 Then
            MicrosoftFlexGrid.Row = 0
            Dim Terminer As Boolean
            Dim j As Integer

            ' j starts at 0 and is incremented before the first read, so row 0 (the header) is
            ' never looked up.
            Do While Terminer = False
                j = j + 1

                ' Charger_Un_Chapitre_Recette returns True or False; Appliquer is always True, so
                ' the second case is the found case, and only then is ChapitreRecetteCharger
                ' current for this row.
                Select Case (Charger_Un_Chapitre_Recette(MicrosoftFlexGrid.TextMatrix(j, IndexColone)))
                    Case Is = False
                        Terminer = False
                    Case Is = Appliquer
                        MicrosoftFlexGrid.TextMatrix(j, IndexColone) = ChapitreRecetteCharger.Codification & "." & ChapitreRecetteCharger.Libelle
                End Select

                ' The loop stops once the last row has been handled: with Rows = 4 the rows read
                ' are j = 1, 2, 3, and after j = 3 the test 3 + 1 = 4 ends it. The Rows > 1 check
                ' above ensures row 1 exists before the first read.
                Select Case (j + 1)
                    Case Is = MicrosoftFlexGrid.Rows
                        Terminer = True
                    Case Else
                        Terminer = False
                End Select
            Loop
        Else
        End If

    End Sub

    ''' <summary>
    ''' Sets up a property-style grid: five fixed field names down column 0, with values written to
    ''' column 1 by Afficher_Detail_Chapitre_Recette_Sur_Grid.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Chapitres_Recettes(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5

        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "ChapitreRecette:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "ID_ArticleBudgetaire:"

        ' The label column gets 20% and the value column 80% of the width, both scaled by 14.6;
        ' for a Width of 1000 that gives 2920 and 11680.
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 20 / 100 * 14.6
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 80 / 100 * 14.6

    End Sub

    ''' <summary>
    ''' Refills two combo boxes in parallel from RequetteFilter: identifiers go into the first and
    ''' labels into the second, at the same index.
    ''' Synchroniser_Listes_Zone_de_Texte_Chapitres_Recettes relies on that index pairing.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Chapitres_Recettes_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamps As System.Windows.Forms.ComboBox, ByVal RequetteFilter As String)

        'Vider le contenu de la liste:
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
            'Ne rien faire
        Else
            Dim Terminer As Boolean
            Dim j As Integer

            j = 0
            ' Removal runs from the last index down to 0, so each RemoveAt targets an index that
            ' still exists in the shrinking list.
            j = ListeZoneTexteID_Champs.Items.Count - 1

            Do While Terminer = False
                ' Both lists lose the same index each pass; the label list must hold at least as
                ' many items as the identifier list, since its count is not checked.
                ListeZoneTexteID_Champs.Items.RemoveAt(j)
                ListeZoneTexteChamps.Items.RemoveAt(j)
                j = j - 1
                Select Case (j)
                    Case Is < 0
                        Terminer = True
                    Case Else
                        Terminer = False
                End Select
            Loop
        End If

        'Remplir la liste par filtre:
        Ouvrir_Tableau_Chapitres_Recettes_Filtrer(RequetteFilter)

        Dim i As Integer

        If RecordsetChapitresRecettesFiltrer.EOF Then
        Else
            ' Rows are added to both lists in the same step, which keeps item k of one list
            ' belonging to item k of the other.
            Do While Not RecordsetChapitresRecettesFiltrer.EOF

                ListeZoneTexteID_Champs.Items.Add(RecordsetChapitresRecettesFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetChapitresRecettesFiltrer.Fields("ChapitreRecette").Value)

                RecordsetChapitresRecettesFiltrer.MoveNext()
                i = i + 1
            Loop
        End If

        'fermer la connexion:
        RecordsetChapitresRecettesFiltrer.Close()


    End Sub

    ''' <summary>
    ''' Blanks the five selection labels of a form passed as Object; the form must expose controls
    ''' with exactly these names, because they are resolved only at run time.
    ''' </summary>
    Public Sub Initialisation_Un_Chapitre_Recette_Selectionner(ByVal FenetreSelectionner As Object)

        FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = ""
        FenetreSelectionner.EtiquetteID_Minister.Text = ""
        FenetreSelectionner.EtiquetteCodification.Text = ""
        FenetreSelectionner.EtiquetteChapitreRecette.Text = ""
        FenetreSelectionner.EtiquetteID_ArticleBudgetaire.Text = ""

    End Sub

    ''' <summary>
    ''' Autocompletes the label text box: finds the shortest label that begins with Texte, fills the
    ''' form with that row, and selects the characters past what the user typed.
    ''' </summary>
    Public Sub Proposer_Un_Chapitre_Recette_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        If (Rechercher_Le_Chapitre_Recette_Court(Texte)) = False Then

            ' When no label begins with Texte, only the identifier label changes, to the
            ' placeholder "00000"; the other fields keep their previous text.
            Fenetre.EtiquetteID_ChapitreRecette.Text = "00000"

        Else

            ' The return value is ignored because the Identification comes from a row the search
            ' has just read.
            Call Charger_Un_Chapitre_Recette(ChapitreRecetteChapitreRecetteCourt)

            Fenetre.EtiquetteID_ChapitreRecette.Text = ChapitreRecetteCharger.Identification
            Fenetre.EtiquetteID_Minister.Text = ChapitreRecetteCharger.ID_Minister
            Fenetre.EtiquetteCodification.Text = ChapitreRecetteCharger.Codification
            Fenetre.ZoneTexteChapitreRecette.Text = ChapitreRecetteCharger.Libelle
            Fenetre.EtiquetteID_ArticleBudgetaire.Text = ChapitreRecetteCharger.ID_ArticleBudgetaire


            ' With Texte = "Tax" (3 characters) and a found label "Taxes" (5), selection starts at
            ' 3 with length 2, highlighting "es" so further typing replaces the suggested part.
            Fenetre.ZoneTexteChapitreRecette.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteChapitreRecette.SelectionLength = Len(Fenetre.ZoneTexteChapitreRecette.Text) - Len(Texte)

        End If

    End Sub

    ''' <summary>
    ''' Moves the identifier list to the same index the user picked in the label list, then copies
    ''' both selected items into the labels; this depends on the two lists being filled in parallel.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Chapitres_Recettes(ByVal ListeZoneTexteIDentificateur As System.Windows.Forms.ComboBox, ByVal ListeZoneTexteChamp As System.Windows.Forms.ComboBox, ByVal EtiquetteIdentification As System.Windows.Forms.Label, ByVal EtiquetteChamp As System.Windows.Forms.Label)
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub

    ''' <summary>
    ''' Appends one row and gives it a new five-digit Identification from the table's current row
    ''' count; the Identification field of the argument is overwritten and the value passed in is
    ''' ignored.
    ''' </summary>
    Public Function Ajouter_Un_Chapitre_Recette(ByVal Le_ChapitreRecette As ChapitreRecette) As Boolean

        Dim Res As Long
        Dim Ajouter As Boolean

        Ajouter = True

        'Ouvrir le tableau:
        Call Ouvrir_Tableau_Chapitres_Recettes()

        'Générer l'ID du Chapitre Recette:


        'Se positionner sur le dernier enregistrement du fichier et trouver son ID:
        Select Case (RecordsetChapitresRecettes.EOF)
            ' The ID is the row count plus one, not a value read from the last row: a table with
            ' 12 rows gives 13, stored as "00013".
            Case Is = False
                'Aller au dernier enregistrement:
                RecordsetChapitresRecettes.MoveLast()
                'Trouver l'ID du dernier enregistrement:
                Res = (RecordsetChapitresRecettes.RecordCount) + 1

            ' Ajouter is True, so this case catches an empty table (EOF True) and starts numbering
            ' at 1.
            Case Is = Ajouter
                'Système indiquant le premier enregistrement ajouter dans la table et attribuer l'ID valeur 1
                Res = 1

        End Select

        ' The number is padded with zeros to five digits, for example 7 becomes "00007".
        Le_ChapitreRecette.Identification = Format(Res, "00000")

        'Ajouter les données dans le tableau:
        'Ajouter un nouvel enregistrement vide:
        RecordsetChapitresRecettes.AddNew()
        'Mettre à j les differentes attributs du nouvel enregistrement:
        RecordsetChapitresRecettes.Fields("Identification").Value = Le_ChapitreRecette.Identification
        RecordsetChapitresRecettes.Fields("ID_Minister").Value = Le_ChapitreRecette.ID_Minister
        RecordsetChapitresRecettes.Fields("Codification").Value = Le_ChapitreRecette.Codification
        ' Libelle is written to the ChapitreRecette column, the reverse of the mapping used when
        ' loading.
        RecordsetChapitresRecettes.Fields("ChapitreRecette").Value = Le_ChapitreRecette.Libelle
        RecordsetChapitresRecettes.Fields("ID_ArticleBudgetaire").Value = Le_ChapitreRecette.ID_ArticleBudgetaire

        'Mettre à jour la table:
        RecordsetChapitresRecettes.Update()

        'Fermer le tableau:
        RecordsetChapitresRecettes.Close()

        ' Returns True whenever the steps above finish; an error raised by Open or Update leaves
        ' the function without returning.
        Return True

    End Function

    ''' <summary>
    ''' Finds the row by Le_ChapitreRecette.Identification and overwrites all five columns; returns
    ''' False and writes nothing when no row has that Identification.
    ''' </summary>
    Public Function Modifier_Un_Chapitre_Recette(ByVal Le_ChapitreRecette As ChapitreRecette) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Le_ChapitreRecette.Identification)

        ' The recordset is closed after this If in both branches, so both return paths release it.
        If RecordsetUnChapitreRecette.EOF Then
            Modifier_Un_Chapitre_Recette = False

        Else
            'Mettre à j l'enregistrement pointé:
            RecordsetUnChapitreRecette.Fields("Identification").Value = Le_ChapitreRecette.Identification
            RecordsetUnChapitreRecette.Fields("ID_Minister").Value = Le_ChapitreRecette.ID_Minister
            RecordsetUnChapitreRecette.Fields("Codification").Value = Le_ChapitreRecette.Codification
            RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value = Le_ChapitreRecette.Libelle
            RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value = Le_ChapitreRecette.ID_ArticleBudgetaire

            'Mettre à jour la base:
            RecordsetUnChapitreRecette.Update()

            Modifier_Un_Chapitre_Recette = True

        End If


        'Fermer le tableau:
        RecordsetUnChapitreRecette.Close()


    End Function

    ''' <summary>
    ''' Loads one row into the shared ChapitreRecetteCharger and reports whether it was found;
    ''' callers must check the result before reading that variable.
    ''' </summary>
    Public Function Charger_Un_Chapitre_Recette(ByVal Identification As String) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Identification)

        ' On a miss ChapitreRecetteCharger is not cleared, so it still holds the last row loaded.
        If RecordsetUnChapitreRecette.EOF Then
            Charger_Un_Chapitre_Recette = False

        Else
            'Charger l'enregistrement pointé:
            ChapitreRecetteCharger.Identification = RecordsetUnChapitreRecette.Fields("Identification").Value
            ChapitreRecetteCharger.ID_Minister = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
            ChapitreRecetteCharger.Codification = RecordsetUnChapitreRecette.Fields("Codification").Value
            ChapitreRecetteCharger.Libelle = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
            ChapitreRecetteCharger.ID_ArticleBudgetaire = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value

            Charger_Un_Chapitre_Recette = True

        End If


        'Fermer le tableau:
        RecordsetUnChapitreRecette.Close()


    End Function

    ''' <summary>
    ''' Fills an add/edit form, passed as Object, with one row; on a miss it shows the placeholder
    ''' "00000" and blank fields and returns False.
    ''' </summary>
    Public Function Charger_Un_Chapitre_Recette_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Identification)

        If RecordsetUnChapitreRecette.EOF Then

            ' The recordset is closed in each branch before its Return, because nothing runs after
            ' the If.
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteChapitreRecette.Text = ""
            FenetreAjouterModifier.ListeZoneTexteID_ArticlesBudgetaires.Text = ""

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return False

        Else
            'Charger l'enregistrement pointé:
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnChapitreRecette.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnChapitreRecette.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
            FenetreAjouterModifier.ListeZoneTexteID_ArticlesBudgetaires.Text = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return True

        End If


    End Function

    ''' <summary>
    ''' Same as Charger_Un_Chapitre_Recette_A_Modifier but for a form whose controls are named
    ''' EtiquetteID_ChapitreRecette and ListeZoneTexteID_ArticleBudgetaire.
    ''' </summary>
    Public Function Charger_Un_Chapitre_Recette_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Identification)

        If RecordsetUnChapitreRecette.EOF Then

            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteChapitreRecette.Text = ""
            FenetreAjouterModifier.ListeZoneTexteID_ArticleBudgetaire.Text = ""

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return False

        Else
            'Charger l'enregistrement pointé:
            FenetreAjouterModifier.EtiquetteID_ChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnChapitreRecette.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
            FenetreAjouterModifier.ListeZoneTexteID_ArticleBudgetaire.Text = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return True

        End If


    End Function

    ''' <summary>
    ''' Shows one row in the five read-only labels of a selection form; on a miss each label shows
    ''' "." instead of being blanked, and the function returns False.
    ''' </summary>
    Public Function Selection_Un_Chapitre_Recette(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Identification)

        If RecordsetUnChapitreRecette.EOF Then

            'Afficher les données du Chapitre recette dans les etiquettes:
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteID_ArticleBudgetaire.Text = "."

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return False

        Else
            'Afficher les données du Chapitre recette dans les etiquettes:
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("Identification").Value

            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnChapitreRecette.Fields("Codification").Value
            FenetreSelectionner.EtiquetteChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
            FenetreSelectionner.EtiquetteID_ArticleBudgetaire.Text = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return True

        End If

    End Function

    ''' <summary>
    ''' Same behaviour as Selection_Un_Chapitre_Recette, with the same control names, for another
    ''' selection form.
    ''' </summary>
    Public Function Selection_Un_Chapitre_Recette_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        'Ouvrir le tableau:
        Call Ouvrir_Chapitre_Recette(Identification)

        If RecordsetUnChapitreRecette.EOF Then

            'Afficher les données du Chapitre recette dans les etiquettes:
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteChapitreRecette.Text = "."
            FenetreSelectionner.EtiquetteID_ArticleBudgetaire.Text = "."

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return False

        Else
            'Afficher les données du Chapitre recette dans les etiquettes:
            FenetreSelectionner.EtiquetteID_ChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("Identification").Value

            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnChapitreRecette.Fields("ID_Minister").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnChapitreRecette.Fields("Codification").Value
            FenetreSelectionner.EtiquetteChapitreRecette.Text = RecordsetUnChapitreRecette.Fields("ChapitreRecette").Value
            FenetreSelectionner.EtiquetteID_ArticleBudgetaire.Text = RecordsetUnChapitreRecette.Fields("ID_ArticleBudgetaire").Value

            'Fermer le tableau:
            RecordsetUnChapitreRecette.Close()

            Return True

        End If

    End Function

    ''' <summary>
    ''' Looks for labels that begin with TexteaChercher (single quotes doubled, % appended for Like)
    ''' and stores the Identification of the shortest one in ChapitreRecetteChapitreRecetteCourt.
    ''' Returns False when nothing matches, leaving that variable unchanged.
    ''' </summary>
    Public Function Rechercher_Le_Chapitre_Recette_Court(ByVal TexteaChercher As String) As Boolean

        Dim RequetteFilter As String
        Dim IdentificationChapitreRecetteCourt As String
        Dim LongeurChapitreRecetteCourt As Integer
        Dim LongeurChapitreRecette As Integer = 0

        'Requette Filter:
        RequetteFilter = "Select * From Chapitres_Recettes Where ChapitreRecette Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        'Ouvrir le tableau filtrer:
        Call Ouvrir_Tableau_Chapitres_Recettes_Filtrer(RequetteFilter)

        If RecordsetChapitresRecettesFiltrer.EOF Then
            Rechercher_Le_Chapitre_Recette_Court = False
        Else
            IdentificationChapitreRecetteCourt = ""
            Do While Not RecordsetChapitresRecettesFiltrer.EOF
                LongeurChapitreRecette = Len(RecordsetChapitresRecettesFiltrer.Fields("ChapitreRecette").Value)
                ' While no length has been kept (value 0), the current row becomes the first
                ' candidate.
                Select Case LongeurChapitreRecetteCourt
                    Case Is > 0
                    Case Else
                        LongeurChapitreRecetteCourt = LongeurChapitreRecette
                        IdentificationChapitreRecetteCourt = RecordsetChapitresRecettesFiltrer.Fields("Identification").Value
                End Select

                ' Only a strictly shorter label replaces the candidate, so among equal lengths the
                ' first row read wins: lengths 9, 5, 5 keep the row of length 9, then the first
                ' row of length 5.
                Select Case LongeurChapitreRecette
                    Case Is = LongeurChapitreRecetteCourt
                        'Ne rien faire
                    Case Is < LongeurChapitreRecetteCourt
                        IdentificationChapitreRecetteCourt = RecordsetChapitresRecettesFiltrer.Fields("Identification").Value
                        LongeurChapitreRecetteCourt = Len(RecordsetChapitresRecettesFiltrer.Fields("ChapitreRecette").Value)
                    Case Is > LongeurChapitreRecetteCourt
                        'Ne rien faire
                End Select

                RecordsetChapitresRecettesFiltrer.MoveNext()
            Loop

            ' Written once after the scan, and only on this branch, so a failed search never
            ' changes it.
            ChapitreRecetteChapitreRecetteCourt = IdentificationChapitreRecetteCourt
            Rechercher_Le_Chapitre_Recette_Court = True

        End If


        'Fermer le tableau filtrer:
        RecordsetChapitresRecettesFiltrer.Close()

    End Function
End Module
