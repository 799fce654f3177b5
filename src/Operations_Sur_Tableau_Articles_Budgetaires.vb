Option Explicit On

Imports ADODB
Imports AxMSFlexGridLib ' Pour déclarer un Controle Mscomm : références -> com -> Microsoft FlexGrid 6.0

Module Operations_Sur_Tableau_Articles_Budgetaires
    'Module important pour la bases de donnees

    ' Structure de LIGNE => table "Articles_Budgetaires" 7 champs
    Public Structure ArticleBudgetaire
        Public Identification As String
        Public ID_Chapitre As String
        Public ID_Minister As String
        Public ID_Section As String
        Public Type As String
        Public Codification As String
        Public Article As String
    End Structure
    Public ArticleBudgetaireCharger As ArticleBudgetaire  ' cette structure publique permet d'affecter les données d'une ligne 
    ' lorsqu'elle est chargée par "Charger_Un_Article_Budgetaire"

    Public ArticleArticleBudgetaireCourt As String ' pour stocker le résultat de "Rechercher_L_Article_Budgetaire_Court"

    Public RecordsetArticlesBudgetaires As Recordset
    Public Sub Ouvrir_Tableau_Articles_Budgetaires()
        Dim Requette As String
        '---------------------------------------------------------
        ' Requete sur la table Articles_Budgetaires
        Requette = "Select * From Articles_Budgetaires"
        RecordsetArticlesBudgetaires = New Recordset

        With RecordsetArticlesBudgetaires
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(Requette) ' Execute la requette sans parametre
        End With
    End Sub

    ' Recordset pour le tablaeu d'articles budgetaires
    Public RecordsetArticlesBudgetairesFiltrer As Recordset
    Public Sub Ouvrir_Tableau_Articles_Budgetaires_Filtrer(ByVal RequetteFilter As String)
        RecordsetArticlesBudgetairesFiltrer = New Recordset
        With RecordsetArticlesBudgetairesFiltrer
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(RequetteFilter) ' Execute la requette sans parametre
        End With
    End Sub

    ' Recordset pour le tablaeu d'articles budgetaires
    Public RecordsetUnArticleBudgetaire As Recordset
    Public Sub Ouvrir_Article_Budgetaire(ByVal Identification As String)
        Dim Requette As String
        '---------------------------------------------------------
        ' Requete sur la table Articles_Budgetaires
        Requette = "Select * From Articles_Budgetaires WHERE Identification Like '" & Replace(Identification, "'", "''") & "'"
        RecordsetUnArticleBudgetaire = New Recordset

        With RecordsetUnArticleBudgetaire
            .ActiveConnection = ChaineDeConnexion
            .CursorType = CursorTypeEnum.adOpenDynamic
            .LockType = LockTypeEnum.adLockOptimistic
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open(Requette) ' Execute la requette sans parametre
        End With
    End Sub

    '******************************************************************************
    '** Fonction Afficher un tableau d'article budgétaire filtré dans le FlexGrid
    '** Paramétres :"Requette Sql" , flexgrid
    '******************************************************************************
    Public Sub Afficher_Tableau_Articles_Budgetaires_Filtrer(ByVal RequetteFilter As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)

        Ouvrir_Tableau_Articles_Budgetaires_Filtrer(RequetteFilter)
        Dim I As Int32
        If RecordsetArticlesBudgetairesFiltrer.EOF Then
            MicrosoftFlexGrid.Rows = 1
        Else
            I = 1
            Do While Not RecordsetArticlesBudgetairesFiltrer.EOF
                MicrosoftFlexGrid.Rows = I + 1
                ' Remplissage des colonnes
                MicrosoftFlexGrid.TextMatrix(I, 0) = CStr(RecordsetArticlesBudgetairesFiltrer("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(I, 1) = CStr(RecordsetArticlesBudgetairesFiltrer("ID_Chapitre").Value)
                MicrosoftFlexGrid.TextMatrix(I, 2) = CStr(RecordsetArticlesBudgetairesFiltrer("ID_Minister").Value)
                MicrosoftFlexGrid.TextMatrix(I, 3) = CStr(RecordsetArticlesBudgetairesFiltrer("ID_Section").Value)
                MicrosoftFlexGrid.TextMatrix(I, 4) = CStr(RecordsetArticlesBudgetairesFiltrer("Type").Value)
                MicrosoftFlexGrid.TextMatrix(I, 5) = CStr(RecordsetArticlesBudgetairesFiltrer("Codification").Value)
                MicrosoftFlexGrid.TextMatrix(I, 6) = CStr(RecordsetArticlesBudgetairesFiltrer("Article").Value)

                I = I + 1
                RecordsetArticlesBudgetairesFiltrer.MoveNext()
            Loop

        End If
        RecordsetArticlesBudgetairesFiltrer.Close()
    End Sub


    '******************************************************************************
    '** Fonction Afficher le detail d'un article budgétaire Sur grid
    '** Paramétres :"Identification" , flexgrid
    '******************************************************************************
    Public Sub Afficher_Detail_Article_Budgetaire_Sur_Grid(ByVal Identification As String, ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        Ouvrir_Article_Budgetaire(Identification)
        Dim I As Int32
        If RecordsetUnArticleBudgetaire.EOF Then
            MicrosoftFlexGrid.TextMatrix(0, 1) = ""
            MicrosoftFlexGrid.TextMatrix(1, 1) = ""
            MicrosoftFlexGrid.TextMatrix(2, 1) = ""
            MicrosoftFlexGrid.TextMatrix(3, 1) = ""
            MicrosoftFlexGrid.TextMatrix(4, 1) = ""
            MicrosoftFlexGrid.TextMatrix(5, 1) = ""
            MicrosoftFlexGrid.TextMatrix(6, 1) = ""
        Else
            I = 0
            Do While Not RecordsetUnArticleBudgetaire.EOF
                MicrosoftFlexGrid.Rows = 7
                ' Remplissage Des lignes
                MicrosoftFlexGrid.TextMatrix(0, 1) = CStr(RecordsetUnArticleBudgetaire("Identification").Value)
                MicrosoftFlexGrid.TextMatrix(1, 1) = CStr(RecordsetUnArticleBudgetaire("ID_Chapitre").Value)
                MicrosoftFlexGrid.TextMatrix(2, 1) = CStr(RecordsetUnArticleBudgetaire("ID_Minister").Value)
                MicrosoftFlexGrid.TextMatrix(3, 1) = CStr(RecordsetUnArticleBudgetaire("ID_Section").Value)
                MicrosoftFlexGrid.TextMatrix(4, 1) = CStr(RecordsetUnArticleBudgetaire("Type").Value)
                MicrosoftFlexGrid.TextMatrix(5, 1) = CStr(RecordsetUnArticleBudgetaire("Codification").Value)
                MicrosoftFlexGrid.TextMatrix(6, 1) = CStr(RecordsetUnArticleBudgetaire("Article").Value)
                I = I + 1
                RecordsetUnArticleBudgetaire.MoveNext()
            Loop

        End If
        RecordsetUnArticleBudgetaire.Close()
    End Sub


    '******************************************************************************
    '** Procedure de Redimonsionnement d'une grid en grid de tableau d'articles budgetaires
    '**          
    '** Paramétres :"MicrosoftFlexGrid"
    '******************************************************************************
    Public Sub Redimonsionner_Grid_Pour_Tableau_Articles_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Remplissage Des colonnes

        MicrosoftFlexGrid.Cols = 7
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(0, 1) = "ID_Chapitre:"
        MicrosoftFlexGrid.TextMatrix(0, 2) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(0, 3) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(0, 4) = "Type:"
        MicrosoftFlexGrid.TextMatrix(0, 5) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(0, 6) = "Article:"

        ' l'etendu Du Flexgrid
        ' Les colonnes sont  14% de la largeur de l'objet Microsoftflexgrid 1
        MicrosoftFlexGrid.ColWidth(0) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(1) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(2) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(3) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(4) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(5) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
        MicrosoftFlexGrid.ColWidth(6) = CInt(MicrosoftFlexGrid.Width * 14 / 100 * 14.3)
    End Sub


    '******************************************************************************
    '** Remplacer la colonne de l'identificateur articles_budgétaires par le nom de l'article
    '******************************************************************************
    Public Sub Replace_Identificateur_Article_Budgetaire_Sur_Grid(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid, _
                                                                  ByVal IndexColone As Integer)
        'IndexColone: Indice de la colonne de l'identificateur articles_budgetaires à remplacer par le nom de l'article

        Const FONCTION_REUSSIE As Boolean = True
        Dim Termine As Boolean

        Dim IndexGrid As Integer

        Dim RetourChargerArticleBudgetaire As Boolean


        If MicrosoftFlexGrid.Rows <= 1 Then
            'Pas de lignes faire rien 
        Else
            'Chercher tout les identificateurs articles_budgetaires du grid et les remplacer par le nom de l'article
            Termine = False
            IndexGrid = 0
            Do Until Termine = True
                IndexGrid = IndexGrid + 1


                'Charger article budgetaire 
                RetourChargerArticleBudgetaire = Charger_Un_Article_Budgetaire(MicrosoftFlexGrid.TextMatrix(IndexGrid, IndexColone))
                If RetourChargerArticleBudgetaire = False Then
                    'Echec charger article budgetaire
                    Termine = False
                    '*******************************************************************************
                ElseIf RetourChargerArticleBudgetaire = FONCTION_REUSSIE Then
                    'Succes charger article budgetaire 
                    'Remplacer identificateur article budgetaire par le nom de son article sur la grid
                    MicrosoftFlexGrid.TextMatrix(IndexGrid, IndexColone) = ArticleBudgetaireCharger.Article

                End If
                'Fin charger article budgetaire


                'Rendre inactive la boucle qui va chercher tout les identificateurs articles_budgetaires du grid
                If IndexGrid + 1 = MicrosoftFlexGrid.Rows Then
                    Termine = True
                Else
                    Termine = False
                End If

            Loop
            'Fin Chercher tout les identificateurs articles_budgetaires du grid et les remplacer par le nom de l'article
        End If


    End Sub


    '******************************************************************************
    '** Procedure de Redimonsionnement d'une grid en grid de proprieter de tableau d'articles budgetaires
    '**          
    '** Paramétres :"MicrosoftFlexGrid"
    '******************************************************************************
    Public Sub Redimonsionner_Grid_Proprieter_Tableau_Articles_Budgetaires(ByVal MicrosoftFlexGrid As AxMSFlexGridLib.AxMSFlexGrid)
        ' Remplissage Des colonnes

        MicrosoftFlexGrid.Cols = 2
        MicrosoftFlexGrid.Rows = 7
        MicrosoftFlexGrid.TextMatrix(0, 0) = "Identification:"
        MicrosoftFlexGrid.TextMatrix(1, 0) = "ID_Chapitre:"
        MicrosoftFlexGrid.TextMatrix(2, 0) = "ID_Minister:"
        MicrosoftFlexGrid.TextMatrix(3, 0) = "ID_Section:"
        MicrosoftFlexGrid.TextMatrix(4, 0) = "Type:"
        MicrosoftFlexGrid.TextMatrix(5, 0) = "Codification:"
        MicrosoftFlexGrid.TextMatrix(6, 0) = "Article:"

        ' l'etendu Du Flexgrid
        ' La colone sont  20% de la largeur de l'objet Microsoftflexgrid 1
        MicrosoftFlexGrid.ColWidth(0) = CInt(MicrosoftFlexGrid.Width * 0.2 * 14.6)
        ' La colone sont  80% de la largeur de l'objet Microsoftflexgrid 1
        MicrosoftFlexGrid.ColWidth(1) = CInt(MicrosoftFlexGrid.Width * 0.8 * 14.6)
    End Sub


    '******************************************************************************
    '** Procedure de Mise à jour des listes de zones de texte: ID_Champs+ Champs des articles_budgetaires
    '**
    '******************************************************************************
    Public Sub Filtere_TABLEAU_Articles_Budgetaires_Sur_Liste_Zone_Texte(ByVal ListeZoneTexteID_Champs As ComboBox, _
                     ByVal ListeZoneTexteChamps As ComboBox, ByVal RequetteFilter As String)

        Const FONCTION_REUSSIE As Boolean = True
        Dim Termine As Boolean

        Dim I As Integer

        If ListeZoneTexteID_Champs.Items.Count = 0 Then
            ' Pas de Lignes Faire Rien 
        Else
            I = 0
            I = ListeZoneTexteID_Champs.Items.Count - 1
            Do Until Termine = FONCTION_REUSSIE
                ListeZoneTexteID_Champs.Items.RemoveAt(I)
                ListeZoneTexteChamps.Items.RemoveAt(I)
                I = I - 1
                Select Case I
                    Case Is >= 0
                        'Parcourir toute les lignes restantes du tableau
                    Case Else
                        Termine = True
                End Select
            Loop
        End If

        '*******************************************************************************
        '*******************************************************************************
        ' Remplir la liste zone texte IdentificateurArticle avec la colonne  ID_Champs du tableau Recordset
        Ouvrir_Tableau_Articles_Budgetaires_Filtrer(RequetteFilter)
        Dim I2 As Integer
        If RecordsetArticlesBudgetairesFiltrer.EOF Then

        Else
            I2 = 0
            Do While Not RecordsetArticlesBudgetairesFiltrer.EOF ' Lire tous lignes un par un jusqu"a la fin "EOF"
                ' L'Identificateur d'article et le Champs Article dans 2 listes zone texte
                ListeZoneTexteID_Champs.Items.Add(RecordsetArticlesBudgetairesFiltrer("Identification").Value)
                ListeZoneTexteChamps.Items.Add(RecordsetArticlesBudgetairesFiltrer("Article").Value)
                ' Aller a la ligne suivante
                RecordsetArticlesBudgetairesFiltrer.MoveNext()
                I2 = I2 + 1
            Loop
        End If
        RecordsetArticlesBudgetairesFiltrer.Close()
        '***************************************************************************
        '***************************************************************************
    End Sub

    '***************************************************************************
    '** Procedure Initialisation champs articles_budgetaires dans une fenetre cible
    '** Paramétres : FenetreCible
    '***************************************************************************
    Public Sub Initialisation_Un_Article_Budgetaire_Selectionner(ByVal FenetreSelectionner As Object) ' "Object" aussi accepte "VariantType"
        ' Mettre toutes les etiquettes champs article à chaîne vide
        FenetreSelectionner.EtiquetteID_Article.Text = ""
        FenetreSelectionner.EtiquetteID_Chapitre.Text = ""
        FenetreSelectionner.EtiquetteID_Minister.Text = ""
        FenetreSelectionner.EtiquetteID_Section.Text = ""
        FenetreSelectionner.EtiquetteType.Text = ""
        FenetreSelectionner.EtiquetteCodification.Text = ""
        FenetreSelectionner.EtiquetteArticle.Text = ""
    End Sub

    ' -----------------------------------------------------------------------
    ' Proposer l'article budgetaire le plus court 
    ' Puis trouver l'article budgetaire le plus court selon la longeur de l'article
    ' -----------------------------------------------------------------------
    Public Sub Proposer_Un_Article_Budgetaire_Plus_Court(ByVal Fenetre As Object, ByVal Texte As String)

        Dim RetourRechercherArticleBudgetaireCourt As Boolean
        Dim RetourChargerArticleBudgetaire As Boolean

        ' Faire une requete "Select" pour 
        ' OBJECTIF1: voire s'il y a un article budgetaire qui contient les lettre saisie par l'utilisateur 
        ' OBJECTIF2: s'il y a un(ou plusieurs articles budgetaires) alors trouver le nom article budgetaire le plus court
        RetourRechercherArticleBudgetaireCourt = Rechercher_L_Article_Budgetaire_Court(Texte) ' Utilisateur saisie "Pres" on cherche donc article qui a "Pres" par defaut
        'Echec
        If RetourRechercherArticleBudgetaireCourt = False Then
            'Echec retour Rechercher Article Budgetaire plus Court
            Fenetre.EtiquetteID_Article.Text = "00000"
            '*******************************************************************************
        Else
            'Succes retour rechercher article budgetaire court 
            'Charger les champs article dans la structure "Articles_Budgetaires"
            RetourChargerArticleBudgetaire = Charger_Un_Article_Budgetaire(ArticleArticleBudgetaireCourt)
            'Affecter Les Champs Articles dans la fenetre
            Fenetre.EtiquetteID_Article.Text = ArticleBudgetaireCharger.Identification
            Fenetre.EtiquetteID_Chapitre.Text = ArticleBudgetaireCharger.ID_Chapitre
            Fenetre.EtiquetteID_Minister.Text = ArticleBudgetaireCharger.ID_Minister
            Fenetre.EtiquetteID_Section.Text = ArticleBudgetaireCharger.ID_Section
            Fenetre.EtiquetteType.Text = ArticleBudgetaireCharger.Type
            Fenetre.EtiquetteCodification.Text = ArticleBudgetaireCharger.Codification
            ' Selectionner dans la zone texte article la suite du texte saisie par l'utilisateur
            ' Si Texte est pres , les 3 lettres "pres" auront une couleur de fond differente 
            '(La couleur du "Windows" de la zone texte"
            Fenetre.ZoneTexteArticle.Text = ArticleBudgetaireCharger.Article
            Fenetre.ZoneTexteArticle.SelectionStart = Len(Texte)
            Fenetre.ZoneTexteArticle.SelectionLength = Len(Fenetre.ZoneTexteArticle.Text) - Len(Texte) ' <=> de "3(pres)" jusqu'a la fin de la zone texte article

        End If

    End Sub

    ' -----------------------------------------------------------------------
    '   Synchroniser les listes Zone de Texte Articles_Budgetaires
    ' -----------------------------------------------------------------------

    Public Sub Synchroniser_Listes_Zone_de_Texte_Articles_Budgetaires(ByVal ListeZoneTexteIDentificateur As ComboBox, _
        ByVal ListeZoneTexteChamp As ComboBox, ByVal EtiquetteIdentification As Label, ByVal EtiquetteChamp As Label)

        ' Les liste zone texte deviendrons synchro: un click sur l'une mettra 
        ' les 2 meme ligne en surbrillance WINDOWS (bleu).
        ListeZoneTexteIDentificateur.SelectedIndex = ListeZoneTexteChamp.SelectedIndex
        EtiquetteIdentification.Text = CStr(ListeZoneTexteIDentificateur.SelectedItem)
        EtiquetteChamp.Text = CStr(ListeZoneTexteChamp.SelectedItem)

    End Sub


    '******************************************************************************
    '** Fonction ajout d'un article budgétaire à la table Articles_budgetaires
    '** Paramétres :"Nom de champs idem tableau Access" => Variable ("Identification"= Id_Article, "ID_Chapitre" = ID_Chapitre)
    '******************************************************************************
    Public Function Ajouter_Un_Article_Budgetaire(ByVal L_ArticleBudgetaire As ArticleBudgetaire) As Boolean
        Const FONCTION_REUSSIE As Boolean = True

        Dim Ligne As Int64
        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Tableau_Articles_Budgetaires()
        ' Ajouter une ligne l'enregistrement
        With RecordsetArticlesBudgetaires
            Select Case .EOF
                Case False 'Not .EOF => False
                    .MoveLast()
                    Ligne = .RecordCount + 1
                Case True
                    Ligne = 1
            End Select
            'Identificateur article = Numero de ligne de  l'article avec des 0 au debut
            'Numero de ligne 2==> Identificateur: 00002
            L_ArticleBudgetaire.Identification = Format(Ligne, "00000")
            .AddNew()
            ' Les champs de l'article budgétaire
            .Fields("Identification").Value = L_ArticleBudgetaire.Identification
            .Fields("ID_Chapitre").Value = L_ArticleBudgetaire.ID_Chapitre
            .Fields("ID_Minister").Value = L_ArticleBudgetaire.ID_Minister
            .Fields("ID_Section").Value = L_ArticleBudgetaire.ID_Section
            .Fields("Type").Value = L_ArticleBudgetaire.Type
            .Fields("Codification").Value = L_ArticleBudgetaire.Codification
            .Fields("Article").Value = L_ArticleBudgetaire.Article

            .Update()
            .Close()
        End With
        Return FONCTION_REUSSIE
    End Function

    '******************************************************************************
    '** Fonction Modification d'un article budgétaire à la table Articles_budgetaires
    '** Paramétres :"Nom de champs idem tableau Access" => Variable ("Identification"= Id_Article, "ID_Chapitre" = ID_Chapitre)
    '******************************************************************************
    Public Function Modifier_Un_Article_Budgetaire(ByVal L_ArticleBudgetaire As ArticleBudgetaire) As Boolean
        Const FONCTION_REUSSIE As Boolean = True

        Dim Retour As Boolean

        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(L_ArticleBudgetaire.Identification)

        ' Modifier une ligne dans l'enregistrement
        With RecordsetUnArticleBudgetaire
            Select Case .EOF
                Case True 'Not .EOF => False
                    Retour = False
                Case False
                    ' Les champs de l'article budgétaire
                    .Fields("Identification").Value = L_ArticleBudgetaire.Identification
                    .Fields("ID_Chapitre").Value = L_ArticleBudgetaire.ID_Chapitre
                    .Fields("ID_Minister").Value = L_ArticleBudgetaire.ID_Minister
                    .Fields("ID_Section").Value = L_ArticleBudgetaire.ID_Section
                    .Fields("Type").Value = L_ArticleBudgetaire.Type
                    .Fields("Codification").Value = L_ArticleBudgetaire.Codification
                    .Fields("Article").Value = L_ArticleBudgetaire.Article

                    .Update()
                    Retour = FONCTION_REUSSIE
            End Select
            .Close()
        End With
        Return Retour
    End Function

    '******************************************************************************
    '** Fonction Charger un article budgétaire à la table Articles_budgetaires
    '** Paramétres :"Nom de champs Identification"
    '******************************************************************************
    Public Function Charger_Un_Article_Budgetaire(ByVal Identification As String) As Boolean
        Const FONCTION_REUSSIE As Boolean = True

        Dim Retour As Boolean

        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(Identification)

        ' Lire une ligne dans l'enregistrement
        With RecordsetUnArticleBudgetaire
            Select Case .EOF
                Case True 'Not .EOF => False
                    Retour = False
                Case False

                    ' Les champs de l'article budgétaire
                    ArticleBudgetaireCharger.Identification = CStr(.Fields("Identification").Value)
                    ArticleBudgetaireCharger.ID_Chapitre = CStr(.Fields("ID_Chapitre").Value)
                    ArticleBudgetaireCharger.ID_Minister = CStr(.Fields("ID_Minister").Value)
                    ArticleBudgetaireCharger.ID_Section = CStr(.Fields("ID_Section").Value)
                    ArticleBudgetaireCharger.Type = CStr(.Fields("Type").Value)
                    ArticleBudgetaireCharger.Codification = CStr(.Fields("Codification").Value)
                    ArticleBudgetaireCharger.Article = CStr(.Fields("Article").Value)
                    Retour = FONCTION_REUSSIE
            End Select
            .Close()
        End With
        Return Retour
    End Function

    '******************************************************************************
    '** Charger un article budgetaire à la table Articles_budgetaires et 
    '** L'affecter dans la fenetre ajouter et modifier
    '** Paramétres :"Nom de champs idem Identification"
    '** ,"Fenetre qui affectera les données chargées"
    '******************************************************************************
    Public Function Charger_Un_Article_Budgetaire_A_Modifier(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Const FONCTION_REUSSIE As Boolean = True


        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(Identification)

        ' Lire une ligne dans l'enregistrement
        If RecordsetUnArticleBudgetaire.EOF Then
            ' Les champs de l'article budgétaire
            FenetreAjouterModifier.EtiquetteIdentification.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.ListeZoneTexteType.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteArticle.Text = ""
            RecordsetUnArticleBudgetaire.Close()
            Return False
        Else
            ' Les champs de l'article budgétaire
            FenetreAjouterModifier.EtiquetteIdentification.Text = RecordsetUnArticleBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnArticleBudgetaire.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnArticleBudgetaire.Fields("ID_Minister").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnArticleBudgetaire.Fields("ID_Section").Value
            FenetreAjouterModifier.ListeZoneTexteType.Text = RecordsetUnArticleBudgetaire.Fields("Type").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnArticleBudgetaire.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteArticle.Text = RecordsetUnArticleBudgetaire.Fields("Article").Value
            RecordsetUnArticleBudgetaire.Close()
            Return FONCTION_REUSSIE

        End If

    End Function

    '******************************************************************************
    '** Charger un article budgetaire à la table Articles_budgetaires et 
    '** L'affecter dans la fenetre ajouter et modifier (version mixte)
    '** Paramétres :"Nom de champs idem Identification"
    '** ,"Fenetre qui affectera les données chargées"
    '******************************************************************************
    Public Function Charger_Un_Article_Budgetaire_A_Modifier_Mixte(ByVal Identification As String, ByVal FenetreAjouterModifier As Object) As Boolean
        Const FONCTION_REUSSIE As Boolean = True


        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(Identification)

        ' Lire une ligne dans l'enregistrement
        If RecordsetUnArticleBudgetaire.EOF Then
            ' Les champs de l'article budgétaire
            FenetreAjouterModifier.EtiquetteID_Article.Text = "00000"
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = ""
            FenetreAjouterModifier.EtiquetteID_Minister.Text = ""
            FenetreAjouterModifier.EtiquetteID_Section.Text = ""
            FenetreAjouterModifier.ListeZoneTexteType.Text = ""
            FenetreAjouterModifier.ZoneTexteCodification.Text = ""
            FenetreAjouterModifier.ZoneTexteArticle.Text = ""
            RecordsetUnArticleBudgetaire.Close()
            Return False
        Else
            ' Les champs de l'article budgétaire
            FenetreAjouterModifier.EtiquetteID_Article.Text = RecordsetUnArticleBudgetaire.Fields("Identification").Value
            FenetreAjouterModifier.EtiquetteID_Chapitre.Text = RecordsetUnArticleBudgetaire.Fields("ID_Chapitre").Value
            FenetreAjouterModifier.EtiquetteID_Minister.Text = RecordsetUnArticleBudgetaire.Fields("ID_Minister").Value
            FenetreAjouterModifier.EtiquetteID_Section.Text = RecordsetUnArticleBudgetaire.Fields("ID_Section").Value
            FenetreAjouterModifier.ListeZoneTexteType.Text = RecordsetUnArticleBudgetaire.Fields("Type").Value
            FenetreAjouterModifier.ZoneTexteCodification.Text = RecordsetUnArticleBudgetaire.Fields("Codification").Value
            FenetreAjouterModifier.ZoneTexteArticle.Text = RecordsetUnArticleBudgetaire.Fields("Article").Value
            RecordsetUnArticleBudgetaire.Close()
            Return FONCTION_REUSSIE
        End If

    End Function

    '******************************************************************************
    '** Sélectionner un article budgétaire a la table Articles_budgetaires et 
    '** L'affecter dans la fenetre selectionner
    '** Paramétres :"Nom de champs idem Identification"
    '** ,"Fenetre qui affectera les données chargées"
    '******************************************************************************
    Public Function Selection_Un_Article_Budgetaire(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Const FONCTION_REUSSIE As Boolean = True


        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(Identification)

        ' Lire une ligne dans l'enregistrement
        If RecordsetUnArticleBudgetaire.EOF Then
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteArticle.Text = "."

            RecordsetUnArticleBudgetaire.Close()
            Return False
        Else
            ' Les champs de l'article budgétaire
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnArticleBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnArticleBudgetaire.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnArticleBudgetaire.Fields("ID_Minister").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnArticleBudgetaire.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnArticleBudgetaire.Fields("Type").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnArticleBudgetaire.Fields("Codification").Value
            FenetreSelectionner.EtiquetteArticle.Text = RecordsetUnArticleBudgetaire.Fields("Article").Value
            RecordsetUnArticleBudgetaire.Close()
            Return FONCTION_REUSSIE
        End If

    End Function

    '******************************************************************************
    '** Sélectionner un article budgétaire a la table Articles_budgetaires et 
    '** L'affecter dans la fenetre selectionner (version mixte)
    '** Paramétres :"Nom de champs idem Identification"
    '** ,"Fenetre qui affectera les données chargées"
    '******************************************************************************
    Public Function Selection_Un_Article_Budgetaire_Mixte(ByVal Identification As String, ByVal FenetreSelectionner As Object) As Boolean
        Const FONCTION_REUSSIE As Boolean = True


        ' Ouvrir la table Articles_Budgetaires
        Ouvrir_Article_Budgetaire(Identification)

        ' Lire une ligne dans l'enregistrement
        If RecordsetUnArticleBudgetaire.EOF Then
            FenetreSelectionner.EtiquetteID_Article.Text = "."
            FenetreSelectionner.EtiquetteID_Chapitre.Text = "."
            FenetreSelectionner.EtiquetteID_Minister.Text = "."
            FenetreSelectionner.EtiquetteID_Section.Text = "."
            FenetreSelectionner.EtiquetteType.Text = "."
            FenetreSelectionner.EtiquetteCodification.Text = "."
            FenetreSelectionner.EtiquetteArticle.Text = "."

            RecordsetUnArticleBudgetaire.Close()
            Return False
        Else
            ' Les champs de l'article budgétaire
            FenetreSelectionner.EtiquetteID_Article.Text = RecordsetUnArticleBudgetaire.Fields("Identification").Value
            FenetreSelectionner.EtiquetteID_Chapitre.Text = RecordsetUnArticleBudgetaire.Fields("ID_Chapitre").Value
            FenetreSelectionner.EtiquetteID_Minister.Text = RecordsetUnArticleBudgetaire.Fields("ID_Minister").Value
            FenetreSelectionner.EtiquetteID_Section.Text = RecordsetUnArticleBudgetaire.Fields("ID_Section").Value
            FenetreSelectionner.EtiquetteType.Text = RecordsetUnArticleBudgetaire.Fields("Type").Value
            FenetreSelectionner.EtiquetteCodification.Text = RecordsetUnArticleBudgetaire.Fields("Codification").Value
            FenetreSelectionner.EtiquetteArticle.Text = RecordsetUnArticleBudgetaire.Fields("Article").Value
            RecordsetUnArticleBudgetaire.Close()
            Return FONCTION_REUSSIE
        End If

    End Function


    '******************************************************************************
    '** Procedure : Trouver le nom article budgetaire le plus court 
    '** OBJECTIF2: s'il y a un(ou plusieurs articles budgetaires) alors trouver le nom article budgetaire le plus court
    '** Nom de variable dans la table "Articles_Budgetaires" , "Texte a Chercher (Saisi par l'utilisateur)"
    '******************************************************************************
    Public Function Rechercher_L_Article_Budgetaire_Court(ByVal TexteaChercher As String) As Boolean
        Const FONCTION_REUSSIE As Boolean = True
        Dim Retour As Boolean
        ' Requette Select pour voir si un nom article commence par les lettres saisies par l'utilisateur
        Dim RequetteFilter As String = "Select * From Articles_Budgetaires Where Article Like '" & _
                                        Replace(TexteaChercher, "'", "''") & "%'"

        ' On remplace chaque ' par deux '' car Dans Access une  expression de recherche ne peut pas contenir un texte qui contient un apostrophe
        ' La fonction Replace ( chaine, caractaire_ou_suite_de_caractaires_a_remplacer , remplacant (0 or Nothing vide))
        Ouvrir_Tableau_Articles_Budgetaires_Filtrer(RequetteFilter)

        If RecordsetArticlesBudgetairesFiltrer.EOF Then 'RecordsetArticlesBudgetairesFiltrer.RecordCount = 0  
            Retour = False

        Else
            ' Trouver le nom article budgetaire le plus court s'il y a plusieurs artickle 
            ' Ces articles contiennent les lettres saisies par la lettre
            Dim ArticleBudgetaireletPlusCourt As String
            Dim CompterLongueurArticle As Integer
            Dim LongueurArticle As Integer
            ArticleBudgetaireletPlusCourt = ""

            Do While Not RecordsetArticlesBudgetairesFiltrer.EOF
                LongueurArticle = Len(RecordsetArticlesBudgetairesFiltrer("Article").Value)
                ' On va parcourir "l'article" des articles budgetaires un par un jusqu'à la fin
                Select Case CompterLongueurArticle
                    'Pour le premier article : aucune longueur n'est encore retenue
                    Case Is <= 0
                        CompterLongueurArticle = LongueurArticle
                        ArticleBudgetaireletPlusCourt = CStr(RecordsetArticlesBudgetairesFiltrer("Identification").Value)
                    Case Else
                End Select
                Select Case LongueurArticle
                    Case CompterLongueurArticle
                    Case Is < CompterLongueurArticle
                        'Sauvegardre le code de l'article le plus court et sa longeur
                        ArticleBudgetaireletPlusCourt = CStr(RecordsetArticlesBudgetairesFiltrer("Identification").Value)
                        CompterLongueurArticle = Len(RecordsetArticlesBudgetairesFiltrer("Article").Value)
                    Case Is > CompterLongueurArticle

                End Select
                RecordsetArticlesBudgetairesFiltrer.MoveNext()
            Loop
            ArticleArticleBudgetaireCourt = ArticleBudgetaireletPlusCourt   ' Voici le resultat!!
            Retour = FONCTION_REUSSIE
        End If

        'Fermer le Recordset
        RecordsetArticlesBudgetairesFiltrer.Close()
        Return Retour
    End Function
End Module
