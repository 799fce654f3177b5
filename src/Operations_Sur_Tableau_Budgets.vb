' Reads and writes the Budgets table through ADODB and moves its rows into MSFlexGrid grids, combo
' boxes and late-bound form objects. Three module-level recordsets carry the data: each Ouvrir_
' routine replaces its recordset with a freshly opened one, and the caller reads it and then
' closes it, so two users of the same recordset must not overlap. Lookups by identification go
' through Ouvrir_Budget, and Charger_Un_Budget copies the row into BudgetCharger, which later
' routines read. The fill routines write grid columns that the Redimonsionner_ routines create, so
' the grid must be shaped first. Ajouter_Un_Budget numbers new rows, and Modifier_Un_Budget
' rewrites existing ones.
Imports Gestion_Budget_Etablissements_Publics.Gestion_Bases_de_Donnees
Imports Gestion_Budget_Etablissements_Publics.Modules_Substanse_Commune
Imports ADODB
Module Operations_Sur_Tableau_Budgets

    ''' <summary>
    ''' Holds one Budgets row in memory, with one member per table column of the same name, so
    ''' values can be copied field by field in both directions.
    ''' </summary>
    Structure Budget
        Public Identification As String
        Public ID_Etablissement As String
        Public AnneeGestion As Integer
        Public MontantGlobalDepense As Double
        Public MontantGlobalRecette As Double
    End Structure
    ''' <summary>
    ''' Holds the two totals that Budget_Etablissement returns for one establishment and one year;
    ''' both start at 0.
    ''' </summary>
    Structure MontantBudgetEtablissement
        Public Depense As Double
        Public Recette As Double
    End Structure

    ''' <summary>
    ''' Filled by Charger_Un_Budget and read afterwards by Proposer_Un_Budget_Plus_Court and
    ''' Replace_Identificateur_Budget_Sur_Grid. It keeps the last row found, because a failed lookup
    ''' leaves it unchanged.
    ''' </summary>
    Public BudgetCharger As Budget
    ''' <summary>
    ''' Set by Rechercher_Le_Budget_Court to the identification it picked. It is only updated when
    ''' that search finds rows.
    ''' </summary>
    Public BudgetCourt As String
    ''' <summary>
    ''' Whole-table recordset opened by Ouvrir_Tableau_Budgets. Ajouter_Un_Budget uses it for the
    ''' row count and for AddNew, then closes it.
    ''' </summary>
    Public RecordsetBudgets As Recordset
    ''' <summary>
    ''' Shared by every routine that runs a caller-built or aggregate query. Each of them reopens it
    ''' and closes it before returning.
    ''' </summary>
    Public RecordsetBudgetsFiltrer As Recordset
    ''' <summary>
    ''' Recordset for the rows matching one identification. Ouvrir_Budget reopens it, and each
    ''' reader closes it once it has copied the fields.
    ''' </summary>
    Public RecordsetUnBudget As Recordset
    ''' <summary>
    ''' Opens every Budgets row in an updatable recordset, so that Ajouter_Un_Budget can count the
    ''' rows and append a new one.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Budgets()
        ' la caliss qui va faciliter la chose dans les deux prochaine sous.

        Dim RequetteSQL As String
        RequetteSQL = "Select * From Budgets"

        RecordsetBudgets = New Recordset
        With RecordsetBudgets
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            ' A client-side cursor makes ADO fetch the rows locally, which gives a usable
            ' RecordCount. With client location ADO supplies a static cursor whatever CursorType
            ' is requested. Optimistic locking lets AddNew and Update run on the open recordset.
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With

    End Sub

    ''' <summary>
    ''' Runs any SQL text the caller gives, unchanged, with the same updatable client-side settings.
    ''' The callers in this module pass select and aggregate queries.
    ''' </summary>
    Public Sub Ouvrir_Tableau_Budgets_Filtrer(ByVal RequetteFilter As String)
        RecordsetBudgetsFiltrer = New Recordset
        With RecordsetBudgetsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub

    Public Sub Ouvrir_Budget(ByVal Identification As String)
        Dim RequetteSQL As String
        ' Single quotes are doubled so the identification stays inside the string literal. Like is
        ' used without wildcards, so the match is exact unless the value itself contains pattern
        ' characters.
        RequetteSQL = "Select * From Budgets WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"

        RecordsetUnBudget = New Recordset
        With RecordsetUnBudget
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(RequetteSQL)
        End With
    End Sub

    ''' <summary>
    ''' RequetteFilter is run as given and must return the five columns read below. Records fill
    ''' rows from index 1, below the header row, so the grid ends with one row per record plus the
    ''' header. With no record, only one row is kept.
    ''' </summary>
    Public Sub Afficher_Tableau_Budgets_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        ' Row 0 holds the headers written by Redimonsionner_Grid_Pour_Tableau_Budgets, so data
        ' starts at row 1.
        Dim IncrementeurLigne As Integer = 1

        Ouvrir_Tableau_Budgets_Filtrer(RequetteFilter)

        ' An empty result shrinks the grid to its header row, which clears any rows left from an
        ' earlier filter.
        If RecordsetBudgetsFiltrer.EOF = True Then
            MicrosoftFlexGrid.Rows = 1
        Else
            With RecordsetBudgetsFiltrer
                Do Until .EOF = True
                    ' The row count grows one row ahead of each write, so TextMatrix never targets
                    ' a row that does not exist yet. For example, the third record sets Rows to 4
                    ' and writes row 3.
                    MicrosoftFlexGrid.Rows = IncrementeurLigne + 1
                    MicrosoftFlexGrid.set_TextMatrix(IncrementeurLigne, 0, .Fields("Identification").Value)
                    MicrosoftFlexGrid.set_TextMatrix(IncrementeurLigne, 1, .Fields("ID_Etablissement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(IncrementeurLigne, 2, .Fields("AnneeGestion").Value)
                    ' Both amount columns are passed through Chaine_Montant before display, while
                    ' the other three columns are written as raw field values.
                    MicrosoftFlexGrid.set_TextMatrix(IncrementeurLigne, 3, Chaine_Montant(.Fields("MontantGlobalDepense").Value))
                    MicrosoftFlexGrid.set_TextMatrix(IncrementeurLigne, 4, Chaine_Montant(.Fields("MontantGlobalRecette").Value))
                    .MoveNext()

                    IncrementeurLigne = IncrementeurLigne + 1
                Loop
            End With
        End If

        ' The shared filtered recordset is closed here, which leaves it free for the next filter
        ' call.
        RecordsetBudgetsFiltrer.Close()

    End Sub

    ''' <summary>
    ''' Writes one budget into column 1 of a five-row property grid laid out by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Budgets. Each field goes on its own row, in the same
    ''' order as the labels.
    ''' </summary>
    Public Sub Afficher_Detail_Budget_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        Dim IncrementeurLigne As Integer

        Ouvrir_Budget(Identification)

        ' When no row matches, column 1 is blanked on all five rows, so values from the previously
        ' shown budget do not remain.
        If RecordsetUnBudget.EOF = True Then
            MicrosoftFlexGrid.set_TextMatrix(0, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(1, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(2, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(3, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(4, 1, "")

        Else
            With RecordsetUnBudget
                Do Until .EOF = True
                    ' Rows is reset to 5 on every pass. If several rows match, each pass
                    ' overwrites the same cells, so the last record read is the one left on
                    ' screen.
                    MicrosoftFlexGrid.Rows = 5
                    MicrosoftFlexGrid.set_TextMatrix(0, 1, .Fields("Identification").Value)
                    MicrosoftFlexGrid.set_TextMatrix(1, 1, .Fields("ID_Etablissement").Value)
                    MicrosoftFlexGrid.set_TextMatrix(2, 1, .Fields("AnneeGestion").Value)
                    MicrosoftFlexGrid.set_TextMatrix(3, 1, .Fields("MontantGlobalDepense").Value)
                    MicrosoftFlexGrid.set_TextMatrix(4, 1, .Fields("MontantGlobalRecette").Value)

                    .MoveNext()

                    IncrementeurLigne = IncrementeurLigne + 1
                Loop
            End With
        End If

        ' Closing here means the caller never has to release RecordsetUnBudget after a display.
        RecordsetUnBudget.Close()
    End Sub

    ''' <summary>
    ''' Shapes a list grid with five columns and a header row that matches the columns written by
    ''' Afficher_Tableau_Budgets_Filtrer.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Pour_Tableau_Budgets(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'la liste contient 5 champs
        MicrosoftFlexGrid.Cols = 5

        'La premier ligne contient le non des champ
        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")

        MicrosoftFlexGrid.set_TextMatrix(0, 1, "ID_Etablissement:")

        MicrosoftFlexGrid.set_TextMatrix(0, 2, "Gestion:")

        MicrosoftFlexGrid.set_TextMatrix(0, 3, "Montant global CP:")

        MicrosoftFlexGrid.set_TextMatrix(0, 4, "Montant global recettes:")


        ' Width times 0 gives zero, so the identification and establishment columns are hidden
        ' while their values stay in the cells. The remaining three columns share the rest in a
        ' 20:40:40 ratio, all scaled by the same factor.
        MicrosoftFlexGrid.set_ColWidth(0, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 0 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(2, MicrosoftFlexGrid.Width * 20 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(3, MicrosoftFlexGrid.Width * 40 / 100 * 14.3)
        MicrosoftFlexGrid.set_ColWidth(4, MicrosoftFlexGrid.Width * 40 / 100 * 14.3)


    End Sub

    ''' <summary>
    ''' Walks data rows 1 to Rows-1 and replaces the cell in IndexColone with the establishment ID
    ''' of the budget whose identification that cell holds. Rows that cannot be loaded keep their
    ''' text.
    ''' </summary>
    Public Sub Replace_Identificateur_Budget_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)

        Dim FinDeRemplacement As Boolean
        Dim BonnetteInutile As Integer
        Dim ValeurRetourner As Boolean
        Dim ValeurRetournerConstante As Boolean

        ValeurRetournerConstante = True
        ' A grid with only the header row, or no rows at all, skips the loop entirely.
        FinDeRemplacement = MicrosoftFlexGrid.Rows <= 1

        Do Until FinDeRemplacement
            BonnetteInutile = BonnetteInutile + 1
            ' Charger_Un_Budget overwrites the shared BudgetCharger, so after this routine it
            ' holds the last budget found in the column.
            ValeurRetourner = Charger_Un_Budget(MicrosoftFlexGrid.get_TextMatrix(BonnetteInutile, IndexColone))
            If ValeurRetourner = False Then
                FinDeRemplacement = False
            Else
                If ValeurRetourner = ValeurRetournerConstante Then
                    ' Replacing the cell means a second call would look up the establishment ID as
                    ' if it were a budget identification.
                    MicrosoftFlexGrid.set_TextMatrix(BonnetteInutile, IndexColone, BudgetCharger.ID_Etablissement)
                End If
            End If

            ' The loop stops once the row just processed is the last one. For example, with Rows =
            ' 4 it handles rows 1, 2 and 3.
            Select Case BonnetteInutile
                Case Is >= MicrosoftFlexGrid.Rows - 1
                    FinDeRemplacement = True
                Case Else
                    FinDeRemplacement = False
            End Select
        Loop

    End Sub

    ''' <summary>
    ''' Lays out a two-column, five-row grid: labels in column 0 and, through
    ''' Afficher_Detail_Budget_Sur_Grid, values in column 1. The row order must match the order that
    ''' routine writes.
    ''' </summary>
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Budgets(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 5

        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(1, 0, "ID_Etablissement:")
        MicrosoftFlexGrid.set_TextMatrix(2, 0, "Gestion:")
        MicrosoftFlexGrid.set_TextMatrix(3, 0, "Montant global CP:")
        MicrosoftFlexGrid.set_TextMatrix(4, 0, "Montant global recettes:")

        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 20 / 100 * (146) / 10)
        MicrosoftFlexGrid.set_ColWidth(1, MicrosoftFlexGrid.Width * 80 / 100 * (146) / 10)
    End Sub

    ''' <summary>
    ''' Rebuilds two parallel combo boxes from a query. Identifications go in the first box and
    ''' management years in the second, at the same index, and
    ''' Synchroniser_Listes_Zone_de_Texte_Budgets relies on that pairing.
    ''' </summary>
    Public Sub Filtere_TABLEAU_Budgets_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        ' Le but de ce programe et de tri dans une liste un champ qui correspond a une requette du SQL. 
        Dim FinDesuppressionDesElement As Boolean
        Dim IndexNombreBoucleAnglaise As Integer

        ' The item count of the first box drives the clearing, so the second box must hold at
        ' least as many items for RemoveAt to succeed.
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else

            IndexNombreBoucleAnglaise = 0
            ' Items are removed from the last index down to 0. Removing from the end means the
            ' earlier indexes do not shift while the loop runs.
            IndexNombreBoucleAnglaise = ListeZoneTexteID_Champs.Items.Count - 1
            Do Until FinDesuppressionDesElement = True
                ListeZoneTexteID_Champs.Items.RemoveAt(IndexNombreBoucleAnglaise)
                ListeZoneTexteChamps.Items.RemoveAt(IndexNombreBoucleAnglaise)

                IndexNombreBoucleAnglaise = IndexNombreBoucleAnglaise - 1
                Select Case IndexNombreBoucleAnglaise
                    Case Is < 0
                        FinDesuppressionDesElement = True
                    Case Else
                        FinDesuppressionDesElement = False
                End Select
            Loop
        End If


        Dim IncrementeurLigne As Integer

        ' The query must return Identification and AnneeGestion columns. An empty result leaves
        ' both boxes empty.
        Ouvrir_Tableau_Budgets_Filtrer(RequetteFilter)

        If RecordsetBudgetsFiltrer.EOF = True Then
        Else
            With RecordsetBudgetsFiltrer
                Do Until .EOF = True
                    ' Both Add calls run for every record, which keeps the two boxes the same
                    ' length and aligned by index.
                    ListeZoneTexteID_Champs.Items.Add(.Fields("Identification").Value)
                    ListeZoneTexteChamps.Items.Add(.Fields("AnneeGestion").Value)

                    .MoveNext()
                    IncrementeurLigne = IncrementeurLigne + 1
                Loop
            End With
        End If

        RecordsetBudgetsFiltrer.Close()

    End Sub

    ''' <summary>
    ''' The window is late-bound, so the five label members are resolved at run time and any object
    ''' that has them can be passed.
    ''' </summary>
    Public Sub Initialisation_Un_Budget_Selectionner(ByVal FenetreSelectionner As Object)

        FenetreSelectionner.EtiquetteID_.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteAnneeGestion.Text = ""
        FenetreSelectionner.EtiquetteMontantGlobalDepense.Text = ""
        FenetreSelectionner.EtiquetteMontantGlobalRecette.Text = ""

    End Sub

    ''' <summary>
    ''' Autocompletes a text box. It finds a budget through Rechercher_Le_Budget_Court, shows its
    ''' fields in the window's labels, and selects the part of the box text that goes beyond what
    ''' the user typed.
    ''' </summary>
    Public Sub Proposer_Un_Budget_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        Dim ValeurDeRetour As Boolean
        ValeurDeRetour = Rechercher_Le_Budget_Court(Texte)

        ' When the search finds nothing, only the identification label is changed, to "00000", and
        ' the other labels keep their text.
        If ValeurDeRetour = False Then
            Fenetre.EtiquetteID_.Text = "00000"
        Else
            ' The Boolean result is not checked here, so the labels show whatever BudgetCharger
            ' already held if the load fails.
            Charger_Un_Budget(BudgetCourt)
            Fenetre.EtiquetteID_.Text = BudgetCharger.Identification
            Fenetre.EtiquetteID_Etablissement.Text = BudgetCharger.ID_Etablissement
            Fenetre.EtiquetteAnneeGestion.Text = BudgetCharger.AnneeGestion
            Fenetre.EtiquetteMontantGlobalDepense.Text = BudgetCharger.MontantGlobalDepense
            Fenetre.EtiquetteMontantGlobalRecette.Text = BudgetCharger.MontantGlobalRecette

            ' surlinger le texte suplementaire.
            Fenetre.ZoneTexte.SelectionStart = Len(Texte)
            ' Example: the user typed "00" and the box reads "00012", so the selection starts at 2
            ' and covers 3 characters, "012".
            Fenetre.ZoneTexte.SelectionLength = Len(Fenetre.ZoneTexte.Text) - Len(Texte)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the two parallel combo boxes filled by Filtere_TABLEAU_Budgets_Sur_Liste_Zone_Texte on
    ''' the same index, then copies both selected items into the labels.
    ''' </summary>
    Public Sub Synchroniser_Listes_Zone_de_Texte_Budgets(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        ' The field box drives the identifier box. An index of -1 clears the selection in both
        ' boxes.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem

    End Sub

    ''' <summary>
    ''' Appends one row built from Le_Budget and returns True once Update has run. Any
    ''' Identification passed in is replaced by a newly computed one, because the structure is
    ''' received ByVal.
    ''' </summary>
    Public Function Ajouter_Un_Budget(ByVal Le_Budget As Budget) As Boolean

        'Variable Apropor propre a l'etablissement.
        'Identification
        'Gestion
        'MontantGlobalDepense
        'MontantGlobalRecette

        'Attention
        ' l'identificateur est un texte et pas un nombre donc pour afficher la valeur dans la table en tiendrat en compte la forme soit 5 chiffre. Identifacation = 00001 et meme forme pour les prochaine identification.




        'Procedure pour enregistrer les données

        'Ouvri la table Budgets puis est ce que la valeur est EOF(fin de fichier) Non donc ajouter un champs pour enregistre les nouveaux donné saisi, mais avant ca il faut tester laquelle des condition a remplir. Si c'est EOF(fin de fichier) alors la nouvelle valeur d'identification est 1 autrement on lui cherche l'identification maximum

        Dim IdentificationToutEntier As Long
        Dim ValeurRetourEOF As Boolean
        Dim IndexTest As Boolean

        IndexTest = True

        ' The whole table is opened because the new number depends on how many rows it holds.
        Ouvrir_Tableau_Budgets()

        ValeurRetourEOF = RecordsetBudgets.EOF

        ' IndexTest is True, so the second Case matches only when the table is empty.
        Select Case ValeurRetourEOF
            Case False
                ' MoveLast makes sure every row is fetched before RecordCount is read. The new
                ' number is the current row count plus one.
                RecordsetBudgets.MoveLast()
                IdentificationToutEntier = RecordsetBudgets.RecordCount + 1
            Case IndexTest
                IdentificationToutEntier = 1
        End Select

        ' The number is padded to five digits. For example, 12 existing rows give 13, which
        ' becomes "00013". Values above 99999 simply print with more digits.
        Le_Budget.Identification = Format(IdentificationToutEntier, "00000")

        With RecordsetBudgets
            ' AddNew and Update run on the same recordset that supplied the count, and Close
            ' releases it afterwards.
            .AddNew()
            .Fields("Identification").Value = Le_Budget.Identification
            .Fields("ID_Etablissement").Value = Le_Budget.ID_Etablissement
            .Fields("AnneeGestion").Value = Le_Budget.AnneeGestion
            .Fields("MontantGlobalDepense").Value = Le_Budget.MontantGlobalDepense
            .Fields("MontantGlobalRecette").Value = Le_Budget.MontantGlobalRecette

            .Update()
            .Close()
        End With
        Ajouter_Un_Budget = True

    End Function

    ''' <summary>
    ''' Rewrites the row whose identification matches Le_Budget.Identification. It returns False and
    ''' writes nothing when no row matches.
    ''' </summary>
    Public Function Modifier_Un_Budget(ByVal Le_Budget As Budget) As Boolean
        'Modification de la valeur saisi
        'Toutes les Variables necessaire sont contenue dans Le_Budget

        'Procedure de la modification

        ' Ouvrire la table puit trouver la valeur qui correspond au Identification saisi . Dans le cas ou il ne la trourverait pas. Pas de modification apporté. Dans le cas contraire. remplacer les valeur enregistré par les anosvelle valeurs.

        Ouvrir_Budget(Le_Budget.Identification)

        ' Only the current row, the first match, is edited, so any further rows with the same
        ' identification are left as they were.
        If RecordsetUnBudget.EOF = True Then
            Modifier_Un_Budget = False
        Else
            With RecordsetUnBudget
                ' The identification is written back with the same value used for the lookup, so
                ' it does not change.
                .Fields("Identification").Value = Le_Budget.Identification
                .Fields("ID_Etablissement").Value = Le_Budget.ID_Etablissement
                .Fields("AnneeGestion").Value = Le_Budget.AnneeGestion
                .Fields("MontantGlobalDepense").Value = Le_Budget.MontantGlobalDepense
                .Fields("MontantGlobalRecette").Value = Le_Budget.MontantGlobalRecette

                ' Update commits the edit. Close is called after the If so that both branches
                ' release the recordset.
                .Update()
                Modifier_Un_Budget = True
            End With
        End If

        RecordsetUnBudget.Close()

    End Function

    ''' <summary>
    ''' Copies the matching row into the module-level BudgetCharger and returns True. Callers read
    ''' BudgetCharger only after a True result.
    ''' </summary>
    Public Function Charger_Un_Budget(ByVal Identification As String) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Budget et chercher la valeur si fin de fichier alors retourner faux.
        'Dans le cas contraire
        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Ouvrir_Budget(Identification)

        ' A missing row returns False and leaves BudgetCharger holding the previous budget.
        If RecordsetUnBudget.EOF = True Then
            Charger_Un_Budget = False
        Else
            With RecordsetUnBudget
                ' Values are assigned from the fields, so AnneeGestion and the amounts are
                ' converted to the member types and must be numeric.
                BudgetCharger.Identification = .Fields("Identification").Value
                BudgetCharger.ID_Etablissement = .Fields("ID_Etablissement").Value
                BudgetCharger.AnneeGestion = .Fields("AnneeGestion").Value
                BudgetCharger.MontantGlobalDepense = .Fields("MontantGlobalDepense").Value
                BudgetCharger.MontantGlobalRecette = .Fields("MontantGlobalRecette").Value
                Charger_Un_Budget = True
            End With

        End If

        RecordsetUnBudget.Close()

    End Function

    ''' <summary>
    ''' Fills an add or edit window with the row's values, with the editable fields in text boxes.
    ''' On a miss it shows "00000" and blanks. The window needs an EtiquetteIdentification member.
    ''' </summary>
    Public Function Charger_Un_Budget_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Budget et chercher la valeur si fin de fichier alors retourner faux.
        'Dans le cas contraire
        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Ouvrir_Budget(Identification)

        ' Close is called inside each branch because Return leaves the function before any code
        ' after the If.
        If RecordsetUnBudget.EOF = True Then
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.ZoneTexteAnneeGestion.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantGlobalDepense.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantGlobalRecette.Text = ""
            RecordsetUnBudget.Close()
            Return False

        Else
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnBudget.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnBudget.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.ZoneTexteAnneeGestion.Text = RecordsetUnBudget.Fields("AnneeGestion").Value
            FenetreAjouterModifier.ZoneTexteMontantGlobalDepense.Text = RecordsetUnBudget.Fields("MontantGlobalDepense").Value
            FenetreAjouterModifier.ZoneTexteMontantGlobalRecette.Text = RecordsetUnBudget.Fields("MontantGlobalRecette").Value
            RecordsetUnBudget.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Works like Charger_Un_Budget_A_Modifier, but for windows whose identification label is named
    ''' EtiquetteID_ instead of EtiquetteIdentification.
    ''' </summary>
    Public Function Charger_Un_Budget_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Budget et chercher la valeur si fin de fichier alors retourner faux.
        'Dans le cas contraire
        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Ouvrir_Budget(Identification)

        If RecordsetUnBudget.EOF = True Then
            ' "00000" has the same five-digit form as a real identification produced by
            ' Ajouter_Un_Budget.
            FenetreAjouterModifier.EtiquetteID_.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
            FenetreAjouterModifier.ZoneTexteAnneeGestion.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantGlobalDepense.Text = ""
            FenetreAjouterModifier.ZoneTexteMontantGlobalRecette.Text = ""
            RecordsetUnBudget.Close()
            Return False

        Else
            FenetreAjouterModifier.EtiquetteID_.Text = RecordsetUnBudget.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Etablissement.Text = RecordsetUnBudget.Fields("ID_Etablissement").Value
            FenetreAjouterModifier.ZoneTexteAnneeGestion.Text = RecordsetUnBudget.Fields("AnneeGestion").Value
            FenetreAjouterModifier.ZoneTexteMontantGlobalDepense.Text = RecordsetUnBudget.Fields("MontantGlobalDepense").Value
            FenetreAjouterModifier.ZoneTexteMontantGlobalRecette.Text = RecordsetUnBudget.Fields("MontantGlobalRecette").Value
            RecordsetUnBudget.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Shows one budget in a selection window's five labels and returns whether it was found. A
    ''' miss fills every label with "." rather than leaving stale values.
    ''' </summary>
    Public Function Selection_Un_Budget(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Budget et chercher la valeur si fin de fichier alors retourner faux.
        'Dans le cas contraire
        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Ouvrir_Budget(Identification)

        ' The result is assigned rather than returned, so execution reaches the Close after the If
        ' on both paths.
        If RecordsetUnBudget.EOF = True Then
            FenetreSelectionner.EtiquetteID_.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteAnneeGestion.Text = "."
            FenetreSelectionner.EtiquetteMontantGlobalDepense.Text = "."
            FenetreSelectionner.EtiquetteMontantGlobalRecette.Text = "."
            Selection_Un_Budget = False

        Else
            FenetreSelectionner.EtiquetteID_.Text = RecordsetUnBudget.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnBudget.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteAnneeGestion.Text = RecordsetUnBudget.Fields("AnneeGestion").Value
            FenetreSelectionner.EtiquetteMontantGlobalDepense.Text = RecordsetUnBudget.Fields("MontantGlobalDepense").Value
            FenetreSelectionner.EtiquetteMontantGlobalRecette.Text = RecordsetUnBudget.Fields("MontantGlobalRecette").Value
            Selection_Un_Budget = True
        End If

        RecordsetUnBudget.Close()
    End Function

    ''' <summary>
    ''' Same as Selection_Un_Budget: it writes the identification to EtiquetteID_ on both branches.
    ''' </summary>
    Public Function Selection_Un_Budget_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Budget et chercher la valeur si fin de fichier alors retourner faux.
        'Dans le cas contraire
        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Ouvrir_Budget(Identification)

        If RecordsetUnBudget.EOF = True Then
            FenetreSelectionner.EtiquetteID_.Text = "."
            FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
            FenetreSelectionner.EtiquetteAnneeGestion.Text = "."
            FenetreSelectionner.EtiquetteMontantGlobalDepense.Text = "."
            FenetreSelectionner.EtiquetteMontantGlobalRecette.Text = "."
            Selection_Un_Budget_Mixte = False

        Else
            FenetreSelectionner.EtiquetteID_.Text = RecordsetUnBudget.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Etablissement.Text = RecordsetUnBudget.Fields("ID_Etablissement").Value
            FenetreSelectionner.EtiquetteAnneeGestion.Text = RecordsetUnBudget.Fields("AnneeGestion").Value
            FenetreSelectionner.EtiquetteMontantGlobalDepense.Text = RecordsetUnBudget.Fields("MontantGlobalDepense").Value
            FenetreSelectionner.EtiquetteMontantGlobalRecette.Text = RecordsetUnBudget.Fields("MontantGlobalRecette").Value
            Selection_Un_Budget_Mixte = True
        End If

        RecordsetUnBudget.Close()
    End Function

    ''' <summary>
    ''' Picks one identification from the rows returned by a prefix search, stores it in
    ''' BudgetCourt, and returns True. It returns False when the search returns no rows.
    ''' </summary>
    Public Function Rechercher_Le_Budget_Court(ByVal TexteaChercher As String) As Boolean
        'Proceder de cette maniere:
        'Ouvrir_Tableau_Budgets_Filtrer et charger chaque nom de la table et comparer .Trier les nom en fonction de de le nordre alphabetique et retourner le mot le plus court de la liste

        'Charger les valeurs necessaire dans Le_Budget et les retourner.

        Dim RequetteSQL As String
        RequetteSQL = "Select * From Budgets Where  Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        Ouvrir_Tableau_Budgets_Filtrer(RequetteSQL)

        Dim ValeurLaPlusPetiteAtrouver As Integer
        Dim BudgetAcourt As String

        ' On no rows BudgetCourt keeps its previous value, which is why
        ' Proposer_Un_Budget_Plus_Court checks the result first.
        If RecordsetBudgetsFiltrer.EOF = True Then
            Rechercher_Le_Budget_Court = False
        Else
            BudgetAcourt = ""
            Do Until RecordsetBudgetsFiltrer.EOF = True

                ' The running minimum starts at 0, so the first record always seeds both the
                ' minimum length and the held identification.
                Select Case ValeurLaPlusPetiteAtrouver 'compare les chaines de caracteres.
                    Case Is > 0
                    Case Else
                        ValeurLaPlusPetiteAtrouver = Len(RecordsetBudgetsFiltrer.Fields("").Value)
                        BudgetAcourt = RecordsetBudgetsFiltrer.Fields("Identification").Value
                End Select

                ' Only a strictly shorter length replaces the held identification, so among equal
                ' lengths the earliest record in query order wins. For example, lengths 6, 4, 4
                ' keep the second record.
                Select Case Len(RecordsetBudgetsFiltrer.Fields("").Value)
                    Case ValeurLaPlusPetiteAtrouver
                    Case Is < ValeurLaPlusPetiteAtrouver
                        BudgetAcourt = RecordsetBudgetsFiltrer.Fields("Identification").Value
                        ValeurLaPlusPetiteAtrouver = Len(RecordsetBudgetsFiltrer.Fields("").Value)
                    Case Is > ValeurLaPlusPetiteAtrouver

                End Select

                RecordsetBudgetsFiltrer.MoveNext()
            Loop
            ' BudgetCourt is written once, after the loop, so it never holds a partial result.
            BudgetCourt = BudgetAcourt
            Rechercher_Le_Budget_Court = True
        End If

        RecordsetBudgetsFiltrer.Close()
    End Function

    ''' <summary>
    ''' Sums the spending and revenue amounts of every budget that matches the establishment and
    ''' year. Two separate queries run on the shared filtered recordset, each closed before the next
    ''' opens.
    ''' </summary>
    Public Function Budget_Etablissement(ByVal ID_Etablissement As String, ByVal AnneExercice As Integer) As MontantBudgetEtablissement
        Dim ValeurRetourne As MontantBudgetEtablissement

        ValeurRetourne.Depense = 0
        ValeurRetourne.Recette = 0

        Dim RequetteSQL As String
        ' The year is concatenated as a number, while the establishment ID is quoted with its
        ' single quotes doubled.
        RequetteSQL = "Select Sum(MontantGlobalDepense) as TotalDepenseBudget From Budgets where AnneeGestion = " & AnneExercice & " And ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"

        Ouvrir_Tableau_Budgets_Filtrer(RequetteSQL)

        ' Sum over zero rows yields Null, not 0. So an establishment with no budget that year
        ' returns 0 for both totals.
        If IsDBNull(RecordsetBudgetsFiltrer.Fields("TotalDepenseBudget").Value) = True Then
            ValeurRetourne.Depense = 0
        Else
            ValeurRetourne.Depense = RecordsetBudgetsFiltrer.Fields("TotalDepenseBudget").Value
        End If
        RecordsetBudgetsFiltrer.Close()

        ' The same filter is rebuilt for the revenue total, so both sums always cover exactly the
        ' same rows.
        RequetteSQL = "Select Sum(MontantGlobalRecette) as TotalRecetteBudget From Budgets where AnneeGestion = " & AnneExercice & " And ID_Etablissement Like '" & Replace(ID_Etablissement, "'", "''") & "'"

        Ouvrir_Tableau_Budgets_Filtrer(RequetteSQL)

        If IsDBNull(RecordsetBudgetsFiltrer.Fields("TotalRecetteBudget").Value) = True Then
            ValeurRetourne.Recette = 0
        Else
            ValeurRetourne.Recette = RecordsetBudgetsFiltrer.Fields("TotalRecetteBudget").Value
        End If
        RecordsetBudgetsFiltrer.Close()
        Return ValeurRetourne

    End Function
End Module
