Module Operations_Sur_Tableau_Details_Mondats_Budgetaires
    ''' <summary>
    ''' The fields mirror the columns of Details_Mondats_Budgetaires with the same names.
    ''' AnneGestion is held as text here, but the totals pass it as an Integer.
    ''' </summary>
    Structure DetailMondatBudgetaire
        Dim Identification As String
        Dim ID_Article As String
        Dim ID_Mondat As String
        Dim Montant As Double
        Dim ID_Etablissement As String
        Dim AnneGestion As String
    End Structure
    Public DetailMondatBudgetaireCharger As DetailMondatBudgetaire
    Public ID_ArticleDetailMondatBudgetaireCourt As String
    Public RecordsetDetailsMondatsBudgetaires, RecordsetDetailsMondatsBudgetairesFiltrer, RecordsetUnDetailMondatBudgetaire As ADODB.Recordset
    Sub Ouvrir_Tableau_Details_Mondats_Budgetaires()
        Dim requette As String
        requette = "Select * From Details_Mondats_Budgetaires"
        'En suite on crèe une instance de l’objet recordset
        RecordsetDetailsMondatsBudgetaires = New ADODB.RecordsetClass
        'Connexion à la base de données, de type d’exécution
        With RecordsetDetailsMondatsBudgetaires
            ' Each Ouvrir routine assigns a fresh recordset to a module-level variable that
            ' several routines share. The caller must Close it before the next call reuses that
            ' variable.
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            ' A client-side cursor with optimistic locking lets callers use AddNew, field
            ' assignment and Update directly on this recordset.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            'Lecture de données selon la requête
            .Open(requette)
        End With
    End Sub
    ''' <summary>
    ''' RequetteFilter is executed as given. Callers build it themselves and must double any single
    ''' quote in embedded values.
    ''' </summary>
    Sub Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(ByVal RequetteFilter As String)
        'En suite on crèe une instance de l’objet recordset
        RecordsetDetailsMondatsBudgetairesFiltrer = New ADODB.RecordsetClass
        'Connexion à la base de données, de type d’exécution
        With RecordsetDetailsMondatsBudgetairesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            'Lecture de données selon la requête
            .Open(RequetteFilter)
        End With
    End Sub
    Sub Ouvrir_Detail_Mondat_Budgetaire(ByVal Identification As String)
        Dim Requette As String
        ' Like with no wildcard acts as an equality test, but any % or _ inside the value still
        ' acts as a wildcard. Single quotes are doubled so the value stays one SQL literal.
        Requette = "Select * From Details_Mondats_Budgetaires WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        'En suite on crèe une instance de l’objet recordset
        RecordsetUnDetailMondatBudgetaire = New ADODB.RecordsetClass
        'Connexion à la base de données, de type d’exécution
        With RecordsetUnDetailMondatBudgetaire
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            'Lecture de données selon la requête
            .Open(Requette)
        End With
    End Sub
    'Chèrcher un Détail_Mondat_Budgetaire
    Sub Afficher_Tableau_Details_Mondats_Budgetaires_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer
        Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(RequetteFilter)
        ' Rows = 1 leaves only the header row, so an empty result clears any earlier listing.
        If RecordsetDetailsMondatsBudgetairesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
            RecordsetDetailsMondatsBudgetairesFiltrer.Close()
            Exit Sub
        End If
        With RecordsetDetailsMondatsBudgetairesFiltrer
            Do While .EOF = False
                i = i + 1
                ' Row 0 holds the headers, so record i goes to row i and the grid grows by one row
                ' per record. The grid needs the six columns set by
                ' Redimonsionner_Grid_Pour_Tableau_Details_Mondats_Budgetaires.
                MicrosoftFlexGrid.Rows = i + 1
                MicrosoftFlexGrid.TextMatrix(i, 0) = .Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(i, 1) = .Fields("ID_Article").Value
                MicrosoftFlexGrid.TextMatrix(i, 2) = .Fields("ID_Mondat").Value
                MicrosoftFlexGrid.TextMatrix(i, 3) = .Fields("Montant").Value
                MicrosoftFlexGrid.TextMatrix(i, 4) = .Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(i, 5) = .Fields("AnneGestion").Value
                .MoveNext()
            Loop
        End With
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
    End Sub
    ''' <summary>
    ''' This writes into column 1 of the six-row property grid set by
    ''' Redimonsionner_Grid_Proprieter_Tableau_Details_Mondats_Budgetaires. If several rows match,
    ''' the last one read stays shown.
    ''' </summary>
    Sub Afficher_Detail_Detail_Mondat_Budgetaire_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Dim i As Integer
        Ouvrir_Detail_Mondat_Budgetaire(Identification)
        If RecordsetUnDetailMondatBudgetaire.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            RecordsetUnDetailMondatBudgetaire.Close()
            Exit Sub
        End If
        With RecordsetUnDetailMondatBudgetaire
            Do While .EOF = False
                MicrosoftFlexGrid.TextMatrix(0, 1) = .Fields("Identification").Value
                MicrosoftFlexGrid.TextMatrix(1, 1) = .Fields("ID_Article").Value
                MicrosoftFlexGrid.TextMatrix(2, 1) = .Fields("ID_Mondat").Value
                MicrosoftFlexGrid.TextMatrix(3, 1) = .Fields("Montant").Value
                MicrosoftFlexGrid.TextMatrix(4, 1) = .Fields("ID_Etablissement").Value
                MicrosoftFlexGrid.TextMatrix(5, 1) = .Fields("AnneGestion").Value
                .MoveNext()
                i = i + 1
            Loop
        End With
        RecordsetUnDetailMondatBudgetaire.Close()
    End Sub
    Sub Redimonsionner_Grid_Pour_Tableau_Details_Mondats_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 6
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Article:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "Montant:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "Gestion:"
        'Redimensionnement de la première "Cellule"
        MicrosoftFlexGrid.ColWidth(0) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(1) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(2) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(3) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(4) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
        MicrosoftFlexGrid.ColWidth(5) = MicrosoftFlexGrid.Width * 16 / 100 * 14.3
    End Sub
    ''' <summary>
    ''' Starting at row 1 skips the header row. Each Identification in the column is replaced by its
    ''' ID_Article, and the loop ends at the first cell whose value is not found.
    ''' </summary>
    Sub Replace_Identificateur_Detail_Mondat_Budgetaire_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)
        Dim Identificateur As String
        Dim ResultatChargement, ValeurComparaison As Boolean
        Dim Counter As Integer
        ValeurComparaison = True
        Do While Counter + 1 < MicrosoftFlexGrid.Rows
            Counter = Counter + 1
            Identificateur = MicrosoftFlexGrid.TextMatrix(Counter, IndexColone)
            ' This overwrites the shared DetailMondatBudgetaireCharger on every row.
            ResultatChargement = Charger_Un_Detail_Mondat_Budgetaire(Identificateur)
            If ResultatChargement = False Then
                Exit Do
            End If

            If ResultatChargement = ValeurComparaison Then
                MicrosoftFlexGrid.TextMatrix(Counter, IndexColone) = DetailMondatBudgetaireCharger.ID_Article
            End If
            Select Case Counter
                Case MicrosoftFlexGrid.Rows
                    Exit Do
            End Select
        Loop
    End Sub
    Sub Redimonsionner_Grid_Proprieter_Tableau_Details_Mondats_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 6
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Article:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_Mondat:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "Montant:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "ID_Etablissement:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "Gestion:"
        'Redimensionnement de la première "Cellule"
        MicrosoftFlexGrid.ColWidth(0) = (MicrosoftFlexGrid.Width * 0.2) * 73 / 5
        'Redimensionnement de la deuxième "Cellule"
        MicrosoftFlexGrid.ColWidth(1) = (MicrosoftFlexGrid.Width * 0.8) * 73 / 5
    End Sub
    ''' <summary>
    ''' Both combo boxes are emptied at the same index and refilled in the same order. They must
    ''' hold the same number of items, so that the item at index i in one pairs with the item at
    ''' index i in the other.
    ''' </summary>
    Sub Filtere_TABLEAU_Details_Mondats_Budgetaires_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)
        Dim Counter As Integer
        'Enlever le contenu d'une liste des noms des bases des données
        If ListeZoneTexteID_Champs.Items.Count = 0 Then

        Else
            Counter = 0
            ' Items are removed from the last index down to 0, so the indices still to be removed
            ' stay valid.
            Counter = ListeZoneTexteID_Champs.Items.Count - 1
            Do
                ListeZoneTexteID_Champs.Items.RemoveAt(Counter)
                ListeZoneTexteChamps.Items.RemoveAt(Counter)
                Counter = Counter - 1
                Select Case Counter
                    Case -1
                        Exit Do
                End Select
            Loop
        End If
        'Ajouter le Contenu de la liste à partir d’une table des colonnes sélectionner par l’utilisatteur en remplissant une liste
        Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(RequetteFilter)
        If RecordsetDetailsMondatsBudgetairesFiltrer.EOF Then

        Else
            With RecordsetDetailsMondatsBudgetairesFiltrer
                Counter = 0
                Do While .EOF = False
                    Counter = Counter + 1
                    ListeZoneTexteID_Champs.Items.Add(.Fields("Identification").Value)
                    ListeZoneTexteChamps.Items.Add(.Fields("ID_Article").Value)
                    .MoveNext()
                Loop
            End With
        End If
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
    End Sub
    'È Effectuer une operation de recherche, ou ajouter, ou modifier, ou Supprimer un detail de Mondat budgetaire
    Sub Initialisation_Un_Detail_Mondat_Budgetaire_Selectionner(ByVal FenetreSelectionner)
        FenetreSelectionner.EtiquetteID_ID_Article.Text = ""
        FenetreSelectionner.EtiquetteID_Article.Text = ""
        FenetreSelectionner.EtiquetteID_Mondat.Text = ""
        FenetreSelectionner.EtiquetteMontant.Text = ""
        FenetreSelectionner.EtiquetteID_Etablissement.Text = ""
        FenetreSelectionner.EtiquetteAnneGestion.Text = ""
    End Sub
    Sub Proposer_Un_Detail_Mondat_Budgetaire_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)
        'Recherche de nom du Detail_Mondat_Budgetaire qui commence par le Detail_Mondat_Budgetaire introduit (Für Suchdisplay)
        Dim ResultatSearch As Boolean
        ResultatSearch = Rechercher_Le_Detail_Mondat_Budgetaire_Court(Texte)
        If ResultatSearch = False Then
            'La demande ne correspond à rien
            Fenetre.EtiquetteID_ID_Article.Text = "00000"
        Else
            Charger_Un_Detail_Mondat_Budgetaire(ID_ArticleDetailMondatBudgetaireCourt)
            Fenetre.EtiquetteID_ID_Article.Text = DetailMondatBudgetaireCharger.Identification
            Fenetre.ZoneTexteID_Article.Text = DetailMondatBudgetaireCharger.ID_Article
            Fenetre.EtiquetteID_Mondat.Text = DetailMondatBudgetaireCharger.ID_Mondat
            Fenetre.EtiquetteMontant.Text = DetailMondatBudgetaireCharger.Montant
            Fenetre.EtiquetteID_Etablissement.Text = DetailMondatBudgetaireCharger.ID_Etablissement
            Fenetre.EtiquetteAnneGestion.Text = DetailMondatBudgetaireCharger.AnneGestion
            'Mettre en surbrillance le reste du Detail_Mondat_Budgetaire...
            Fenetre.ZoneTexteID_Article.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteID_Article.SelectionLength = Len(Fenetre.ZoneTexteID_Article.Text) - Len(Texte)
        End If
    End Sub
    Sub Synchroniser_Listes_Zone_de_Texte_Details_Mondats_Budgetaires(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)
        ' This relies on the two lists being index-aligned as filled above. A SelectedIndex of -1
        ' clears both selections.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem
    End Sub
    Function Ajouter_Un_Detail_Mondat_Budgetaire(ByVal Le_DetailMondatBudgetaire As DetailMondatBudgetaire) As Boolean

        Dim Nombre As Long
        Dim ResultatChargement, ValeurComparaison As Boolean

        ValeurComparaison = True
        'Ouvre une nouvelle connexion en spécifiant le nom d’une source ODBC (Open DataBase Connectivity),
        'Le nom d’utilisateur et le mot de passe de connexion à la source ODBCSi la source est déjà ouverte,
        'Le paramètre de la connexion n’est pas pris en compte. Vous pouvez aussi préciser un paramètre de connexion.

        'Préciser le curseur à utiliser
        'CursorType est déterminé par la propriété CursorType in adOpenForwardOnly = 0,
        'adOpenKeyset = 1, adOpenDynamic = 2, adOpenStatic = 3. Selon que la valeur de cette propriété est définie
        'A 0 (adOpenForwardOnly), vous ne pouvez parcourir les enregistrements qu'en avant, d'un enregistrement à un autre.
        'En revanche, la valeur 3 vous permet de vous déplacer dans les deux sens. Et par ailleurs, vous autorise à utiliser
        'les méthodes absolues de positionnement (par exemple AbsolutePosition et AbsolutePage)
        'Ouvert en lecture et écriture
        Call Ouvrir_Tableau_Details_Mondats_Budgetaires()
        'Se berger à la fin de l’enregistrement de l'ensemble
        With RecordsetDetailsMondatsBudgetaires
            ' RecordCount is read after MoveLast on the full table. When EOF is already true the
            ' table is empty and numbering starts at 1.
            If .EOF = False Then
                .MoveLast()
                Nombre = .RecordCount + 1
            Else
                If .EOF = ValeurComparaison Then
                    Nombre = 1
                End If
            End If
            ' The new Identification is the current row count plus one, padded to five digits.
            ' With 41 rows it is "00042", and with an empty table it is "00001". Values above
            ' 99999 simply get more digits.
            Le_DetailMondatBudgetaire.Identification = Format(Nombre, "00000")
            'Ajouter#
            .AddNew()
            'Enregistrer sur le champe nouveau
            .Fields("Identification").Value = Le_DetailMondatBudgetaire.Identification
            .Fields("ID_Article").Value = Le_DetailMondatBudgetaire.ID_Article
            .Fields("ID_Mondat").Value = Le_DetailMondatBudgetaire.ID_Mondat
            .Fields("Montant").Value = Le_DetailMondatBudgetaire.Montant
            .Fields("ID_Etablissement").Value = Le_DetailMondatBudgetaire.ID_Etablissement
            .Fields("AnneGestion").Value = Le_DetailMondatBudgetaire.AnneGestion
            'Mettre à jour
            .Update()
            '******* Fermer le connexion ******
            .Close()
        End With
        'Fin lecture
        Return True
    End Function
    ''' <summary>
    ''' The row is located by Identification and that same value is written back, so Identification
    ''' never changes here. It returns False without writing when no row matches.
    ''' </summary>
    Function Modifier_Un_Detail_Mondat_Budgetaire(ByVal Le_DetailMondatBudgetaire As DetailMondatBudgetaire) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Le_DetailMondatBudgetaire.Identification)
        'Vérifier l’existance'
        With RecordsetUnDetailMondatBudgetaire
            If .EOF Then
                .Close()
                Return False
            Else
                'Modifier
                .Fields("Identification").Value = Le_DetailMondatBudgetaire.Identification
                .Fields("ID_Article").Value = Le_DetailMondatBudgetaire.ID_Article
                .Fields("ID_Mondat").Value = Le_DetailMondatBudgetaire.ID_Mondat
                .Fields("Montant").Value = Le_DetailMondatBudgetaire.Montant
                .Fields("ID_Etablissement").Value = Le_DetailMondatBudgetaire.ID_Etablissement
                .Fields("AnneGestion").Value = Le_DetailMondatBudgetaire.AnneGestion
                'Mettre à jour
                .Update()
                'Fermer le connexion
                .Close()
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' On success the row is copied into the module-level DetailMondatBudgetaireCharger. On failure
    ''' that variable keeps whatever was loaded before.
    ''' </summary>
    Function Charger_Un_Detail_Mondat_Budgetaire(ByVal Identification As String) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Identification)
        'Vérifier l’existance'
        With RecordsetUnDetailMondatBudgetaire
            If .EOF Then
                .Close()
                Return False
            Else

                'Remplissage de tous les Informations du Detail_Mondat_Budgetaire dans la variable de structure
                DetailMondatBudgetaireCharger.Identification = .Fields("Identification").Value
                DetailMondatBudgetaireCharger.ID_Article = .Fields("ID_Article").Value
                DetailMondatBudgetaireCharger.ID_Mondat = .Fields("ID_Mondat").Value
                DetailMondatBudgetaireCharger.Montant = .Fields("Montant").Value
                DetailMondatBudgetaireCharger.ID_Etablissement = .Fields("ID_Etablissement").Value
                DetailMondatBudgetaireCharger.AnneGestion = .Fields("AnneGestion").Value

                'Fermer le connexion
                .Close()
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' The form is late-bound as Object and must expose these exact control names. It returns False
    ''' and shows "00000" with empty fields when nothing matches.
    ''' </summary>
    Function Charger_Un_Detail_Mondat_Budgetaire_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Identification)
        With RecordsetUnDetailMondatBudgetaire
            'Vérifier l’existance'
            If .EOF Then
                FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_Article.Text = ""
                FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
                FenetreAjouterModifier.EtiquetteAnneGestion.Text = ""
                'Fermer le connexion
                .Close()
                Return False
            Else
                FenetreAjouterModifier.EtiquetteIdentification.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Article.Text = .Fields("ID_Article").Value
                FenetreAjouterModifier.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteAnneGestion.Text = .Fields("AnneGestion").Value
                'Fermer le connexion
                .Close()
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' This is the same as Charger_Un_Detail_Mondat_Budgetaire_A_Modifier, except that the
    ''' Identification goes to EtiquetteID_ID_Article instead of EtiquetteIdentification.
    ''' </summary>
    Function Charger_Un_Detail_Mondat_Budgetaire_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Identification)
        With RecordsetUnDetailMondatBudgetaire
            'Vérifier l’existance'
            If .EOF Then
                FenetreAjouterModifier.EtiquetteID_ID_Article.Text = "00000"
                FenetreAjouterModifier.EtiquetteID_Article.Text = ""
                FenetreAjouterModifier.EtiquetteID_Mondat.Text = ""
                FenetreAjouterModifier.ZoneTexteMontant.Text = ""
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = ""
                FenetreAjouterModifier.EtiquetteAnneGestion.Text = ""
                'Fermer le connexion
                .Close()
                Return False
            Else
                FenetreAjouterModifier.EtiquetteID_ID_Article.Text = .Fields("Identification").Value
                FenetreAjouterModifier.EtiquetteID_Article.Text = .Fields("ID_Article").Value
                FenetreAjouterModifier.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
                FenetreAjouterModifier.ZoneTexteMontant.Text = .Fields("Montant").Value
                FenetreAjouterModifier.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreAjouterModifier.EtiquetteAnneGestion.Text = .Fields("AnneGestion").Value
                'Fermer le connexion
                .Close()
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' This fills a selection form by name. When nothing matches, every label shows "." and the
    ''' result is False.
    ''' </summary>
    Function Selection_Un_Detail_Mondat_Budgetaire(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Identification)
        With RecordsetUnDetailMondatBudgetaire
            'Vérifier l’existance'
            If .EOF Then
                FenetreSelectionner.EtiquetteIdentification.Text = "."
                FenetreSelectionner.EtiquetteID_Article.Text = "."
                FenetreSelectionner.EtiquetteID_Mondat.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteAnneGestion.Text = "."
                .Close()
                Return False
            Else
                FenetreSelectionner.EtiquetteIdentification.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Article.Text = .Fields("ID_Article").Value
                FenetreSelectionner.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteAnneGestion.Text = .Fields("AnneGestion").Value
                .Close()
                Return True
            End If
        End With

    End Function
    ''' <summary>
    ''' This is the same as Selection_Un_Detail_Mondat_Budgetaire, except that a match writes the
    ''' Identification to EtiquetteID_ID_Article.
    ''' </summary>
    Function Selection_Un_Detail_Mondat_Budgetaire_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Call Ouvrir_Detail_Mondat_Budgetaire(Identification)
        With RecordsetUnDetailMondatBudgetaire
            'Vérifier l’existance'
            If .EOF Then
                FenetreSelectionner.EtiquetteID_ID_Article.Text = "."
                FenetreSelectionner.EtiquetteID_Article.Text = "."
                FenetreSelectionner.EtiquetteID_Mondat.Text = "."
                FenetreSelectionner.EtiquetteMontant.Text = "."
                FenetreSelectionner.EtiquetteID_Etablissement.Text = "."
                FenetreSelectionner.EtiquetteAnneGestion.Text = "."
                .Close()
                Return False
            Else
                FenetreSelectionner.EtiquetteID_ID_Article.Text = .Fields("Identification").Value
                FenetreSelectionner.EtiquetteID_Article.Text = .Fields("ID_Article").Value
                FenetreSelectionner.EtiquetteID_Mondat.Text = .Fields("ID_Mondat").Value
                FenetreSelectionner.EtiquetteMontant.Text = .Fields("Montant").Value
                FenetreSelectionner.EtiquetteID_Etablissement.Text = .Fields("ID_Etablissement").Value
                FenetreSelectionner.EtiquetteAnneGestion.Text = .Fields("AnneGestion").Value
                .Close()
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' Every row with this ID_Mondat is marked, not removed, so the row count used for new
    ''' Identification values still includes them.
    ''' </summary>
    Sub Supprimer_Details_Mondat_Budgetaire(ByVal ID_Mondat As String)
        Dim ConditionsFiltrerDelete As String
        'Prepare la condition
        ConditionsFiltrerDelete = "Select * From Details_Mondats_Budgetaires Where ID_Mondat Like '" & Replace(ID_Mondat, "'", "''") & "'"
        'Ouvrir le tableau avec la condition definit
        Call Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(ConditionsFiltrerDelete)
        If RecordsetDetailsMondatsBudgetairesFiltrer.EOF Then
        Else
            'Selectionner et supprimer les toutes les resultats definit par la requette
            With RecordsetDetailsMondatsBudgetairesFiltrer
                Do While .EOF = False
                    ' Rows are not deleted here. ID_Etablissement gets an "A" prefix, so "E01"
                    ' becomes "AE01", and the row no longer matches filters on the original
                    ' establishment. Running this twice gives "AAE01".
                    .Fields("ID_Etablissement").Value = ("A" & .Fields("ID_Etablissement").Value)
                    .Update()
                    .MoveNext()
                Loop
            End With
        End If
        'Fermer le connexion
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
    End Sub
    'Attention dans cette procedure comparaison des textes n’est pas exacte et peut causer un resultats non desirer
    'en concurance par exemple qui sont longue de 18, le premier affiché est toujour le premier rencontrer par ainsi 1 et 18 c'est normal 
    'alors que il peut avoir une resultat exacte sans autant une longeure identique
    Function Rechercher_Le_Detail_Mondat_Budgetaire_Court(ByVal TexteaChercher As String) As Boolean
        ' Among the rows whose ID_Article starts with the typed text, this keeps the one with the
        ' shortest ID_Article. With "12" against "1245", "12" and "123", the row with "12" is
        ' kept. On equal lengths the first row met stays.
        Dim ConditionsSearch As String
        Dim IndexPlus As Integer
        Dim Resultat As Boolean
        'Preparation de Requette
        ConditionsSearch = "Select * From Details_Mondats_Budgetaires Where ID_Article Like '" & Replace(TexteaChercher, "'", "''") & "%'"
        'On stocker la resultat deja filtrer pour les suites traitements
        Call Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(ConditionsSearch)
        'Verifier que la resultat n’est pas vide
        If RecordsetDetailsMondatsBudgetairesFiltrer.EOF Then
            'Le resultats de Conditions sont faux
            Resultat = False
        Else
            'En suite parcourir tout la resultat au critaire ID_Article commencer par et prendre le plus courte 
            IndexPlus = Nothing
            Dim ID_ArticleCourtDONNE As String = ""
            Do While RecordsetDetailsMondatsBudgetairesFiltrer.EOF = False
                'Determination le lengeure de l'ID_Article
                Dim IndexMax As Integer
                IndexMax = Len(RecordsetDetailsMondatsBudgetairesFiltrer.Fields("ID_Article").Value)
                ' IndexPlus at 0 means no candidate yet, so the first row read becomes the
                ' candidate. A zero-length ID_Article leaves IndexPlus at 0, so the next row
                ' replaces that candidate.
                Select Case IndexPlus
                    Case Is > 0
                    Case Else
                        IndexPlus = IndexMax
                        ID_ArticleCourtDONNE = RecordsetDetailsMondatsBudgetairesFiltrer.Fields("Identification").Value
                End Select
                Select Case IndexMax
                    Case Is = IndexPlus

                    Case Is < IndexPlus
                        ID_ArticleCourtDONNE = RecordsetDetailsMondatsBudgetairesFiltrer.Fields("Identification").Value
                        IndexPlus = Len(RecordsetDetailsMondatsBudgetairesFiltrer.Fields("ID_Article").Value)
                    Case Is > IndexPlus

                End Select
                RecordsetDetailsMondatsBudgetairesFiltrer.MoveNext()
            Loop
            ' This stores the Identification of the chosen row, not its ID_Article.
            ' Proposer_Un_Detail_Mondat_Budgetaire_Plus_Court loads the row through it.
            ID_ArticleDetailMondatBudgetaireCourt = ID_ArticleCourtDONNE
            Resultat = True
        End If
        'Fermer le connexion
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
        Return Resultat
    End Function
    Function Montant_Sizer_Mondat(ByVal IdnetificateurMondat As String, ByVal AnneGestion As Integer, ByVal ID_Etablissement As String) As Double
        Dim Condition As String
        Dim MontantSizer As Double
        'Determination le Montant utiliser pour un mondat donnée par la comptabilit devient attention il y a le quelque somme de details qui sont modifier par l'utilisatteur mais pas reporter sur cette resultats
        Condition = "Select SUM(Montant) as MontantSizer From Details_Mondats_Budgetaires Where ID_Mondat Like '" + Replace(IdnetificateurMondat, "'", "''") + "' And ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' And AnneGestion =" & AnneGestion & ""
        Call Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(Condition)
        ' SUM returns one row even when nothing matches, with a Null value. That case is returned
        ' as 0.
        If IsDBNull(RecordsetDetailsMondatsBudgetairesFiltrer.Fields("MontantSizer").Value) Then
            MontantSizer = 0
        Else
            MontantSizer = RecordsetDetailsMondatsBudgetairesFiltrer.Fields("MontantSizer").Value
        End If
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
        Return MontantSizer
    End Function
    Function Montant_Depenses_Article(ByVal IdnetificateurArticle As String, ByVal AnneGestion As Integer, ByVal ID_Etablissement As String) As Double
        Dim Condition As String
        Dim MontantSizer As Double
        'Determination le Montant utiliser pour un mondat donnée par la comptabilit devient attention il y a le quelque somme de details qui sont modifier par l'utilisatteur mais pas reporter sur cette resultats
        Condition = "Select SUM(Montant) as MontantSizer From Details_Mondats_Budgetaires Where ID_Article Like '" + Replace(IdnetificateurArticle, "'", "''") + "' And ID_Etablissement Like '" + Replace(ID_Etablissement, "'", "''") + "' And AnneGestion =" & AnneGestion & ""
        Call Ouvrir_Tableau_Details_Mondats_Budgetaires_Filtrer(Condition)
        If IsDBNull(RecordsetDetailsMondatsBudgetairesFiltrer.Fields("MontantSizer").Value) Then
            MontantSizer = 0
        Else
            MontantSizer = RecordsetDetailsMondatsBudgetairesFiltrer.Fields("MontantSizer").Value
        End If
        RecordsetDetailsMondatsBudgetairesFiltrer.Close()
        Return MontantSizer
    End Function
End Module
