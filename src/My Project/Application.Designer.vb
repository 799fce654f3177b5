Namespace My
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' The login and selection windows write into the default instance of the main window.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Gestion_Budget_Etablissements_Publics.FenetreGestionBudgetEtablissementsPublics
            Suivre_Les_Activations(Me.MainForm)
        End Sub

        ' When a modal window closes, Windows activates the window under it again, and the windows'
        ' Activated handlers move the session on (login, choice of establishment, refresh of the
        ' grids and lists). Mono does not raise that activation, and a window that disposes itself
        ' leaves the one under it disabled, so the start does both: when the window on top has
        ' closed, the one now on top is enabled and activated.
        Friend Shared Function Suivre_Les_Activations(Principale As Global.System.Windows.Forms.Form) As Global.System.EventHandler
            Dim Dessus As Global.System.Windows.Forms.Form = Nothing
            Dim Suivi As Global.System.EventHandler =
                Sub(sender, e)
                    Dim Actuel As Global.System.Windows.Forms.Form = Principale
                    For Each Fenetre As Global.System.Windows.Forms.Form In Global.System.Windows.Forms.Application.OpenForms
                        If Fenetre.Modal AndAlso Fenetre.Visible Then Actuel = Fenetre
                    Next
                    If Actuel.IsDisposed OrElse Not Actuel.Visible Then Return
                    Dim Ferme As Boolean = Dessus IsNot Nothing AndAlso Dessus IsNot Actuel AndAlso (Dessus.IsDisposed OrElse Not Dessus.Visible)
                    Dessus = Actuel
                    If Ferme Then
                        Actuel.Enabled = True
                        GetType(Global.System.Windows.Forms.Form).GetMethod("OnActivated", Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.NonPublic).Invoke(Actuel, {Global.System.EventArgs.Empty})
                    End If
                End Sub
            AddHandler Global.System.Windows.Forms.Application.Idle, Suivi
            Return Suivi
        End Function
    End Class
End Namespace
