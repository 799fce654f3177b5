' Test helper: runs a test on its own STA thread, as the program's window thread, on a fresh
' database, and answers the modal windows the program opens: a timer records and closes each
' message box, and hands each other window to the next action that the test queued for it.
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ihm
    Public Messages As New List(Of String)
    Private ReadOnly Actions As New Queue(Of Action(Of Form))
    Private ReadOnly Vues As New HashSet(Of Form)

    ''' <summary>The program's default instances (My.Forms) of this thread.</summary>
    Friend ReadOnly Property Fenetres As Gestion_Budget_Etablissements_Publics.My.MyProject.MyForms
        Get
            Return Gestion_Budget_Etablissements_Publics.My.MyProject.Forms
        End Get
    End Property

    Public Sub Executer(Corps As Action)
        Dim Erreur As Exception = Nothing
        Messages.Clear() : Actions.Clear() : Vues.Clear()
        Dim Fil As New Thread(Sub()
                                  Try
                                      IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Bases", "Service_Base_de_Donnees.Accdb"))
                                      Ouvrir_La_Connexion()
                                      AddHandler Application.ThreadException, AddressOf Exception_Du_Programme
                                      Using Minuteur As New System.Windows.Forms.Timer With {.Interval = 100}
                                          AddHandler Minuteur.Tick, AddressOf Repondre
                                          Minuteur.Start()
                                          Corps()
                                      End Using
                                      For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                          F.Dispose()
                                      Next
                                  Catch Ex As Exception
                                      Erreur = Ex
                                  Finally
                                      ' Both handlers are static: the next test must not inherit them.
                                      RemoveHandler Application.ThreadException, AddressOf Exception_Du_Programme
                                      RemoveHandler Application.Idle, Suivi
                                      Suivi = Nothing
                                  End Try
                              End Sub)
        Fil.SetApartmentState(ApartmentState.STA)
        Fil.Start()
        If Not Fil.Join(60000) Then Throw New TimeoutException(String.Join(" | ", Messages) & " / ouvertes: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(F) F.Name & If(F.Modal, "(modale)", ""))) & " / actions: " & Actions.Count)
        If Erreur IsNot Nothing Then Throw New Exception("Sur le fil de la fenetre: " & Erreur.ToString())
    End Sub

    Private Sub Exception_Du_Programme(sender As Object, e As ThreadExceptionEventArgs)
        Messages.Add("Exception: " & e.Exception.ToString())
    End Sub

    ''' <summary>Queues what to do with the next modal window that is not a message box.</summary>
    Public Sub Puis(Action As Action(Of Form))
        Actions.Enqueue(Action)
    End Sub

    ''' <summary>Ends the session at the login window: the main window goes first, so that no
    ''' activation shows the login again.</summary>
    Public Sub Fermer_Le_Programme(Connexion As Form)
        Fenetres.FenetreGestionBudgetEtablissementsPublics.Dispose()
        Connexion.Dispose()
    End Sub

    ''' <summary>A session within the trial (year 2019), as the login and selection windows leave
    ''' the main window: a user, a minister and an establishment, each "00001".</summary>
    Friend Function Session() As FenetreGestionBudgetEtablissementsPublics
        Dim Principale = Session_De("2019")
        Principale.Show()
        Application.DoEvents()
        Return Principale
    End Function

    ''' <summary>Behind the trial check: the same session for this year, its main window never
    ''' shown, so that no activation applies the check; the test fills its grids as the refresh
    ''' does.</summary>
    Friend Function Derriere_Le_Controle() As FenetreGestionBudgetEtablissementsPublics
        Return Session_De(CStr(Today.Year))
    End Function

    Private Function Session_De(Annee As String) As FenetreGestionBudgetEtablissementsPublics
        Ajouter_Un_Utilisateur(New Utilisateur With {.Nom = "Alami", .Prenom = "Said", .MotdePasse = "secret"})
        Ajouter_Un_Minister(New Operations_Sur_Tableau_Ministers.Minister With {.Designation = "Education"})
        Ajouter_Un_Etablissement(New Etablissement With {.Id_Minister = "00001", .Codification = "L01", .Etablissement = "Lycee Ibn Sina", .Adresse = "Rue 1", .CompteGeneral = "4001"})
        Dim Principale = Fenetres.FenetreGestionBudgetEtablissementsPublics
        Suivre(Principale)
        Principale.EtiquetteId_Utilisateur.Text = "00001"
        Principale.EtiquetteNomUtilisateur.Text = "Alami"
        Selection_Un_Etablissement_Mixte("00001", Principale)
        Selection_Un_Minister_Mixte("00001", Principale)
        Principale.EtiquetteAnneGestion.Text = Annee
        Return Principale
    End Function

    ''' <summary>The texts of a grid's column, row 0 included.</summary>
    Public Function Colonne(Grille As AxMSFlexGridLib.AxMSFlexGrid, Col As Integer) As List(Of String)
        Return Enumerable.Range(0, Grille.Rows).Select(Function(L) Grille.TextMatrix(L, Col)).ToList()
    End Function

    ''' <summary>Starts the program as its start does: the default main window, shown.</summary>
    Public Sub Demarrer()
        Dim Principale = Fenetres.FenetreGestionBudgetEtablissementsPublics
        Suivre(Principale)
        Principale.Show()
        Attendre()
    End Sub

    ' The start's own activation of the window on top when a modal window closes.
    Private Suivi As EventHandler
    Private Sub Suivre(Principale As Form)
        Suivi = Gestion_Budget_Etablissements_Publics.My.MyApplication.Suivre_Les_Activations(Principale)
    End Sub

    ''' <summary>Lets the windows handle what is pending (activations, queued actions).</summary>
    Public Sub Attendre()
        For I As Integer = 1 To 200
            Application.DoEvents()
            ' DoEvents raises no Idle under Mono, as the program's own loops do.
            If Suivi IsNot Nothing Then Suivi(Nothing, EventArgs.Empty)
            If I > 10 AndAlso Actions.Count = 0 Then Return
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>Clicks a button as a user would: its tab page is brought to the front first.</summary>
    Public Sub Cliquer(Bouton As Button)
        Dim Parent As Control = Bouton.Parent
        While Parent IsNot Nothing
            If TypeOf Parent Is TabPage Then CType(Parent.Parent, TabControl).SelectedTab = CType(Parent, TabPage)
            Parent = Parent.Parent
        End While
        ' A window never shown (behind the trial check) takes no PerformClick: its handler is raised.
        If Bouton.FindForm().Visible Then Bouton.PerformClick() Else GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Bouton, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a row of a grid as a user would, on its first shown column.</summary>
    Public Sub Cliquer_La_Ligne(Grille As AxMSFlexGridLib.AxMSFlexGrid, Ligne As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grille.Controls(0), {New DataGridViewCellEventArgs(1, Ligne)})
    End Sub

    Private Sub Repondre(sender As Object, e As EventArgs)
        If Suivi IsNot Nothing Then Suivi(Nothing, EventArgs.Empty)
        Dim Fenetre As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(F) F.Modal AndAlso F.Visible AndAlso Not Vues.Contains(F))
        If Fenetre Is Nothing Then Return
        Vues.Add(Fenetre)
        If Fenetre.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(Fenetre.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Fenetre)))
            Fenetre.DialogResult = DialogResult.OK
        ElseIf Actions.Count > 0 Then
            ' Run from the window's message loop, not inside Tick: the timer does not tick again
            ' while its own handler runs, and the action may open message boxes.
            Dim Action = Actions.Dequeue()
            Fenetre.BeginInvoke(Sub() Action(Fenetre))
        Else
            Messages.Add("Fenetre non attendue: " & Fenetre.Name)
            Fenetre.Dispose()
        End If
    End Sub
End Module
