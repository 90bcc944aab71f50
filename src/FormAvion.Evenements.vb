' Reacts to change events from the wing, environment, aircraft, profile and XFoil objects by
' copying their values into the form's text boxes, numeric controls and radio buttons. It then
' re-scales the affected graphs and invalidates their picture boxes, so their Paint handlers
' redraw. The property handlers finish with UpdateModifie, once the display is refreshed.
' CreerGraphiques builds the graph objects from each picture box's CreateGraphics, and the
' InitGraphique methods configure them. CreerGraphiques must run before InitTousGraphiques,
' because every initialiser except the elliptic wing one uses its graph field without a Nothing
' check. A numeric result equal to exactly 99 is displayed as a dash.
Imports Privifen.ObjetsGraphiques
Imports System.Math
Partial Public Class FormAvion
    Inherits Form

#Region "Evènements régissant les objets XFoil"
    'Réinitialise Xfoil
    Private Sub CacheControlesXfoil() Handles XFoil.CacheControlesXfoil
        ' The timer is stopped before it is disposed, so no tick is handled during disposal. Each
        ' step has its own guard, so a form without a timer simply skips all three.
        If Not IsNothing(MonTimer) Then
            MonTimer.Stop()
        End If
        If Not IsNothing(MonTimer) Then
            MonTimer.Dispose()
        End If
        If Not IsNothing(MonTimer) Then
            ' Clearing the field lets later Nothing checks treat the timer as gone instead of
            ' reaching a disposed object.
            MonTimer = Nothing
        End If
        Lbl_ProcessXfoil.Visible = False
        ProgressBar_Xfoil.Visible = False
        ProgressBar_Xfoil.Value = 0
        ' Restores the default black colour and running text, so the label reads correctly the
        ' next time it is made visible.
        Lbl_ProcessXfoil.ForeColor = Color.Black
        Lbl_ProcessXfoil.Text = "XFoil est en cours de calcul..."
        Btn_StopXFoil.Visible = False
        Lbl_Message_Xfoil.Visible = False
        Lbl_Message_Xfoil.Text = ""
    End Sub
#End Region

