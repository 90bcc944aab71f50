Imports Privifen.ObjetsGraphiques

''' <summary>
''' UnGraphique, sur 200 x 100 px avec des marges de 10: une courbe n'est tracée, dans sa couleur,
''' qu'à partir de deux points; les formes, les marques, le quadrillage, le titre et la légende se
''' placent sur les valeurs des axes.
''' </summary>
Public Class TestsGraphique

    ''' <summary>
    ''' Le cadre par défaut (origine au pixel 100, 50; 9 px par valeur), réglé puis tracé; Dessin
    ''' trace ensuite dans le repère.
    ''' </summary>
    Private Function Image(ByVal Reglages As Action(Of UnGraphique), ByVal Dessin As Action(Of UnGraphique)) As Bitmap
        Dim Resultat As New Bitmap(200, 100)
        Using Contexte As Graphics = Graphics.FromImage(Resultat)
            Contexte.Clear(Color.White)
            Dim Graphique As New UnGraphique(Contexte) With {
                .HauteurGraphique = 100, .LargeurGraphique = 200, .Marges = 10,
                .CouleurCourbe = Color.Red, .TypeStylet = Drawing2D.DashStyle.Solid}
            Reglages?.Invoke(Graphique)
            Graphique.PositionneReperes()
            Dessin?.Invoke(Graphique)
        End Using
        Return Resultat
    End Function

    ''' <summary>
    ''' Le cadre sans ses axes, son quadrillage, ses marques ni ses étiquettes.
    ''' </summary>
    Private Sub SansCadre(ByVal Graphique As UnGraphique)
        Graphique.AfficheAxes = False
        Graphique.AfficheQuadrillage = False
        Graphique.AfficheMarquagesAxes = False
        Graphique.AfficheEtiquettesAxes = False
    End Sub

    Private Function Rouge(ByVal Pixel As Color) As Boolean
        Return Pixel.R > 200 AndAlso Pixel.G < 100 AndAlso Pixel.B < 100
    End Function

    Private Function Trace(ByVal Pixel As Color) As Boolean
        Return Pixel.R < 200
    End Function

    ''' <summary>
    ''' Les points de Zone qui répondent à Test.
    ''' </summary>
    Private Function Pixels(ByVal Dessin As Bitmap, ByVal Zone As Rectangle, ByVal Test As Func(Of Color, Boolean)) As List(Of Point)
        Dim Trouves As New List(Of Point)
        For X As Integer = Zone.Left To Zone.Right - 1
            For Y As Integer = Zone.Top To Zone.Bottom - 1
                If Test(Dessin.GetPixel(X, Y)) Then Trouves.Add(New Point(X, Y))
            Next
        Next
        Return Trouves
    End Function

    Private Function PixelsDeCouleur(ByVal Points As PointF()) As Integer
        Using Dessin As Bitmap = Image(Nothing, Sub(Graphique) Graphique.DessineCourbe(Points))
            Return Pixels(Dessin, New Rectangle(0, 0, 200, 100), AddressOf Rouge).Count
        End Using
    End Function

    <Fact>
    Public Sub UneCourbeNEstTraceeQuAPartirDeDeuxPoints()
        Assert.True(PixelsDeCouleur({New PointF(-5, -3), New PointF(0, 5), New PointF(5, -2)}) > 20)
        Assert.Equal(0, PixelsDeCouleur(Nothing))
        Assert.Equal(0, PixelsDeCouleur({New PointF(0.5, 0.5)}))
    End Sub

    <Fact>
    Public Sub UneEllipseAuDessusDeLAxeYResteCommeUneLigne()
        ' Haut à 3, hauteur 1: de 18 à 27 px au-dessus de l'origine, comme une ligne à Y = 3.
        Using Dessin As Bitmap = Image(AddressOf SansCadre, Sub(Graphique) Graphique.DessineEllipse(-2, 3, 4, 1))
            Assert.NotEmpty(Pixels(Dessin, New Rectangle(0, 20, 200, 15), AddressOf Rouge))
            Assert.Empty(Pixels(Dessin, New Rectangle(0, 35, 200, 65), AddressOf Rouge))
        End Using
    End Sub

    <Fact>
    Public Sub MarquesEtQuadrillagePartentDeZero()
        ' Y de -2 à 10: l'origine descend au pixel 76,7 et les marques montent de 9 px en 9 px.
        Dim Dissymetrique = Sub(Graphique As UnGraphique)
                                SansCadre(Graphique)
                                Graphique.ValeursMin = New PointF(-10, -2)
                                Graphique.AfficheMarquagesAxes = True
                            End Sub
        Using Dessin As Bitmap = Image(Dissymetrique, Nothing)
            Assert.InRange(Pixels(Dessin, New Rectangle(102, 0, 1, 72), AddressOf Trace).Count, 7, 14)
        End Using
        ' Par défaut, une ligne du quadrillage passe sur la marque à 9 px au-dessus de l'origine.
        Dim Quadrillage = Sub(Graphique As UnGraphique)
                              SansCadre(Graphique)
                              Graphique.AfficheQuadrillage = True
                          End Sub
        Using Dessin As Bitmap = Image(Quadrillage, Nothing)
            Assert.NotEmpty(Pixels(Dessin, New Rectangle(150, 40, 1, 3), AddressOf Trace))
        End Using
    End Sub

    <Fact>
    Public Sub TitreEtLegendeSontCentresSurLAxe()
        Dim Ecrit = Sub(Graphique As UnGraphique)
                        Graphique.Titre = "Titre"
                        Graphique.Legende = "Legende"
                        Graphique.EcritTitre(Graphique.PositionTitreHautCentre)
                        Graphique.EcritLegende(Graphique.PositionLegendeBasCentre)
                    End Sub
        Using Dessin As Bitmap = Image(AddressOf SansCadre, Ecrit)
            For Each Moitie In {New Rectangle(0, 0, 200, 50), New Rectangle(0, 50, 200, 50)}
                Dim Texte As List(Of Point) = Pixels(Dessin, Moitie, AddressOf Trace)
                Assert.NotEmpty(Texte)
                Assert.InRange((Texte.Min(Function(P) P.X) + Texte.Max(Function(P) P.X)) / 2, 95, 105)
            Next
        End Using
    End Sub

End Class
