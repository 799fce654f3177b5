Module Operations_Sur_Tableau_Sections
    'les variables

    Public SectionCharger As Section
    ''' <summary>
    ''' Identifier of the last shortest match, written only by Rechercher_La_Section_Court.
    ''' </summary>
    Public SectionSectionCourt As String

    ''' <summary>
    ''' Each Ouvrir_* call replaces its recordset, so two routines sharing one of these cannot be
    ''' nested while one is still reading it. Every caller closes the recordset it opened.
    ''' </summary>
    Public RecordsetSections As ADODB.Recordset
    Public RecordsetSectionsFiltrer As ADODB.Recordset
    Public RecordsetUneSection As ADODB.Recordset

    'la structure de tableau Section
    Structure Section

        Public Identification As String
        Public Codification As String
        Public Section As String
        Public ID_Minister As String

    End Structure

    'ouvre connection : Bas niveau: requetage de base
    Public Sub Ouvrir_Tableau_Sections()

        Dim Requette As String 'requette SQl
        Requette = "Select * From Sections" 'requette

        'Ouvrir la connextion
        RecordsetSections = New ADODB.Recordset
        With RecordsetSections
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    'ouvrir connection : Bas niveau; requette avec "Where"
    Public Sub Ouvrir_Tableau_Sections_Filtrer(ByVal RequetteFilter As String)

        'Ouvrir la connextion
        RecordsetSectionsFiltrer = New ADODB.Recordset
        With RecordsetSectionsFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(RequetteFilter)
        End With
    End Sub

    'ouvre connection : Bas niveau: requetage avec wjere Identification = ...
    Public Sub Ouvrir_Section(ByVal Identification As String)

        Dim Requette As String 'requette SQl
        ' Like with no wildcard added matches the text exactly, unless the identifier itself holds
        ' % or _. Quotes are doubled so the value stays inside the SQL literal.
        Requette = "Select * From Sections WHERE Identification Like '" & Replace(Identification, "'", "''") & "'" 'requette

        'Ouvrir la connextion
        RecordsetUneSection = New ADODB.Recordset
        With RecordsetUneSection
            .ActiveConnection = ChaineDeConnexion
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Requette)
        End With
    End Sub

    'Affiche un Tableau de Sections sur Grid: Moyen niveau
    Public Sub Afficher_Tableau_Sections_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)


        Ouvrir_Tableau_Sections_Filtrer(RequetteFilter)

        Dim i As Integer = 1

        ' With no match the grid is cut to one row, so earlier results do not stay visible.
        If RecordsetSectionsFiltrer.EOF = True Then
            MicrosoftFlexGrid.Rows = 1
        Else
            While RecordsetSectionsFiltrer.EOF = False
                ' The row count grows by one per record, so the grid ends with the header row
                ' plus one row per record read.
                MicrosoftFlexGrid.Rows = i + 1
                MicrosoftFlexGrid.set_TextMatrix(i, 0, RecordsetSectionsFiltrer.Fields("Identification").Value)
                MicrosoftFlexGrid.set_TextMatrix(i, 1, RecordsetSectionsFiltrer.Fields("Codification").Value)
                MicrosoftFlexGrid.set_TextMatrix(i, 2, RecordsetSectionsFiltrer.Fields("Section").Value)
                MicrosoftFlexGrid.set_TextMatrix(i, 3, RecordsetSectionsFiltrer.Fields("ID_Minister").Value)
                RecordsetSectionsFiltrer.MoveNext()
                i = i + 1
            End While
        End If

        RecordsetSectionsFiltrer.Close()
    End Sub

    'Affiche les détails d'une Section sur le Grid
    Public Sub Afficher_Detail_Section_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        Ouvrir_Section(Identification)
        Dim i As Integer
        ' With no match only the value column (column 1) is blanked; the labels in column 0 stay.
        If RecordsetUneSection.EOF = True Then
            MicrosoftFlexGrid.set_TextMatrix(0, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(1, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(2, 1, "")
            MicrosoftFlexGrid.set_TextMatrix(3, 1, "")
        Else
            While RecordsetUneSection.EOF = False
                MicrosoftFlexGrid.Rows = 4
                MicrosoftFlexGrid.set_TextMatrix(0, 1, RecordsetUneSection.Fields("Identification").Value)
                MicrosoftFlexGrid.set_TextMatrix(1, 1, RecordsetUneSection.Fields("Codification").Value)
                MicrosoftFlexGrid.set_TextMatrix(2, 1, RecordsetUneSection.Fields("Section").Value)
                MicrosoftFlexGrid.set_TextMatrix(3, 1, RecordsetUneSection.Fields("ID_Minister").Value)
                RecordsetUneSection.MoveNext()
                i = i + 1
            End While
        End If

        RecordsetUneSection.Close()
    End Sub

    'redimensionner le grid pour le tableau Sections: initialisation des colonnes 
    Public Sub Redimonsionner_Grid_Pour_Tableau_Sections(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        '4 colonnes (Identification, Codification, Section, ID_Minister)
        MicrosoftFlexGrid.Cols = 4 'creation des colonnes
        'libellés des colonne
        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(0, 1, "Codification:")
        MicrosoftFlexGrid.set_TextMatrix(0, 2, "Section:")
        MicrosoftFlexGrid.set_TextMatrix(0, 3, "ID_Minister:")

        'largeurr des colones
        MicrosoftFlexGrid.set_ColWidth(0, CInt(MicrosoftFlexGrid.Width * 25 / 100 * 14.3))
        MicrosoftFlexGrid.set_ColWidth(1, CInt(MicrosoftFlexGrid.Width * 25 / 100 * 14.3))
        MicrosoftFlexGrid.set_ColWidth(2, CInt(MicrosoftFlexGrid.Width * 25 / 100 * 14.3))
        MicrosoftFlexGrid.set_ColWidth(3, CInt(MicrosoftFlexGrid.Width * 25 / 100 * 14.3))
    End Sub

    'Substitiuer l'identificateur par le codificateur
    Public Sub Replace_Identificateur_Section_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, ByVal IndexColone As Integer)

        Dim FinBoucle As Boolean 'variable qui spécifire la fin de la boucle
        Dim ChargerSection As Boolean 'si = True lire SectionCharger si = False section charger
        Dim i As Integer

        'initialisation
        ChargerSection = True
        ' i is incremented before use, so row 0 (the header) is never looked up. The loop stops
        ' once i equals the last row, Rows - 1.
        While FinBoucle = False
            i = i + 1
            'charger le nom de section à partir de l'identificateur
            Select Case Charger_Une_Section(MicrosoftFlexGrid.get_TextMatrix(i, IndexColone))

                Case False
                    FinBoucle = False

                ' ChargerSection is always True here, so a found section replaces the identifier
                ' with its codification. A cell with no matching section keeps its text.
                Case ChargerSection
                    MicrosoftFlexGrid.set_TextMatrix(i, IndexColone, SectionCharger.Codification)

            End Select

            'fin de boucle: si on arrive en bas de page ou n'importe où
            Select Case i
                'la fin de boucle quand on arrive en bas de page
                Case MicrosoftFlexGrid.Rows - 1
                    FinBoucle = True

                Case Else
                    FinBoucle = False

            End Select
        End While

    End Sub

    'Afficher les propriétés d'une section dans un tableau de propriétés FlexGrid
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Sections(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        'initialisation
        MicrosoftFlexGrid.Cols = 2 'deux colonnes
        MicrosoftFlexGrid.Rows = 4 'quatre propriétés

        'entête
        MicrosoftFlexGrid.set_TextMatrix(0, 0, "Identification:")
        MicrosoftFlexGrid.set_TextMatrix(1, 0, "Codification:")
        MicrosoftFlexGrid.set_TextMatrix(2, 0, "Section:")
        MicrosoftFlexGrid.set_TextMatrix(3, 0, "ID_Minister:")

        'dimension des colonnes
        MicrosoftFlexGrid.set_ColWidth(0, CInt(MicrosoftFlexGrid.Width * 20 / 100 * 14.6))
        MicrosoftFlexGrid.set_ColWidth(1, CInt(MicrosoftFlexGrid.Width * 80 / 100 * 14.6))
    End Sub

    'filtrer tableau de Sections sur Liste de zone de textes
    Public Sub Filtere_TABLEAU_Sections_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        'effacer le contenue de la liste
        Dim FinBoucle As Boolean
        Dim i As Integer
        If ListeZoneTexteID_Champs.Items.Count = 0 Then
        Else
            i = 0
            ' Items are removed from the last index down, so the indexes still to remove stay
            ' valid. Both lists lose the same index, which assumes they hold the same count.
            i = ListeZoneTexteID_Champs.Items.Count - 1
            While FinBoucle = False
                ListeZoneTexteID_Champs.Items.RemoveAt(i)
                ListeZoneTexteChamps.Items.RemoveAt(i)
                i = i - 1 'décrémentation
                'la boucle de la fin
                Select Case i
                    'la fin de boucle quand on arrive en haut de la liste
                    Case Is < 0
                        FinBoucle = True

                    Case Else
                        FinBoucle = False

                End Select
            End While
        End If

        'ajoute les sections dans la liste
        Ouvrir_Tableau_Sections_Filtrer(RequetteFilter)

        Dim i_ As Integer

        If RecordsetSectionsFiltrer.EOF = True Then
        Else
            While RecordsetSectionsFiltrer.EOF = False
                ' Identifier and name are added in the same order, so index n in one list matches
                ' index n in the other. Synchroniser_Listes_Zone_de_Texte_Sections relies on this.
                ListeZoneTexteID_Champs.Items.Add(RecordsetSectionsFiltrer.Fields("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetSectionsFiltrer.Fields("Section").Value)
                RecordsetSectionsFiltrer.MoveNext()
                i_ = i_ + 1
            End While
        End If

        RecordsetSectionsFiltrer.Close()

    End Sub

    'Effacer les zones de textes de Sections de la fenetre Selectionner
    Public Sub Initialisation_Une_Section_Selectionner(ByVal FenetreSelectionner As Object)

        ' Clears the four section labels of a late-bound window, which must expose these names.
        FenetreSelectionner.EtiquetteID_Section.Text = ""
        FenetreSelectionner.EtiquetteCodification.Text = ""
        FenetreSelectionner.EtiquetteSection.Text = ""
        FenetreSelectionner.EtiquetteID_Minister.Text = ""

    End Sub


    'Proposer la section la plus court: pour zone de texte de Section
    Public Sub Proposer_Une_Section_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        ' "00000" in the identifier label marks that no section starts with the typed text. The
        ' other fields are left as they were.
        Select Case Rechercher_La_Section_Court(Texte)
            Case False
                'une section n'exitse pas
                Fenetre.EtiquetteID_Section.Text = "00000"
            Case Else
                'une section existe
                'charger la section
                Charger_Une_Section(SectionSectionCourt)

                'fenetre ajouter ou modifier doit être une fenetre Mixte
                Fenetre.EtiquetteID_Section.Text = SectionCharger.Identification
                Fenetre.EtiquetteCodification.Text = SectionCharger.Codification
                Fenetre.ZoneTexteSection.Text = SectionCharger.Section
                Fenetre.EtiquetteID_Minister.Text = SectionCharger.ID_Minister
                ' Selects only the completed tail, so the next keystroke replaces the suggestion.
                ' Example: typed "Bud", suggested "Budget": start 3, length 3 selects "get".
                Fenetre.ZoneTexteSection.SelectionStart = Len(Texte)
                Fenetre.ZoneTexteSection.SelectionLength = Len(Fenetre.ZoneTexteSection.Text) - Len(Texte)
        End Select

    End Sub

    'Synchroniser deux listes de zone de textes
    Public Sub Synchroniser_Listes_Zone_de_Texte_Sections(ByVal ListeZoneTexteIDentificateur As ComboBox, ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)

        ' The name list drives the selection and the identifier list follows it by index, using
        ' the pairing built when the lists were filled.
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = ListeZoneTexteIDentificateur.SelectedItem
        EtiquetteChamp.Text = ListeZoneTexteChamp.SelectedItem

    End Sub

    'Ajouter une section
    Public Function Ajouter_Une_Section(ByVal La_Section As Section) As Boolean

        Ajouter_Une_Section = True

        'ouvrire la connextion
        Ouvrir_Tableau_Sections()

        Dim Identification As Long

        'challenger la recherche
        Select Case RecordsetSections.EOF

            Case False
                RecordsetSections.MoveLast()
                ' The new identifier is the row count plus one, padded to five digits. Example: 12
                ' rows give "00013", an empty table gives "00001".
                Identification = RecordsetSections.RecordCount + 1
            Case True
                Identification = 1
        End Select



        ' La_Section is a Structure passed ByVal, so the identifier set here never reaches the
        ' caller's copy.
        La_Section.Identification = Format(Identification, "00000")

        'ajouter une rangé dans le tableau
        RecordsetSections.AddNew()
        'inscrire ces valeurs dans les cases des colones
        RecordsetSections.Fields("Identification").Value = La_Section.Identification
        RecordsetSections.Fields("Codification").Value = La_Section.Codification
        RecordsetSections.Fields("Section").Value = La_Section.Section
        RecordsetSections.Fields("ID_Minister").Value = La_Section.ID_Minister
        'sauvegarder
        RecordsetSections.Update()
        RecordsetSections.Close()
        ' Returns True on every path that completes; a failed open or Update raises instead of
        ' returning False.
        Return True
    End Function

    'modifier une section
    Public Function Modifier_Une_Section(ByVal La_Section As Section) As Boolean

        Ouvrir_Section(La_Section.Identification)
        ' Returns False and writes nothing when no row has this identifier. Otherwise the found
        ' row is rewritten field by field and saved with an optimistic lock.
        If RecordsetUneSection.EOF = True Then
            Modifier_Une_Section = False
        Else

            'modifier le contenu
            RecordsetUneSection.Fields("Identification").Value = La_Section.Identification
            RecordsetUneSection.Fields("Codification").Value = La_Section.Codification
            RecordsetUneSection.Fields("Section").Value = La_Section.Section
            RecordsetUneSection.Fields("ID_Minister").Value = La_Section.ID_Minister
            'sauvegarder le context
            RecordsetUneSection.Update()

            Modifier_Une_Section = True
        End If
        RecordsetUneSection.Close()

    End Function

    'charger les valeurs d'une Section
    Public Function Charger_Une_Section(ByVal Identification As String) As Boolean
        'lecture de données
        Ouvrir_Section(Identification)
        ' Returns False without touching SectionCharger when the identifier is not found.
        If RecordsetUneSection.EOF = True Then
            Charger_Une_Section = False
        Else
            SectionCharger.Identification = RecordsetUneSection.Fields("Identification").Value
            SectionCharger.Codification = RecordsetUneSection.Fields("Codification").Value
            SectionCharger.Section = RecordsetUneSection.Fields("Section").Value
            SectionCharger.ID_Minister = RecordsetUneSection.Fields("ID_Minister").Value
            Charger_Une_Section = True
        End If
        RecordsetUneSection.Close()
    End Function

    'Charger les données d'une section dans la fenetre ajouter ou modifier: Moyen niveau
    Public Function Charger_Une_Section_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'ouvrir une section sur le recordset
        Ouvrir_Section(Identification)

        'charger les zones de textes de la fenetre
        'tester si le tableau a des informations

        If RecordsetUneSection.EOF = True Then
            'charger les données dans la fenetre ajouter ou modifier
            'fenetre ajouter ou modifier doit être une fenetre Mixte
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteSection.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            RecordsetUneSection.Close()

            Return False
        Else

            'charger les données dans la fenetre ajouter ou modifier
            'fenetre ajouter ou modifier doit être une fenetre Mixte

            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUneSection.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUneSection.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteSection.Text = RecordsetUneSection.Fields("Section").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUneSection.Fields("ID_Minister").Value
            RecordsetUneSection.Close()
            Return True

        End If
    End Function

    'Charger les données d'une section dans la fenetre ajouter ou modifier: Moyen niveau
    Public Function Charger_Une_Section_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        'ouvrir une section sur le recordset
        Ouvrir_Section(Identification)

        'charger les zones de textes de la fenetre
        'tester si le tableau a des informations

        If RecordsetUneSection.EOF = True Then
            'charger les données dans la fenetre ajouter ou modifier
            'fenetre ajouter ou modifier doit être une fenetre Mixte
            FenetreAjouterModifier.EtiquetteID_Section.Text = "00000"
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteSection.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            RecordsetUneSection.Close()

            Return False
        Else

            'charger les données dans la fenetre ajouter ou modifier
            'fenetre ajouter ou modifier doit être une fenetre Mixte

            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUneSection.Fields("Identification").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUneSection.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteSection.Text = RecordsetUneSection.Fields("Section").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUneSection.Fields("ID_Minister").Value
            RecordsetUneSection.Close()
            Return True

        End If
    End Function

    'Effacer les valeur de la Fenetre Selectionner permettent de selectionner la valeur d'un chamsp dans une autre table
    Public Function Selection_Une_Section(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Section(Identification)

        ' On no match every label shows "." and the function returns False.
        If RecordsetUneSection.EOF = True Then

            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteSection.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            Selection_Une_Section = False
        Else

            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUneSection.Fields("Identification").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUneSection.Fields("Codification").Value
            FenetreSelectionner.EtiquetteSection.Text = RecordsetUneSection.Fields("Section").Value
            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUneSection.Fields("ID_Minister").Value
            Selection_Une_Section = True

        End If

        RecordsetUneSection.Close()


    End Function

    'Effacer les valeur de la Fenetre Selectionner permettent de selectionner la valeur d'un chamsp dans une autre table: Mixte(Cacher Grand Tableau)
    Public Function Selection_Une_Section_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean

        Ouvrir_Section(Identification)

        ' This form names the codification label EtiquetteCodificationSection; the window passed
        ' in must expose that name.
        If RecordsetUneSection.EOF = True Then

            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteCodificationSection.Text = "."
            FenetreSelectionner.EtiquetteSection.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            Selection_Une_Section_Mixte = False
        Else

            'valeur des étiquettes de la fenetre Selectionner
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUneSection.Fields("Identification").Value
            FenetreSelectionner.EtiquetteCodificationSection.Text = RecordsetUneSection.Fields("Codification").Value
            FenetreSelectionner.EtiquetteSection.Text = RecordsetUneSection.Fields("Section").Value
            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUneSection.Fields("ID_Minister").Value
            Selection_Une_Section_Mixte = True

        End If

        RecordsetUneSection.Close()


    End Function

    'Rechercher la section la plus court
    Public Function Rechercher_La_Section_Court(ByVal TexteaChercher As String) As Boolean

        Dim Requette As String
        ' A leading-text match: the typed text has its quotes doubled, and % is appended, so "Bud"
        ' finds "Budget" and "Budgets". Returns False on no match, and leaves SectionSectionCourt
        ' unchanged.
        Requette = "Select * From Sections Where Section Like '" & Replace(TexteaChercher, "'", "''") & "%'"

        'ouvrire la connection
        Ouvrir_Tableau_Sections_Filtrer(Requette)

        ' Starts at 0, so the first row always seeds the shortest length. Rows with an empty name
        ' keep it at 0, so the next non-empty row takes over.
        Dim Variable_Comparaison_Section_Court As Integer

        If RecordsetSectionsFiltrer.EOF = True Then
            Rechercher_La_Section_Court = False
        Else
            Dim SectionCourt As String
            SectionCourt = ""

            While RecordsetSectionsFiltrer.EOF = False
                Dim LongueurSection As Integer = Len(RecordsetSectionsFiltrer.Fields("Section").Value)

                'rechercher la section court: si les section on la même longeur ça affiche la première section
                Select Case Variable_Comparaison_Section_Court
                    Case Is > 0

                    Case Else
                        'initialiser
                        Variable_Comparaison_Section_Court = LongueurSection
                        SectionCourt = RecordsetSectionsFiltrer.Fields("Identification").Value

                End Select

                ' Only a strictly shorter name replaces the current pick, so on equal lengths the
                ' first row read wins. Example: "Budget" (6) then "Budgets" (7) keeps the
                ' identifier of "Budget".
                Select Case LongueurSection
                    'si les deux section ons la même longeur ça affiche la première section
                    Case Variable_Comparaison_Section_Court

                    Case Is < Variable_Comparaison_Section_Court
                        'la longeur actuell est plus petit que la longeur précedente
                        SectionCourt = RecordsetSectionsFiltrer.Fields("Identification").Value
                        Variable_Comparaison_Section_Court = Len(RecordsetSectionsFiltrer.Fields("Section").Value)


                    Case Is > Variable_Comparaison_Section_Court
                        'la longeur actuell est plus grand que la longeur précdente
                End Select

                'incrémenter sur le recordset
                RecordsetSectionsFiltrer.MoveNext()
            End While
            ' The result goes to the module-level SectionSectionCourt, which
            ' Proposer_Une_Section_Plus_Court reads right after this call.
            SectionSectionCourt = SectionCourt
            Rechercher_La_Section_Court = True

        End If
        'fermer la commection
        RecordsetSectionsFiltrer.Close()

    End Function


End Module
