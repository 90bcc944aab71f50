''' <summary>
''' La fenêtre principale, et son refus de tourner sans xfoil.
''' </summary>
Public Class TestsDemarrage

    <Fact>
    Public Sub LaFenetrePrincipaleAfficheSaVersion()
        ' Other tests share this default instance, so the window may already be shown.
        Dim Principale As FormMain = Privifen.My.MyProject.Forms.FormMain
        Principale.Show()
        Assert.True(Principale.IsMdiContainer)
        Assert.EndsWith(" - Version 1.0.0.0", Principale.Text)
    End Sub

    <Fact>
    Public Sub SansXfoilLaFenetrePrincipalePrevientEtSeFerme()
        ' xfoil.exe is renamed in place and renamed back in Finally, so later tests find it even
        ' when an assertion fails.
        Dim Xfoil As String = IO.Path.Combine(Dossier, "xfoil.exe")
        IO.File.Move(Xfoil, Xfoil & ".cache")
        Try
            Dim Principale As New FormMain
            Dim Messages = Repond(Sub() Principale.Show())
            Application.DoEvents()
            Assert.StartsWith("xfoil n'a pas été trouvé", Messages.First)
            ' The test accepts a window that is either disposed or hidden.
            Assert.True(Principale.IsDisposed OrElse Not Principale.Visible)
        Finally
            IO.File.Move(Xfoil & ".cache", Xfoil)
        End Try
    End Sub

End Class