#Region "Methodes et Fonctions qui contrôlent les événements"
    ''' <summary>
    ''' Handles the elliptic wing's change event. It refreshes the general fields shared with the
    ''' trapezoidal wing (Reynolds coefficient, span, wing loading, mass, speed) and the
    ''' elliptic-only fields, then re-scales and repaints the elliptic planform and both spanwise
    ''' distribution graphs.
    ''' </summary>
    Private Sub AileElliptiqueModifiee() Handles AileElliptique.AileElliptiqueEstModifie
        ' The format pads to five digits, so a coefficient of 123 shows as 00123.
        Txt_CoefRe.Text = Format(AileElliptique.CoefRe, "00000")
        Txt_Envergure.Text = CStr(AileElliptique.Envergure)
        ' The metre value is parsed back from the text just written, e.g. a span of 2000 gives
        ' 2000 / 1000 = 2 m. CDbl and CStr use the same current culture, so the round trip parses.
        Txt_Envergurem.Text = CStr(CDbl(Txt_Envergure.Text) / 1000) + " m"
        Txt_ChargeAlaire.Text = Format(AileElliptique.ChargeAlaire, "00.00")
        ' Derived from the rounded display text rather than from the property: a loading of 35.504
        ' shows as 35.50 and then as 3.55 kg/m².
        Txt_ChargeAlaireKgm.Text = CStr(CDbl(Txt_ChargeAlaire.Text) / 10) + " kg/m²"
        Txt_CzAile.Text = Format(AileElliptique.CzAile, "0.00")
        Txt_AllongementElliptique.Text = Format(AileElliptique.Allongement, "0.0")
        Txt_SurfaceElliptique.Text = Format(AileElliptique.Surface, "0.00")
        Txt_Masse.Text = Format(AileElliptique.Masse, "0")
        ' The mass is rounded to a whole number first, so 1234.6 becomes 1235 and then 1.235 Kg.
        Txt_MasseKg.Text = CStr(CDbl(Txt_Masse.Text) / 1000) + " Kg"
        Txt_CordeEmplantureElliptique.Text = Format(AileElliptique.CordeEmplanture, "0")
        Txt_CordeMoyenneElliptique.Text = Format(AileElliptique.CordeMoyenne, "0")
        Txt_AngleInduitElliptique.Text = Format(AileElliptique.AngleInduit, "0.00")
        Txt_CxInduitElliptique.Text = Format(AileElliptique.CxInduit, "0.00000")
        Txt_VitesseEnPalier.Text = Format(AileElliptique.VitesseEnPalier, "0.000")
        ' Multiplying m/s by 3.6 gives km/h. The format keeps at least two integer digits, so 2
        ' m/s shows as 07.200 km/h and 10 m/s as 36.000 km/h.
        Txt_VitesseKmH.Text = Format(AileElliptique.VitesseEnPalier * 3.6, "##00.000") + " km/h"
        Txt_FoyerAileElliptique.Text = Format(AileElliptique.FoyerAile, "0.00")
        Txt_ReCordeMoyenneElliptique.Text = Format(AileElliptique.ReEnCoursCordeMoyenne, "0")
        Txt_ReCordeEmplantureElliptique.Text = Format(AileElliptique.ReEnCoursCordeEmplanture, "0")

        'Partie grisée après XFoil
        Txt_CzProfilElliptique.Text = Format(AileElliptique.CzProfil, "0.00000")

        ' Each result from here on is compared with exactly 99. That value is shown as a dash; any
        ' other value is formatted.
        If AileElliptique.Cx = 99 Then
            Txt_CxProfilElliptique.Text = "-"
        Else
            Txt_CxProfilElliptique.Text = Format(AileElliptique.Cx, "0.00000")
        End If
        If AileElliptique.Cm = 99 Then
            Txt_CmElliptique.Text = "-"
        Else
            Txt_CmElliptique.Text = Format(AileElliptique.Cm, "0.00000")
        End If
        If AileElliptique.Cm0 = 99 Then
            Txt_Cm0Elliptique.Text = "-"
        Else
            Txt_Cm0Elliptique.Text = Format(AileElliptique.Cm0, "0.00000")
        End If
        If AileElliptique.alpha = 99 Then
            Txt_AlphaElliptique.Text = "-"
        Else
            Txt_AlphaElliptique.Text = Format(AileElliptique.alpha, "0.00000")
            ' The profile view is repainted only when alpha has a real value, not when it is 99.
            PictureBox_Profil.Invalidate()
        End If
        If AileElliptique.alpha0 = 99 Then
            Txt_Alpha0Elliptique.Text = "-"
        Else
            Txt_Alpha0Elliptique.Text = Format(AileElliptique.alpha0, "0.00000")
        End If
        If AileElliptique.CentrePoussee = 99 Then
            Txt_CentrePousseeElliptique.Text = "-"
        Else
            Txt_CentrePousseeElliptique.Text = Format(AileElliptique.CentrePoussee, "0.000")
        End If
        If AileElliptique.CxTotal = 99 Then
            Txt_CxTotalElliptique.Text = "-"
        Else
            Txt_CxTotalElliptique.Text = Format(AileElliptique.CxTotal, "0.00000")
        End If
        If AileElliptique.Finesse = 99 Then
            Txt_FinesseElliptique.Text = "-"
        Else
            Txt_FinesseElliptique.Text = Format(AileElliptique.Finesse, "0.0000")
        End If
        If AileElliptique.CzMax = 99 Then
            Txt_CzMaxElliptique.Text = "-"
        Else
            Txt_CzMaxElliptique.Text = Format(AileElliptique.CzMax, "0.00000")
        End If
        If AileElliptique.VitesseHorizontale = 99 Then
            Txt_VitesseHorizontaleElliptique.Text = "-"
        Else
            Txt_VitesseHorizontaleElliptique.Text = Format(AileElliptique.VitesseHorizontale, "0.000")
        End If
        If AileElliptique.TauxChute = 99 Then
            Txt_TauxChuteElliptique.Text = "-"
        Else
            Txt_TauxChuteElliptique.Text = Format(AileElliptique.TauxChute, "0.000")
        End If
        ' Each graph is re-scaled before its Invalidate, so the Paint handler that follows uses
        ' ranges computed from the new wing, such as the half-span set in
        ' InitGraphiqueAilesElliptiques.
        InitGraphiqueAilesElliptiques()
        PictureBox_AilesElliptiques.Invalidate()
        InitGraphiqueRepartitionCz()
        PictureBox_RepartitionCz.Invalidate()
        InitGraphiqueRepartitionPortance()
        PictureBox_RepartitionPortance.Invalidate()

        ' Called last, once every control already shows the new values.
        UpdateModifie()
    End Sub
    ''' <summary>
    ''' Follows the same flow as the elliptic handler, for the trapezoidal wing, with extra fields
    ''' for taper ratio, tip chord, tip Reynolds number and Oswald factor. The shared span, loading,
    ''' mass and speed boxes show whichever wing raised its event last.
    ''' </summary>
    Private Sub AileTrapezeModifiee() Handles AileTrapeze.AileTrapezeEstModifie
        Txt_CoefRe.Text = Format(AileTrapeze.CoefRe, "00000")
        Txt_Envergure.Text = CStr(AileTrapeze.Envergure)
        Txt_Envergurem.Text = CStr(CDbl(Txt_Envergure.Text) / 1000) + " m"
        ' Aspect ratio and area are written both to the general boxes and to the
        ' trapezoid-specific boxes below.
        Txt_Allongement.Text = Format(AileTrapeze.Allongement, "0.0")
        Txt_Surface.Text = Format(AileTrapeze.Surface, "0.00")
        Txt_ChargeAlaire.Text = Format(AileTrapeze.ChargeAlaire, "00.00")
        ' As for the elliptic wing, the kg/m² value comes from the rounded text, not from the
        ' property.
        Txt_ChargeAlaireKgm.Text = CStr(CDbl(Txt_ChargeAlaire.Text) / 10) + " kg/m²"
        Txt_CzAile.Text = Format(AileTrapeze.CzAile, "0.00")
        Txt_SurfaceTrapeze.Text = Format(AileTrapeze.Surface, "0.00")
        Txt_AllongementTrapeze.Text = Format(AileTrapeze.Allongement, "0.0")
        Txt_Masse.Text = Format(AileTrapeze.Masse, "0")
        Txt_MasseKg.Text = CStr(CDbl(Txt_Masse.Text) / 1000) + " Kg"

        'Mise à jour Effilement
        Txt_Effilement.Text = Format(AileTrapeze.Effilement, "0.000")
        ' The trackbar works in thousandths of the rounded taper ratio: 0.45 shows as 0.450 and
        ' sets the value 450. A result outside the trackbar's Minimum to Maximum makes the Value
        ' setter throw.
        TrackBar_Effilement.Value = CInt(CSng(Txt_Effilement.Text) * 1000)

        Txt_CordeEmplantureTrapeze.Text = Format(AileTrapeze.CordeEmplanture, "0")
        Txt_CordeSaumonTrapeze.Text = Format(AileTrapeze.CordeSaumon, "0")
        Txt_CordeMoyenneTrapeze.Text = Format(AileTrapeze.CordeMoyenne, "0")
        Txt_AngleInduitTrapeze.Text = Format(AileTrapeze.AngleInduit, "0.00")
        Txt_CxInduitTrapeze.Text = Format(AileTrapeze.CxInduit, "0.00000")
        Txt_VitesseEnPalier.Text = Format(AileTrapeze.VitesseEnPalier, "0.000")
        Txt_VitesseKmH.Text = Format(AileTrapeze.VitesseEnPalier * 3.6, "##00.000") + " km/h"
        Txt_FoyerAileTrapeze.Text = Format(AileTrapeze.FoyerAile, "0.00")
        Txt_ReCordeMoyenneTrapeze.Text = Format(AileTrapeze.ReEnCoursCordeMoyenne, "0")
        Txt_ReCordeEmplantureTrapeze.Text = Format(AileTrapeze.ReEnCoursCordeEmplanture, "0")
        Txt_ReCordeSaumonTrapeze.Text = Format(AileTrapeze.ReEnCoursCordeSaumon, "0")


        'Partie grisé après XFoil
        Txt_CzProfilTrapeze.Text = Format(AileTrapeze.CzProfil, "0.00000")
        ' The Oswald factor is displayed directly, without the 99 test applied to the fields that
        ' follow.
        Txt_Oswald.Text = Format(AileTrapeze.FacteurOswald, "0.00")
        ' As for the elliptic wing, a value of exactly 99 is displayed as a dash.
        If AileTrapeze.Cx = 99 Then
            Txt_CxProfilTrapeze.Text = "-"
        Else
            Txt_CxProfilTrapeze.Text = Format(AileTrapeze.Cx, "0.00000")
        End If
        If AileTrapeze.Cm = 99 Then
            Txt_CmTrapeze.Text = "-"
        Else
            Txt_CmTrapeze.Text = Format(AileTrapeze.Cm, "0.00000")
        End If
        If AileTrapeze.Cm0 = 99 Then
            Txt_Cm0Trapeze.Text = "-"
        Else
            Txt_Cm0Trapeze.Text = Format(AileTrapeze.Cm0, "0.00000")
        End If
        If AileTrapeze.alpha = 99 Then
            Txt_AlphaTrapeze.Text = "-"
        Else
            Txt_AlphaTrapeze.Text = Format(AileTrapeze.alpha, "0.00000")
        End If
        If AileTrapeze.alpha0 = 99 Then
            Txt_Alpha0Trapeze.Text = "-"
        Else
            Txt_Alpha0Trapeze.Text = Format(AileTrapeze.alpha0, "0.00000")
        End If
        If AileTrapeze.CentrePoussee = 99 Then
            Txt_CentrePousseeTrapeze.Text = "-"
        Else
            Txt_CentrePousseeTrapeze.Text = Format(AileTrapeze.CentrePoussee, "0.000")
        End If
        If AileTrapeze.CxTotal = 99 Then
            Txt_CxTotalTrapeze.Text = "-"
        Else
            Txt_CxTotalTrapeze.Text = Format(AileTrapeze.CxTotal, "0.00000")
        End If
        If AileTrapeze.Finesse = 99 Then
            Txt_FinesseTrapeze.Text = "-"
        Else
            Txt_FinesseTrapeze.Text = Format(AileTrapeze.Finesse, "0.0000")
        End If
        If AileTrapeze.CzMax = 99 Then
            Txt_CzMaxTrapeze.Text = "-"
        Else
            Txt_CzMaxTrapeze.Text = Format(AileTrapeze.CzMax, "0.00000")
        End If
        If AileTrapeze.VitesseHorizontale = 99 Then
            Txt_VitesseHorizontaleTrapeze.Text = "-"
        Else
            Txt_VitesseHorizontaleTrapeze.Text = Format(AileTrapeze.VitesseHorizontale, "0.000")
        End If
        If AileTrapeze.TauxChute = 99 Then
            Txt_TauxChuteTrapeze.Text = "-"
        Else
            Txt_TauxChuteTrapeze.Text = Format(AileTrapeze.TauxChute, "0.000")
        End If
        ' Only the trapezoidal planform is re-scaled here. The two distribution graphs are shared
        ' with the elliptic wing and are re-scaled and repainted as well.
        InitGraphiqueAilesTrapezes()
        PictureBox_AilesTrapezes.Invalidate()

        InitGraphiqueRepartitionCz()
        PictureBox_RepartitionCz.Invalidate()

        InitGraphiqueRepartitionPortance()
        PictureBox_RepartitionPortance.Invalidate()

        UpdateModifie()
    End Sub
    ''' <summary>
    ''' Copies the environment into the form. Each NumericUpDown Value setter throws if the value
    ''' lies outside that control's Minimum and Maximum, and an assignment can raise the control's
    ''' ValueChanged event.
    ''' </summary>
    Private Sub EnvironnementModifie() Handles Environnement.EnvEstModifie
        Txt_Pesanteur.Text = Format(Environnement.Pesanteur, "0.00")
        NUD_Altitude.Value = Environnement.Altitude
        NUD_Humidite.Value = Environnement.Humidite
        NUD_Pression.Value = Environnement.Pression
        NUD_Temperature.Value = Environnement.Temperature
        Txt_DensiteAir.Text = Format(Environnement.DensiteAir, "0.000")
        ' Checked before UpdateModifie runs, so the current time is stamped only when the form was
        ' not already marked as modified. Otherwise the stored date is kept and only redisplayed.
        If Not _EstModifie Then
            Environnement.Date_Env = CStr(Now)
        End If
        Txt_Date_Env.Text = Environnement.Date_Env
        UpdateModifie()
    End Sub
    ''' <summary>
    ''' The optimisation and calculation modes are stored as the names of the radio buttons to
    ''' check. Checking one button unchecks the others in the same container and can raise their
    ''' CheckedChanged events.
    ''' </summary>
    Private Sub AvionModifie() Handles Avion.AvionEstModifie
        Txt_NomModele.Text = Avion.NomModele

        Select Case Avion.TypeOptimisation
            Case "RBt_OptimisationAileFinesseMax"
                RBt_OptimisationAileFinesseMax.Checked = True
            Case "RBt_OptimisationAileVzMin"
                RBt_OptimisationAileVzMin.Checked = True
            Case "RBt_OptimisationAileCxMin"
                RBt_OptimisationAileCxMin.Checked = True
            ' An unknown or empty name falls back to RBt_OptimisationAileFinesseMax.
            Case Else
                RBt_OptimisationAileFinesseMax.Checked = True
        End Select

        Select Case Avion.TypeCalcul
            Case "RBt_ChoixCalculCzManuel"
                RBt_ChoixCalculCzManuel.Checked = True
            Case "RBt_ChoixCalculAllongementManuel"
                RBt_ChoixCalculAllongementManuel.Checked = True
            Case "RBt_ChoixCalculToutManuel"
                RBt_ChoixCalculToutManuel.Checked = True
            Case "RBt_ChoixCalculToutAuto"
                RBt_ChoixCalculToutAuto.Checked = True
            ' An unknown or empty name falls back to the fully manual mode, not the automatic one.
            Case Else
                RBt_ChoixCalculToutManuel.Checked = True
        End Select

        UpdateModifie()
    End Sub
    ''' <summary>
    ''' A profile named exactly "Non défini" disables the calculation buttons, and any other name
    ''' enables them. This happens before the profile figures are displayed and its graph is
    ''' re-scaled and repainted.
    ''' </summary>
    Private Sub ProfilModifie() Handles Profil.ProfilEstModifie
        If Profil.NomProfil <> "Non défini" Then
            ActiveBoutonsCalcul(True)
        Else
            ActiveBoutonsCalcul(False)
        End If

        ' Each geometric figure is shown to two decimals; the graph ranges set in
        ' InitGraphiqueProfil are fixed and do not depend on these values.
        Txt_NomProfil.Text = Profil.NomProfil
        Txt_Cambrure.Text = Format(Profil.Cambrure, "0.00")
        Txt_PositionCambrure.Text = Format(Profil.PositionCambrure, "0.00")
        Txt_Epaisseur.Text = Format(Profil.Epaisseur, "0.00")
        Txt_PositionEpaisseur.Text = Format(Profil.PositionEpaisseur, "0.00")


        InitGraphiqueProfil()
        PictureBox_Profil.Invalidate()
        UpdateModifie()
    End Sub
    ''' <summary>
    ''' The XFoil drawing events only invalidate. The actual drawing happens in the picture boxes'
    ''' Paint handlers when the control next repaints.
    ''' </summary>
    Private Sub XFoil_DessinePolairesElliptique() Handles XFoil.DessinePolairesElliptique
        'dessin du graphique
        PictureBox_PolairesElliptique.Invalidate()
        'dessin du tableau
        PictureBox_PolairesElliptique_Tableau.Invalidate()
    End Sub

    Private Sub XFoil_DessinePolairesTrapeze() Handles XFoil.DessinePolairesTrapeze
        PictureBox_PolairesTrapeze.Invalidate()
        PictureBox_PolairesTrapeze_Tableau.Invalidate()
    End Sub

    ''' <summary>
    ''' Both the elliptic and the trapezoidal distribution events repaint the same two shared
    ''' picture boxes.
    ''' </summary>
    Private Sub XFoil_DessineRepartitionCzElliptique() Handles XFoil.DessineRepartitionCzElliptique
        PictureBox_RepartitionCz.Invalidate()
        PictureBox_RepartitionPortance.Invalidate()
    End Sub

    Private Sub XFoil_DessineRepartitionCzTrapeze() Handles XFoil.DessineRepartitionCzTrapeze
        PictureBox_RepartitionCz.Invalidate()
        PictureBox_RepartitionPortance.Invalidate()
    End Sub

    Private Sub XFoilModifie() Handles XFoil.XFoilEstModifie
        ' The panel count and NCrit are shown as text before the change is recorded.
        Txt_Panels.Text = XFoil.Panels
        Txt_NCrit.Text = XFoil.NCrit

        UpdateModifie()
    End Sub
