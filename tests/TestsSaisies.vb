''' <summary>
''' L'environnement, les entrées des ailes et le mode de calcul, saisis dans la fenêtre
''' du modèle; les valeurs refusées gardent la main dans leur boîte.
''' </summary>
Public Class TestsSaisies

    ''' <summary>
    ''' Moving focus to the name box after setting the value makes the numeric box lose focus, the
    ''' same way a user leaving the box would.
    ''' </summary>
    Private Sub Regle(ByVal Avion As FormAvion, ByVal Boite As NumericUpDown, ByVal Valeur As Decimal)
        Boite.Focus()
        Boite.Value = Valeur
        Avion.Txt_NomModele.Focus()
    End Sub

    <Fact>
    Public Sub LEnvironnementRecalculeLaDensiteEtLesVitesses()
        Dim Avion As FormAvion = NouveauModele()
        ' The speed and Reynolds values are recorded first so the test can compare directions
        ' after the change.
        Dim Vitesse As Double = Nombre(Avion.Txt_VitesseEnPalier)
        Dim Re As Double = Nombre(Avion.Txt_ReCordeMoyenneElliptique)
        Regle(Avion, Avion.NUD_Temperature, 25)
        ' 25 °C brings the density into 1.17–1.19. The level speed rises and the Reynolds number
        ' at the mean chord falls.
        Assert.InRange(Nombre(Avion.Txt_DensiteAir), 1.17, 1.19)
        Assert.True(Nombre(Avion.Txt_VitesseEnPalier) > Vitesse)
        Assert.True(Nombre(Avion.Txt_ReCordeMoyenneElliptique) < Re)
        Regle(Avion, Avion.NUD_Altitude, 1000)
        Assert.True(Nombre(Avion.Txt_DensiteAir) < 1.17)
        ' Saisit returns the error text. An empty or zero gravity is refused, and focus stays in
        ' the box.
        Assert.Equal("La pesanteur ne peut pas être vide", Saisit(Avion, Avion.Txt_Pesanteur, ""))
        Assert.True(Avion.Txt_Pesanteur.Focused)
        Assert.Equal("La pesanteur ne peut pas être nulle", Saisit(Avion, Avion.Txt_Pesanteur, "0"))
        ' An empty result means the value was accepted. 3.71 brings the level speed below its
        ' first value, even with the thinner air at 1000 m.
        Assert.Equal("", Saisit(Avion, Avion.Txt_Pesanteur, "3.71"))
        Assert.Equal(3.71, Avion.Environnement.Pesanteur)
        Assert.True(Nombre(Avion.Txt_VitesseEnPalier) < Vitesse)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LesEntreesDesAilesRecalculentLesDeuxAiles()
        Dim Avion As FormAvion = NouveauModele()
        ' A span of 2000 gives 20² / 12 ≈ 33.33 for both wings, and 33.33 × 30 = 1000 for the
        ' mass.
        Assert.Equal("", Saisit(Avion, Avion.Txt_Envergure, "2000"))
        Assert.Equal("2 m", Avion.Txt_Envergurem.Text)
        Assert.Equal("33.33", Avion.Txt_SurfaceElliptique.Text)
        Assert.Equal("33.33", Avion.Txt_SurfaceTrapeze.Text)
        Assert.Equal("1000", Avion.Txt_Masse.Text)
        ' The elliptic root chord is 4 × 33.33 / (π × 20) ≈ 2.12, shown as 212. The trapezoid root
        ' chord is 2 × 166.7 / 1.4 ≈ 238, and its tip chord is 0.4 × 238 ≈ 95.
        Assert.Equal("212", Avion.Txt_CordeEmplantureElliptique.Text)
        Assert.Equal("238", Avion.Txt_CordeEmplantureTrapeze.Text)
        Assert.Equal("95", Avion.Txt_CordeSaumonTrapeze.Text)
        Assert.Equal("", Saisit(Avion, Avion.Txt_ChargeAlaire, "40"))
        ' A loading of 40 gives 33.33 × 40 ≈ 1333. It also raises the speed by √(40/30), from
        ' about 10.67 to about 12.32.
        Assert.Equal("1333", Avion.Txt_Masse.Text)
        Assert.InRange(Nombre(Avion.Txt_VitesseEnPalier), 12.3, 12.4)
        Assert.Equal("", Saisit(Avion, Avion.Txt_Allongement, "10"))
        ' An aspect ratio of 10 gives 400 / 10 = 40.00, and the new ratio reaches the elliptic
        ' wing as well.
        Assert.Equal("40.00", Avion.Txt_SurfaceTrapeze.Text)
        Assert.Equal("10.0", Avion.Txt_AllongementElliptique.Text)
        Assert.Equal("", Saisit(Avion, Avion.Txt_CzAile, "0.5"))
        ' A Cz of 0.5 scales the speed by √(0.4/0.5): 12.32 × 0.894 ≈ 11.02.
        Assert.InRange(Nombre(Avion.Txt_VitesseEnPalier), 11.0, 11.1)
        Assert.Equal(Nombre(Avion.Txt_ReCordeMoyenneElliptique), Avion.AileElliptique.ReEnCoursCordeMoyenne)
        Assert.Equal("", Saisit(Avion, Avion.Txt_Effilement, "0.25"))
        ' The track bar holds the taper times 1000, so 0.25 becomes 250. Moving the bar to 600
        ' writes 0.600 back to the box and to the wing.
        Assert.Equal(250, Avion.TrackBar_Effilement.Value)
        Avion.TrackBar_Effilement.Value = 600
        Declenche(Avion.TrackBar_Effilement, "OnScroll", EventArgs.Empty)
        Assert.Equal("0.600", Avion.Txt_Effilement.Text)
        Assert.Equal(0.6F, Avion.AileTrapeze.Effilement)
        Assert.Equal("", Saisit(Avion, Avion.Txt_NCrit, "7"))
        ' NCrit is passed to XFoil as text.
        Assert.Equal("7", Avion.XFoil.NCrit)
        Assert.Equal("", Saisit(Avion, Avion.Txt_NomModele, "Planeur"))
        ' The model name is also used as the window title.
        Assert.Equal("Planeur", Avion.Text)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LesValeursHorsLimitesSontRefusees()
        Dim Avion As FormAvion = NouveauModele()
        ' Each tuple holds a box, a refused value, the start of the expected message, and a valid
        ' value that restores the default.
        Dim Refus As New List(Of Tuple(Of Control, String, String, String)) From {
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Envergure, "", "L'envergure ne peut pas être vide", "1524"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Envergure, "0", "L'envergure ne peut pas être nulle", "1524"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_ChargeAlaire, "0", "La charge alaire ne peut pas être nulle", "30"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_ChargeAlaire, "", "La charge alaire ne peut pas être vide", "30"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_CzAile, "0", "Le Cz aile choisi ne peut pas être nul ou négatif", "0.4"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_CzAile, "2.5", "le Cz aile choisi ne peut pas être supérieur à 2", "0.4"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Allongement, "4", "Valeur d'allongement incorrecte.", "12"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Allongement, "36", "Valeur d'allongement incorrecte.", "12"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Effilement, "0.005", "Valeur d'effilement incorrecte.", "0.4"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Effilement, "1.5", "Valeur d'effilement incorrecte.", "0.4"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Panels, "99", "Le nombre de points pour le profil ne peut pas être inférieur à 100", "200"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_Panels, "351", "Le nombre de points pour le profil ne peut pas être supérieur à 350", "200"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_NCrit, "0", "NCrit ne peut pas être nul", "9"),
            Tuple.Create(Of Control, String, String, String)(Avion.Txt_NomModele, "", "Le nom du modèle ne peut pas être vide", "Avion_0")}
        For Each Cas In Refus
            ' The refused value must produce that message and keep focus in the box. The valid
            ' value must then go through with no message.
            Assert.StartsWith(Cas.Item3, Saisit(Avion, Cas.Item1, Cas.Item2))
            Assert.True(Cas.Item1.Focused, Cas.Item1.Name)
            Assert.Equal("", Saisit(Avion, Cas.Item1, Cas.Item4))
        Next
        ' After the loop, the track bar, taper and span still hold their defaults, which shows
        ' that no refused value reached the wings.
        Assert.Equal(400, Avion.TrackBar_Effilement.Value)
        Assert.Equal(0.4F, Avion.AileTrapeze.Effilement)
        Assert.Equal(1524.0F, Avion.AileElliptique.Envergure)
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub PlusDe250PointsDemandentConfirmation()
        Dim Avion As FormAvion = NouveauModele()
        Dim Erreur As String = Nothing
        ' More than 250 points raises a question. Answering No keeps 200, and Saisit reports the
        ' refusal.
        Dim Messages = Repond(Sub() Erreur = Saisit(Avion, Avion.Txt_Panels, "300"), Reponses:={DialogResult.No})
        Assert.StartsWith("Un nombre excessif de points", Messages.Single)
        Assert.StartsWith("Vous avez refusé un nombre de points trop élevé", Erreur)
        Assert.Equal("200", Avion.Txt_Panels.Text)
        ' Answering Yes accepts 260 after a single question and passes the value to XFoil.
        Messages = Repond(Sub() Erreur = Saisit(Avion, Avion.Txt_Panels, "260"), Reponses:={DialogResult.Yes})
        Assert.Single(Messages)
        Assert.Equal("", Erreur)
        Assert.Equal("260", Avion.XFoil.Panels)
        ' Mono validates the focused box again on Close: back under 250 points, no question stops it.
        Saisit(Avion, Avion.Txt_Panels, "200")
        Ferme(Avion)
    End Sub

    <Fact>
    Public Sub LeModeDeCalculOuvreOuFermeLesSaisies()
        Dim Avion As FormAvion = NouveauModele()
        ' Each radio button stores its own name in TypeCalcul or TypeOptimisation.
        Avion.RBt_ChoixCalculCzManuel.Checked = True
        Assert.Equal("RBt_ChoixCalculCzManuel", Avion.Avion.TypeCalcul)
        ' Manual Cz makes the Cz box editable, makes the aspect ratio read-only, and enables the
        ' optimisation buttons.
        Assert.False(Avion.Txt_CzAile.ReadOnly)
        Assert.True(Avion.Txt_Allongement.ReadOnly)
        Assert.True(Avion.GrpBox_BoutonsOptimisationAile.Enabled)
        Avion.RBt_ChoixCalculAllongementManuel.Checked = True
        Assert.Equal("RBt_ChoixCalculAllongementManuel", Avion.Avion.TypeCalcul)
        Assert.True(Avion.Txt_CzAile.ReadOnly)
        Assert.False(Avion.Txt_Allongement.ReadOnly)
        ' Full automatic makes both boxes read-only.
        Avion.RBt_ChoixCalculToutAuto.Checked = True
        Assert.Equal("RBt_ChoixCalculToutAuto", Avion.Avion.TypeCalcul)
        Assert.True(Avion.Txt_CzAile.ReadOnly)
        Assert.True(Avion.Txt_Allongement.ReadOnly)
        Avion.RBt_OptimisationAileVzMin.Checked = True
        Assert.Equal("RBt_OptimisationAileVzMin", Avion.Avion.TypeOptimisation)
        Avion.RBt_OptimisationAileCxMin.Checked = True
        Assert.Equal("RBt_OptimisationAileCxMin", Avion.Avion.TypeOptimisation)
        ' Full manual makes both boxes editable and disables the optimisation buttons.
        Avion.RBt_ChoixCalculToutManuel.Checked = True
        Assert.Equal("RBt_ChoixCalculToutManuel", Avion.Avion.TypeCalcul)
        Assert.False(Avion.Txt_CzAile.ReadOnly)
        Assert.False(Avion.Txt_Allongement.ReadOnly)
        Assert.False(Avion.GrpBox_BoutonsOptimisationAile.Enabled)
        Ferme(Avion)
    End Sub

End Class
