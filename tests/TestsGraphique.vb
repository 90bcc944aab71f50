Imports Privifen.ObjetsGraphiques

''' <summary>
''' UnGraphique: une courbe n'est tracée, dans sa couleur, qu'à partir de deux points.
''' </summary>
Public Class TestsGraphique

    Private Function PixelsDeCouleur(ByVal Points As PointF()) As Integer
        Using Image As New Bitmap(200, 100), Dessin As Graphics = Graphics.FromImage(Image)
            Dessin.Clear(Color.White)
            Dim Graphique As New UnGraphique(Dessin) With {
                .HauteurGraphique = 100, .LargeurGraphique = 200, .Marges = 10,
                .CouleurCourbe = Color.Red, .TypeStylet = Drawing2D.DashStyle.Solid}
            Graphique.PositionneReperes()
            Graphique.DessineCourbe(Points)
            Dim Rouges As Integer = 0
            For X As Integer = 0 To Image.Width - 1
                For Y As Integer = 0 To Image.Height - 1
                    Dim Pixel As Color = Image.GetPixel(X, Y)
                    If Pixel.R > 200 AndAlso Pixel.G < 100 AndAlso Pixel.B < 100 Then Rouges += 1
                Next
            Next
            Return Rouges
        End Using
    End Function

    <Fact>
    Public Sub UneCourbeNEstTraceeQuAPartirDeDeuxPoints()
        Assert.True(PixelsDeCouleur({New PointF(-5, -3), New PointF(0, 5), New PointF(5, -2)}) > 20)
        Assert.Equal(0, PixelsDeCouleur(Nothing))
        Assert.Equal(0, PixelsDeCouleur({New PointF(0.5, 0.5)}))
    End Sub

End Class
