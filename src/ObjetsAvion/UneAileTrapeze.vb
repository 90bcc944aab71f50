' Computes the aerodynamic figures of a trapezoidal wing through chained property setters. Setting
' an input such as Envergure, Allongement, Effilement, ChargeAlaire, CzAile or the environment
' stores it, then assigns freshly computed values to dependent properties, whose setters recompute
' their own dependents in turn. Each Calcul function reads current property values, so the order
' of assignments inside a setter decides what later steps see. The value 99 marks drag, moment,
' glide and sink figures not yet known and is passed along instead of a number. The attached
' environment supplies gravity, air density and temperature.
Imports System.Xml.Serialization

Namespace ObjetsAvion
<Serializable()> _
Public Class UneAileTrapeze

    ''' <summary>
    ''' XmlIgnore leaves these point arrays out of XML serialization, so they are not written or
    ''' restored with the wing's other public members.
    ''' </summary>
    <XmlIgnore()> Public PointsPolaireReEmp() As PointF
    <XmlIgnore()> Public PointsPolaireReMoy() As PointF
    <XmlIgnore()> Public PointsPolaireReSau() As PointF
    <XmlIgnore()> Public PointsRepartitionCz() As PointF
    <XmlIgnore()> Public PointsRepartitionPortance() As PointF

    ' événements publics
    ' voilure
    Public Event CoefsAileTrapezeSontModifies()
    ''' <summary>
    ''' Raised by AileTrapezeModifie, which nearly every setter calls; because setters cascade, one
    ''' input change raises it many times, once per property touched.
    ''' </summary>
    Public Event AileTrapezeEstModifie()
    Public Event ReDessinePolaires()

    ' méthodes associées
    ' voilure
    Protected Sub AileTrapezeModifie()
        RaiseEvent AileTrapezeEstModifie()
    End Sub


    ' variables publiques
    ' voilure
    Private _AllongementOpt As Double
    Public Property AllongementOpt() As Double
        Get
            Return _AllongementOpt
        End Get
        Set(ByVal value As Double)
            _AllongementOpt = value
        End Set
    End Property
    Private _FinesseOpt As Single
    Public Property FinesseOpt() As Single
        Get
            Return _FinesseOpt
        End Get
        Set(ByVal value As Single)
            _FinesseOpt = value
        End Set
    End Property
    Private _CzAileOpt As Double
    Public Property CzAileOpt() As Double
        Get
            Return _CzAileOpt
        End Get
        Set(ByVal value As Double)
            _CzAileOpt = value
        End Set
    End Property
    Private _TauxChuteOpt As Single
    Public Property TauxChuteOpt() As Single
        Get
            Return _TauxChuteOpt
        End Get
        Set(ByVal value As Single)
            _TauxChuteOpt = value
        End Set
    End Property
    ' environnement
    Private WithEvents _Environnement As UnEnvironnement
    Public WriteOnly Property Environnement() As UnEnvironnement
        Set(ByVal value As UnEnvironnement)
            _Environnement = value
            ' Speed is computed before the coefficient: if the coefficient then changes, its
            ' setter recomputes the three Reynolds numbers with the new speed, and if it doesn't,
            ' the speed setter has already done so with that same coefficient.
            VitesseEnPalier = CalculVitesseEnPalier()
            CoefRe = CalculCoefRe()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileTrapezeModifie()
        End Set
    End Property
    ' méthodes associées
    ' environnement
    Protected Sub EnvironnementModifie() Handles _Environnement.EnvEstModifie
        ' The speed setter also refreshes horizontal speed, sink rate and the Reynolds numbers, so
        ' only these two assignments are needed when the environment changes.
        VitesseEnPalier = CalculVitesseEnPalier()
        CoefRe = CalculCoefRe()
    End Sub


    ' variables publiques
    ' trainée induite
    Private _FacteurOswald As Single = 0.85
    ''' <summary>
    ''' Default matches CalculFacteurOswald; changing it recomputes induced drag, which flows on to
    ''' total drag, glide ratio, horizontal speed and sink rate.
    ''' </summary>
    Public Property FacteurOswald() As Single
        Get
            Return _FacteurOswald
        End Get
        Set(ByVal value As Single)
            _FacteurOswald = value
            CxInduit = CalculCxInduit()
            AileTrapezeModifie()
        End Set
    End Property
    'masse en kg
    Private _Masse As Single = 0
    Public Property Masse() As Single
        Get
            Return _Masse
        End Get
        Set(ByVal value As Single)
            _Masse = value
        End Set
    End Property
    ' angle induit en degres
    Private _AngleInduit As Single = 0
    Public Property AngleInduit() As Single
        Get
            Return _AngleInduit
        End Get
        Set(ByVal value As Single)
            _AngleInduit = value
            AileTrapezeModifie()
        End Set
    End Property
    ' trainée totale
    Private _CxTotal As Single = 99
    ''' <summary>
    ''' 99 means unknown: CalculCxTotal returns 99 until both Cx and CxInduit are real, and Finesse,
    ''' VitesseHorizontale and TauxChute stay 99 while it does.
    ''' </summary>
    Public Property CxTotal() As Single
        Get
            Return _CxTotal
        End Get
        Set(ByVal value As Single)
            _CxTotal = value
            Finesse = CalculFinesse()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileTrapezeModifie()
        End Set
    End Property
    ' trainée induite
    Private _CxInduit As Single = 99
    Public Property CxInduit() As Single
        Get
            Return _CxInduit
        End Get
        Set(ByVal value As Single)
            _CxInduit = value
            ' Assigning CxTotal recomputes Finesse and VitesseHorizontale, each of which
            ' recomputes TauxChute.
            CxTotal = CalculCxTotal()
            AileTrapezeModifie()
        End Set
    End Property
    ' corde
    Private _FoyerAile As Single = 0
    Public Property FoyerAile() As Single
        Get
            Return _FoyerAile
        End Get
        Set(ByVal value As Single)
            _FoyerAile = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _CordeMoyenne As Single = 0
    Public Property CordeMoyenne() As Single
        Get
            Return _CordeMoyenne
        End Get
        Set(ByVal value As Single)
            _CordeMoyenne = value
            ' The foyer sits at a quarter of the mean chord; with the constructor geometry a mean
            ' chord of about 134.8 mm gives 33.7 mm.
            FoyerAile = CalculFoyerAile()
            ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
            AileTrapezeModifie()
        End Set
    End Property
    Private _CordeEmplanture As Single = 0
    Public Property CordeEmplanture() As Single
        Get
            Return _CordeEmplanture
        End Get
        Set(ByVal value As Single)
            _CordeEmplanture = value
            ' The root chord feeds the root Reynolds number directly and the mean chord, which
            ' depends on both root and tip.
            ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
            CordeMoyenne = CalculCordeMoyenne()
            AileTrapezeModifie()
        End Set
    End Property
    Private _CordeSaumon As Single = 0
    Public Property CordeSaumon() As Single
        Get
            Return _CordeSaumon
        End Get
        Set(ByVal value As Single)
            _CordeSaumon = value
            ' The root chord is derived from the tip chord, so it is refreshed before the mean
            ' chord, which needs both.
            CordeEmplanture = CalculCordeEmplanture()
            ReEnCoursCordeSaumon = CalculReEnCoursCordeSaumon()
            CordeMoyenne = CalculCordeMoyenne()
            AileTrapezeModifie()
        End Set
    End Property
    ' nombre de Reynolds
    Private _CoefRe As Single = 70000
    Public Property CoefRe() As Single
        Get
            Return _CoefRe
        End Get
        Set(ByVal value As Single)
            ' Reads the current value through the property and skips everything when the new value
            ' is equal, so an unchanged coefficient triggers no Reynolds recalculation and no
            ' events.
            If CoefRe <> value Then
                _CoefRe = value
                ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
                ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
                ReEnCoursCordeSaumon = CalculReEnCoursCordeSaumon()
                ' Raised once the mean, root and tip Reynolds numbers are all refreshed.
                RaiseEvent CoefsAileTrapezeSontModifies()
                AileTrapezeModifie()
            End If
        End Set
    End Property
    ' corde Ref
    Private _ReEnCoursCordeMoyenne As Double = 0
    Public Property ReEnCoursCordeMoyenne() As Double
        Get
            Return _ReEnCoursCordeMoyenne
        End Get
        Set(ByVal value As Double)
            _ReEnCoursCordeMoyenne = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _ReEnCoursCordeEmplanture As Double = 0
    Public Property ReEnCoursCordeEmplanture() As Double
        Get
            Return _ReEnCoursCordeEmplanture
        End Get
        Set(ByVal value As Double)
            _ReEnCoursCordeEmplanture = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _ReEnCoursCordeSaumon As Double = 0
    Public Property ReEnCoursCordeSaumon() As Double
        Get
            Return _ReEnCoursCordeSaumon
        End Get
        Set(ByVal value As Double)
            _ReEnCoursCordeSaumon = value
            AileTrapezeModifie()
        End Set
    End Property
    ' centre de poussee ( = 99 si pas de moment donc centre de poussee a 1 / 4 de corde )
    ' ( indique en % de corde )
    Private _CentrePoussee As Single = 99
    Public Property CentrePoussee() As Single
        Get
            Return _CentrePoussee
        End Get
        Set(ByVal value As Single)
            _CentrePoussee = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _Cx As Single = 99
    ''' <summary>
    ''' Profile drag, 99 until a value is set; once it and CxInduit are both real, CxTotal becomes
    ''' their sum.
    ''' </summary>
    Public Property Cx() As Single
        Get
            Return _Cx
        End Get
        Set(ByVal value As Single)
            _Cx = value
            CxTotal = CalculCxTotal()
            AileTrapezeModifie()
        End Set
    End Property
    Private _Cm As Single = 99
    ''' <summary>
    ''' Pitching moment coefficient; while it is 99 CentrePoussee stays 99, otherwise, with a
    ''' nonzero CzProfil, CalculCentrePoussee places it.
    ''' </summary>
    Public Property Cm() As Single
        Get
            Return _Cm
        End Get
        Set(ByVal value As Single)
            _Cm = value
            CentrePoussee = CalculCentrePoussee()
            AileTrapezeModifie()
        End Set
    End Property
    Private _alpha As Single = 99
    Public Property alpha() As Single
        Get
            Return _alpha
        End Get
        Set(ByVal value As Single)
            _alpha = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _Cm0 As Single = 99
    Public Property Cm0() As Single
        Get
            Return _Cm0
        End Get
        Set(ByVal value As Single)
            _Cm0 = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _alpha0 As Single = 99
    Public Property alpha0() As Single
        Get
            Return _alpha0
        End Get
        Set(ByVal value As Single)
            _alpha0 = value
            AileTrapezeModifie()
        End Set
    End Property
    Private _CzProfil As Single = 0.3
    Public Property CzProfil() As Single
        Get
            Return _CzProfil
        End Get
        Set(ByVal value As Single)
            _CzProfil = value
            CentrePoussee = CalculCentrePoussee()
            AileTrapezeModifie()
        End Set
    End Property
    ' vitesse horizontale en palier, sans correction d'angle
    Private _VitesseEnPalier As Single = 0
    Public Property VitesseEnPalier() As Single
        Get
            Return _VitesseEnPalier
        End Get
        Set(ByVal value As Single)
            _VitesseEnPalier = value
            ' The horizontal speed and sink rate follow every change of speed.
            VitesseHorizontale = CalculVitesseHorizontale()
            ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
            ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
            ReEnCoursCordeSaumon = CalculReEnCoursCordeSaumon()
            ' Same ordering as in CoefRe: handlers see all three Reynolds numbers updated.
            RaiseEvent CoefsAileTrapezeSontModifies()
            AileTrapezeModifie()
        End Set
    End Property

    ' variables de base
    ' sustentation
    Private _CzAile As Double = 0
    Public Property CzAile() As Double
        Get
            Return _CzAile
        End Get
        Set(ByVal value As Double)
            ' Order matters: CxInduit is assigned before Finesse so CalculFinesse divides by a
            ' CxTotal already refreshed by the induced-drag setter. With an environment attached,
            ' a positive loading and CzAile 0, the level speed becomes infinite because the
            ' loading is divided by zero.
            _CzAile = value
            AngleInduit = CalculAngleInduit()
            CxInduit = CalculCxInduit()
            VitesseEnPalier = CalculVitesseEnPalier()
            CzProfil = CalculCzProfil()
            Finesse = CalculFinesse()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileTrapezeModifie()
        End Set
    End Property
    Private _Allongement As Double = 0
    Public Property Allongement() As Double
        Get
            Return _Allongement
        End Get
        Set(ByVal value As Double)
            _Allongement = value
            ' Surface changes first so the chord chain it triggers (tip, root, mean chord) uses
            ' the new area; induced angle, induced drag and CzProfil all return 0 when the aspect
            ' ratio is 0.
            Surface = CalculSurface()
            AngleInduit = CalculAngleInduit()
            CxInduit = CalculCxInduit()
            CzProfil = CalculCzProfil()
            AileTrapezeModifie()
        End Set
    End Property
    ' geometrie de l'aile
    ' envergure en mm
    Private _Envergure As Single = 0
    Public Property Envergure() As Single
        Get
            Return _Envergure
        End Get
        Set(ByVal value As Single)
            ' Span feeds the tip chord directly and again through Surface, whose setter recomputes
            ' the tip chord a second time with the new area.
            _Envergure = value
            CordeSaumon = CalculCordeSaumon()
            Surface = CalculSurface()
            AileTrapezeModifie()
        End Set
    End Property
    ' surface en dm²
    Private _Surface As Single = 0
    Public Property Surface() As Single
        Get
            Return _Surface
        End Get
        Set(ByVal value As Single)
            _Surface = value
            ' Masse is the product of area and wing loading and is only stored, with no further
            ' cascade.
            Masse = CalculMasse()
            CordeSaumon = CalculCordeSaumon()
            AileTrapezeModifie()
        End Set
    End Property
    ' charge alaire Kg / m²
    Private _ChargeAlaire As Single = 0
    Public Property ChargeAlaire() As Single
        Get
            Return _ChargeAlaire
        End Get
        Set(ByVal value As Single)
            _ChargeAlaire = value
            Masse = CalculMasse()
            ' Loading changes the mass and the level-flight speed, whose setter refreshes
            ' horizontal speed, sink rate and the Reynolds numbers.
            VitesseEnPalier = CalculVitesseEnPalier()
            AileTrapezeModifie()
        End Set
    End Property
    Private _Effilement As Single = 0.4
    Public Property Effilement() As Single
        Get
            Return _Effilement
        End Get
        Set(ByVal value As Single)
            _Effilement = value
            ' The tip chord is recomputed with the new taper and its setter already derives the
            ' root chord; the root is then recomputed here from that same tip value.
            CordeSaumon = CalculCordeSaumon()
            CordeEmplanture = CalculCordeEmplanture()
            AileTrapezeModifie()
        End Set
    End Property
    ' performances
    Private _Finesse As Single = 99
    Public Property Finesse() As Single
        Get
            Return _Finesse
        End Get
        Set(ByVal value As Single)
            _Finesse = value
            ' Sink rate is horizontal speed divided by glide ratio, so both of these setters
            ' refresh it.
            TauxChute = CalculTauxChute()
            AileTrapezeModifie()
        End Set
    End Property
    Private _VitesseHorizontale As Single = 99
    Public Property VitesseHorizontale() As Single
        Get
            Return _VitesseHorizontale
        End Get
        Set(ByVal value As Single)
            _VitesseHorizontale = value
            TauxChute = CalculTauxChute()
            AileTrapezeModifie()
        End Set
    End Property
    Private _TauxChute As Single = 99
    Public Property TauxChute() As Single
        Get
            Return _TauxChute
        End Get
        Set(ByVal value As Single)
            _TauxChute = value
            AileTrapezeModifie()
        End Set
    End Property
    ' decrochage
    Private _CzMax As Single = 99
    Public Property CzMax() As Single
        Get
            Return _CzMax
        End Get
        Set(ByVal value As Single)
            _CzMax = value
            AileTrapezeModifie()
        End Set
    End Property


    ' variables prives
    ' geometrie de l'aile
    ' corde de l'aile elliptique en mm
    Private Function CalculCordeMoyenneElliptique() As Single
        If Allongement = 0 Then Return 0
        Return CSng(Math.Sqrt(Surface / Allongement) * 3200 / 29.608813203268074)
    End Function
    Protected Function CalculCordeMoyenne() As Single

        ' Mean aerodynamic chord of a trapezoid, 2/3·(Ce²+Ce·Cs+Cs²)/(Ce+Cs): root 181.43 mm and
        ' tip 72.57 mm give 51349.6 over 254 = 202.16, times 2/3 ≈ 134.8 mm. When both chords are
        ' 0 the division is 0/0 and yields NaN.
        Return 0.6666666666666666 * _
            (((CordeEmplanture ^ 2) + _
               (CordeEmplanture * CordeSaumon) + _
               (CordeSaumon ^ 2)) / (CordeEmplanture + CordeSaumon))

    End Function
    Protected Function CalculCordeEmplanture() As Single
        ' Root chord is tip chord divided by taper: a 72.57 mm tip with taper 0.4 gives 181.43 mm;
        ' taper 0 returns 0 instead of dividing by zero.
        If Effilement = 0 Then Return 0
        Return CordeSaumon / Effilement
    End Function
    Protected Function CalculCordeSaumon() As Single
        If Envergure = 0 Then Return 0
        If Effilement = 0 Then Return 0
        ' 200·(S/b)·100 is twice the average chord in mm (the 10000 turns dm² per mm into mm),
        ' split by 1 + 1/taper so root and tip average to S/b. Trace: 19.3548 over 1524 is 0.0127,
        ' times 200 is 2.54, over 3.5 is 0.7257, times 100 gives 72.57 mm.
        Return 200 * (Surface / Envergure) / (1 + (1 / Effilement)) * 100
    End Function
    ' taille du foyer en mm
    Private Function CalculFoyerAile() As Single
        Return CordeMoyenne / 4
    End Function
    ' surface de l'aile en dm²
    Private Function CalculSurface() As Single
        If Allongement = 0 Then Return 0
        ' Span in mm squared over aspect ratio gives mm², divided by 10000 for dm²: 1524² / 12 /
        ' 10000 = 19.3548 dm².
        Return CSng((Envergure ^ 2) / Allongement / 10000)
    End Function
    Private Function CalculMasse() As Single
        Return Surface * ChargeAlaire
    End Function
    ' arguments
    ' trainée induite
    Private Function CalculCxInduit() As Single
        If Allongement = 0 Then Return 0
        ' Induced drag Cz²/(π·A·e): 0.4² / (π·12·0.85) ≈ 0.16 / 32.04 ≈ 0.0050.
        Return CSng((CzAile ^ 2) / (Math.PI * Allongement * FacteurOswald))
    End Function
    Private Function CalculAngleInduit() As Single
        If Allongement = 0 Then Return 0
        ' Induced angle in degrees, 57.3 converting from radians: 57.3·0.4/(π·12) ≈ 0.61°.
        Return 57.3 * (CzAile / (Math.PI * Allongement))
    End Function
    ' sustentation en palier
    Private Function CalculVitesseEnPalier() As Single
        If _Environnement Is Nothing Then Return 0
        ' Level speed is sqrt(2g/ρ)·sqrt(loading/10/Cz); for example Pesanteur 9.81, DensiteAir
        ' 1.225, loading 30 and Cz 0.4 give about 4.00·2.74 ≈ 10.96.
        Return CSng(Math.Sqrt((2 * _Environnement.Pesanteur) / _Environnement.DensiteAir)) * CSng(Math.Sqrt(ChargeAlaire / 10 / CzAile))
    End Function
    ' corde Ref
    Private Function CalculReEnCoursCordeMoyenne() As Double
        ' Chord is in mm, hence the division by 1000: coefficient 70000, speed 10 and mean chord
        ' 134.8 give 70·10·134.8 = 94360, rounded to a whole number. With speed 0 all three
        ' Reynolds numbers are 0.
        Return Math.Round(CoefRe / 1000 * VitesseEnPalier * CordeMoyenne, 0)
    End Function
    Private Function CalculReEnCoursCordeEmplanture() As Double
        Return Math.Round(CoefRe / 1000 * VitesseEnPalier * CordeEmplanture, 0)
    End Function
    Private Function CalculReEnCoursCordeSaumon() As Double
        Return Math.Round(CoefRe / 1000 * VitesseEnPalier * CordeSaumon, 0)
    End Function
    ' centre de poussee

    Private Function CalculCzProfil() As Single
        If Allongement = 0 Then Return 0
        ' Profile lift from wing lift, Cz·(1 + 2/A): 0.4·(1 + 2/12) ≈ 0.467.
        Return CzAile * ((2 / Allongement) + 1)
    End Function
    Private Function CalculCentrePoussee() As Single
        If CzProfil = 0 Then Return 99
        If Cm = 99 Then Return 99
        ' The quarter-chord point shifted by the moment: Cm −0.05 with CzProfil 0.5 gives 0.25 +
        ' 0.1 = 0.35.
        Return 0.25F - Cm / CzProfil
    End Function
    ' trainées
    Private Function CalculFacteurOswald() As Single
        Return 0.85
    End Function
    ' traînée totale
    Private Function CalculCxTotal() As Single
        If Cx = 99 Then Return 99
        If CxInduit = 99 Then Return 99
        Return CxInduit + Cx
    End Function
    ' performances
    Private Function CalculFinesse() As Single
        If CxTotal = 99 Then Return 99
        Return CzAile / CxTotal
    End Function
    Private Function CalculVitesseHorizontale() As Single
        If CxTotal = 99 Then Return 99
        ' Level speed scaled by Cz/√(Cz²+Cx²), the cosine of the glide angle; Cz 0.4 and CxTotal
        ' 0.04 give a factor of about 0.995.
        Return CSng(VitesseEnPalier * Math.Sqrt((CzAile ^ 2) / ((CzAile ^ 2) + (CxTotal ^ 2))))
    End Function
    Private Function CalculTauxChute() As Single
        If Finesse = 99 Then Return 99
        ' Horizontal speed over glide ratio: 10.9 over a glide ratio of 10 gives a sink rate of
        ' 1.09.
        Return VitesseHorizontale / Finesse
    End Function
    ' methodes
    ' coefRe
    Private Function CalculCoefRe() As Single
        If _Environnement Is Nothing Then Return 0
        Dim TempK As Double = 273.15 + _Environnement.Temperature
        Dim SutherLandC As Double = 110.4
        Dim MuNuZero As Double = 0.00001711
        ' Sutherland's law for dynamic viscosity, μ0·(T/273.15)^1.5·(273.15+C)/(T+C) with C =
        ' 110.4 K; at 15 °C it gives about 1.784e-5.
        Dim MuNu As Double = (273.15 + SutherLandC) / (TempK + SutherLandC) * (TempK / 273.15) ^ 1.5 * MuNuZero
        ' Density over viscosity is the inverse kinematic viscosity; with DensiteAir 1.225 at 15
        ' °C this is about 68700, which the Reynolds functions multiply by speed and chord in
        ' metres.
        Return CSng(_Environnement.DensiteAir / MuNu)
    End Function
    ''' <summary>
    ''' Envergure is set while Allongement is still 0, so area, tip and root chords start at 0;
    ''' Allongement then fills area and chords, and CzAile the induced terms. CoefRe 70000 equals
    ''' the field default, so its guard skips. Cx is never set, so drag, glide and sink stay 99, and
    ''' without an environment the speed and every Reynolds number stay 0.
    ''' </summary>
    Public Sub New()

        Envergure = 1524
        ChargeAlaire = 30
        Allongement = 12
        Effilement = 0.4
        FacteurOswald = 0.85
        CzAile = 0.4
        CoefRe = 70000
        VitesseEnPalier = 0
        AileTrapezeModifie()

    End Sub

End Class
End Namespace
