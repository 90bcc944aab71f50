' Models an elliptical wing as a web of linked properties: each setter stores its field, then
' assigns the values derived from it through their own setters, so one input ripples through
' surface, chords, drag, speeds and Reynolds numbers. Each setter ends by raising
' AileElliptiqueEstModifie, and nested setters raise it too, so one assignment can raise it many
' times and early handlers see partly updated values. The value 99 marks a coefficient not yet
' known, and several Calcul functions return 99 when an input still holds it. Air density, gravity
' and temperature come from an attached UnEnvironnement, whose change event triggers recalculation
' of level speed and the Reynolds coefficient.
Namespace ObjetsAvion
''' <summary>
''' Définit et calcule les caractéristiques aérodynamiques d'une aile elliptique
''' </summary>
<Serializable()> _
Public Class UneAileElliptique

    ''' <summary>
    ''' These four point arrays carry XmlIgnore, so XML serialization skips them.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public PointsPolaireReEmp() As PointF
    <Xml.Serialization.XmlIgnore()> _
    Public PointsPolaireReMoy() As PointF
    <Xml.Serialization.XmlIgnore()> _
    Public PointsRepartitionCz() As PointF
    <Xml.Serialization.XmlIgnore()> _
    Public PointsRepartitionPortance() As PointF

    ''' <summary>
    ''' Evénement généré quand des coeficients de Reynolds employés dans les calculs sont modifiés
    ''' </summary>
    Public Event CoefsAileElliptiqueSontModifies()

    ''' <summary>
    ''' Evénement généré quand une des valeurs de l'objet est modifiée
    ''' </summary>
    Public Event AileElliptiqueEstModifie()
    ''' <summary>
    ''' Each setter calls this last, after its own dependent assignments. The outermost call of an
    ''' assignment therefore fires once everything it triggered has been recomputed.
    ''' </summary>
    Private Sub AileElliptiqueModifie()
        RaiseEvent AileElliptiqueEstModifie()
    End Sub

    ''' <summary>
    ''' WithEvents ties EnvironnementModifie to whichever environment is currently assigned, and
    ''' reassigning moves the handler to the new one. While this is Nothing, CalculVitesseEnPalier
    ''' and CalculCoefRe return 0.
    ''' </summary>
    Private WithEvents _Environnement As UnEnvironnement
    Public WriteOnly Property Environnement() As UnEnvironnement
        Set(ByVal Value As UnEnvironnement)
            _Environnement = Value
            ' Level speed is computed before CoefRe. Its setter refreshes both Reynolds numbers
            ' with the old CoefRe, and the CoefRe setter redoes them only if the coefficient
            ' really changed.
            VitesseEnPalier = CalculVitesseEnPalier()
            CoefRe = CalculCoefRe()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileElliptiqueModifie()
        End Set
    End Property
    Private Sub EnvironnementModifie() Handles _Environnement.EnvEstModifie
        ' Horizontal speed is not recomputed here directly, but the VitesseEnPalier setter already
        ' refreshes it along with both Reynolds numbers.
        VitesseEnPalier = CalculVitesseEnPalier()
        CoefRe = CalculCoefRe()
    End Sub

    '--------------- Déclaration des variables --------------------------------------
    Private _CoefOswald As Single = 1
    Private _Masse As Single = 0
    Private _AngleInduit As Single = 0
    ''' <summary>
    ''' An initial 99 means not yet computed. CalculCxTotal, CalculFinesse, CalculVitesseHorizontale
    ''' and CalculTauxChute test for 99 and pass it along instead of using it.
    ''' </summary>
    Private _CxTotal As Single = 99
    Private _CxInduit As Single = 0
    Private _FoyerAile As Single = 0
    Private _CordeMoyenne As Single = 0
    Private _CordeEmplanture As Single = 0
    ''' <summary>
    ''' Holds density divided by air viscosity once an environment is attached; until then the 70000
    ''' default is kept, because CalculCoefRe is only called from the environment paths.
    ''' </summary>
    Private _CoefRe As Single = 70000
    Private _ReEnCoursCordeMoyenne As Double = 0
    Private _ReEnCoursCordeEmplanture As Double = 0
    Private _CentrePoussee As Single = 99
    Private _Cx As Single = 99
    Private _Cm As Single = 99
    Private _alpha As Single = 99
    Private _Cm0 As Single = 99
    Private _alpha0 As Single = 99
    Private _CzProfil As Single = 0.3
    Private _VitesseEnPalier As Single = 0
    Private _CzAile As Double = 0
    Private _Allongement As Double = 0
    Private _Envergure As Single = 0
    Private _Surface As Single = 0
    Private _ChargeAlaire As Single = 0
    Private _Finesse As Single = 99
    Private _VitesseHorizontale As Single = 99
    Private _TauxChute As Single = 99
    Private _CzMax As Single = 99

    '--------------- Propriétés --------------------------------------
    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0.88</Minimal>
    ''' <Maximal>1.12</Maximal>
    ''' <Valeur_Par_Défaut>1</Valeur_Par_Défaut>
    ''' <Description>Les limites de variation à 12% donnent un CxInduit de +/- 25% ce qui est largement suffisant pour nos besoins de modélisation</Description>
    ''' <Commentaire>Le plan elliptique a un rendement de 1, les ailes réelles sont en général moins efficaces, de 5 ou 10 à 40 %</Commentaire>
    Private Property CoefOswald() As Single
        Get
            Return _CoefOswald
        End Get
        Set(ByVal Value As Single)
            _CoefOswald = Value
            ' The Oswald factor divides the induced drag, so a value below 1 raises CxInduit: 0.9
            ' turns 0.00424 into about 0.00472.
            CxInduit = CalculCxInduit()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>Kg</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property Masse() As Single
        Get
            Return _Masse
        End Get
        Set(ByVal Value As Single)
            _Masse = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>°</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>1</Valeur_Par_Défaut>
    ''' <Source_Info>Biplans RSA :
    ''' la déviation due à Cxi n'est plus que de 2 degrés; ça ne change rien pour les avitages
    ''' </Source_Info>
    Public Property AngleInduit() As Single
        Get
            Return _AngleInduit
        End Get
        Set(ByVal Value As Single)
            _AngleInduit = Value
            AileElliptiqueModifie()
        End Set
    End Property


    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property CxTotal() As Single
        Get
            Return _CxTotal
        End Get
        Set(ByVal Value As Single)
            _CxTotal = Value
            ' Finesse and horizontal speed both depend on total drag, and both of their setters go
            ' on to refresh TauxChute.
            Finesse = CalculFinesse()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property CxInduit() As Single
        Get
            Return _CxInduit
        End Get
        Set(ByVal Value As Single)
            _CxInduit = Value
            ' Total drag is induced plus profile drag; it stays 99 while Cx is still 99.
            CxTotal = CalculCxTotal()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>mm</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property FoyerAile() As Single
        Get
            Return _FoyerAile
        End Get
        Set(ByVal Value As Single)
            _FoyerAile = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>mm</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>9999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property CordeMoyenne() As Single
        Get
            Return _CordeMoyenne
        End Get
        Set(ByVal Value As Single)
            _CordeMoyenne = Value
            ' The aerodynamic centre and the mean-chord Reynolds number both scale with this
            ' chord.
            FoyerAile = CalculFoyerAile()
            ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
            RaiseEvent CoefsAileElliptiqueSontModifies()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>mm</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property CordeEmplanture() As Single
        Get
            Return _CordeEmplanture
        End Get
        Set(ByVal Value As Single)
            _CordeEmplanture = Value
            ' Only the root Reynolds number depends on the root chord, so no coefficient event is
            ' raised here.
            ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>10000</Minimal>
    ''' <Maximal>300000</Maximal>
    ''' <Valeur_Par_Défaut>70000</Valeur_Par_Défaut>
    Public Property CoefRe() As Single
        Get
            Return _CoefRe
        End Get
        Set(ByVal Value As Single)
            ' Compares through the getter, so assigning the current value does nothing and raises
            ' no event. The constructor's CoefRe = 70000 is such a no-op.
            If CoefRe <> Value Then
                _CoefRe = Value
                ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
                ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
                ' Raised once both Reynolds numbers are refreshed, so a handler sees them current.
                RaiseEvent CoefsAileElliptiqueSontModifies()
                AileElliptiqueModifie()
            End If
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999999999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property ReEnCoursCordeMoyenne() As Double
        Get
            Return _ReEnCoursCordeMoyenne
        End Get
        Set(ByVal Value As Double)
            _ReEnCoursCordeMoyenne = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999999999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property ReEnCoursCordeEmplanture() As Double
        Get
            Return _ReEnCoursCordeEmplanture
        End Get
        Set(ByVal Value As Double)
            _ReEnCoursCordeEmplanture = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>%</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property CentrePoussee() As Single
        Get
            Return _CentrePoussee
        End Get
        Set(ByVal Value As Single)
            _CentrePoussee = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    ''' <Source_Info>Mécanique du Vol; cf. Thèse Val. 12m2 Cx0=0,015</Source_Info>
    Public Property Cx() As Single
        Get
            Return _Cx
        End Get
        Set(ByVal Value As Single)
            _Cx = Value
            ' Setting profile drag is what first replaces the 99 in CxTotal, Finesse,
            ' VitesseHorizontale and TauxChute with real numbers.
            CxTotal = CalculCxTotal()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property Cm() As Single
        Get
            Return _Cm
        End Get
        Set(ByVal Value As Single)
            _Cm = Value
            ' CentrePoussee stays 99 until both Cm and a nonzero CzProfil are known.
            CentrePoussee = CalculCentrePoussee()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>°</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    ''' <Description>© NACA : The Calculation of Static Aerodynamic Characteristics of Aircraft (CH2)</Description>
    Public Property alpha() As Single
        Get
            Return _alpha
        End Get
        Set(ByVal Value As Single)
            _alpha = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    ''' <Description>© NACA : The Calculation of Static Aerodynamic Characteristics of Aircraft (CH2)</Description>
    Public Property Cm0() As Single
        Get
            Return _Cm0
        End Get
        Set(ByVal Value As Single)
            _Cm0 = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>°</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    ''' <Description>© NACA : The Calculation of Static Aerodynamic Characteristics of Aircraft (CH2)</Description>
    Public Property alpha0() As Single
        Get
            Return _alpha0
        End Get
        Set(ByVal Value As Single)
            _alpha0 = Value
            AileElliptiqueModifie()
        End Set
    End Property


    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property CzProfil() As Single
        Get
            Return _CzProfil
        End Get
        Set(ByVal Value As Single)
            _CzProfil = Value
            ' A change of profile lift shifts the centre of pressure through Cm divided by
            ' CzProfil.
            CentrePoussee = CalculCentrePoussee()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>Km/h</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property VitesseEnPalier() As Single
        Get
            Return _VitesseEnPalier
        End Get
        Set(ByVal Value As Single)
            _VitesseEnPalier = Value
            ' The horizontal speed and sink rate follow every change of speed.
            VitesseHorizontale = CalculVitesseHorizontale()
            ReEnCoursCordeMoyenne = CalculReEnCoursCordeMoyenne()
            ReEnCoursCordeEmplanture = CalculReEnCoursCordeEmplanture()
            ' Raised after both Reynolds numbers are refreshed, as in CoefRe.
            RaiseEvent CoefsAileElliptiqueSontModifies()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>99</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property CzAile() As Double
        Get
            Return _CzAile
        End Get
        Set(ByVal Value As Double)
            _CzAile = Value
            ' Induced angle and drag come first, then level speed. Finesse and horizontal speed
            ' are recomputed last, so they see the speed and drag for the new CzAile.
            AngleInduit = CalculAngleInduit()
            CxInduit = CalculCxInduit()
            VitesseEnPalier = CalculVitesseEnPalier()
            CzProfil = CalculCzProfil()
            Finesse = CalculFinesse()
            VitesseHorizontale = CalculVitesseHorizontale()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0,01</Minimal>
    ''' <Maximal>100</Maximal>
    ''' <Valeur_Par_Défaut>8</Valeur_Par_Défaut>
    Public Property Allongement() As Double
        Get
            Return _Allongement
        End Get
        Set(ByVal Value As Double)
            _Allongement = Value
            ' Surface comes first because the chords, the aerodynamic centre and, through the
            ' Surface setter, Masse all derive from it. For example, Envergure 1524 and
            ' Allongement 12 give Surface 1524²/12/10000 ≈ 19.35.
            Surface = CalculSurface()
            AngleInduit = CalculAngleInduit()
            CxInduit = CalculCxInduit()
            CordeMoyenne = CalculCordeMoyenne()
            FoyerAile = CalculFoyerAile()
            CzProfil = CalculCzProfil()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>mm</Dimension>
    ''' <Minimal>0,01</Minimal>
    ''' <Maximal>99999</Maximal>
    ''' <Valeur_Par_Défaut>16000</Valeur_Par_Défaut>
    Public Property Envergure() As Single
        Get
            Return _Envergure
        End Get
        Set(ByVal Value As Single)
            _Envergure = Value
            ' While Allongement is still 0, both the surface and the root chord come out as 0, as
            ' happens during construction before Allongement is set.
            Surface = CalculSurface()
            CordeEmplanture = CalculCordeEmplanture()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>m2</Dimension>
    ''' <Minimal>0,01</Minimal>
    ''' <Maximal>99999999</Maximal>
    Public Property Surface() As Single
        Get
            Return _Surface
        End Get
        Set(ByVal Value As Single)
            _Surface = Value
            ' Mass follows from surface times wing loading, so changing the geometry changes Masse
            ' at a fixed ChargeAlaire.
            Masse = CalculMasse()
            CordeMoyenne = CalculCordeMoyenne()
            CordeEmplanture = CalculCordeEmplanture()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>Kg.m-2</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>0</Valeur_Par_Défaut>
    Public Property ChargeAlaire() As Single
        Get
            Return _ChargeAlaire
        End Get
        Set(ByVal Value As Single)
            _ChargeAlaire = Value
            ' Wing loading drives both mass and level speed; a higher loading gives a faster level
            ' speed at the same CzAile.
            Masse = CalculMasse()
            VitesseEnPalier = CalculVitesseEnPalier()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>100</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property Finesse() As Single
        Get
            Return _Finesse
        End Get
        Set(ByVal Value As Single)
            _Finesse = Value
            ' Sink rate is horizontal speed divided by finesse, so it is refreshed from either
            ' side.
            TauxChute = CalculTauxChute()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>Km/h</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property VitesseHorizontale() As Single
        Get
            Return _VitesseHorizontale
        End Get
        Set(ByVal Value As Single)
            _VitesseHorizontale = Value
            TauxChute = CalculTauxChute()
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>m / s</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property TauxChute() As Single
        Get
            Return _TauxChute
        End Get
        Set(ByVal Value As Single)
            _TauxChute = Value
            AileElliptiqueModifie()
        End Set
    End Property

    ''' <Dimension>SANS</Dimension>
    ''' <Minimal>0</Minimal>
    ''' <Maximal>999</Maximal>
    ''' <Valeur_Par_Défaut>99</Valeur_Par_Défaut>
    Public Property CzMax() As Single
        Get
            Return _CzMax
        End Get
        Set(ByVal Value As Single)
            _CzMax = Value
            AileElliptiqueModifie()
        End Set
    End Property

    '--------------- Fonctions --------------------------------------
    ''' <summary> Calcul de la corde à partir de sa surface et son allongement </summary>
    Protected Function CalculCordeMoyenne() As Single
        If Allongement = 0 Then Return 0
        ' Returns 0 for a zero aspect ratio. With Surface 19.3548 and Allongement 12: √1.6129 ≈
        ' 1.27, times 3200 ≈ 4064, divided by 29.6088 gives ≈ 137.26.
        Return (Math.Sqrt(Surface / Allongement) * 3200) / 29.608813203268074#
    End Function

    ''' <summary> Calcul de la corde d'emplanture d'une aile elliptique à partir de sa surface et son envergure </summary>
    Protected Function CalculCordeEmplanture() As Single
        If Envergure = 0 Then Return 0
        ' Uses the elliptical root chord 4S/(πb). Surface 19.3548 over π·1524 gives ≈ 0.01617,
        ' times 10000 gives ≈ 161.7.
        Return ((4 * Surface) / (Math.PI * Envergure)) * 10000
    End Function

    Private Function CalculFoyerAile() As Single
        ' Places the aerodynamic centre at a quarter of the mean chord, so 137.26 gives ≈ 34.3.
        Return CordeMoyenne / 4
    End Function

    Private Function CalculSurface() As Single
        ' A zero aspect ratio yields 0 instead of dividing by zero.
        If Allongement = 0 Then Return 0
        Return (Envergure ^ 2 / Allongement) / 10000
    End Function

    Private Function CalculMasse() As Single
        ' Surface 19.35 at ChargeAlaire 30 gives Masse ≈ 580.6.
        Return Surface * ChargeAlaire
    End Function

    Private Function CalculCxInduit() As Single
        If Allongement = 0 Then Return 0
        ' Induced drag is Cz²/(π·A·e). Cz 0.4, A 12 and e 1 give 0.16/37.70 ≈ 0.00424.
        Return (CzAile ^ 2) / (Math.PI * Allongement * CoefOswald)
    End Function

    Private Function CalculAngleInduit() As Single
        If Allongement = 0 Then Return 0
        ' The induced angle Cz/(π·A) is in radians; 57.3, about 180/π, turns it into degrees. Cz
        ' 0.4 and A 12 give ≈ 0.608°.
        Return ((CzAile / (Math.PI * Allongement)) * 57.3)
    End Function

    Private Function CalculVitesseEnPalier() As Single
        If _Environnement Is Nothing Then Return 0
        ' Level speed is √(2g/ρ)·√((ChargeAlaire/10)/Cz). With Pesanteur 9.81, DensiteAir 1.225,
        ' loading 30 and Cz 0.4, this is 4.00·2.74 ≈ 10.96. A CzAile of 0 makes the quotient
        ' infinite.
        Return CSng(Math.Sqrt((2 * _Environnement.Pesanteur) / _Environnement.DensiteAir)) * CSng(Math.Sqrt((ChargeAlaire / 10) / CzAile))
    End Function

    Private Function CalculReEnCoursCordeMoyenne() As Double
        ' Re = (ρ/μ)·V·c, with the division by 1000 matching a chord in millimetres. CoefRe 68662,
        ' speed 10.96 and chord 137.26 give ≈ 103,300. Any zero factor, such as speed before an
        ' environment is set, gives 0.
        Return Math.Round((CoefRe / 1000 * VitesseEnPalier * CordeMoyenne), 0)
    End Function

    Private Function CalculReEnCoursCordeEmplanture() As Double
        Return Math.Round((CoefRe / 1000 * VitesseEnPalier * CordeEmplanture), 0)
    End Function

    Private Function CalculCzProfil() As Single
        If Allongement = 0 Then Return 0
        ' Profile lift is wing lift scaled by (2/A + 1). Cz 0.4 at A 12 gives 0.4·1.1667 ≈ 0.467.
        Return CzAile * ((2 / Allongement) + 1)
    End Function

    Private Function CalculCentrePoussee() As Single
        ' Returns 99 when either input is unknown. Otherwise Cm −0.05 with CzProfil 0.467 gives
        ' 0.25 + 0.107 ≈ 0.357.
        If CzProfil = 0 Then Return 99
        If Cm = 99 Then Return 99
        Return 0.25 - (Cm / CzProfil)
    End Function

    Private Function CalculCxTotal() As Single
        ' Either drag term still at 99 keeps the total at 99. Cx 0.015 plus induced 0.00424 gives
        ' ≈ 0.0192.
        If Cx = 99 Then Return 99
        If CxInduit = 99 Then Return 99
        Return CxInduit + Cx
    End Function

    Private Function CalculFinesse() As Single
        If CxTotal = 99 Then Return 99
        ' Cz 0.4 over CxTotal 0.0192 gives a finesse of ≈ 20.8.
        Return CzAile / CxTotal
    End Function

    Private Function CalculVitesseHorizontale() As Single
        If CxTotal = 99 Then Return 99
        ' Multiplies level speed by Cz/√(Cz²+Cx²), the cosine of the glide angle. Cz 0.4 and Cx
        ' 0.0192 give 0.99885, so 10.96 becomes ≈ 10.95.
        Return VitesseEnPalier * Math.Sqrt((CzAile ^ 2) / ((CzAile ^ 2) + (CxTotal ^ 2)))
    End Function

    Private Function CalculTauxChute() As Single
        If Finesse = 99 Then Return 99
        ' Horizontal speed 10.95 over finesse 20.8 gives a sink rate of ≈ 0.527.
        Return VitesseHorizontale / Finesse
    End Function

    Private Function CalculCoefRe() As Single
        If _Environnement Is Nothing Then Return 0
        ' Calcul de la viscosité de l'air
        Dim TemperatureEnKelvin As Double = 273.15 + _Environnement.Temperature
        Dim ConstanteDeSutherland As Double = 110.4
        Dim ViscositeAirReference As Double = 0.00001711
        ' Sutherland's law scales the reference viscosity at 273.15 K. At 15 °C (288.15 K) the
        ' factors are 0.9624 and 1.0835, giving μ ≈ 1.784e-5.
        Dim ViscositeAir As Double = (273.15 + ConstanteDeSutherland) / (TemperatureEnKelvin + ConstanteDeSutherland) * (TemperatureEnKelvin / 273.15) ^ 1.5 * ViscositeAirReference
        ' Calcul du coefficient Re
        Return _Environnement.DensiteAir / ViscositeAir
    End Function

    ''' <summary>
    ''' Defaults are assigned in this order: CzAile and ChargeAlaire before the geometry, and
    ''' Envergure before Allongement. The Allongement setter then ends with Surface ≈ 19.35, Masse ≈
    ''' 580.6, CordeMoyenne ≈ 137.3, CordeEmplanture ≈ 161.7 and CzProfil ≈ 0.467. Speeds stay 0 and
    ''' the 99 markers remain until an environment, Cx and Cm are assigned.
    ''' </summary>
    Public Sub New()
        ' Chargement des valeurs par défaut
        CoefOswald = 1
        CzAile = 0.4
        ChargeAlaire = 30
        Envergure = 1524
        Allongement = 12
        CoefRe = 70000
        ' With no environment yet, this keeps the speed at 0, resets both Reynolds numbers to 0
        ' and raises the coefficient event.
        VitesseEnPalier = 0
        AileElliptiqueModifie()
    End Sub

End Class
End Namespace
