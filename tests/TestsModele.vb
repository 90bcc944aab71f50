''' <summary>
''' Créer, enregistrer, ouvrir et fermer un modèle par les menus de la fenêtre
''' principale.
''' </summary>
Public Class TestsModele

    ''' <summary>
    ''' This always returns the default instance, so every test here drives one main window and sees
    ''' any models earlier steps left open.
    ''' </summary>
    Private Function Principale() As FormMain
        Return Privifen.My.MyProject.Forms.FormMain
    End Function

    <Fact>
    Public Sub UnNouveauModeleMontreSesValeursParDefaut()
        ' Models are named from a counter, Avion_0 then Avion_1. The second model comes from the
        ' toolbar button and is read as the active MDI child.
        Dim Premier As FormAvion = NouveauModele()
        Principale.ToolStripButton_CreerModele.PerformClick()
        Dim Second As FormAvion = Principale.ActiveMdiChild
        Assert.Equal("Avion_0", Premier.Text)
        Assert.Equal("Avion_1", Second.Text)
        Assert.Equal("1.292", Premier.Txt_DensiteAir.Text)
        Assert.Equal("1524", Premier.Txt_Envergure.Text)
        Assert.Equal("12.0", Premier.Txt_Allongement.Text)
        Assert.Equal("0.40", Premier.Txt_CzAile.Text)
        Assert.Equal("30.00", Premier.Txt_ChargeAlaire.Text)
        Assert.Equal("0.400", Premier.Txt_Effilement.Text)
        ' The level speed is derived from the other defaults, so it is checked in a range instead
        ' of as text.
        Assert.InRange(Nombre(Premier.Txt_VitesseEnPalier), 10.6, 10.75)
        Assert.True(Principale.CloseToolStripMenuItem.Enabled)
        Ferme(Second)
    End Sub

    <Fact>
    Public Sub UnModeleEnregistrePuisOuvertRevientTelQuel()
        ' A GUID in "N" form makes the file name unique in the temp folder.
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "modele_" & Guid.NewGuid.ToString("N") & ".cxp")
        Dim Avion As FormAvion = ModeleAvecProfil()
        Saisit(Avion, Avion.Txt_NomModele, "Planeur")
        Saisit(Avion, Avion.Txt_Envergure, "2000")
        Assert.True(Principale.EnregistrerToolStripMenuItem.Enabled)
        ' Repond answers the save dialog with the file path.
        Repond(Sub() Principale.EnregistrerSousToolStripMenuItem.PerformClick(), Fichier)
        Assert.Contains("<NomModele>Planeur</NomModele>", IO.File.ReadAllText(Fichier))
        Assert.Equal(Fichier, Avion.Txt_NomFichierAvion.Text)
        ' Once the model is saved it has no pending change, so Save is disabled.
        Assert.False(Principale.EnregistrerToolStripMenuItem.Enabled)
        Ferme(Avion)

        Repond(Sub() Principale.OuvrirToolStripMenuItem.PerformClick(), Fichier)
        Dim Ouvert As FormAvion = Principale.ActiveMdiChild
        Assert.Equal("Planeur", Ouvert.Txt_NomModele.Text)
        Assert.Equal("2000", Ouvert.Txt_Envergure.Text)
        Assert.Equal("NACA 2412", Ouvert.Txt_NomProfil.Text)
        Assert.Equal(Fichier, Ouvert.Txt_NomFichierAvion.Text)
        ' The profile is stored in the file, so the reopened model can start calculations at once.
        Assert.True(Ouvert.Btn_LanceCalculsDefGeomAile.Enabled)

        ' Un fichier déjà ouvert ne l'est pas une seconde fois.
        Repond(Sub() Principale.BtOuvrirModele.PerformClick(), Fichier)
        ' Opening the same file a second time still leaves a single child.
        Assert.Single(Principale.MdiChildren)
        Ferme(Ouvert)
        IO.File.Delete(Fichier)
    End Sub

    <Fact>
    Public Sub LeFichierDonneAuDemarrageEstOuvert()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "demarrage_" & Guid.NewGuid.ToString("N") & ".cxp")
        Dim Avion As FormAvion = NouveauModele()
        Saisit(Avion, Avion.Txt_NomModele, "Demarrage")
        Repond(Sub() Principale.BtEnregistrerModele.PerformClick(), Fichier)
        Ferme(Avion)
        ' The save question raised while closing is answered No.
        Repond(Sub() Principale.Close(), Reponses:={DialogResult.No})

        ' The file is set before a new main window is created, as if it had been given at
        ' start-up.
        Privifen.My.MyProject.Application.FichiersAouvrir = Fichier
        Dim Fenetre As New FormMain
        ' Loading the start-up file must raise no message.
        Assert.Empty(Repond(Sub() Fenetre.Show()))
        Application.DoEvents()
        Assert.Contains(Fichier, Fenetre.MdiChildren.Select(Function(Enfant) DirectCast(Enfant, FormAvion).Txt_NomFichierAvion.Text))
        ' The property is emptied once it has been used, so a later window does not open the file
        ' again.
        Assert.Equal("", Privifen.My.MyProject.Application.FichiersAouvrir)
        Repond(Sub() Fenetre.Close(), Reponses:={DialogResult.No})
        IO.File.Delete(Fichier)
    End Sub

    <Fact>
    Public Sub FermerUnModeleModifieDemandeSiIlFautLEnregistrer()
        Dim Avion As FormAvion = NouveauModele()
        Saisit(Avion, Avion.Txt_Envergure, "1800")
        ' Cancel on the save question keeps the model open and active.
        Dim Messages = Repond(Sub() Principale.FermerCeModèleToolStripMenuItem.PerformClick(), Reponses:={DialogResult.Cancel})
        Assert.Equal("Avion_0 a été modifié." & vbCrLf & "Souhaitez-vous enregistrer ces modifications?", Messages.Single)
        Assert.False(Avion.IsDisposed)
        Assert.Same(Avion, Principale.ActiveMdiChild)

        ' No closes the model without saving. With no child left, Close is disabled again.
        Repond(Sub() Principale.CloseToolStripMenuItem.PerformClick(), Reponses:={DialogResult.No})
        Assert.True(Avion.IsDisposed)
        Assert.Empty(Principale.MdiChildren)
        Assert.False(Principale.CloseToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub UnFichierIllisibleNeLaissePasDeFenetreCachee()
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, "illisible_" & Guid.NewGuid.ToString("N") & ".cxp")
        IO.File.WriteAllText(Fichier, "pas du xml")
        ' A model is created and then closed, so the main window is up and holds no child when the
        ' unreadable file is opened.
        Ferme(NouveauModele())
        Dim Messages = Repond(Sub() Principale.OuvrirToolStripMenuItem.PerformClick(), Fichier)
        Assert.StartsWith("Erreur d'ouverture du modèle", Messages.Single)
        ' A failed load leaves no hidden child behind, so quitting afterwards raises no question.
        Assert.Empty(Principale.MdiChildren)
        Assert.Empty(Repond(Sub() Principale.QuitterToolStripMenuItem.PerformClick()))
        Assert.True(Principale.IsDisposed OrElse Not Principale.Visible)
        IO.File.Delete(Fichier)
    End Sub

    <Fact>
    Public Sub QuitterFermeLaFenetrePrincipale()
        NouveauModele()
        ' The save question for the new, unsaved model is answered No so that quitting goes
        ' through.
        Repond(Sub() Principale.QuitterToolStripMenuItem.PerformClick(), Reponses:={DialogResult.No})
        Assert.True(Principale.IsDisposed OrElse Not Principale.Visible)
    End Sub

End Class
