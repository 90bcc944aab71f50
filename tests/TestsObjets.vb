Imports Privifen.ObjetsAvion

''' <summary>
''' Les règles sur lesquelles les travaux reposent: la densité de l'air, les chaînes de calcul des
''' ailes et le marqueur 99, et ce que l'objet xfoil remet à zéro ou refait.
''' </summary>
Public Class TestsObjets

    <Fact>
    Public Sub LaDensiteBaisseQuandIlFaitChaudHautOuHumide()
        Dim Air As New UnEnvironnement
        ' The density is compared exactly, so DensiteAir comes back rounded to three decimals.
        Assert.Equal(1.292, Air.DensiteAir)
        Air.Temperature = 30
        Dim Chaud As Double = Air.DensiteAir
        ' At 30 °C the accepted range brackets 1.292 × 273.15 / 303.15 ≈ 1.164.
        Assert.InRange(Chaud, 1.16, 1.17)
        Air.Humidite = 90
        Assert.True(Air.DensiteAir < Chaud)
        Air.Humidite = 1
        Air.Altitude = 2000
        Assert.InRange(Air.DensiteAir, 0.9, 1.0)
        ' La vapeur se rapporte à la pression à l'altitude: 30 °C, 90 %, 2000 m.
        Air.Humidite = 90
        Assert.Equal(0.988, Air.DensiteAir)
        Air.Pression = 900
        ' Setting the pressure to 900 pulls the density below 0.9.
        Assert.True(Air.DensiteAir < 0.9)
    End Sub

    <Fact>
    Public Sub LAileElliptiqueEnchaineSesCalculs()
        Dim Air As New UnEnvironnement
        Dim Aile As New UneAileElliptique With {.Environnement = Air}
        ' The default span of 1524 and aspect ratio of 12 give 15.24² / 12 ≈ 19.355. The mass is
        ' then 19.355 × 30 ≈ 580.6.
        Assert.Equal(19.35, Aile.Surface, 2)
        Assert.Equal(580.6, Aile.Masse, 1)
        ' The root chord is 4 × 19.355 / (π × 15.24) ≈ 1.617, shown as 161.7.
        Assert.Equal(161.7, Aile.CordeEmplanture, 1)
        Assert.Equal(137.3, Aile.CordeMoyenne, 1)
        ' The level speed is √(2 × 29.43 / (1.292 × 0.4)) ≈ 10.67, where the loading of 30 counts
        ' as 29.43 (30 × 9.81 / 10).
        Assert.Equal(10.67, Aile.VitesseEnPalier, 2)
        Assert.Equal(Math.Round(Aile.CoefRe / 1000 * Aile.VitesseEnPalier * Aile.CordeMoyenne), Aile.ReEnCoursCordeMoyenne)
        Assert.Equal(0.4667, Aile.CzProfil, 4)
        ' The induced drag is 0.4² / (π × 12) ≈ 0.00424.
        Assert.Equal(0.00424, Aile.CxInduit, 5)
        ' A new span refreshes the surface and the mass: 30² / 12 = 75 and 75 × 30 = 2250.
        Aile.Envergure = 3000
        Assert.Equal(75.0, Aile.Surface, 2)
        Assert.Equal(2250.0, Aile.Masse, 1)
        ' Qui écoute le changement des coefficients voit le Re d'emplanture déjà refait.
        AddHandler Aile.CoefsAileElliptiqueSontModifies,
            Sub() Assert.Equal(Math.Round(Aile.CoefRe / 1000 * Aile.VitesseEnPalier * Aile.CordeEmplanture), Aile.ReEnCoursCordeEmplanture)
        ' Doubling the loading multiplies the speed by √2: 10.67 × 1.414 ≈ 15.09.
        Aile.ChargeAlaire = 60
        Assert.Equal(15.09, Aile.VitesseEnPalier, 2)
        ' The wing holds this same environment object, so the change reaches it while the handler
        ' above is still attached.
        Air.Temperature = 30
    End Sub

    <Fact>
    Public Sub LAileTrapezeEnchaineSesCalculs()
        Dim Air As New UnEnvironnement
        Dim Aile As New UneAileTrapeze With {.Environnement = Air}
        Assert.Equal(19.35, Aile.Surface, 2)
        ' The mean chord is 19.355 / 15.24 = 1.27. That gives a root chord of 2 × 127 / 1.4 ≈
        ' 181.43 and a tip chord of 0.4 × 181.43 ≈ 72.57.
        Assert.Equal(72.57, Aile.CordeSaumon, 2)
        Assert.Equal(181.43, Aile.CordeEmplanture, 2)
        ' The mean chord works out to 2/3 × 181.43 × (1 + 0.4 + 0.16) / 1.4 ≈ 134.8.
        Assert.Equal(134.8, Aile.CordeMoyenne, 1)
        Assert.Equal(0.005, Aile.CxInduit, 4)
        Assert.Equal(Math.Round(Aile.CoefRe / 1000 * Aile.VitesseEnPalier * Aile.CordeSaumon), Aile.ReEnCoursCordeSaumon)
        ' With a taper of 1, both chords equal the plain mean chord of 127.
        Aile.Effilement = 1
        Assert.Equal(Aile.CordeEmplanture, Aile.CordeSaumon)
        Assert.Equal(127.0, Aile.CordeSaumon, 1)
        ' An aspect ratio of 6 gives 232.26 / 6 ≈ 38.71, and a chord of 38.71 / 15.24 ≈ 2.54,
        ' shown as 254.0.
        Aile.Allongement = 6
        Assert.Equal(38.71, Aile.Surface, 2)
        Assert.Equal(254.0, Aile.CordeMoyenne, 1)
        AddHandler Aile.CoefsAileTrapezeSontModifies,
            Sub() Assert.Equal(Math.Round(Aile.CoefRe / 1000 * Aile.VitesseEnPalier * Aile.CordeSaumon), Aile.ReEnCoursCordeSaumon)
        Aile.ChargeAlaire = 60
        Air.Temperature = 30
    End Sub

    <Fact>
    Public Sub Le99EstPorteJusquAuCxConnu()
        Dim Air As New UnEnvironnement
        Dim Elliptique As New UneAileElliptique With {.Environnement = Air}
        Dim Trapeze As New UneAileTrapeze With {.Environnement = Air}
        ' Aile is typed Object, so the members that both wing classes share are reached by late
        ' binding.
        For Each Aile As Object In {Elliptique, Trapeze}
            ' 99 marks a value that is not known yet. Every derived result keeps 99 while Cx is
            ' 99.
            Dim Marqueurs As Single() = {Aile.CxTotal, Aile.Finesse, Aile.VitesseHorizontale, Aile.TauxChute, Aile.CentrePoussee}
            Assert.All(Marqueurs, Sub(Valeur) Assert.Equal(99.0F, Valeur))
            Aile.Cx = 0.014F
            Aile.Cm = -0.05F
            Dim CxTotal As Single = Aile.CxTotal, Finesse As Single = Aile.Finesse
            Dim Horizontale As Single = Aile.VitesseHorizontale, Palier As Single = Aile.VitesseEnPalier
            ' Once Cx is known, CxTotal is Cx plus the induced drag and Finesse is 0.4 / CxTotal.
            ' TauxChute is the horizontal speed divided by Finesse, and the centre of pressure is
            ' 0.25 − Cm / CzProfil.
            Assert.Equal(CSng(Aile.CxInduit) + 0.014F, CxTotal, 5)
            Assert.Equal(0.4 / CxTotal, Finesse, 3)
            ' The horizontal speed stays within 1 % below the level speed.
            Assert.InRange(Horizontale, Palier * 0.99F, Palier)
            Assert.Equal(Horizontale / Finesse, CSng(Aile.TauxChute), 5)
            Assert.Equal(0.25 + 0.05 / CSng(Aile.CzProfil), CSng(Aile.CentrePoussee), 4)
            ' La vitesse horizontale et la chute suivent la charge alaire et l'air.
            For Each Changement As Action In {Sub() Aile.ChargeAlaire += 10, Sub() Air.Temperature += 10}
                Palier = Aile.VitesseEnPalier
                Changement()
                Horizontale = Aile.VitesseHorizontale
                ' Each change must move the level speed, so the checks that follow see fresh
                ' values and not stale ones.
                Assert.NotEqual(Palier, CSng(Aile.VitesseEnPalier))
                Assert.InRange(Horizontale, CSng(Aile.VitesseEnPalier) * 0.99F, CSng(Aile.VitesseEnPalier))
                Assert.Equal(Horizontale / Finesse, CSng(Aile.TauxChute), 5)
            Next
            Aile.Cx = 99
            ' CentrePoussee is left out here because it depends on Cm, which is still −0.05.
            Marqueurs = {Aile.CxTotal, Aile.Finesse, Aile.VitesseHorizontale, Aile.TauxChute}
            Assert.All(Marqueurs, Sub(Valeur) Assert.Equal(99.0F, Valeur))
        Next
    End Sub

    <Fact>
    Public Sub UnNouveauNombreDePointsRedecoupeLeProfilCharge()
        Dim Avion As FormAvion = ModeleAvecProfil()
        ' Empty lines are not counted. The default of 200 points gives 201 coordinate lines.
        Dim Points = Function() Avion.Profil.Coordonnees.Count(Function(Ligne) Not String.IsNullOrEmpty(Ligne))
        Assert.Equal(201, Points())
        ' More than 250 points raises a question. Answering Yes recuts the loaded profile to 301
        ' lines.
        Repond(Sub() Saisit(Avion, Avion.Txt_Panels, "300"), Reponses:={DialogResult.Yes})
        Assert.Equal(301, Points())
        ' After the recut the profile keeps the same name and about 12 % thickness.
        Assert.Equal("NACA 2412", Avion.Txt_NomProfil.Text)
        Assert.InRange(Nombre(Avion.Txt_Epaisseur), 11.9, 12.1)
        ' Mono validates the points box again on Close: back under 250, no question stops it.
        Saisit(Avion, Avion.Txt_Panels, "200")
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub ChaqueEntreeRemetLesCoefficientsA99()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Dim Changements As New List(Of Action) From {
            Sub() Saisit(Avion, Avion.Txt_CzAile, "0.5"),
            Sub() Saisit(Avion, Avion.Txt_Envergure, "1800"),
            Sub() Saisit(Avion, Avion.Txt_ChargeAlaire, "35.3"),
            Sub() Saisit(Avion, Avion.Txt_Allongement, "10"),
            Sub() Saisit(Avion, Avion.Txt_Panels, "150"),
            Sub() Saisit(Avion, Avion.Txt_NCrit, "7"),
            Sub() ChargeProfil(Avion)}
        For Each Changement In Changements
            ' Running the calculations first gives Cx a real value, so the check after each change
            ' proves the reset to 99 and the "-" in the results.
            Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
            Assert.NotEqual(99.0F, Avion.AileElliptique.Cx)
            Assert.NotEqual(99.0F, Avion.AileTrapeze.Cx)
            Changement()
            Assert.Equal(99.0F, Avion.AileElliptique.Cx)
            Assert.Equal(99.0F, Avion.AileTrapeze.Cx)
            Assert.Equal("-", Avion.Txt_FinesseTrapeze.Text)
        Next
        Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
        ' Une charge inchangée, même sans valeur exacte en Single, garde les résultats.
        Saisit(Avion, Avion.Txt_ChargeAlaire, "35.3")
        Assert.NotEqual(99.0F, Avion.AileTrapeze.Cx)
        ' The taper changes only the trapezoid wing; the elliptic results are kept.
        Saisit(Avion, Avion.Txt_Effilement, "0.6")
        Assert.Equal(99.0F, Avion.AileTrapeze.Cx)
        Assert.NotEqual(99.0F, Avion.AileElliptique.Cx)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub ArreterUneRepartitionLaFinitEtSEfface()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Dim Points As Integer = 0
        ' The handler counts the drawn points and asks for a stop on the third.
        AddHandler Avion.XFoil.DessineRepartitionCzElliptique,
            Sub()
                Points += 1
                If Points = 3 Then Avion.XFoil.StopCalculs = True
            End Sub
        Avion.XFoil.CalculRepartitionCzElliptique()
        ' The stopped run ends with two points stored, and the flag is cleared for the next run.
        Assert.Equal(2, Avion.AileElliptique.PointsRepartitionCz.Length)
        Assert.False(Avion.XFoil.StopCalculs)
        Ferme(Avion)
    End Sub

End Class
