Namespace ObjetsGraphiques
Public Class UneCourbe

    ''Déclaration des variables globales


    Private globale_GrapheEnCours As Graphics
    Private Property GrapheEnCours() As Graphics
        Get
            Return Me.globale_GrapheEnCours
        End Get
        Set(ByVal value As Graphics)
            Me.globale_GrapheEnCours = value
        End Set
    End Property

    Private globale_CouleurCourbe As Color
    Private Property CouleurCourbe() As Color
        Get
            Return Me.globale_CouleurCourbe
        End Get
        Set(ByVal value As Color)
            Me.globale_CouleurCourbe = value
        End Set
    End Property

    Private globale_EpaisseurPen As Single = 2.0F

    Private globale_TableauPoints As PointF()
    Private Property TableauPoint() As PointF()
        Get
            Return Me.globale_TableauPoints
        End Get
        Set(ByVal tablo As PointF())
            Me.globale_TableauPoints = tablo
        End Set
    End Property


    ''' <summary>
    ''' Only the references are stored, so the Graphics must still be usable when DessineToi is
    ''' called.
    ''' </summary>
    Sub New(ByVal TableauPointsRecu() As PointF, ByVal CouleurCourbeRecu As Color, ByVal GrapheRecu As Graphics)

        Me.GrapheEnCours = GrapheRecu
        Me.TableauPoint = TableauPointsRecu
        Me.CouleurCourbe = CouleurCourbeRecu

    End Sub

    ''' <summary>
    ''' Draws a cardinal spline through the points in array order onto the Graphics given to the
    ''' constructor, using the curve colour and the pen width above.
    ''' </summary>
    Public Sub DessineToi()

        ' A missing array, an empty one or a single point returns here, before anything is drawn.
        If Me.TableauPoint Is Nothing OrElse Me.TableauPoint.Length <= 1 Then Exit Sub

        'On crée un crayon
        Dim Crayon As Pen = New Pen(Me.CouleurCourbe, Me.globale_EpaisseurPen)

        'On crée un chemin 2D
        Dim unCheminCourbe As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath

        'On ajoute les points du tableau à notre chemin
        unCheminCourbe.AddCurve(Me.TableauPoint)

        'On dessine notre courbe sur le contexte graphique
        Me.GrapheEnCours.DrawPath(Crayon, unCheminCourbe)

        'On reset notre chemin
        unCheminCourbe.Reset()
        unCheminCourbe.Dispose()
        Crayon.Dispose()

    End Sub

End Class
End Namespace
