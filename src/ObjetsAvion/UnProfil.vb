' Stores an airfoil's name, its coordinate lines and four shape figures: thickness, camber and
' their positions. Changing the name or the coordinates raises ProfilEstModifie at once. The four
' shape setters stay silent, so RenseigneProprietesProfil can assign all of them and notify
' listeners a single time.
Namespace ObjetsAvion
<Serializable()> _
Public Class UnProfil

#Region "Attributs/events/delegates"
    <NonSerialized()> Public Event ProfilEstModifie()
    Private _NomProfil As String = ""
    Private _Coordonnees() As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Single stores 0, so the four shape values start at 0 rather than
    ''' unset.
    ''' </summary>
    Private _Epaisseur As Single = Nothing
    Private _PositionEpaisseur As Single = Nothing
    Private _Cambrure As Single = Nothing
    Private _PositionCambrure As Single = Nothing

#End Region

#Region "Constructeur"
    Public Sub New()
        NomProfil = "Non défini"
        RaiseEvent ProfilEstModifie()
    End Sub
#End Region

#Region "Propriétés"

    Property NomProfil() As String
        Get
            Return _NomProfil
        End Get
        Set(ByVal value As String)
            _NomProfil = value
            RaiseEvent ProfilEstModifie()
        End Set
    End Property
    Property Coordonnees() As String()
        Get
            Return _Coordonnees
        End Get
        Set(ByVal value As String())
            ' Only the array reference is kept. Editing its elements afterwards raises no
            ' ProfilEstModifie; only assigning a new array does.
            _Coordonnees = value
            RaiseEvent ProfilEstModifie()
        End Set
    End Property
    Property Epaisseur() As Single
        Get
            Return _Epaisseur
        End Get
        Set(ByVal value As Single)
            _Epaisseur = value
        End Set
    End Property
    Property PositionEpaisseur() As Single
        Get
            Return _PositionEpaisseur
        End Get
        Set(ByVal value As Single)
            _PositionEpaisseur = value
        End Set
    End Property
    Property Cambrure() As Single
        Get
            Return _Cambrure
        End Get
        Set(ByVal value As Single)
            _Cambrure = value
        End Set
    End Property
    Property PositionCambrure() As Single
        Get
            Return _PositionCambrure
        End Get
        Set(ByVal value As Single)
            _PositionCambrure = value
        End Set
    End Property

#End Region

#Region "Méthodes privées"
    ''' <summary>
    ''' The arguments come in a different order from the fields: camber, camber position, thickness,
    ''' thickness position.
    ''' </summary>
    Private Sub RenseigneProprietesProfil(ByVal camb As Single, ByVal poscamb As Single, ByVal epais As Single, ByVal posepais As Single)
        Cambrure = camb
        PositionCambrure = poscamb
        Epaisseur = epais
        PositionEpaisseur = posepais
        RaiseEvent ProfilEstModifie()
    End Sub
#End Region
End Class
End Namespace
