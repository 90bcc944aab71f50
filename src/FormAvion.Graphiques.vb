' Sets up and paints the form's charts for an elliptic and a trapezoidal wing: wing outlines,
' airfoil profile, polars, and spanwise Cz and lift distributions. It also handles typing and
' validation for the aspect-ratio and wing-Cz text boxes. Init methods create each UnGraphique
' once from its PictureBox and set size, margins, labels and axis ranges from the current
' AileElliptique values. Each PictureBox Paint handler passes e.Graphics to a Dessine method,
' which sets it as the chart's context, calls PositionneReperes, writes title and legends, then
' draws curves only from point arrays that are present. The shapes are read from the shared
' AileElliptique, AileTrapeze and Profil objects on every paint, so a repaint shows their current
' values.
Imports Privifen.ObjetsGraphiques
Imports Privifen.ObjetsAvion
Imports System.Math
Partial Public Class FormAvion
    Inherits System.Windows.Forms.Form

    '==============================================
    '=============== GRAPHIQUES ===================
    '==============================================

    Private Sub InitGraphiqueAilesTrapezes()
        ' The chart object is built only on the first call; later calls reuse it and only refresh
        ' its settings, so the Graphics obtained from CreateGraphics is the one taken at that
        ' first call.
        If MonGraphique_AilesTrapezes Is Nothing Then
            MonGraphique_AilesTrapezes = New Privifen.ObjetsGraphiques.UnGraphique(PictureBox_AilesTrapezes.CreateGraphics)
        End If
        ' Height and width are copied from the PictureBox on every call, so calling again after
        ' the box changes size keeps the chart dimensions in step with it.
        MonGraphique_AilesTrapezes.HauteurGraphique = PictureBox_AilesTrapezes.Height
        MonGraphique_AilesTrapezes.LargeurGraphique = PictureBox_AilesTrapezes.Width
        MonGraphique_AilesTrapezes.Marges = 10
        MonGraphique_AilesTrapezes.TailleTexte = 9
        ' One format string per axis, X then Y; both axes here show whole millimetres.
        MonGraphique_AilesTrapezes.FormatEtiquettesAxes = {"0", "0"}
        MonGraphique_AilesTrapezes.NomAxes = {"Envergure (mm)", "Corde (mm)"}
        MonGraphique_AilesTrapezes.AfficheQuadrillage = False
        If Not MonGraphique_AilesTrapezes Is Nothing Then
            ' A half-range of 100 is used when the span is zero or cannot be read.
            Dim MesureEnvergure As Single = 100
            ' Any exception raised while reading AileElliptique.Envergure, for example when
            ' AileElliptique is Nothing, is shown in a message box and the default of 100 is kept.
            Try
                If Not AileElliptique.Envergure = 0 Then
                    MesureEnvergure = AileElliptique.Envergure / 2
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' The X range is symmetric about the wing centre, from minus to plus half the span.
            ' For example, Envergure 2000 gives -1000 to 1000, with ticks every 100 and labels
            ' every 200. The Y range stays at -30 to 30 whatever the chord.
            MonGraphique_AilesTrapezes.ValeursMax = New PointF(MesureEnvergure, 30)
            MonGraphique_AilesTrapezes.ValeursMin = New PointF(-MesureEnvergure, -30)
            MonGraphique_AilesTrapezes.FrequencesMarquageAxes = New PointF(MesureEnvergure / 10, 50)
            MonGraphique_AilesTrapezes.FrequencesMarquageEtiquettes = New PointF(MesureEnvergure / 5, 100)
        End If
    End Sub

    ''' <summary>
    ''' Prepares the Cz distribution chart and then asks for a repaint. It can be called again at
    ''' any time to pick up a new CzAile or a new PictureBox size.
    ''' </summary>
    Public Sub InitGraphiqueRepartitionCz()
        If MonGraphique_RepartitionCz Is Nothing Then
            ' Built once, like the other charts, from the PictureBox's CreateGraphics surface.
            MonGraphique_RepartitionCz = New Privifen.ObjetsGraphiques.UnGraphique(PictureBox_RepartitionCz.CreateGraphics)
        End If
        MonGraphique_RepartitionCz.HauteurGraphique = PictureBox_RepartitionCz.Height
        MonGraphique_RepartitionCz.LargeurGraphique = PictureBox_RepartitionCz.Width
        MonGraphique_RepartitionCz.Marges = 20
        MonGraphique_RepartitionCz.TailleTexte = 9
        ' X labels are whole percentages of half-span, and Y labels have one decimal.
        MonGraphique_RepartitionCz.FormatEtiquettesAxes = {"0", "0.0"}
        MonGraphique_RepartitionCz.NomAxes = {"% demi envergure", "Cz"}
        MonGraphique_RepartitionCz.AfficheQuadrillage = False
        MonGraphique_RepartitionCz.AfficheMarquagesAxes = True

        If Not MonGraphique_RepartitionCz Is Nothing Then


            If AileElliptique IsNot Nothing Then
                ' The Y scale follows the wing lift coefficient. For example, CzAile 0.8 gives 0.8
                ' / 40 = 0.02, rounded to three decimals.
                MonGraphique_RepartitionCz.EchellesAxes = New PointF(1.0, Round(AileElliptique.CzAile / 40, 3))
            Else
                ' When there is no elliptic wing object, a fixed Y scale of 0.01 is used, so the
                ' chart can still be laid out.
                MonGraphique_RepartitionCz.EchellesAxes = New PointF(1.0, 0.01)
            End If
            ' X runs from 0 to 110 percent of half-span, a little past the wing tip, and Y runs
            ' from 0 to 1.6.
            MonGraphique_RepartitionCz.ValeursMax = New PointF(110, 1.6)
            MonGraphique_RepartitionCz.ValeursMin = New PointF(0, 0)
            MonGraphique_RepartitionCz.FrequencesMarquageAxes = New PointF(25, 10)
            MonGraphique_RepartitionCz.FrequencesMarquageEtiquettes = New PointF(25, 10)
            ' Invalidate queues a Paint of the box, which runs DessineRepartitionCz with the
            ' settings just stored.
            PictureBox_RepartitionCz.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Same layout as the Cz chart, with the Y axis named for lift. The Y scale is again derived
    ''' from CzAile, and the box is invalidated at the end.
    ''' </summary>
    Public Sub InitGraphiqueRepartitionPortance()
        If MonGraphique_RepartitionPortance Is Nothing Then
            MonGraphique_RepartitionPortance = New Privifen.ObjetsGraphiques.UnGraphique(PictureBox_RepartitionPortance.CreateGraphics)
        End If
        MonGraphique_RepartitionPortance.HauteurGraphique = PictureBox_RepartitionPortance.Height
        MonGraphique_RepartitionPortance.LargeurGraphique = PictureBox_RepartitionPortance.Width
        MonGraphique_RepartitionPortance.Marges = 20
        MonGraphique_RepartitionPortance.TailleTexte = 9
        MonGraphique_RepartitionPortance.FormatEtiquettesAxes = {"0", "0.0"}
        MonGraphique_RepartitionPortance.NomAxes = {"% demin envergure", "Portance"}
        MonGraphique_RepartitionPortance.AfficheQuadrillage = False
        MonGraphique_RepartitionPortance.AfficheMarquagesAxes = True
        If Not MonGraphique_RepartitionPortance Is Nothing Then


            If AileElliptique IsNot Nothing Then
                ' The same CzAile / 40 scale as the Cz chart, so the two distribution charts share
                ' a vertical scale.
                MonGraphique_RepartitionPortance.EchellesAxes = New PointF(1.0, Round(AileElliptique.CzAile / 40, 3))
            Else
                MonGraphique_RepartitionPortance.EchellesAxes = New PointF(1.0, 0.01)
            End If
            MonGraphique_RepartitionPortance.ValeursMax = New PointF(110, 1.6)
            MonGraphique_RepartitionPortance.ValeursMin = New PointF(0, 0)
            MonGraphique_RepartitionPortance.FrequencesMarquageAxes = New PointF(25, 10)
            MonGraphique_RepartitionPortance.FrequencesMarquageEtiquettes = New PointF(25, 10)
            ' Queues a Paint, which runs DessineRepartitionPortance.
            PictureBox_RepartitionPortance.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Draws the airfoil tilted by the current incidence over a horizontal reference chord. The
    ''' chart's drawing context is the Graphics of the current paint pass.
    ''' </summary>
    Private Sub DessineProfil(ByVal GraphProfil As Graphics)
        MonGraphique_Profil.ContexteGraphique = GraphProfil
        MonGraphique_Profil.PositionneReperes()
        ' The gray dashed chord from (0,0) to (1,0) is drawn before any tilt, so it stays
        ' horizontal as the reference.
        MonGraphique_Profil.TypeStylet = Drawing2D.DashStyle.Custom
        MonGraphique_Profil.CouleurCourbe = Color.Gray
        MonGraphique_Profil.DessineLigne(New PointF(0, 0), New PointF(1, 0))
        ' Nothing more is drawn when the profile has no coordinates, or only a single entry.
        If Not Profil.Coordonnees Is Nothing Then
            If Not Profil.Coordonnees.Length = 1 Then
                ' The drawing is tilted by minus alpha, except when alpha equals 99, in which case
                ' no tilt is applied.
                If Not AileElliptique.alpha = 99 Then
                    MonGraphique_Profil.InclineDessin(-AileElliptique.alpha)
                End If
                MonGraphique_Profil.CouleurCourbe = Color.Green
                MonGraphique_Profil.TypeStylet = Drawing2D.DashStyle.Custom
                ' The same unit chord is redrawn in green after the tilt, so the angle between the
                ' gray and green lines shows the incidence.
                MonGraphique_Profil.DessineLigne(New PointF(0, 0), New PointF(1, 0))
                MonGraphique_Profil.TypeStylet = Drawing2D.DashStyle.Solid
                ' The coordinate array is passed through ConvertiTableauChaineEnTableauPoint, and
                ' the resulting points are drawn as a solid curve.
                MonGraphique_Profil.DessineCourbe(ConvertiTableauChaineEnTableauPoint(Profil.Coordonnees))
                ' The opposite angle is applied after the curve, under the same 99 test, so the
                ' two tilt calls always come as a pair.
                If Not AileElliptique.alpha = 99 Then
                    MonGraphique_Profil.InclineDessin(AileElliptique.alpha)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints the computed trapezoidal-wing polars, one colour per series: green ReMoy, blue ReEmp,
    ''' red ReSau.
    ''' </summary>
    Private Sub DessinePolairesTrapezes(ByVal GraphPolaires As Graphics)
        MonGraphique_PolairesTrapezes.ContexteGraphique = GraphPolaires
        MonGraphique_PolairesTrapezes.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_PolairesTrapezes.PositionneReperes()
        MonGraphique_PolairesTrapezes.Titre = "Polaires aile Trapeze calculée"
        ' Title and legends are written before any data check, so an empty chart still shows its
        ' key.
        MonGraphique_PolairesTrapezes.EcritTitre(MonGraphique_PolairesTrapezes.PositionTitreBasCentre)
        MonGraphique_PolairesTrapezes.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_PolairesTrapezes.Legende = "- ReMoy"
        MonGraphique_PolairesTrapezes.EcritLegende(MonGraphique_PolairesTrapezes.PositionLegendeHautGauche)
        MonGraphique_PolairesTrapezes.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_PolairesTrapezes.Legende = "- ReEmp"
        MonGraphique_PolairesTrapezes.EcritLegende(MonGraphique_PolairesTrapezes.PositionLegendeHautCentre)
        MonGraphique_PolairesTrapezes.BrushLegende = New SolidBrush(Color.Red)
        MonGraphique_PolairesTrapezes.Legende = "- ReSau"
        MonGraphique_PolairesTrapezes.EcritLegende(MonGraphique_PolairesTrapezes.PositionLegendeHautDroite)
        ' The curves are chained. ReEmp is drawn only if ReMoy was drawn, and ReSau only if both
        ' were. An array that is Nothing or has one element stops the chain. For example, if ReEmp
        ' is Nothing, only the green curve appears, even when ReSau has points.
        If Not AileTrapeze.PointsPolaireReMoy Is Nothing Then

            If Not AileTrapeze.PointsPolaireReMoy.Length = 1 Then
                MonGraphique_PolairesTrapezes.CouleurCourbe = Color.Green
                MonGraphique_PolairesTrapezes.DessineCourbe(AileTrapeze.PointsPolaireReMoy)
                If Not AileTrapeze.PointsPolaireReEmp Is Nothing Then
                    If Not AileTrapeze.PointsPolaireReEmp.Length = 1 Then
                        MonGraphique_PolairesTrapezes.CouleurCourbe = Color.Blue
                        MonGraphique_PolairesTrapezes.DessineCourbe(AileTrapeze.PointsPolaireReEmp)
                        If Not AileTrapeze.PointsPolaireReSau Is Nothing Then
                            If Not AileTrapeze.PointsPolaireReSau.Length = 1 Then
                                MonGraphique_PolairesTrapezes.CouleurCourbe = Color.Red
                                MonGraphique_PolairesTrapezes.DessineCourbe(AileTrapeze.PointsPolaireReSau)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints the computed elliptic-wing polars with the same chaining rule as the trapezoidal
    ''' ones, but with only the ReMoy and ReEmp series.
    ''' </summary>
    Private Sub DessinePolairesElliptiques(ByVal GraphPolaires As Graphics)
        MonGraphique_PolairesElliptiques.ContexteGraphique = GraphPolaires
        MonGraphique_PolairesElliptiques.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_PolairesElliptiques.PositionneReperes()
        MonGraphique_PolairesElliptiques.Titre = "Polaires aile elliptique calculée"
        MonGraphique_PolairesElliptiques.EcritTitre(MonGraphique_PolairesElliptiques.PositionTitreBasCentre)
        MonGraphique_PolairesElliptiques.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_PolairesElliptiques.Legende = "- ReMoy"
        MonGraphique_PolairesElliptiques.EcritLegende(MonGraphique_PolairesElliptiques.PositionLegendeHautGauche)
        MonGraphique_PolairesElliptiques.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_PolairesElliptiques.Legende = "- ReEmp"
        MonGraphique_PolairesElliptiques.EcritLegende(MonGraphique_PolairesElliptiques.PositionLegendeHautCentre)
        If Not AileElliptique.PointsPolaireReMoy Is Nothing Then
            If Not AileElliptique.PointsPolaireReMoy.Length = 1 Then
                MonGraphique_PolairesElliptiques.CouleurCourbe = Color.Green
                ' ReEmp is reached only after ReMoy has passed both its Nothing test and its
                ' length test.
                MonGraphique_PolairesElliptiques.DessineCourbe(AileElliptique.PointsPolaireReMoy)
                If Not AileElliptique.PointsPolaireReEmp Is Nothing Then

                    If Not AileElliptique.PointsPolaireReEmp.Length = 1 Then
                        MonGraphique_PolairesElliptiques.CouleurCourbe = Color.Blue
                        MonGraphique_PolairesElliptiques.DessineCourbe(AileElliptique.PointsPolaireReEmp)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lays out the chart for the selected trapezoidal polars: axes, bottom title and three
    ''' coloured legends. This method draws no curve.
    ''' </summary>
    Private Sub DessinePolairesTrapezes_Tableau(ByVal GraphPolaires_Tableau As Graphics)
        MonGraphique_PolairesTrapezes_Tableau.ContexteGraphique = GraphPolaires_Tableau
        MonGraphique_PolairesTrapezes_Tableau.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_PolairesTrapezes_Tableau.PositionneReperes()
        MonGraphique_PolairesTrapezes_Tableau.Titre = "Polaires aile trapeze sélectionnée"
        MonGraphique_PolairesTrapezes_Tableau.EcritTitre(MonGraphique_PolairesTrapezes_Tableau.PositionTitreBasCentre)
        MonGraphique_PolairesTrapezes_Tableau.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_PolairesTrapezes_Tableau.Legende = "- ReMoy"
        MonGraphique_PolairesTrapezes_Tableau.EcritLegende(MonGraphique_PolairesTrapezes_Tableau.PositionLegendeHautGauche)
        MonGraphique_PolairesTrapezes_Tableau.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_PolairesTrapezes_Tableau.Legende = "- ReEmp"
        MonGraphique_PolairesTrapezes_Tableau.EcritLegende(MonGraphique_PolairesTrapezes_Tableau.PositionLegendeHautCentre)
        MonGraphique_PolairesTrapezes_Tableau.BrushLegende = New SolidBrush(Color.Red)
        MonGraphique_PolairesTrapezes_Tableau.Legende = "- ReSau"
        MonGraphique_PolairesTrapezes_Tableau.EcritLegende(MonGraphique_PolairesTrapezes_Tableau.PositionLegendeHautDroite)
    End Sub

    ''' <summary>
    ''' Same layout for the selected elliptic polars, with two legends. This method draws no curve
    ''' either.
    ''' </summary>
    Private Sub DessinePolairesElliptiques_Tableau(ByVal GraphPolaires_Tableau As Graphics)
        MonGraphique_PolairesElliptiques_Tableau.ContexteGraphique = GraphPolaires_Tableau
        MonGraphique_PolairesElliptiques_Tableau.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_PolairesElliptiques_Tableau.PositionneReperes()
        MonGraphique_PolairesElliptiques_Tableau.Titre = "Polaires aile elliptique sélectionnée"
        MonGraphique_PolairesElliptiques_Tableau.EcritTitre(MonGraphique_PolairesElliptiques_Tableau.PositionTitreBasCentre)
        MonGraphique_PolairesElliptiques_Tableau.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_PolairesElliptiques_Tableau.Legende = "- ReMoy"
        MonGraphique_PolairesElliptiques_Tableau.EcritLegende(MonGraphique_PolairesElliptiques_Tableau.PositionLegendeHautGauche)
        MonGraphique_PolairesElliptiques_Tableau.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_PolairesElliptiques_Tableau.Legende = "- ReEmp"
        MonGraphique_PolairesElliptiques_Tableau.EcritLegende(MonGraphique_PolairesElliptiques_Tableau.PositionLegendeHautCentre)

    End Sub
    ''' <summary>
    ''' Paints the spanwise Cz distributions: the elliptic reference in green and the trapezoidal
    ''' wing in blue, on one set of axes.
    ''' </summary>
    Public Sub DessineRepartitionCz(ByVal GraphRepartition As Graphics)
        MonGraphique_RepartitionCz.ContexteGraphique = GraphRepartition
        MonGraphique_RepartitionCz.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_RepartitionCz.PositionneReperes()
        MonGraphique_RepartitionCz.Titre = "Répartitions des Cz"
        MonGraphique_RepartitionCz.EcritTitre(MonGraphique_RepartitionCz.PositionTitreHautCentre)
        MonGraphique_RepartitionCz.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_RepartitionCz.Legende = "Ellipse"
        MonGraphique_RepartitionCz.EcritLegende(MonGraphique_RepartitionCz.PositionLegendeHautGauche)
        MonGraphique_RepartitionCz.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_RepartitionCz.Legende = "Trapeze"
        MonGraphique_RepartitionCz.EcritLegende(MonGraphique_RepartitionCz.PositionLegendeHautDroite)
        If AileElliptique IsNot Nothing Then
            ' The Y scale is recomputed on every paint from the current CzAile, so it follows the
            ' wing without another call to InitGraphiqueRepartitionCz.
            MonGraphique_RepartitionCz.EchellesAxes = New PointF(1.0, Round(AileElliptique.CzAile / 40, 3))
        End If
        MonGraphique_RepartitionCz.CouleurCourbe = Color.Red

        ''Tracé de la répartition Elliptique
        MonGraphique_RepartitionCz.CouleurCourbe = Color.Green
        ' Each curve is drawn on its own whenever its array is not Nothing, with no length test
        ' here. The blue curve can therefore appear without the green one.
        If Not AileElliptique.PointsRepartitionCz Is Nothing Then
            MonGraphique_RepartitionCz.DessineCourbe(AileElliptique.PointsRepartitionCz)
        End If

        ''Tracé de la répartition réelle
        MonGraphique_RepartitionCz.CouleurCourbe = Color.Blue
        If Not AileTrapeze.PointsRepartitionCz Is Nothing Then
            MonGraphique_RepartitionCz.DessineCourbe(AileTrapeze.PointsRepartitionCz)
        End If
    End Sub
    ''' <summary>
    ''' Paints the spanwise lift distributions, structured like DessineRepartitionCz: green
    ''' elliptic, blue trapezoidal, Y scale taken from CzAile.
    ''' </summary>
    Public Sub DessineRepartitionPortance(ByVal GraphRepartition As Graphics)
        MonGraphique_RepartitionPortance.ContexteGraphique = GraphRepartition
        MonGraphique_RepartitionPortance.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_RepartitionPortance.PositionneReperes()
        MonGraphique_RepartitionPortance.Titre = "Répartitions de Portance"
        MonGraphique_RepartitionPortance.EcritTitre(MonGraphique_RepartitionPortance.PositionTitreHautCentre)
        MonGraphique_RepartitionPortance.BrushLegende = New SolidBrush(Color.Green)
        MonGraphique_RepartitionPortance.Legende = "Ellipse"
        MonGraphique_RepartitionPortance.EcritLegende(MonGraphique_RepartitionPortance.PositionLegendeHautGauche)
        MonGraphique_RepartitionPortance.BrushLegende = New SolidBrush(Color.Blue)
        MonGraphique_RepartitionPortance.Legende = "Trapeze"
        MonGraphique_RepartitionPortance.EcritLegende(MonGraphique_RepartitionPortance.PositionLegendeHautDroite)
        If AileElliptique IsNot Nothing Then
            ' The Y scale is refreshed on every paint, as in the Cz chart.
            MonGraphique_RepartitionPortance.EchellesAxes = New PointF(1.0, Round(AileElliptique.CzAile / 40, 3))
        End If
        MonGraphique_RepartitionPortance.CouleurCourbe = Color.Red

        ''Tracé de la répartition Elliptique
        MonGraphique_RepartitionPortance.CouleurCourbe = Color.Green
        ' The elliptic and trapezoidal lift curves are each drawn independently whenever their
        ' arrays exist.
        If Not AileElliptique.PointsRepartitionPortance Is Nothing Then
            MonGraphique_RepartitionPortance.DessineCourbe(AileElliptique.PointsRepartitionPortance)
        End If

        ''Tracé de la répartition réelle
        MonGraphique_RepartitionPortance.CouleurCourbe = Color.Blue
        If Not AileTrapeze.PointsRepartitionPortance Is Nothing Then
            MonGraphique_RepartitionPortance.DessineCourbe(AileTrapeze.PointsRepartitionPortance)
        End If
    End Sub

    ''' <summary>
    ''' Draws the elliptic wing planform centred on the chart origin, plus a dashed line at the
    ''' position given by FoyerAile.
    ''' </summary>
    Public Sub DessineAilesElliptiques(ByVal GraphAileElliptique As Graphics)
        MonGraphique_AilesElliptiques.ContexteGraphique = GraphAileElliptique
        MonGraphique_AilesElliptiques.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_AilesElliptiques.PositionneReperes()
        MonGraphique_AilesElliptiques.Titre = "Ailes elliptiques"
        MonGraphique_AilesElliptiques.EcritTitre(MonGraphique_AilesElliptiques.PositionTitreHautGauche)
        Dim EnvergureOriginale As Single = 0
        Dim CordeEmplantureOriginale As Single = 0
        ' A failure while reading the span is shown in a message box and leaves EnvergureOriginale
        ' at 0.
        Try
            If Not AileElliptique.Envergure = 0 Then
                EnvergureOriginale = AileElliptique.Envergure
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The span is halved after the Try block, so a span that could not be read stays at 0.
        EnvergureOriginale = EnvergureOriginale / 2
        If Not AileElliptique.CordeEmplanture = 0 Then
            CordeEmplantureOriginale = AileElliptique.CordeEmplanture / 2
        End If
        ' Nothing is drawn when the root chord is zero, whatever the span.
        If Not CordeEmplantureOriginale = 0 Then
            MonGraphique_AilesElliptiques.CouleurCourbe = Color.Green
            MonGraphique_AilesElliptiques.TypeStylet = Drawing2D.DashStyle.Solid
            ' With Envergure 2000 and CordeEmplanture 200, this passes -1000, 100, 2000, 200: the
            ' left tip, half the root chord, then the full span and full root chord.
            MonGraphique_AilesElliptiques.DessineEllipse(-EnvergureOriginale, CordeEmplantureOriginale, EnvergureOriginale * 2, CordeEmplantureOriginale * 2)

            ' The dashed line spans the middle half of the wing and sits at half the root chord
            ' minus FoyerAile. For example, a FoyerAile of 50 with the numbers above gives a line
            ' from x -500 to 500 at y 50.
            Dim DebutLigneCorde As New PointF(-EnvergureOriginale / 2, CordeEmplantureOriginale - AileElliptique.FoyerAile)
            Dim FinLigneCorde As New PointF(EnvergureOriginale / 2, CordeEmplantureOriginale - AileElliptique.FoyerAile)
            MonGraphique_AilesElliptiques.TypeStylet = Drawing2D.DashStyle.Custom
            MonGraphique_AilesElliptiques.DessineLigne(DebutLigneCorde, FinLigneCorde)
        End If
    End Sub

    ''' <summary>
    ''' Draws the trapezoidal wing planform as a five-point polygon centred on the origin, plus a
    ''' dashed line at AileTrapeze.FoyerAile.
    ''' </summary>
    Public Sub DessineAilesTrapezes(ByVal GraphAileTrapeze As Graphics)
        MonGraphique_AilesTrapezes.ContexteGraphique = GraphAileTrapeze
        MonGraphique_AilesTrapezes.TypeStylet = Drawing2D.DashStyle.Solid
        MonGraphique_AilesTrapezes.PositionneReperes()
        MonGraphique_AilesTrapezes.Titre = "Ailes trapèzes"
        MonGraphique_AilesTrapezes.EcritTitre(MonGraphique_AilesTrapezes.PositionTitreHautGauche)
        Dim EnvergureOriginale As Single = 0
        Dim CordeEmplantureOriginale As Single = 0
        Dim CordeSaumonOriginale As Single = 0
        Dim FoyerOriginal As Single = 0
        Try
            ' The span is taken from AileElliptique, so both planform charts are drawn with the
            ' same span. A read failure is shown in a message box and the half-span stays 0.
            If Not AileElliptique.Envergure = 0 Then
                EnvergureOriginale = AileElliptique.Envergure / 2
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If Not AileTrapeze.CordeEmplanture = 0 Then
            ' Only the root chord is halved. The tip chord and FoyerAile are used at full size,
            ' measured down from the y value of half the root chord.
            CordeEmplantureOriginale = AileTrapeze.CordeEmplanture / 2
        End If
        If Not AileTrapeze.CordeSaumon = 0 Then
            CordeSaumonOriginale = AileTrapeze.CordeSaumon
        End If
        If Not AileTrapeze.FoyerAile = 0 Then
            FoyerOriginal = AileTrapeze.FoyerAile
        End If
        ' The points follow each other: left tip front, right tip front, right tip rear, centre
        ' rear, left tip rear. With span 2000, root chord 200 and tip chord 120, they are
        ' (-1000,100), (1000,100), (1000,-20), (0,-100) and (-1000,-20).
        Dim AileCoin1 As New PointF(-EnvergureOriginale, CordeEmplantureOriginale)
        Dim AileCoin2 As New PointF(EnvergureOriginale, CordeEmplantureOriginale)
        Dim AileCoin3 As New PointF(EnvergureOriginale, CordeEmplantureOriginale - CordeSaumonOriginale)
        Dim AileCoin4 As New PointF(0, -CordeEmplantureOriginale)
        Dim AileCoin5 As New PointF(-EnvergureOriginale, CordeEmplantureOriginale - CordeSaumonOriginale)
        Dim tableauDePointsAile As PointF() = {AileCoin1, AileCoin2, AileCoin3, AileCoin4, AileCoin5}
        ' Nothing is drawn when the root chord is zero, even though the points above are always
        ' built.
        If Not CordeEmplantureOriginale = 0 Then
            MonGraphique_AilesTrapezes.CouleurCourbe = Color.Green
            MonGraphique_AilesTrapezes.TypeStylet = Drawing2D.DashStyle.Solid
            MonGraphique_AilesTrapezes.DessinePoligone(tableauDePointsAile)
            ' The dashed line spans from minus to plus a quarter of the span, at half the root
            ' chord minus FoyerAile.
            Dim DebutLigneCorde As New PointF(-EnvergureOriginale / 2, CordeEmplantureOriginale - FoyerOriginal)
            Dim FinLigneCorde As New PointF(EnvergureOriginale / 2, CordeEmplantureOriginale - FoyerOriginal)
            MonGraphique_AilesTrapezes.TypeStylet = Drawing2D.DashStyle.Custom
            MonGraphique_AilesTrapezes.DessineLigne(DebutLigneCorde, FinLigneCorde)
        End If
    End Sub
    ''' <summary>
    ''' Each Paint handler below only forwards the event's Graphics to the matching Dessine method,
    ''' so all drawing happens during the paint pass of its PictureBox.
    ''' </summary>
    Private Sub PictureBox_Profil_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles PictureBox_Profil.Paint
        DessineProfil(e.Graphics)
    End Sub
    ''' <summary>
    ''' Calls XFoil.tueXfoil, then moves the focus to the model-name box.
    ''' </summary>
    Private Sub Btn_StopXFoil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StopXFoil.Click
        XFoil.tueXfoil()
        Txt_NomModele.Select()
    End Sub
    Private Sub PictureBox_PolairesTrapeze_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_PolairesTrapeze.Paint
        DessinePolairesTrapezes(e.Graphics)
    End Sub

    Private Sub PictureBox_PolairesTrapeze_Tableau_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_PolairesTrapeze_Tableau.Paint
        DessinePolairesTrapezes_Tableau(e.Graphics)
    End Sub
    Private Sub PictureBox_PolairesElliptique_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_PolairesElliptique.Paint
        DessinePolairesElliptiques(e.Graphics)
    End Sub
    Private Sub PictureBox_PolairesElliptique_Tableau_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_PolairesElliptique_Tableau.Paint
        DessinePolairesElliptiques_Tableau(e.Graphics)
    End Sub
    ''' <summary>
    ''' This box and the lift box are the ones that InitGraphiqueRepartitionCz and
    ''' InitGraphiqueRepartitionPortance invalidate, which triggers these handlers.
    ''' </summary>
    Private Sub PictureBox_RepartitionCz_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_RepartitionCz.Paint

        DessineRepartitionCz(e.Graphics)
    End Sub

    Private Sub PictureBox_RepartitionPortance_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_RepartitionPortance.Paint

        DessineRepartitionPortance(e.Graphics)
    End Sub
    Private Sub PictureBox_AilesElliptiques_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_AilesElliptiques.Paint
        DessineAilesElliptiques(e.Graphics)
    End Sub
    Private Sub PictureBox_AilesTrapezes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_AilesTrapezes.Paint
        DessineAilesTrapezes(e.Graphics)
    End Sub

    ''' <summary>
    ''' Assigning e.KeyChar replaces the typed character before the text box inserts it.
    ''' </summary>
    Private Sub Txt_Allongement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Allongement.KeyPress
        'Adapte le separateur decimal
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Validated runs only when Validating was not cancelled, so this clears any error icon left by
    ''' an earlier rejected entry.
    ''' </summary>
    Private Sub Txt_Allongement_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Allongement.Validated
        ErrorProvider1.SetError(Txt_Allongement, "")
    End Sub
    ''' <summary>
    ''' Accepts an aspect ratio from 5 to 35 inclusive. Any rejection cancels the focus change,
    ''' selects the text and shows a message through ErrorProvider1.
    ''' </summary>
    Private Sub Txt_Allongement_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt_Allongement.Validating
        Try
            ' Empty text is rejected with a plain Exception before CDbl is reached, so the
            ' empty-text catch handles it rather than the InvalidCastException catch.
            If Txt_Allongement.Text = "" Then
                Throw New Exception
            End If
            If CDbl(Txt_Allongement.Text) < 5 Then
                Throw New Exception
            End If
            If CDbl(Txt_Allongement.Text) > 35 Then
                Throw New Exception
            End If
            ' Both wings are updated and XFoil.ReinitCoefsAiles is called only when the value
            ' differs from the stored one, so leaving the box with an unchanged value triggers no
            ' reset.
            If Not (AileElliptique.Allongement = Txt_Allongement.Text) Then
                AileElliptique.Allongement = Txt_Allongement.Text
                AileTrapeze.Allongement = Txt_Allongement.Text
                XFoil.ReinitCoefsAiles()
            End If
        Catch bgus As InvalidCastException
            e.Cancel = True
            Txt_Allongement.SelectAll()
            ErrorProvider1.SetError(Txt_Allongement, "Valeur d'allongement incorrecte." & Environment.NewLine & _
                                                      "Entrez un nombre supérieur ou égal à 5 et inférieur ou égal à 35, " & _
                                                      "le séparateur décimal à utiliser est: " & SeparateurDecimal)
        Catch ex3 As Exception When Txt_Allongement.Text = ""
            e.Cancel = True
            Txt_Allongement.SelectAll()
            ErrorProvider1.SetError(Txt_Allongement, "L'allongement choisi ne peut pas être vide (entrez un nombre supérieur " & _
                                                      "ou égal à 5 et inférieur ou égal à 35)")
        Catch ex4 As Exception When CDbl(Txt_Allongement.Text) < 5
            e.Cancel = True
            Txt_Allongement.SelectAll()
            ErrorProvider1.SetError(Txt_Allongement, "Valeur d'allongement incorrecte." & Environment.NewLine & _
                                                      "Entrez un nombre supérieur ou égal à 5 et inférieur ou égal à 35, " & _
                                                      "le séparateur décimal à utiliser est: " & SeparateurDecimal)
        Catch ex5 As Exception When CDbl(Txt_Allongement.Text) > 35
            e.Cancel = True
            Txt_Allongement.SelectAll()
            ErrorProvider1.SetError(Txt_Allongement, "Valeur d'allongement incorrecte." & Environment.NewLine & _
                                                      "Entrez un nombre supérieur ou égal à 5 et inférieur ou égal à 35, " & _
                                                      "le séparateur décimal à utiliser est: " & SeparateurDecimal)
        End Try
    End Sub

    ''' <summary>
    ''' As for the aspect ratio, the character returned by RetourneCaractereNumericDecimal replaces
    ''' the key typed in the wing-Cz box.
    ''' </summary>
    Private Sub Txt_CzAile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_CzAile.KeyPress
        'On adapte le separateur decimal
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Clears the wing-Cz error icon once the box has passed validation.
    ''' </summary>
    Private Sub Txt_CzAile_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_CzAile.Validated
        ErrorProvider1.SetError(Txt_CzAile, "")
    End Sub

End Class
