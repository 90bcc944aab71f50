' Draws a single point marker onto a Graphics surface supplied at construction, either as a
' three-stroke glyph or as a small X. The constructor stores the point, colour and surface. Each
' draw method then reads them, creates its own 2-pixel pen and disposes of it after drawing.
Namespace ObjetsGraphiques
Public Class UnPoint

    ''Déclaration des variables globales

    Private globale_ContexteGraphique As Graphics
    Private Property Porte_ContexteGraphique() As Graphics
        Get
            Return Me.globale_ContexteGraphique
        End Get
        Set(ByVal value As Graphics)
            Me.globale_ContexteGraphique = value
        End Set
    End Property

    Private globale_Point As PointF
    Public Property Porte_Point() As PointF
        Get
            Return Me.globale_Point
        End Get
        Set(ByVal value As PointF)
            Me.globale_Point = value
        End Set
    End Property

    Private globale_AncienPoint As PointF

    Private globale_CouleurPoint As Color
    Private Property Porte_CouleurPoint() As Color
        Get
            Return Me.globale_CouleurPoint
        End Get
        Set(ByVal value As Color)
            Me.globale_CouleurPoint = value
        End Set
    End Property

    Private globale_EpaisseurPen As Single = 2.0F

    ''' <summary>
    ''' The Graphics is only stored, so it must still be valid whenever a draw method is later
    ''' called.
    ''' </summary>
    Public Sub New(ByVal PointRecu As PointF, ByVal CouleurPointRecu As Color, ByVal ContexteGraphiqueRecu As Graphics)

        Me.Porte_Point = PointRecu
        Me.Porte_CouleurPoint = CouleurPointRecu
        Me.Porte_ContexteGraphique = ContexteGraphiqueRecu

    End Sub

    Public Sub DessineToiA()

        Dim Crayon As Pen = New Pen(Me.Porte_CouleurPoint, Me.globale_EpaisseurPen)

        ' Nothing compares as 0 for a Single, so any point with Y = 0, the empty point included,
        ' draws nothing.
        If Me.Porte_Point.IsEmpty = False And Me.Porte_Point.Y <> Nothing Then

            Me.Porte_ContexteGraphique.DrawLine(Crayon, Me.Porte_Point.X, Me.Porte_Point.Y, Me.Porte_Point.X, Me.Porte_Point.Y + 10.0F) 'Hauteur tige
            ' The crossbar at Y+5 runs from X-3 to X+9, so for (10, 20) it spans (7, 25) to (19,
            ' 25) and crosses the stem at its middle.
            Me.Porte_ContexteGraphique.DrawLine(Crayon, Me.Porte_Point.X - 3.0F, Me.Porte_Point.Y + 5.0F, Me.Porte_Point.X + 9.0F, Me.Porte_Point.Y + 5.0F)
            Me.Porte_ContexteGraphique.DrawLine(Crayon, Me.Porte_Point.X + 8.0F, Me.Porte_Point.Y + 2.0F, Me.Porte_Point.X + 8.0F, Me.Porte_Point.Y + 8.0F)

        End If
        Crayon.Dispose()

    End Sub

    Public Sub DessineToiX()

        Dim Crayon As Pen = New Pen(Me.Porte_CouleurPoint, Me.globale_EpaisseurPen)

        If Me.Porte_Point.IsEmpty = False And Me.Porte_Point.Y <> Nothing Then

            ' The two diagonals of an 8-by-8 box are centred on the point, so for (10, 20) the
            ' corners are (6, 16) and (14, 24).
            Me.Porte_ContexteGraphique.DrawLine(Crayon, Me.Porte_Point.X - 4.0F, Me.Porte_Point.Y - 4.0F, Me.Porte_Point.X + 4.0F, Me.Porte_Point.Y + 4.0F) 'Ligne /
            Me.Porte_ContexteGraphique.DrawLine(Crayon, Me.Porte_Point.X + 4.0F, Me.Porte_Point.Y - 4.0F, Me.Porte_Point.X - 4.0F, Me.Porte_Point.Y + 4.0F) 'Ligne \
        End If
        Crayon.Dispose()

    End Sub

End Class
End Namespace
