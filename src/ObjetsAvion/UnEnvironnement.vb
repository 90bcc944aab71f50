' Describes the flight conditions: gravity, temperature, pressure, humidity and altitude, plus an
' air density derived from the last four. Setting any of those four re-runs CalculDensiteAir,
' which assigns DensiteAir through its property, so EnvEstModifie fires for the density change as
' well as for the input. The date is plain text and its setter raises no event.
Namespace ObjetsAvion
<Serializable()> _
Public Class UnEnvironnement

#Region "Attributs/events/delegates"
    <NonSerialized()> Public Event EnvEstModifie()

    Private _Date_Env As String = "01/01/2012 à 00H00"      ' Date au format JJ/MM/YYYY Hhh:mn 
    Private _Pesanteur As Double = 9.81                     ' Pesanteur en m/s²
    Private _DensiteAir As Double = 1.293                   ' Densité de l'air
    Private _Temperature As Double = 0
    Private _Pression As Double = 0
    Private _Humidite As Decimal
    Private _Altitude As Decimal
#End Region

#Region "Constructeur"
    Public Sub New()
        Pesanteur = 9.81          ' Valeur de la pesanteur à la surface de la terre
        Temperature = 0           ' Température en degré Celsius
        Pression = 1013.25        ' Pression en mbar
        Humidite = 1              ' Humidite en % de saturation
        Altitude = 0              ' Altitude en mètres
        ' With the defaults (0 °C, 1013.25 mbar, 1 % humidity, 0 m) this gives 1.292. Values
        ' computed by the setters above while Pression was still 0 are overwritten here.
        CalculDensiteAir()
        Date_Env = CStr(Now())
        RaiseEvent EnvEstModifie()
    End Sub
#End Region

#Region "Propriétés"

    Property Date_Env() As String
        Get
            Return _Date_Env
        End Get
        Set(ByVal value As String)
            _Date_Env = value
        End Set
    End Property

    Property Pesanteur() As Double
        Get
            Return _Pesanteur
        End Get
        Set(ByVal value As Double)
            _Pesanteur = value
            RaiseEvent EnvEstModifie()
        End Set
    End Property
    Property DensiteAir() As Double
        Get
            Return _DensiteAir
        End Get
        Set(ByVal value As Double)
            _DensiteAir = value
            RaiseEvent EnvEstModifie()
        End Set
    End Property

    Public Property Temperature() As Double
        Get
            Return _Temperature
        End Get
        Set(ByVal value As Double)
            _Temperature = value
            CalculDensiteAir()
            RaiseEvent EnvEstModifie()
        End Set
    End Property

    Public Property Pression() As Double
        Get
            Return _Pression
        End Get
        Set(ByVal value As Double)
            _Pression = value
            CalculDensiteAir()
            RaiseEvent EnvEstModifie()
        End Set
    End Property

    Public Property Humidite() As Decimal
        Get
            Return _Humidite
        End Get
        Set(ByVal value As Decimal)
            _Humidite = value
            CalculDensiteAir()
            RaiseEvent EnvEstModifie()
        End Set
    End Property

    Public Property Altitude() As Decimal
        Get
            Return _Altitude
        End Get
        Set(ByVal value As Decimal)
            _Altitude = value
            CalculDensiteAir()
            RaiseEvent EnvEstModifie()
        End Set
    End Property

    Private Sub CalculDensiteAir()
        ' Données issues du site http://www.meteorologic.net
        Dim Pression_VapeurSat As Double = 0
        ' Saturation vapour pressure in pascals at an effective temperature, the Celsius input
        ' lowered by 6.5 degrees per 1000 m of altitude. At 0 °C and 0 m the exponent is 0, so the
        ' result is 611.213.
        Pression_VapeurSat = 611.213 * Math.Exp((17.5043 * (Temperature - (Altitude * 0.0065)) / (241.2 + (Temperature - (Altitude * 0.0065)))))

        Dim Gasparfait As Double = 0
        ' Gas constant of the moist air: 287.06 for dry air, raised as the vapour share grows.
        ' Pression is converted from mbar to pascals (×100) and scaled by exp(-Altitude/10000). At
        ' the defaults, 0.01 × 611.213/101325 × 0.3773 ≈ 0.0000228, giving ≈ 287.067.
        Gasparfait = 287.06 / (1 - (Humidite / 100) * (Pression_VapeurSat / (Pression * 100 * Math.Exp(-(Altitude / 10000)))) * 0.37731019522776577)
        ' Ideal-gas density p/(R·T), with T converted to kelvin and the result rounded to 3
        ' decimals: 101325/(287.067 × 273.15) ≈ 1.2922, which rounds to 1.292.
        DensiteAir = Math.Round(((Pression * 100 * Math.Exp(-(Altitude / 10000))) / (Gasparfait * (Temperature - (Altitude * 0.0065) + 273.15))), 3)

    End Sub

#End Region
End Class
End Namespace
