''' <summary>
''' Window for adding or editing one revenue chapter. Before it loads, the caller fills the hidden
''' labels (identification, ministry identifier, article identifier) and sets EtiquetteFenetre.Text.
''' The title sets the mode: any title containing "Modifier" means edit, and the designer default
''' "Ajouter/Modifier" already contains it.
''' </summary>
Public Class FenetreAjouterModifierUnChapitreRecette

    '___________________________________________
    '                Article budgetaire

    '_____________________________________________________________________
    ' après avoir choisi un article dans la Liste de texte article selestionn’e

    Private Sub ListeZoneTexteArticles_GotFocus(sender As Object, e As EventArgs) Handles ListeZoneTexteArticlesBudgetaires.GotFocus
        Affichage_Avec_Curseur(ListeZoneTexteArticlesBudgetaires, EtiquetteListeZoneTexteArticles, "Selectionner l'article budgetaire depense.", EtiquetteExplication)
    End Sub

    Private Sub ListeZoneTexteArticles_LostFocus(sender As Object, e As EventArgs) Handles ListeZoneTexteArticlesBudgetaires.LostFocus

        Affichage_Sons_Curseur(ListeZoneTexteArticlesBudgetaires, EtiquetteListeZoneTexteArticles, EtiquetteExplication)
    End Sub
    '_____________________________________________________________________
    Private Sub ListeZoneTexteArticles_KeyDown(sender As Object, e As KeyEventArgs) Handles ListeZoneTexteArticlesBudgetaires.KeyDown
        ' je teste si je appuie sur la flèche bas sur le clavier
        Deplacer_Curseur_Fermer_Fenetre(Me, ZoneTexteChapitreRecette, e.KeyCode)
    End Sub

    Private Sub ListeZoneTexteArticles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ListeZoneTexteArticlesBudgetaires.KeyPress

        ' Character code 8 is Backspace. It passes unchanged, and every other typed character goes
        ' through Majuscule_Caractaire. The same rule applies to all four input fields.
        If Asc(e.KeyChar) = 8 Then
            ' j'accepte la tocuhe suprimmer

            ' Je touche une autre touche
        Else
            ' Je mets le caraactaire en majuscule
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub ListeZoneTexteArticles_KeyUp(sender As Object, e As KeyEventArgs) Handles ListeZoneTexteArticlesBudgetaires.KeyUp

    End Sub
    '_____________________________
    '               ID_Articles       
    '_____________________________________________________________________
    Private Sub ListeZoneTexteID_Articles_GotFocus(sender As Object, e As EventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.GotFocus
        ' The identifier list is hidden by the designer, so this hint shows only if the list is
        ' made visible.
        Affichage_Avec_Curseur(ListeZoneTexteID_ArticlesBudgetaires, EtiquetteListeZoneTexteID_Articles, "Selectionner identificateur article budgetaire de depense", EtiquetteExplication)
    End Sub
    '_____________________________________________________________________
    Private Sub ListeZoneTexteID_Articles_LostFocus(sender As Object, e As EventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.LostFocus
        Affichage_Sons_Curseur(ListeZoneTexteID_ArticlesBudgetaires, EtiquetteListeZoneTexteID_Articles, EtiquetteExplication)
    End Sub
    '_____________________________________________________________________
    Private Sub ListeZoneTexteID_Articles_KeyDown(sender As Object, e As KeyEventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.KeyDown
        ' je teste si je appuie sur la flèche bas sur le clavier
        Deplacer_Curseur(ListeZoneTexteArticlesBudgetaires, ZoneTexteChapitreRecette, e.KeyCode)
    End Sub
    '_____________________________________________________________________
    Private Sub ListeZoneTexteID_Articles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.KeyPress

        If Asc(e.KeyChar) = 8 Then
            ' j'accepte la tocuhe suprimmer


            ' Je touche une autre touche
        Else
            ' Je mets le caraactaire en majuscule
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub ListeZoneTexteID_Articles_KeyUp(sender As Object, e As KeyEventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.KeyUp

    End Sub
    '__________________________________________________________________________________________________________

    '                  Chapitre recette

    Private Sub ZoneTexteChapitreRecette_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ZoneTexteChapitreRecette.GotFocus
        Affichage_Avec_Curseur(ZoneTexteChapitreRecette, EtiquetteZoneTexteChapitreRecette, "Selectionner la nomination du chapitre recette", EtiquetteExplication)
    End Sub
    '____________________________________________________________________

    Private Sub ZoneTexteChapitreRecette_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ZoneTexteChapitreRecette.LostFocus
        Affichage_Sons_Curseur(ZoneTexteChapitreRecette, EtiquetteZoneTexteChapitreRecette, EtiquetteExplication)
    End Sub
    '_____________________________________________________________________

    Private Sub ZoneTexteChapitreRecette_KeyDown(sender As Object, e As KeyEventArgs) Handles ZoneTexteChapitreRecette.KeyDown
        ' je teste si je appuie sur la flèche bas sur le clavier
        Deplacer_Curseur(ListeZoneTexteArticlesBudgetaires, ZoneTexteCodification, e.KeyCode)
    End Sub
    '_____________________________________________________________________
    Private Sub ZoneTexteChapitreRecette_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ZoneTexteChapitreRecette.KeyPress

        If Asc(e.KeyChar) = 8 Then
            ' j'accepte la tocuhe suprimmer


            ' Je touche une autre touche
        Else
            ' Je mets le caraactaire en majuscule
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub

    Private Sub ZoneTexteChapitreRecette_KeyUp(sender As Object, e As KeyEventArgs) Handles ZoneTexteChapitreRecette.KeyUp

    End Sub


    '                     Zone de texte de la Codification

    '_______________________________________________________________
    Private Sub ZoneTexteCodificationChapitreRecette_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ZoneTexteCodification.GotFocus
        Affichage_Avec_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodificationChapitreRecette, "Taper le code chapitre recette", EtiquetteExplication)
    End Sub
    '____________________________________________________________________
    Private Sub ZoneTexteCodificationChapitreRecette_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ZoneTexteCodification.LostFocus

        Affichage_Sons_Curseur(ZoneTexteCodification, EtiquetteZoneTexteCodificationChapitreRecette, EtiquetteExplication)
    End Sub
    '______________________________________________________________________
    Private Sub ZoneTexteCodificationChapitreRecette_KeyDown(sender As Object, e As KeyEventArgs) Handles ZoneTexteCodification.KeyDown
        ' je teste si je appuie sur la flèche bas sur le clavier
        Deplacer_Curseur(ZoneTexteChapitreRecette, BoutonEnregistrer, e.KeyCode)
    End Sub
    '______________________________________________________________________
    Private Sub ZoneTexteCodificationChapitreRecette_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ZoneTexteCodification.KeyPress

        ' Only typed characters pass through here. Pasted text does not raise KeyPress, so it
        ' keeps its case.
        If Asc(e.KeyChar) = 8 Then
            ' j'accepte la tocuhe suprimmer


            ' Je touche une autre touche
        Else
            ' Je mets le caraactaire en majuscule
            e.KeyChar = Majuscule_Caractaire(e.KeyChar)
        End If
    End Sub
    ' Bouton Enregistrer
    '_________________________________________________________________________
    Private Sub BoutonEnregistrer_GotFocus(sender As Object, e As EventArgs) Handles BoutonEnregistrer.GotFocus
        ' The explanation text changes only while the button has focus, and the LostFocus handler
        ' clears it through Affichage_Bouton_Sons_Curseur.
        Affichage_Bouton_Avec_Curseur(BoutonEnregistrer, "Verifier bien vos champs puis appyer sur entrer pour enregistrer", EtiquetteExplication)
    End Sub
    '__________________________________________________________________________
    Private Sub BoutonEnregistrer_LostFocus(sender As Object, e As EventArgs) Handles BoutonEnregistrer.LostFocus
        Affichage_Bouton_Sons_Curseur(BoutonEnregistrer, EtiquetteExplication)

    End Sub
    'ecap
    '_______________________________________________________________
    Private Sub BoutonEnregistrer_KeyDown(sender As Object, e As KeyEventArgs) Handles BoutonEnregistrer.KeyDown
        ' Je rend laap echape
        Deplacer_Curseur_Echap(Me.ZoneTexteCodification, e.KeyCode)
    End Sub
    '_____________________________________________________________________
    Private Sub ZoneTexteCodificationChapitreRecette_KeyUp(sender As Object, e As KeyEventArgs) Handles ZoneTexteCodification.KeyUp

    End Sub


    ''' <summary>
    ''' This runs each time the caller writes the label. The colour follows EtiquetteFenetre.Text at
    ''' that moment, so the title must be set before this label; otherwise the colours follow the
    ''' previous title. Yellow means edit, GreenYellow means add.
    ''' </summary>
    Private Sub EtiquetteIdentification_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteIdentification.TextChanged
        Dim y As Integer

        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        ' InStr returns 0 when "Modifier" is absent, and its position counted from 1 otherwise.
        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteIdentification.BackColor = Color.Yellow
            ' The explanation and title colours are shared by all six label handlers, so the last
            ' label written decides them.
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteIdentification.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring as EtiquetteIdentification_TextChanged, applied to the ministry
    ''' identifier label.
    ''' </summary>
    Private Sub EtiquetteID_Minister_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteID_Minister.TextChanged
        Dim y As Integer
        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteID_Minister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteID_Minister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring, applied to the ministry name label.
    ''' </summary>
    Private Sub EtiquetteMinister_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteMinister.TextChanged
        Dim y As Integer
        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteMinister.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteMinister.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring, applied to the article name label.
    ''' </summary>
    Private Sub EtiquetteArticle_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteArticle.TextChanged
        Dim y As Integer
        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteArticle.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteArticle.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring, applied to the hidden article identifier label.
    ''' </summary>
    Private Sub EtiquetteID_Article_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteID_Article.TextChanged
        Dim y As Integer
        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteID_Article.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteID_Article.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub

    ''' <summary>
    ''' Same mode colouring, applied to the article code label.
    ''' </summary>
    Private Sub EtiquetteCodificationArticleBudgetaire_TextChanged(sender As Object, e As EventArgs) Handles EtiquetteCodificationArticleBudgetaire.TextChanged
        Dim y As Integer
        ' Je vérifie le modifier

        y = InStr(EtiquetteFenetre.Text, "Modifier")

        If (y > 0) Then
            ' j'ai trouver  donc  j'affiche le champ en jaune pour symboliser le modifier d'un élément
            EtiquetteCodificationArticleBudgetaire.BackColor = Color.Yellow
            EtiquetteExplication.BackColor = Color.Yellow
            EtiquetteFenetre.BackColor = Color.Yellow

        Else
            ' j'ai pas trouver donc j'affiche l'eqt' en vert pour symboliser un nouveau ajout à la base de donner.
            EtiquetteCodificationArticleBudgetaire.BackColor = Color.GreenYellow
            EtiquetteExplication.BackColor = Color.GreenYellow
            EtiquetteFenetre.BackColor = Color.GreenYellow

        End If
    End Sub


    ''' <summary>
    ''' Every check below runs, even after one has failed. Each failure overwrites i1, so the
    ''' message shown is the one for the last failing field in this order: chapter code first,
    ''' identification last.
    ''' </summary>
    Private Sub BoutonEnregistrer_Click(sender As Object, e As EventArgs) Handles BoutonEnregistrer.Click

        ' Je verifie que les champs Longeure dans la base sont respectés

        ' je definit ma variable decision
        Dim decision = True

        ' Je teste si tout mes champs son remplit
        Dim Mon_Test As Boolean
        ' This stays empty only when every check passes. When decision ends False, at least one
        ' check has written its message here.
        Dim i1 As String = ""

        ' Each Mon_Text_* flag starts False, and its check sets it on both branches, so none is
        ' left at its default.
        Dim Mon_Text_b As Boolean
        ' These messages are also the keys of the Select Case further down, so each must stay
        ' distinct. i1_b, i2_c and i3_c are separate copies of the GotFocus hints of their fields,
        ' so editing one text does not change the other.
        Dim i1_b As String = "Taper le code chapitre recette"
        ' je teste si Mon_Text_b a un bon texte
        Dim Mon_Test_b As Boolean
        Dim Mon_Text_c As Boolean
        Dim i2_c As String = "Selectionner la nomination du chapitre recette"
        ' je teste si Mon_Text_c a un bon texte
        Dim Mon_Test_c As Boolean

        Dim Mon_Text_d As Boolean
        Dim i3_c As String = "Selectionner identificateur article budgetaire de depense"
        ' je teste si Mon_Text_d a un bon texte
        Dim Mon_Test_d As Boolean

        Dim Mon_Text_e As Boolean
        Dim i4_c As String = "Selectionner l'article budgetaire"
        ' je teste si Mon_Text_e a un bon texte
        Dim Mon_Test_e As Boolean
        Dim Mon_Text_f As Boolean
        Dim i5_c As String = "taper le code de article"
        ' je teste si Mon_Text_f a un bon texte
        Dim Mon_Test_f As Boolean
        Dim Mon_Text_g As Boolean
        Dim i6_c As String = "Ientificateur article Depense auto importer"
        ' je teste si Mon_Text_g a un bon texte
        Dim Mon_Test_g As Boolean
        Dim Mon_Text_h As Boolean
        Dim i7_c As String = "taper le nom d'article"
        ' je teste si Mon_Text_h a un bon texte
        Dim Mon_Test_h As Boolean
        Dim Mon_Text_i As Boolean
        Dim i8_c As String = "Taper la nomination minister"
        ' je teste si Mon_Text_i a un bon texte
        Dim Mon_Test_i As Boolean
        Dim Mon_Text_j As Boolean
        Dim i9_c As String = "Identificateur minister auto. importer par le system"
        ' je teste si Mon_Text_j a un bon texte
        Dim Mon_Test_j As Boolean
        Dim Mon_Text_k As Boolean
        Dim i10_c As String = "Identificateur titre chapitre recette calculer par le system"
        ' The number passed differs per field: 10 for codes and identifiers, 50 for names.
        Mon_Test = Texte_Texte(ZoneTexteCodification.Text, 10)
        If Mon_Test = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_b = False
            i1 = i1_b
        ElseIf Mon_Test = True Then
            Mon_Text_b = True
        End If

        Mon_Test_b = Texte_Texte(ZoneTexteChapitreRecette.Text, 50)
        If Mon_Test_b = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_c = False
            i1 = i2_c
        ElseIf Mon_Test_b = True Then
            Mon_Text_c = True
        End If

        ' This list is hidden, but it is checked like the visible one.
        Mon_Test_c = Texte_Liste(ListeZoneTexteID_ArticlesBudgetaires.Text, ListeZoneTexteID_ArticlesBudgetaires)
        If Mon_Test_c = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_d = False
            i1 = i3_c
        ElseIf Mon_Test_c = True Then
            Mon_Text_d = True
        End If

        Mon_Test_d = Texte_Liste(ListeZoneTexteArticlesBudgetaires.Text, ListeZoneTexteArticlesBudgetaires)
        If Mon_Test_d = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_e = False
            i1 = i4_c
        ElseIf Mon_Test_d = True Then
            Mon_Text_e = True
        End If

        ' EtiquetteCodificationArticleBudgetaire and EtiquetteArticle only decide whether the save
        ' may go ahead; they are not copied into F.
        Mon_Test_e = Texte_Texte(EtiquetteCodificationArticleBudgetaire.Text, 10)
        If Mon_Test_e = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_f = False
            i1 = i5_c
        ElseIf Mon_Test_e = True Then
            Mon_Text_f = True
        End If

        Mon_Test_f = Texte_Texte(EtiquetteID_Article.Text, 10)
        If Mon_Test_f = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_g = False
            i1 = i6_c
        ElseIf Mon_Test_f = True Then
            Mon_Text_g = True
        End If

        Mon_Test_g = Texte_Texte(EtiquetteArticle.Text, 50)
        If Mon_Test_g = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_h = False
            i1 = i7_c
        ElseIf Mon_Test_g = True Then
            Mon_Text_h = True
        End If

        Mon_Test_h = Texte_Texte(EtiquetteMinister.Text, 50)
        If Mon_Test_h = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_i = False
            i1 = i8_c
        ElseIf Mon_Test_h = True Then
            Mon_Text_i = True
        End If

        Mon_Test_i = Texte_Texte(EtiquetteID_Minister.Text, 10)
        If Mon_Test_i = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_j = False
            i1 = i9_c
        ElseIf Mon_Test_i = True Then
            Mon_Text_j = True
        End If


        ' EtiquetteIdentification is hidden and never typed into, so its value must come from the
        ' caller in both modes.
        Mon_Test_j = Texte_Texte(EtiquetteIdentification.Text, 10)
        If Mon_Test_j = False Then
            ' je note que le champ n'a pas un bon texte
            Mon_Text_k = False
            i1 = i10_c
        ElseIf Mon_Test_j = True Then
            Mon_Text_k = True
        End If


        ' si un teste de champs n'est pas fait 
        decision = Mon_Text_k And Mon_Text_j And Mon_Text_i And Mon_Text_e And Mon_Text_h And Mon_Text_d And Mon_Text_g And Mon_Text_f And Mon_Text_c And Mon_Text_b
        ' Nothing is saved on this path and the form stays open for correction.
        If decision = False Then
            ' je fait une alert a l'utuliseateur que le champs de texte et incorrect et focuse sur le champs correspondante
            Select Case i1
                Case i1_b
                    ZoneTexteCodification.Focus()
                Case i2_c
                    ZoneTexteChapitreRecette.Focus()
                Case i3_c
                    ListeZoneTexteID_ArticlesBudgetaires.Focus()
                Case i4_c
                    ListeZoneTexteArticlesBudgetaires.Focus()

                ' The remaining messages belong to labels that take no input, so focus stays where
                ' it is and only the message is shown.
                Case Else
                    ' ne rien fair e'alert de dialogue
            End Select
            MsgBox(i1)

        End If

        '__________________________________________
        ' si le test donne vrai donc il ajoute les donners
        If decision = True Then

            ' J'alimante les donner 
            Dim F As Operations_Sur_Tableau_Chapitres_Recettes.ChapitreRecette

            ' Dans un block
            With F

                ' Je prend les donners 
                .Codification = ZoneTexteCodification.Text
                .Libelle = ZoneTexteChapitreRecette.Text
                .ID_ArticleBudgetaire = EtiquetteID_Article.Text
                .ID_Minister = EtiquetteID_Minister.Text
                ' In add mode the identification still comes from the hidden label, so the caller
                ' supplies it for a new chapter as well.
                .Identification = EtiquetteIdentification.Text

            End With
            ' Telle est la question je regarde ma deccition faire quoi si je modifie ou je rajoute à la base de donner
            If InStr(EtiquetteFenetre.Text, "Modifier") > 0 Then
                ' Je modifie dans ma base de donner le chapitre recette
                Modifier_Un_Chapitre_Recette(F)
                ' je disparait puisque j'ai fais mon affaire
                Me.Dispose()
            Else
                ' Add mode is any title without "Modifier". Dispose is reached only when the add
                ' or modify call returns normally.
                Ajouter_Un_Chapitre_Recette(F)
                ' je disparait puisque j'ai fais mon affaire
                Me.Dispose()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Cancel discards the typed fields with no save and no confirmation.
    ''' </summary>
    Private Sub BoutonAnnuler_Click(sender As Object, e As EventArgs) Handles BoutonAnnuler.Click
        ' je disparait puisque j'ai fais mon affaire
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closing from the title bar releases the form the same way as the two buttons.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnProduitparapharmaceutique_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub ListeZoneTexteID_Articles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListeZoneTexteID_ArticlesBudgetaires.SelectedIndexChanged

    End Sub


    Private Sub EtiquetteID_Article_Click(sender As Object, e As EventArgs) Handles EtiquetteID_Article.Click

    End Sub

    Private Sub EtiquetteIdentification_Click(sender As Object, e As EventArgs) Handles EtiquetteIdentification.Click

    End Sub


    ''' <summary>
    ''' Keeps the article list and the identifier list in step when the user picks an article.
    ''' </summary>
    Private Sub ListeZoneTexteArticlesBudgetaires_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListeZoneTexteArticlesBudgetaires.SelectedIndexChanged
        ' Je synchronise la liste des articles budgetaires
        ' et la liste des identificateurs d'articles budgetaires

        Synchroniser_Listes_Zone_de_Texte_Articles_Budgetaires(Me.ListeZoneTexteID_ArticlesBudgetaires, Me.ListeZoneTexteArticlesBudgetaires, EtiquetteID_Article, EtiquetteArticle)

    End Sub

    Private Sub ZoneTexteChapitreRecette_TextChanged(sender As Object, e As EventArgs) Handles ZoneTexteChapitreRecette.TextChanged

    End Sub

    ''' <summary>
    ''' The article lists are filled from the ministry identifier already in EtiquetteID_Minister.
    ''' That label must be set before Show, because Load runs only once.
    ''' </summary>
    Private Sub FenetreAjouterModifierUnChapitreRecette_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Je vais aux module pour avoir les methode et le context de inisialisaion

        Dim RequeteSql = "Select * From Articles_Budgetaires where ID_Minister Like '" & Replace(EtiquetteID_Minister.Text, "'", "''") & "' And Type = 'Article speciale depeonse recette '"

        ' Filtere Tablea

        Filtere_TABLEAU_Chapitres_Recettes_Sur_Liste_Zone_Texte(Me.ListeZoneTexteID_ArticlesBudgetaires, Me.ListeZoneTexteArticlesBudgetaires, RequeteSql)

        ' After the filter, one fixed entry is appended to the end of each list, so its name and
        ' its identifier sit at the same position in both lists.
        Me.ListeZoneTexteArticlesBudgetaires.Items.Add("Recette etablissement")
        Me.ListeZoneTexteID_ArticlesBudgetaires.Items.Add("00000")


    End Sub
End Class
