' Holds one profile's coordinate points and text fields, which keep placeholder defaults until
' set; the points can be replaced only from inside the class, through the private Coordonnes
' setter, while Panels can be freely read and written.
Namespace ObjetsProfil
#Region "Structure d'un Profil"
  Public Class UnProfil
    Private p_Coordonnees() As Drawing.PointF = Nothing
    Private p_Nom As String = "non défini"
    Private p_Fichier As String = "non défini"

    Private p_Epaisseur As String = "non définie"
    Private p_Cambrure As String = "non définie"
    Private p_Panels As Integer = 170

    ''' <summary>
    ''' Returns the stored array itself, not a copy, so callers can change its points; it is Nothing
    ''' until set.
    ''' </summary>
    Public ReadOnly Property Coordonnees() As Drawing.PointF()
      Get
        Return p_Coordonnees
      End Get
    End Property

    Private WriteOnly Property Coordonnes() As Drawing.PointF()
      Set(ByVal value() As Drawing.PointF)
        p_Coordonnees = value
      End Set
    End Property

    Public Property Panels() As Integer
      Get
        Return Me.p_Panels
      End Get
      Set(ByVal value As Integer)
        Me.p_Panels = value
      End Set
    End Property
  End Class

#End Region
End Namespace
