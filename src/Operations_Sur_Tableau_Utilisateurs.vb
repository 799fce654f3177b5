''' <summary>
''' Manages the Utilisateurs table through ADODB. It opens recordsets from SQL text, fills flex
''' grids, combo boxes and late-bound form controls with user rows, and adds, updates, checks and
''' loads users. Three shared recordset fields are reopened by Ouvrir_Tableau_Utilisateurs,
''' Ouvrir_Tableau_Utilisateurs_Filtrer and Ouvrir_Utilisateur; each caller reads the result and
''' closes it before returning, so one call's recordset is replaced by the next.
''' Charger_Un_Utilisateur and Rechercher_L_Utilisateur_Court hand results through the shared
''' UtilisateurCharger and NomUtilisateurCourt fields, so Proposer_Un_Utilisateur_Plus_Court calls
''' the search first and the load second. Values this module inserts into SQL text have each single
''' quote doubled, while queries passed in by callers are run as given.
''' </summary>
Module Operations_Sur_Tableau_Utilisateurs
    ''' <summary>
    ''' One user row in memory. The four string fields match the four columns read and written
    ''' below, so Identification holds zero-padded text such as "00008".
    ''' </summary>
    Public Structure Utilisateur
        Dim Identification As String
        Dim Nom As String
        Dim Prenom As String
        Dim MotdePasse As String
    End Structure
    'DÃ©claration des Variables 
    Public UtilisateurCharger As Utilisateur
    ''' <summary>
    ''' Identification of the user with the shortest Nom among the last prefix search. Only
    ''' Rechercher_L_Utilisateur_Court writes it, and only when it finds a match.
    ''' </summary>
    Public NomUtilisateurCourt As String
    ''' <summary>
    ''' The full table, opened by Ouvrir_Tableau_Utilisateurs. Ajouter_Un_Utilisateur uses it to
    ''' count rows and append a new one.
    ''' </summary>
    Public RecordsetUtilisateurs As ADODB.Recordset
    ''' <summary>
    ''' Result of a caller-supplied query. The grid, combo box, login and prefix-search routines all
    ''' reuse it, and each of them closes it.
    ''' </summary>
    Public RecordsetUtilisateursFiltrer As ADODB.Recordset
    ''' <summary>
    ''' Result of the lookup by Identification, opened by Ouvrir_Utilisateur and closed by whichever
    ''' routine called it.
    ''' </summary>
    Public RecordsetUnUtilisateur As ADODB.Recordset
    ''' <summary>
    ''' Only its Identification is set, by Connecter_Un_Utilissateur; Connecter_Un_Utilisateur does
    ''' not touch it.
    ''' </summary>
    Public Le_UtilisateurConnecter As Utilisateur
    Sub Ouvrir_Tableau_Utilisateurs()
        Dim Requete As String
        'DÃ©claration de la requette
        Requete = "Select * From Utilisateurs"
        'Tableau des Utilisateurs Complet
        RecordsetUtilisateurs = New ADODB.Recordset
        ' A client-side dynamic cursor with optimistic locking. All three open routines use these
        ' same settings, and the callers below rely on them to move through rows and to edit with
        ' AddNew and Update before Close.
        With RecordsetUtilisateurs
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requete)
        End With
    End Sub
    ''' <summary>
    ''' Runs the caller's SQL text exactly as given with no quoting added, so the caller must pass a
    ''' complete, valid query.
    ''' </summary>
    Sub Ouvrir_Tableau_Utilisateurs_Filtrer(ByVal RequetteFilter As String)
        RecordsetUtilisateursFiltrer = New ADODB.Recordset
        With RecordsetUtilisateursFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub
    Sub Ouvrir_Utilisateur(ByVal Identification As String)
        Dim Requete As String
        ' Like with a pattern that has no wildcard added works as an equality test on
        ' Identification. Single quotes are doubled so that a value such as O'Neil stays inside
        ' the string literal.
        Requete = "Select * From Utilisateurs WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnUtilisateur = New ADODB.Recordset
        With RecordsetUnUtilisateur
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requete)
        End With
    End Sub
    ''' <summary>
    ''' Row 0 is left for the headers written by Redimonsionner_Grid_Pour_Tableau_Utilisateurs, and
    ''' each record goes into the next row. Three matches leave Rows at 4, with data in rows 1 to 3.
    ''' </summary>
    Sub Afficher_Tableau_Utilisateurs_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Ouvrir_Tableau_Utilisateurs_Filtrer(RequetteFilter)
        Dim i As Integer
        ' With no match, the grid is cut back to its header row so that rows from an earlier
        ' search do not remain.
        If RecordsetUtilisateursFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
            RecordsetUtilisateursFiltrer.Close()
            Exit Sub
        End If
        Do While Not RecordsetUtilisateursFiltrer.EOF
            i = i + 1
            ' Rows is grown one row at a time before writing, since TextMatrix can only address
            ' rows that already exist.
            MicrosoftFlexGrid.Rows = i + 1
            MicrosoftFlexGrid.TextMatrix(i, 0) = RecordsetUtilisateursFiltrer.Fields("Identification").Value
            MicrosoftFlexGrid.TextMatrix(i, 1) = RecordsetUtilisateursFiltrer.Fields("Nom").Value
            MicrosoftFlexGrid.TextMatrix(i, 2) = RecordsetUtilisateursFiltrer.Fields("Prenom").Value
            MicrosoftFlexGrid.TextMatrix(i, 3) = RecordsetUtilisateursFiltrer.Fields("MotdePasse").Value
            RecordsetUtilisateursFiltrer.MoveNext()
        Loop
        RecordsetUtilisateursFiltrer.Close()
    End Sub
    ''' <summary>
    ''' Shows one user in the two-column property grid laid out by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Utilisateurs. Values go in column 1, one field per
    ''' row from 0 to 3.
    ''' </summary>
    Sub Afficher_Detail_Utilisateur_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Ouvrir_Utilisateur(Identification)
        Dim i As Integer
        ' A miss blanks the value column instead of leaving the previous user's data on screen.
        If RecordsetUnUtilisateur.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            RecordsetUnUtilisateur.Close()
            Exit Sub
        End If
        ' If the pattern matched more than one row, each row overwrites the same cells and the
        ' last record read stays visible.
        Do While Not RecordsetUnUtilisateur.EOF
            MicrosoftFlexGrid.TextMatrix(0, 1) = RecordsetUnUtilisateur.Fields("Identification").Value
            MicrosoftFlexGrid.TextMatrix(1, 1) = RecordsetUnUtilisateur.Fields("Nom").Value
            MicrosoftFlexGrid.TextMatrix(2, 1) = RecordsetUnUtilisateur.Fields("Prenom").Value
            MicrosoftFlexGrid.TextMatrix(3, 1) = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            MicrosoftFlexGrid.Rows = 4
            RecordsetUnUtilisateur.MoveNext()
            i = i + 1
        Loop
        RecordsetUnUtilisateur.Close()
    End Sub
    Sub Redimonsionner_Grid_Pour_Tableau_Utilisateurs(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 4
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Id_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "Nom:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "Prenom:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "MotdePasse:"

        ' Each of the four columns gets a quarter of the control width times 14.3. For a Width of
        ' 400 this gives 100 * 14.3 = 1430 per column.
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(2) = (MicrosoftFlexGrid.Width * 25 / 100) * 14.3
        MicrosoftFlexGrid.ColWidth(3) = (MicrosoftFlexGrid.Width * 25 / 100) * 14.3

    End Sub
    ''' <summary>
    ''' Walks data rows 1 to Rows - 1. Each cell in the given column that holds a known
    ''' Identification is replaced with that user's Nom, and cells with no matching user keep their
    ''' text.
    ''' </summary>
    Sub Replace_Identificateur_Utilisateur_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Const TROUVER As Boolean = True
        Const N_A_PAS_TROUVER As Boolean = False
        Dim L_Element_Trouver As Boolean
        Dim i As Integer
        ' The loop stops once row Rows - 1 has been handled. With only a header row (Rows = 1),
        ' the test 0 >= 0 holds at once and nothing is read; for Rows = 3 it visits rows 1 and 2.
        Do Until L_Element_Trouver = True Or i >= MicrosoftFlexGrid.Rows - 1
            i = i + 1
            ' Charger_Un_Utilisateur fills the shared UtilisateurCharger, which is read right
            ' after only when the lookup returned True.
            Select Case Charger_Un_Utilisateur(MicrosoftFlexGrid.TextMatrix(i, IndexColone))
                Case N_A_PAS_TROUVER
                    L_Element_Trouver = False
                Case TROUVER
                    MicrosoftFlexGrid.TextMatrix(i, IndexColone) = UtilisateurCharger.Nom
            End Select
            Select Case i
                Case MicrosoftFlexGrid.Rows - 1
                    L_Element_Trouver = True
                Case Else
                    L_Element_Trouver = False
            End Select
        Loop
    End Sub
    Sub Redimonsionner_Grid_Proprieter_Tableau_Utilisateurs(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 4
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Id_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "Nom:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "Prenom:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "MotdePasse:"
        ' Labels take 20 percent and values 80 percent of the width, each scaled by 14.6. For a
        ' Width of 500 that gives 100 * 14.6 = 1460 and 400 * 14.6 = 5840.
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 20 / 100) * 14.6
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 80 / 100) * 14.6
    End Sub
    ''' <summary>
    ''' Refills two parallel combo boxes: Identification values go in the first and Nom in the
    ''' second, at the same index. This lets Synchroniser_Listes_Zone_de_Texte_Utilisateurs map a
    ''' choice in one list to the other.
    ''' </summary>
    Sub Filtere_TABLEAU_Utilisateurs_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)
        Dim AETUDIER As Boolean
        Dim i As Integer

        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            i = 0
            ' Items are removed from the last index down to 0 in both boxes at once, which
            ' requires the two lists to hold the same number of items. With 3 items it removes
            ' indexes 2, 1 and 0, then stops when i reaches -1.
            i = ListeZoneTexteID_Champs.Items.Count - 1
            Do Until AETUDIER = True
                ListeZoneTexteID_Champs.Items.RemoveAt(i)
                ListeZoneTexteChamps.Items.RemoveAt(i)
                i = i - 1
                Select Case i
                    Case Is < 0
                        AETUDIER = True
                    Case Else
                        AETUDIER = False
                End Select
            Loop
        End If
        ' Both boxes are already empty here, so an empty result leaves both lists empty.
        Ouvrir_Tableau_Utilisateurs_Filtrer(RequetteFilter)
        If RecordsetUtilisateursFiltrer.EOF Then
        Else
            Do While Not RecordsetUtilisateursFiltrer.EOF
                ListeZoneTexteID_Champs.Items.Add(RecordsetUtilisateursFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetUtilisateursFiltrer.Fields("Nom").Value)
                RecordsetUtilisateursFiltrer.MoveNext()
                i = i + 1
            Loop
        End If
        RecordsetUtilisateursFiltrer.Close()
    End Sub
    ''' <summary>
    ''' FenetreSelectionner is late bound, so the four label controls are found by name at run time
    ''' and the form passed in must have all of them.
    ''' </summary>
    Sub Initialisation_Un_Utilisateur_Selectionner(ByVal FenetreSelectionner As Object)
        FenetreSelectionner.EtiquetteID_Nom.Text = ""
        FenetreSelectionner.EtiquetteNom.Text = ""
        FenetreSelectionner.EtiquettePrenom.Text = ""
        FenetreSelectionner.EtiquetteMotdePasse.Text = ""
    End Sub
    ''' <summary>
    ''' On a prefix match, the form shows the user with the shortest matching Nom, and the part of
    ''' Nom past the typed text is selected. Typing "Du" with a match "Dupont" gives SelectionStart
    ''' 2 and SelectionLength 4, so further typing replaces the suggested tail.
    ''' </summary>
    Sub Proposer_Un_Utilisateur_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        If Rechercher_L_Utilisateur_Court(Texte) = False Then
            ' When no name starts with the text, only the identification label is reset to "00000"
            ' and the other fields keep their contents.
            Fenetre.EtiquetteID_Nom.Text = "00000"
            Exit Sub
        End If
        ' Relies on NomUtilisateurCourt having just been set by Rechercher_L_Utilisateur_Court; it
        ' holds an Identification, not a Nom.
        Charger_Un_Utilisateur(NomUtilisateurCourt)
        Fenetre.EtiquetteID_Nom.Text = UtilisateurCharger.Identification
        Fenetre.ZoneTexteNom.Text = UtilisateurCharger.Nom
        Fenetre.EtiquettePrenom.Text = UtilisateurCharger.Prenom
        Fenetre.EtiquetteMotdePasse.Text = UtilisateurCharger.MotdePasse
        Fenetre.ZoneTexteNom.SelectionStart = Len(Texte)
        Fenetre.ZoneTexteNom.SelectionLength = Len(Fenetre.ZoneTexteNom.Text) - Len(Texte)

    End Sub
    Sub Synchroniser_Listes_Zone_de_Texte_Utilisateurs(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        ' The Nom list drives the Identification list by index, so both lists must have been
        ' filled in the same order.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    ''' <summary>
    ''' The new Identification is the row count plus one, padded to five digits: with 7 rows it
    ''' becomes "00008", and with an empty table "00001". Any Identification in the argument is
    ''' replaced, and because the structure is passed ByVal the caller's copy keeps its old value.
    ''' Returns True whenever the insert completes.
    ''' </summary>
    Function Ajouter_Un_Utilisateur(ByVal L_Utilisateur As Utilisateur) As Boolean
        Ouvrir_Tableau_Utilisateurs()
        Dim Nouvel_Identificateur As Long
        Select Case RecordsetUtilisateurs.EOF
            Case False
                ' Moves to the last row before RecordCount is read so that the count covers the
                ' whole table.
                RecordsetUtilisateurs.MoveLast()
                Nouvel_Identificateur = RecordsetUtilisateurs.RecordCount + 1

            Case True
                Nouvel_Identificateur = 1
        End Select
        L_Utilisateur.Identification = Format(Nouvel_Identificateur, "00000")
        RecordsetUtilisateurs.AddNew()
        RecordsetUtilisateurs.Fields("Identification").Value = L_Utilisateur.Identification
        RecordsetUtilisateurs.Fields("Nom").Value = L_Utilisateur.Nom
        RecordsetUtilisateurs.Fields("Prenom").Value = L_Utilisateur.Prenom
        RecordsetUtilisateurs.Fields("MotdePasse").Value = L_Utilisateur.MotdePasse
        RecordsetUtilisateurs.Update()
        RecordsetUtilisateurs.Close()
        Return True
    End Function
    ''' <summary>
    ''' Finds the row by the Identification in the argument and overwrites all four columns. Returns
    ''' False and writes nothing when no row matches.
    ''' </summary>
    Function Modifier_Un_Utilisateur(ByVal L_Utilisateur As Utilisateur) As Boolean
        Ouvrir_Utilisateur(L_Utilisateur.Identification)
        If RecordsetUnUtilisateur.EOF = True Then
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            RecordsetUnUtilisateur.Fields("Identification").Value = L_Utilisateur.Identification
            RecordsetUnUtilisateur.Fields("Nom").Value = L_Utilisateur.Nom
            RecordsetUnUtilisateur.Fields("Prenom").Value = L_Utilisateur.Prenom
            RecordsetUnUtilisateur.Fields("MotdePasse").Value = L_Utilisateur.MotdePasse
            RecordsetUnUtilisateur.Update()
            RecordsetUnUtilisateur.Close()

            Return True
        End If
    End Function
    ''' <summary>
    ''' Checks credentials only, returning True when at least one row has exactly this Nom, Prenom
    ''' and MotdePasse. It does not record who logged in; Connecter_Un_Utilissateur does that
    ''' separately.
    ''' </summary>
    Function Connecter_Un_Utilisateur(ByVal Nom As String, ByVal Prenom As String, ByVal MotdePasse As String) As Boolean
        Dim Requete As String
        Requete = "Select * From Utilisateurs WHERE Nom = '" & Replace(Nom, "'", "''") & "' And Prenom = '" & Replace(Prenom, "'", "''") & "' And MotdePasse ='" & Replace(MotdePasse, "'", "''") & "'"

        Ouvrir_Tableau_Utilisateurs_Filtrer(Requete)
        If RecordsetUtilisateursFiltrer.EOF Then
            RecordsetUtilisateursFiltrer.Close()
            Return False
        Else
            RecordsetUtilisateursFiltrer.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' On success, the four columns are copied into the shared UtilisateurCharger. On False it is
    ''' left unchanged, so callers must test the result before reading it.
    ''' </summary>
    Function Charger_Un_Utilisateur(ByVal Identification As String) As Boolean
        Ouvrir_Utilisateur(Identification)
        If RecordsetUnUtilisateur.EOF = True Then
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            UtilisateurCharger.Identification = RecordsetUnUtilisateur.Fields("Identification").Value
            UtilisateurCharger.Nom = RecordsetUnUtilisateur.Fields("Nom").Value
            UtilisateurCharger.Prenom = RecordsetUnUtilisateur.Fields("Prenom").Value
            UtilisateurCharger.MotdePasse = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            RecordsetUnUtilisateur.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' Fills an add/edit form whose identification control is named EtiquetteIdentification. On a
    ''' miss it shows "00000" with empty text boxes.
    ''' </summary>
    Function Charger_Un_Utilisateur_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Utilisateur(Identification)
        If RecordsetUnUtilisateur.EOF = True Then

            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.ZoneTexteNom.Text = ""
            FenetreAjouterModifier.ZoneTextePrenom.Text = ""
            FenetreAjouterModifier.ZoneTexteMotdePasse.Text = ""
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnUtilisateur.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteNom.Text = RecordsetUnUtilisateur.Fields("Nom").Value
            FenetreAjouterModifier.ZoneTextePrenom.Text = RecordsetUnUtilisateur.Fields("Prenom").Value
            FenetreAjouterModifier.ZoneTexteMotdePasse.Text = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            RecordsetUnUtilisateur.Close()
            Return True
        End If

    End Function
    ''' <summary>
    ''' Same steps as Charger_Un_Utilisateur_A_Modifier, but for forms whose identification control
    ''' is named EtiquetteID_Nom.
    ''' </summary>
    Function Charger_Un_Utilisateur_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Ouvrir_Utilisateur(Identification)
        If RecordsetUnUtilisateur.EOF = True Then

            FenetreAjouterModifier.EtiquetteID_Nom.Text = "00000"
            FenetreAjouterModifier.ZoneTexteNom.Text = ""
            FenetreAjouterModifier.ZoneTextePrenom.Text = ""
            FenetreAjouterModifier.ZoneTexteMotdePasse.Text = ""
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            FenetreAjouterModifier.EtiquetteID_Nom.Text = RecordsetUnUtilisateur.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteNom.Text = RecordsetUnUtilisateur.Fields("Nom").Value
            FenetreAjouterModifier.ZoneTextePrenom.Text = RecordsetUnUtilisateur.Fields("Prenom").Value
            FenetreAjouterModifier.ZoneTexteMotdePasse.Text = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            RecordsetUnUtilisateur.Close()
            Return True
        End If

    End Function
    ''' <summary>
    ''' A miss puts "." in all four labels, whereas Initialisation_Un_Utilisateur_Selectionner
    ''' blanks them.
    ''' </summary>
    Function Selection_Un_Utilisateur(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Ouvrir_Utilisateur(Identification)
        If RecordsetUnUtilisateur.EOF = True Then

            FenetreSelectionner.EtiquetteID_Nom.Text = "."
            FenetreSelectionner.EtiquetteNom.Text = "."
            FenetreSelectionner.EtiquettePrenom.Text = "."
            FenetreSelectionner.EtiquetteMotdePasse.Text = "."
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            FenetreSelectionner.EtiquetteID_Nom.Text = RecordsetUnUtilisateur.Fields("Identification").Value
            FenetreSelectionner.EtiquetteNom.Text = RecordsetUnUtilisateur.Fields("Nom").Value
            FenetreSelectionner.EtiquettePrenom.Text = RecordsetUnUtilisateur.Fields("Prenom").Value
            FenetreSelectionner.EtiquetteMotdePasse.Text = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            RecordsetUnUtilisateur.Close()
            Return True
        End If

    End Function
    ''' <summary>
    ''' Performs the same steps on the same control names as Selection_Un_Utilisateur.
    ''' </summary>
    Function Selection_Un_Utilisateur_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Ouvrir_Utilisateur(Identification)
        If RecordsetUnUtilisateur.EOF = True Then
            FenetreSelectionner.EtiquetteID_Nom.Text = "."
            FenetreSelectionner.EtiquetteNom.Text = "."
            FenetreSelectionner.EtiquettePrenom.Text = "."
            FenetreSelectionner.EtiquetteMotdePasse.Text = "."
            RecordsetUnUtilisateur.Close()
            Return False
        Else
            FenetreSelectionner.EtiquetteID_Nom.Text = RecordsetUnUtilisateur.Fields("Identification").Value
            FenetreSelectionner.EtiquetteNom.Text = RecordsetUnUtilisateur.Fields("Nom").Value
            FenetreSelectionner.EtiquettePrenom.Text = RecordsetUnUtilisateur.Fields("Prenom").Value
            FenetreSelectionner.EtiquetteMotdePasse.Text = RecordsetUnUtilisateur.Fields("MotdePasse").Value
            RecordsetUnUtilisateur.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' Finds users whose Nom starts with the text, with the % wildcard appended after quote
    ''' doubling, and keeps the Identification of the one with the shortest Nom. On ties the first
    ''' row read wins, because only a strictly shorter length replaces the candidate.
    ''' </summary>
    Function Rechercher_L_Utilisateur_Court(ByVal TexteaChercher As String) As Boolean

        Dim Requete As String
        Requete = "Select * From Utilisateurs Where Nom Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        Ouvrir_Tableau_Utilisateurs_Filtrer(Requete)
        If RecordsetUtilisateursFiltrer.EOF = True Then
            RecordsetUtilisateursFiltrer.Close()
            Return False
        End If
        Dim NomElementTrouver As String
        Dim PlusCourt As Integer
        NomElementTrouver = ""
        Do While Not RecordsetUtilisateursFiltrer.EOF
            Dim LongueurNom As Integer
            LongueurNom = Len(RecordsetUtilisateursFiltrer.Fields("Nom").Value)
            ' PlusCourt starts at 0, so the first row read sets both the length and the candidate.
            ' For names "Dupont", "Dur" and "Dupuis", the result is the Identification of "Dur",
            ' with length 3.
            Select Case PlusCourt
                Case Is > 0
                Case Else
                    PlusCourt = LongueurNom
                    NomElementTrouver = RecordsetUtilisateursFiltrer.Fields("Identification").Value
            End Select
            Select Case LongueurNom
                Case PlusCourt
                Case Is < PlusCourt
                    NomElementTrouver = RecordsetUtilisateursFiltrer.Fields("Identification").Value
                    PlusCourt = Len(RecordsetUtilisateursFiltrer.Fields("Nom").Value)
                Case Is > PlusCourt
            End Select
            RecordsetUtilisateursFiltrer.MoveNext()
        Loop
        ' Written only on success, so after a False return NomUtilisateurCourt keeps its earlier
        ' value.
        NomUtilisateurCourt = NomElementTrouver
        RecordsetUtilisateursFiltrer.Close()
        Return True
    End Function
    ''' <summary>
    ''' Records only the Identification of the connected user in Le_UtilisateurConnecter; its other
    ''' fields are not filled here.
    ''' </summary>
    Sub Connecter_Un_Utilissateur(ByVal Identification As String)
        Le_UtilisateurConnecter.Identification = Identification
    End Sub


End Module
