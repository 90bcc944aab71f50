Namespace My

    ''' <summary>
    ''' Le cadre d'application de Visual Basic: il ouvre FormMain et garde le modèle donné au
    ''' programme sur sa ligne de commande ("Ouvrir avec").
    ''' </summary>
    Partial Friend Class MyApplication

        ' Chemin du modèle à ouvrir au démarrage, "" quand il n'y en a pas
        Public FichiersAouvrir As String = ""

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Privifen.FormMain
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then FichiersAouvrir = e.CommandLine(0)
        End Sub

    End Class

End Namespace
