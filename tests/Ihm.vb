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
                                      Using Minuteur As New System.Windows.Forms.Timer With {.Interval = 100}
                                          AddHandler Minuteur.Tick, AddressOf Repondre
                                          Minuteur.Start()
                                          Corps()
                                      End Using
                                  Catch Ex As Exception
                                      Erreur = Ex
                                  End Try
                              End Sub)
        Fil.SetApartmentState(ApartmentState.STA)
        Fil.Start()
        If Not Fil.Join(120000) Then Throw New TimeoutException(String.Join(" | ", Messages))
        If Erreur IsNot Nothing Then Throw New Exception("Sur le fil de la fenetre: " & Erreur.ToString())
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

    Private Sub Repondre(sender As Object, e As EventArgs)
        Dim Fenetre As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(F) F.Modal AndAlso F.Visible AndAlso Not Vues.Contains(F))
        If Fenetre Is Nothing Then Return
        Vues.Add(Fenetre)
        If Fenetre.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(Fenetre.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Fenetre)))
            Fenetre.Close()
        ElseIf Actions.Count > 0 Then
            Actions.Dequeue()(Fenetre)
        Else
            Messages.Add("Fenetre non attendue: " & Fenetre.Name)
            Fenetre.Dispose()
        End If
    End Sub
End Module
