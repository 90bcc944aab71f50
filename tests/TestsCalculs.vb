''' <summary>
''' Les calculs que les boutons de la fenêtre du modèle lancent dans xfoil, sur le profil
''' NACA 2412 et le modèle par défaut.
''' </summary>
Public Class TestsCalculs

    ''' <summary>
    ''' Tests in this class follow the same pattern: build a model with the NACA 2412 profile
    ''' loaded, press one calculation button, check the results against ranges rather than exact
    ''' values, then close the model with the save question answered No.
    ''' </summary>
    <Fact>
    Public Sub ToutManuelDonneTraineeIncidenceEtFinesse()
        Dim Avion As FormAvion = ModeleAvecProfil()
        ' A box showing "-" has not been filled by any calculation yet, so these checks prove the
        ' results read later come from this button press.
        Assert.Equal("-", Avion.Txt_CxProfilElliptique.Text)
        Assert.Equal("-", Avion.Txt_FinesseTrapeze.Text)
        Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
        Assert.InRange(Nombre(Avion.Txt_CxProfilElliptique), 0.012, 0.016)
        Assert.InRange(Nombre(Avion.Txt_AlphaElliptique), 1.2, 1.8)
        Assert.InRange(Nombre(Avion.Txt_CmElliptique), -0.08, -0.03)
        Assert.InRange(Nombre(Avion.Txt_FinesseElliptique), 19.5, 22.5)
        Assert.InRange(Nombre(Avion.Txt_FinesseTrapeze), 18.5, 21.5)
        Assert.InRange(Nombre(Avion.Txt_TauxChuteTrapeze), 0.4, 0.65)
        ' Once the run ends, the button and the input boxes must be usable again.
        Assert.True(Avion.Btn_LanceCalculsDefGeomAile.Enabled)
        Assert.True(Avion.Txt_Envergure.Enabled)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub CzManuelChercheLeMeilleurAllongement()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.RBt_ChoixCalculCzManuel.Checked = True
        Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
        Dim Meilleur As Double = Avion.AileTrapeze.AllongementOpt
        Assert.InRange(Meilleur, 5.0, 38.0)
        ' The box shows the stored optimum rounded to one decimal. For example, an optimum of
        ' 12.34 must read "12.3".
        Assert.Equal(Format(Meilleur, "0.0"), Avion.Txt_Allongement.Text)
        ' The wing is left at its optimum, so the current glide ratio equals FinesseOpt to three
        ' decimals.
        Assert.Equal(Avion.AileTrapeze.FinesseOpt, Avion.AileTrapeze.Finesse, 3)
        Assert.NotEqual("-", Avion.Txt_FinesseElliptique.Text)
        Assert.Equal(Format(Avion.AileTrapeze.TauxChute, "0.000"), Avion.Txt_TauxChuteOptEnCours.Text)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub AllongementManuelChercheLeMeilleurCz()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.RBt_ChoixCalculAllongementManuel.Checked = True
        Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
        Dim Meilleur As Double = Avion.AileTrapeze.CzAileOpt
        Assert.InRange(Meilleur, 0.2, 1.0)
        Assert.Equal(Format(Meilleur, "0.00"), Avion.Txt_CzAile.Text)
        ' In this mode the aspect ratio keeps the default model's value, and only the lift
        ' coefficient is searched.
        Assert.Equal("12.0", Avion.Txt_Allongement.Text)
        Assert.True(Avion.AileTrapeze.FinesseOpt > 20)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub ToutAutomatiqueChercheCzEtAllongement()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.RBt_ChoixCalculToutAuto.Checked = True
        Avion.Btn_LanceCalculsDefGeomAile.PerformClick()
        Assert.InRange(Avion.AileTrapeze.CzAile, 0.2, 1.0)
        Assert.InRange(Avion.AileTrapeze.Allongement, 5.0, 38.0)
        Assert.True(Avion.AileTrapeze.FinesseOpt > 20)
        Assert.Equal(Format(Avion.AileTrapeze.CzAile, "0.00"), Avion.Txt_CzAile.Text)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LesCoefsCompletsDonnentCm0Alpha0EtCzMax()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.Btn_LanceCalculsParamComplets.PerformClick()
        ' The elliptic and trapezoidal wings are held to the same ranges. The same holds for the
        ' next two loops.
        For Each Boite In {Avion.Txt_Cm0Elliptique, Avion.Txt_Cm0Trapeze}
            Assert.InRange(Nombre(Boite), -0.06, -0.02)
        Next
        For Each Boite In {Avion.Txt_Alpha0Elliptique, Avion.Txt_Alpha0Trapeze}
            Assert.InRange(Nombre(Boite), -1.6, -1.1)
        Next
        For Each Boite In {Avion.Txt_CzMaxElliptique, Avion.Txt_CzMaxTrapeze}
            Assert.InRange(Nombre(Boite), 1.1, 1.45)
        Next
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LesPolairesSontCalculeesPourChaqueReynolds()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.Btn_CalculPolairesElliptique.PerformClick()
        Avion.Btn_CalculPolairesTrapeze.PerformClick()
        ' There are five polars: the elliptic wing has two Reynolds numbers, and the trapezoidal
        ' wing has three, including ReSau.
        For Each Polaire In {Avion.AileElliptique.PointsPolaireReMoy, Avion.AileElliptique.PointsPolaireReEmp,
                             Avion.AileTrapeze.PointsPolaireReMoy, Avion.AileTrapeze.PointsPolaireReEmp,
                             Avion.AileTrapeze.PointsPolaireReSau}
            Assert.InRange(Polaire.Length, 30, 61)
            ' Within each polar, the smallest X and the largest Y must fall in ranges typical of
            ' this profile.
            Assert.InRange(Polaire.Min(Function(Point) Point.X), 0.005, 0.03)
            Assert.InRange(Polaire.Max(Function(Point) Point.Y), 0.9, 1.6)
        Next
        ' The bitmap is discarded. Drawing it only runs the PictureBox's paint code, so any
        ' exception there fails the test.
        Using Image As New Bitmap(Avion.PictureBox_PolairesElliptique.Width, Avion.PictureBox_PolairesElliptique.Height)
            Avion.PictureBox_PolairesElliptique.DrawToBitmap(Image, New Rectangle(Point.Empty, Image.Size))
        End Using
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LaRepartitionDesCzCouvreLaDemiEnvergure()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Avion.Btn_CalculRepartitionsCz.PerformClick()
        ' The two wings use different station counts. The elliptic distribution stops at 99.5
        ' instead of reaching 100.
        Assert.Equal(16, Avion.AileElliptique.PointsRepartitionCz.Length)
        Assert.Equal(17, Avion.AileTrapeze.PointsRepartitionCz.Length)
        Assert.Equal(99.5F, Avion.AileElliptique.PointsRepartitionCz.Last.X)
        Assert.Equal(100.0F, Avion.AileTrapeze.PointsRepartitionCz.Last.X)
        Assert.NotEqual("-", Avion.Txt_AlphaTrapeze.Text)
        ' La portance d'une station: Cz local × corde locale / corde moyenne, à l'emplanture d'abord.
        For Each Aile As Object In {Avion.AileElliptique, Avion.AileTrapeze}
            ' Aile is typed Object, so both wing classes are read by late binding through the same
            ' member names.
            Assert.Equal(CInt(Aile.PointsRepartitionCz.Length), CInt(Aile.PointsRepartitionPortance.Length))
            Assert.Equal(0.0F, CSng(Aile.PointsRepartitionPortance(0).X))
            ' For example, a root Cz of 0.5 with a root chord of 200 and a mean chord of 160 gives
            ' a root lift of 0.625, compared to four decimals.
            Assert.Equal(CDbl(Aile.PointsRepartitionCz(0).Y * Aile.CordeEmplanture / Aile.CordeMoyenne),
                         CDbl(Aile.PointsRepartitionPortance(0).Y), 4)
        Next
        For Each Boite In {Avion.PictureBox_RepartitionCz, Avion.PictureBox_RepartitionPortance}
            Using Image As New Bitmap(Boite.Width, Boite.Height)
                Boite.DrawToBitmap(Image, New Rectangle(Point.Empty, Image.Size))
            End Using
        Next
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub ArreterLesCalculsFinitLaPolaireApresLeCalculEnCours()
        Dim Avion As FormAvion = ModeleAvecProfil()
        ' Points counts the elliptic polar redraws. Stop is pressed from inside the fourth one.
        Dim Points As Integer = 0
        AddHandler Avion.XFoil.DessinePolairesElliptique,
            Sub()
                Points += 1
                If Points = 4 Then Avion.Btn_StopCalcul.PerformClick()
            End Sub
        Avion.Btn_CalculPolairesElliptique.PerformClick()
        ' Stopping on the fourth redraw leaves three points on the ReMoy polar, and the ReEmp
        ' polar is never started.
        Assert.Equal(3, Avion.AileElliptique.PointsPolaireReMoy.Length)
        Assert.Null(Avion.AileElliptique.PointsPolaireReEmp)
        ' The stop flag must be back at False once the run ends.
        Assert.False(Avion.XFoil.StopCalculs)
        Assert.True(Avion.Btn_CalculPolairesElliptique.Enabled)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub ArreterXfoilTueLeCalculEnCours()
        Dim Avion As FormAvion = ModeleAvecProfil()
        Dim Tue As Process = Nothing
        ' The 5 ms timer waits until the elliptic wing's CzMax search is shown and an xfoil
        ' process Id is recorded. It then kills that process once.
        Dim Minuterie As New Timer With {.Interval = 5}
        AddHandler Minuterie.Tick,
            Sub()
                If Avion.Lbl_Message_Xfoil.Text <> "Recherche du CzMax Aile elliptique" Then Return
                Dim Id As Integer = Champ(Avion.XFoil, "IdProcessXfoil")
                ' An Id of 0 means no process has been recorded yet, so the timer tries again on
                ' the next tick.
                If Id = 0 Then Return
                ' The Process object is taken before the stop, so HasExited can still be checked
                ' once xfoil is gone.
                Tue = Process.GetProcessById(Id)
                Avion.Btn_StopXFoil.PerformClick()
                Minuterie.Stop()
            End Sub
        Minuterie.Start()
        ' Repond answers OK to any message box the stop or the calculation opens, so the click
        ' does not block the test.
        Repond(Sub() Avion.Btn_LanceCalculsParamComplets.PerformClick())
        Minuterie.Dispose()
        Assert.True(Tue.HasExited)
        ' Arrêter un xfoil qui a déjà fini de lui-même, avant que son Id ne soit effacé, ne fait rien.
        Avion.XFoil.GetType.GetField("IdProcessXfoil", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Avion.XFoil, Tue.Id)
        Avion.XFoil.tueXfoil()
        ' The killed search leaves the elliptic CzMax outside its normal range. The trapezoidal
        ' CzMax is still computed after it, so the run continues past the kill.
        Assert.NotInRange(Avion.AileElliptique.CzMax, 1.1F, 1.45F)
        Assert.InRange(Nombre(Avion.Txt_CzMaxTrapeze), 1.1, 1.45)
        Ferme(Avion)
    End Sub

End Class
