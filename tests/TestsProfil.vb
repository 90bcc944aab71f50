''' <summary>
''' Un profil chargé par "Choisir un profil", et les fichiers refusés.
''' </summary>
Public Class TestsProfil

    <Fact>
    Public Sub UnProfilChargeDonneSesCaracteristiquesEtOuvreLesCalculs()
        ' The calculation button stays disabled until a profile is loaded.
        Dim Avion As FormAvion = NouveauModele()
        Assert.False(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        ' A valid profile loads without any message.
        Assert.Empty(ChargeProfil(Avion))
        Assert.Equal("NACA 2412", Avion.Txt_NomProfil.Text)
        Assert.InRange(Nombre(Avion.Txt_Epaisseur), 11.9, 12.1)
        Assert.InRange(Nombre(Avion.Txt_Cambrure), 1.9, 2.1)
        ' The number of non-empty coordinate lines is one more than XFoil.Panels.
        Assert.Equal(Integer.Parse(Avion.XFoil.Panels), Avion.Profil.Coordonnees.Count(Function(Ligne) Not String.IsNullOrEmpty(Ligne)) - 1)
        Assert.True(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        Assert.True(Avion.Btn_CalculRepartitionsCz.Enabled)
        Ferme(Avion)
    End Sub

    ''' <summary>
    ''' Each case gives a file extension, lines joined by "|", and part of the expected message. A
    ''' .cor file is refused outright. A .dat file needs the name on its first line and x equal to 1
    ''' on its second and last lines.
    ''' </summary>
    <Theory>
    <InlineData("profil.cor", "NACA 2412|1.0 0.0|0.0 0.0|1.0 0.0", "Format de profil non pris en charge")>
    <InlineData("profil.dat", "1.0 0.0|0.5 0.1|1.0 0.0", "la première ligne ne contient pas le nom du profil")>
    <InlineData("profil.dat", "NACA 2412|0.9 0.0|0.5 0.1|1.0 0.0", "seconde ligne différente de 1.")>
    <InlineData("profil.dat", "NACA 2412|1.0 0.0|0.5 0.1|0.0 0.0", "dernière ligne différente de 1.")>
    Public Sub UnFichierProfilMalFormeEstRefuse(ByVal Nom As String, ByVal Lignes As String, ByVal Message As String)
        ' The GUID goes in front of the name, so the extension stays at the end.
        Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & Nom)
        IO.File.WriteAllText(Fichier, Lignes.Replace("|", vbCrLf))
        Dim Avion As FormAvion = NouveauModele()
        Dim Messages = ChargeProfil(Avion, Fichier)
        Assert.Contains(Message, Messages.Single)
        ' A refused file leaves the profile undefined and the calculations closed.
        Assert.Equal("Non défini", Avion.Txt_NomProfil.Text)
        Assert.False(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        Ferme(Avion)
        IO.File.Delete(Fichier)
    End Sub

End Class
