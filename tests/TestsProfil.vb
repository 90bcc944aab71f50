''' <summary>
''' J3: un profil chargé par "Choisir un profil", et les fichiers refusés.
''' </summary>
Public Class TestsProfil

    <Fact>
    Public Sub UnProfilChargeDonneSesCaracteristiquesEtOuvreLesCalculs()
        Dim Avion As FormAvion = NouveauModele()
        Assert.False(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        Assert.Empty(ChargeProfil(Avion))
        Assert.Equal("NACA 2412", Avion.Txt_NomProfil.Text)
        Assert.InRange(CDbl(Avion.Txt_Epaisseur.Text), 11.9, 12.1)
        Assert.InRange(CDbl(Avion.Txt_Cambrure.Text), 1.9, 2.1)
        Assert.True(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        Assert.True(Avion.Btn_CalculRepartitionsCz.Enabled)
        Ferme(Avion)
    End Sub

End Class
