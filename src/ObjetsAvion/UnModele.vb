' Groups the objects of one modelling session: an environment, an XFoil object, a profile, an
' elliptical wing, a trapezoidal wing and an aircraft. Each is held by a plain get/set property
' with no validation or recalculation, and each starts as Nothing until assigned.
Namespace ObjetsAvion
''' <summary>
''' Marked Serializable, so binary serialization of a model also serializes each referenced object,
''' and every such type must itself be serializable for that to succeed.
''' </summary>
<Serializable()> Public Class UnModele

    Private _Environnement As UnEnvironnement = Nothing
    Public Property Environnement() As UnEnvironnement
        Get
            Return _Environnement
        End Get
        Set(ByVal value As UnEnvironnement)
            _Environnement = value
        End Set
    End Property

    Private _Xfoil As ObjetXFoil = Nothing
    Public Property Xfoil() As ObjetXFoil
        Get
            Return _Xfoil
        End Get
        Set(ByVal value As ObjetXFoil)
            _Xfoil = value
        End Set
    End Property

    Private _Profil As UnProfil = Nothing
    Public Property Profil() As UnProfil
        Get
            Return _Profil
        End Get
        Set(ByVal value As UnProfil)
            _Profil = value
        End Set
    End Property
    Private _AileElliptique As UneAileElliptique = Nothing
    Public Property AileElliptique() As UneAileElliptique
        Get
            Return _AileElliptique
        End Get
        Set(ByVal value As UneAileElliptique)
            _AileElliptique = value
        End Set
    End Property
    Private _AileTrapeze As UneAileTrapeze = Nothing
    Public Property AileTrapeze() As UneAileTrapeze
        Get
            Return _AileTrapeze
        End Get
        Set(ByVal value As UneAileTrapeze)
            _AileTrapeze = value
        End Set
    End Property
    Private _Avion As UnAvion = Nothing
    Public Property Avion() As UnAvion
        Get
            Return _Avion
        End Get
        Set(ByVal value As UnAvion)
            _Avion = value
        End Set
    End Property


End Class
End Namespace