#End Region

#Region "Methodes permmettant d'initialiser les objets graphiques"

    ''' <summary>
    ''' Each graph keeps a Graphics object from CreateGraphics, tied to its picture box as it is at
    ''' this moment. This method must run before any InitGraphique method that uses these fields
    ''' without checking them.
    ''' </summary>
    Private Sub CreerGraphiques()
        MonGraphique_Profil = New UnGraphique(PictureBox_Profil.CreateGraphics)
        MonGraphique_PolairesTrapezes = New UnGraphique(PictureBox_PolairesTrapeze.CreateGraphics)
        MonGraphique_PolairesTrapezes_Tableau = New UnGraphique(PictureBox_PolairesTrapeze_Tableau.CreateGraphics)
        MonGraphique_PolairesElliptiques = New UnGraphique(PictureBox_PolairesElliptique.CreateGraphics)
        MonGraphique_PolairesElliptiques_Tableau = New UnGraphique(PictureBox_PolairesElliptique_Tableau.CreateGraphics)
        MonGraphique_AilesElliptiques = New UnGraphique(PictureBox_AilesElliptiques.CreateGraphics)
        MonGraphique_AilesTrapezes = New UnGraphique(PictureBox_AilesTrapezes.CreateGraphics)
        MonGraphique_RepartitionCz = New UnGraphique(PictureBox_RepartitionCz.CreateGraphics)
        MonGraphique_RepartitionPortance = New UnGraphique(PictureBox_RepartitionPortance.CreateGraphics)
    End Sub

    ''' <summary>
    ''' Configures every graph in turn. Each initialiser only sets sizes, ranges and display
    ''' options, and draws nothing itself.
    ''' </summary>
    Private Sub InitTousGraphiques()
        InitGraphiqueProfil()
        InitGraphiquePolairesElliptiques()
        InitGraphiquePolairesTrapeze()
        InitGraphiquePolairesElliptiques_Tableau()
        InitGraphiquePolairesTrapeze_Tableau()
        InitGraphiqueAilesElliptiques()
        InitGraphiqueAilesTrapezes()
        InitGraphiqueRepartitionCz()
        InitGraphiqueRepartitionPortance()
    End Sub

    ''' <summary>
    ''' x spans 0 to 1 and y spans -0.1 to 0.1. Grid, axes, tick marks and axis labels are all
    ''' hidden, so nothing appears but what the Paint handler plots.
    ''' </summary>
    Private Sub InitGraphiqueProfil()
        MonGraphique_Profil.HauteurGraphique = PictureBox_Profil.Height
        MonGraphique_Profil.LargeurGraphique = PictureBox_Profil.Width
        MonGraphique_Profil.Marges = 10
        MonGraphique_Profil.TailleTexte = 9

        MonGraphique_Profil.AfficheQuadrillage = False
        MonGraphique_Profil.AfficheAxes = False
        MonGraphique_Profil.AfficheMarquagesAxes = False
        MonGraphique_Profil.AfficheEtiquettesAxes = False

        MonGraphique_Profil.ValeursMax = New PointF(1, 0.1)
        MonGraphique_Profil.ValeursMin = New PointF(0, -0.1)
    End Sub

    ''' <summary>
    ''' The four polar initialisers set identical values: Cx from 0 to 0.15 horizontally and Cz from
    ''' -1.5 to 1.5 vertically. A change meant for all polars must be copied into each of them.
    ''' </summary>
    Private Sub InitGraphiquePolairesTrapeze()
        ' The size is read from the picture box at call time, so a later resize takes effect only
        ' when the initialiser runs again.
        MonGraphique_PolairesTrapezes.HauteurGraphique = PictureBox_PolairesTrapeze.Height
        MonGraphique_PolairesTrapezes.LargeurGraphique = PictureBox_PolairesTrapeze.Width
        MonGraphique_PolairesTrapezes.Marges = 20
        MonGraphique_PolairesTrapezes.TailleTexte = 9
        MonGraphique_PolairesTrapezes.ValeursMin = New PointF(0, -1.5)
        MonGraphique_PolairesTrapezes.ValeursMax = New PointF(0.15, 1.5)
        MonGraphique_PolairesTrapezes.FrequencesMarquageAxes = New PointF(1, 1)
        MonGraphique_PolairesTrapezes.FrequencesMarquageEtiquettes = New PointF(5, 1)
        MonGraphique_PolairesTrapezes.FormatEtiquettesAxes = New String() {"0.000", "0.0"}
        MonGraphique_PolairesTrapezes.NomAxes = New String() {"Cx", "Cz"}
        MonGraphique_PolairesTrapezes.EchellesAxes = New PointF(0.01, 0.3)
        MonGraphique_PolairesTrapezes.AfficheQuadrillage = False

    End Sub

    Private Sub InitGraphiquePolairesElliptiques()
        MonGraphique_PolairesElliptiques.HauteurGraphique = PictureBox_PolairesElliptique.Height
        MonGraphique_PolairesElliptiques.LargeurGraphique = PictureBox_PolairesElliptique.Width
        MonGraphique_PolairesElliptiques.Marges = 20
        MonGraphique_PolairesElliptiques.TailleTexte = 9
        MonGraphique_PolairesElliptiques.ValeursMin = New PointF(0, -1.5)
        MonGraphique_PolairesElliptiques.ValeursMax = New PointF(0.15, 1.5)
        MonGraphique_PolairesElliptiques.FrequencesMarquageAxes = New PointF(1, 1)
        MonGraphique_PolairesElliptiques.FrequencesMarquageEtiquettes = New PointF(5, 1)
        MonGraphique_PolairesElliptiques.FormatEtiquettesAxes = New String() {"0.000", "0.0"}
        MonGraphique_PolairesElliptiques.NomAxes = New String() {"Cx", "Cz"}
        MonGraphique_PolairesElliptiques.EchellesAxes = New PointF(0.01, 0.3)
        MonGraphique_PolairesElliptiques.AfficheQuadrillage = False

    End Sub
    ''' <summary>
    ''' The table view reuses the same axis settings as its polar graph; only the target picture box
    ''' differs.
    ''' </summary>
    Private Sub InitGraphiquePolairesTrapeze_Tableau()
        MonGraphique_PolairesTrapezes_Tableau.HauteurGraphique = PictureBox_PolairesTrapeze_Tableau.Height
        MonGraphique_PolairesTrapezes_Tableau.LargeurGraphique = PictureBox_PolairesTrapeze_Tableau.Width
        MonGraphique_PolairesTrapezes_Tableau.Marges = 20
        MonGraphique_PolairesTrapezes_Tableau.TailleTexte = 9
        MonGraphique_PolairesTrapezes_Tableau.ValeursMin = New PointF(0, -1.5)
        MonGraphique_PolairesTrapezes_Tableau.ValeursMax = New PointF(0.15, 1.5)
        MonGraphique_PolairesTrapezes_Tableau.FrequencesMarquageAxes = New PointF(1, 1)
        MonGraphique_PolairesTrapezes_Tableau.FrequencesMarquageEtiquettes = New PointF(5, 1)
        MonGraphique_PolairesTrapezes_Tableau.FormatEtiquettesAxes = New String() {"0.000", "0.0"}
        MonGraphique_PolairesTrapezes_Tableau.NomAxes = New String() {"Cx", "Cz"}
        MonGraphique_PolairesTrapezes_Tableau.EchellesAxes = New PointF(0.01, 0.3)
        MonGraphique_PolairesTrapezes_Tableau.AfficheQuadrillage = False
    End Sub

    Private Sub InitGraphiquePolairesElliptiques_Tableau()
        MonGraphique_PolairesElliptiques_Tableau.HauteurGraphique = PictureBox_PolairesElliptique_Tableau.Height
        MonGraphique_PolairesElliptiques_Tableau.LargeurGraphique = PictureBox_PolairesElliptique_Tableau.Width
        MonGraphique_PolairesElliptiques_Tableau.Marges = 20
        MonGraphique_PolairesElliptiques_Tableau.TailleTexte = 9
        MonGraphique_PolairesElliptiques_Tableau.ValeursMin = New PointF(0, -1.5)
        MonGraphique_PolairesElliptiques_Tableau.ValeursMax = New PointF(0.15, 1.5)
        MonGraphique_PolairesElliptiques_Tableau.FrequencesMarquageAxes = New PointF(1, 1)
        MonGraphique_PolairesElliptiques_Tableau.FrequencesMarquageEtiquettes = New PointF(5, 1)
        MonGraphique_PolairesElliptiques_Tableau.FormatEtiquettesAxes = New String() {"0.000", "0.0"}
        MonGraphique_PolairesElliptiques_Tableau.NomAxes = New String() {"Cx", "Cz"}
        MonGraphique_PolairesElliptiques_Tableau.EchellesAxes = New PointF(0.01, 0.3)
        MonGraphique_PolairesElliptiques_Tableau.AfficheQuadrillage = False
    End Sub

    ''' <summary>
    ''' Unlike the other initialisers, this one creates its graph on demand, so it also works if the
    ''' elliptic wing's change event fires before CreerGraphiques.
    ''' </summary>
    Private Sub InitGraphiqueAilesElliptiques()
        If MonGraphique_AilesElliptiques Is Nothing Then
            MonGraphique_AilesElliptiques = New UnGraphique(PictureBox_AilesElliptiques.CreateGraphics)
        End If

        MonGraphique_AilesElliptiques.HauteurGraphique = PictureBox_AilesElliptiques.Height
        MonGraphique_AilesElliptiques.LargeurGraphique = PictureBox_AilesElliptiques.Width
        MonGraphique_AilesElliptiques.Marges = 10
        MonGraphique_AilesElliptiques.TailleTexte = 9
        MonGraphique_AilesElliptiques.FormatEtiquettesAxes = New String() {"0", "0"}
        MonGraphique_AilesElliptiques.NomAxes = New String() {"Envergure (mm)", "Corde (mm)"}
        MonGraphique_AilesElliptiques.AfficheQuadrillage = False

        If MonGraphique_AilesElliptiques IsNot Nothing Then
            ' Falls back to a half-span of 100 when the span is 0. If reading the span throws, the
            ' message is shown first and the same fallback is kept.
            Dim EnvergureMoitie As Single = 100
            Try
                If AileElliptique.Envergure <> 0 Then
                    EnvergureMoitie = AileElliptique.Envergure / 2
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' The horizontal range is symmetric about the root, e.g. a span of 1500 gives -750 to
            ' 750, with ticks every 75 and labels every 150. The chord range stays fixed at -30 to
            ' 30, with ticks every 50 and labels every 100.
            MonGraphique_AilesElliptiques.ValeursMax = New PointF(EnvergureMoitie, 30)
            MonGraphique_AilesElliptiques.ValeursMin = New PointF(-EnvergureMoitie, -30)
            MonGraphique_AilesElliptiques.FrequencesMarquageAxes = New PointF(EnvergureMoitie / 10, 50)
            MonGraphique_AilesElliptiques.FrequencesMarquageEtiquettes = New PointF(EnvergureMoitie / 5, 100)
        End If
    End Sub

#End Region

End Class
