' Holds an aircraft's model name and two string choices, the calculation type and the optimisation
' type. Every setter raises AvionEstModifie, so listeners hear about a change to any of the three.
Namespace ObjetsAvion
<Serializable()> _
Public Class UnAvion

#Region "Attributs/events/delegates"
    ''' <summary>
    ''' NonSerialized on an event applies to its hidden delegate field, so subscribers are not
    ''' written out with the object and a deserialized instance starts with none.
    ''' </summary>
    <NonSerialized()> Public Event AvionEstModifie()
    Private _NomModele As String = ""
    Private _TypeCalcul As String = ""
    Private _TypeOptimisation As String = ""
#End Region

#Region "Constructeur"
    Public Sub New()
        TypeOptimisation = "RBt_OptimisationAileFinesseMax"
        TypeCalcul = "RBt_ChoixCalculToutManuel"
        NomModele = "Mon avion"
    End Sub
#End Region

#Region "Propriétés"

    Property NomModele() As String
        Get
            Return _NomModele
        End Get
        Set(ByVal value As String)
            _NomModele = value
            RaiseEvent AvionEstModifie()
        End Set
    End Property
    Property TypeCalcul() As String
        Get
            Return _TypeCalcul
        End Get
        Set(ByVal value As String)
            _TypeCalcul = value
            RaiseEvent AvionEstModifie()
        End Set
    End Property
    Property TypeOptimisation() As String
        Get
            Return _TypeOptimisation
        End Get
        Set(ByVal value As String)
            _TypeOptimisation = value
            RaiseEvent AvionEstModifie()
        End Set
    End Property
#End Region
End Class
End Namespace
