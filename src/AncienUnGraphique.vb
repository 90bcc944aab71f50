''' <summary>
''' Draws onto the Graphics given to the constructor and keeps it for later calls. The drawing
''' methods replace its transform and leave their own on it. The F_A methods use the m_Echelle*
''' fields and the axis sizes set through LongueurAxeHorizontal and HauteurAxeVertical. The other
''' methods use the values computed in the constructor.
''' </summary>
Public Class AncienUnGraphique

  Private m_LongueurAxeX As Integer
  Private m_HauteurAxeY As Integer
  Private m_MargesGraphique As Integer = 20

  Private m_EchelleAxeXAllongement As Integer = 0
  Private m_EchelleAxeYFinesse As Integer = 0
  Private m_UnitePointAxeX As Single = 0.5
  Private m_UnitePointAxeY As Single = 1

  Private m_g As Drawing.Graphics
  Private m_CouleurQuadrillage As Color
  Private m_CouleurQuadrillageDefaut As Color = Color.FromArgb(64, 64, 64)
  Private m_CouleurCourbe As Color
  Private m_CouleurCourbeDefaut As Color = Color.Red
  Private m_EpaisseurStyletQuadrillage As Single = 1.0F
  ''' <summary>
  ''' Epaisseur des points de designation X, Y
  ''' = 2* Epaisseur du quadrillage
  ''' </summary>
  Private m_EpaisseurStyletCourbe As Single = Me.m_EpaisseurStyletQuadrillage * 2

  Private m_AfficheQuadrillage As Boolean = True

  Private m_TableauDePoints As Drawing.PointF()
  'Les Points à suivre par l'affichage
  '1) sont fonction des taille des axes 
  '2) ne peuvent être ramenés à la taille en pixels des axes qu'à la visualisation.

  Private m_PointAopt As Drawing.PointF

#Region "Public Property PointAopt"
  ''' <summary>
  ''' The setter stores the value multiplied by the two axis scale fields, so the getter returns
  ''' that product rather than the value assigned. While either scale is 0, that coordinate is
  ''' stored as 0.
  ''' </summary>
  Public Property PointAopt() As Drawing.PointF
    Get
      Return m_PointAopt
    End Get
    Set(ByVal value As Drawing.PointF)
      Me.m_PointAopt.X = value.X * Me.m_EchelleAxeXAllongement
      Me.m_PointAopt.Y = value.Y * Me.m_EchelleAxeYFinesse
    End Set
  End Property
#End Region

#Region "Taille des axes : Echelles, Valeurs.Max, Valeurs.Min, TaillesMax..."
  'Pacements des marquages graduels
  'Entre autre valeurs => permet de connaiter la présence des valeurs Neg, 0, Pos
  'Attention, ceux-ci peuvent être différents de 0.
  Private m_ValeursMax As Drawing.PointF
  Private m_ValeursMin As Drawing.PointF

  Private m_FrequencesMarquagesPixel As Drawing.PointF
  Private m_FrequencesMarquagesEtiquettesPixel As Drawing.PointF
  Private m_Marges As Integer

  '5) 
  ' ---------------------------------
  '      Variables de calcul des échelles
  'Taille Max en pixel des Axes
  Private m_TaillesAxesMaxPixel As Drawing.PointF
  'Nombre de valeurs à afficher (repères)
  Private m_NbDeValeurs As Drawing.PointF
  'Nombre de pixels par Valeurs (montre la valeur de la structure de données par rapport aux mesures de l'image).
  Private m_Echelles As Drawing.PointF
  'Valeurs Max(Min) : ramenées en pixels pour la visualisation
  Private m_ValeursMaxPixel As Drawing.PointF
  Private m_ValeursMinPixel As Drawing.PointF

  Private m_NbPixelsParValeurs As Drawing.PointF

#End Region

#Region "Caractéristiques d'affichage des valeurs (Chaine de character, taille du texte)"
  Private m_PrecisionAxes() As String
  Private m_NomAxes() As String
  Private m_TailleTexte As Integer
#End Region

  ''' <summary>
  ''' Echelles.X and Echelles.Y must be non-zero. PrecisionAxes and NomAxes need at least two
  ''' entries, index 0 for X and index 1 for Y. The sizes are read from the clip bounds only here.
  ''' </summary>
  Public Sub New(ByRef ZoneGraphique As Drawing.Graphics, _
                 ByVal Echelles As Drawing.PointF, _
                 ByVal ValeursMax As Drawing.PointF, _
                 ByVal ValeursMin As Drawing.PointF, _
                 ByVal FrequencesMarquages As Drawing.PointF, _
                 ByVal FrequencesMarquagesEtiquettes As Drawing.PointF, _
                 ByVal PrecisionAxes() As String, _
                 ByVal NomAxes() As String, _
                 ByVal TailleTexte As Integer)

    ' 1) Structure (attentes) de données

    Me.m_Marges = 20

    ' 2) Structure de données Fournie
    'Copie des Paramètres de la procédure en variables privées

    Me.m_Echelles = Echelles
    Me.m_ValeursMax = ValeursMax
    Me.m_ValeursMin = ValeursMin

    ' 3) Variable d'Affichage : tableaux de caractéristiques 
    'Copie des valeurs des paramètres de la procédure

    ReDim Preserve Me.m_PrecisionAxes(1)
    Me.m_PrecisionAxes(0) = PrecisionAxes(0)
    Me.m_PrecisionAxes(1) = PrecisionAxes(1)

    ReDim Preserve Me.m_NomAxes(1)
    Me.m_NomAxes(0) = NomAxes(0)
    Me.m_NomAxes(1) = NomAxes(1)

    Me.m_TailleTexte = TailleTexte

    'bornes pour avoir l'affichage adéquate une fois placer pour le tracé
    Me.m_TaillesAxesMaxPixel.X = ZoneGraphique.VisibleClipBounds.Width - 2 * Me.m_MargesGraphique
    Me.m_TaillesAxesMaxPixel.Y = ZoneGraphique.VisibleClipBounds.Height - 2 * Me.m_MargesGraphique

    '4) Données de calculs pour trouver les pixels tenant compte de 
    'l'écart des Valeurs max/min par apport aux mesures des structures de données

    Me.m_NbDeValeurs.X = (Math.Abs(m_ValeursMax.X) + Math.Abs(Me.m_ValeursMin.X)) _
                                      / Me.m_Echelles.X
    ' The span is |max| + |min|, which equals max − min only when min ≤ 0 ≤ max.
    Me.m_NbDeValeurs.Y = (Math.Abs(m_ValeursMax.Y) + Math.Abs(Me.m_ValeursMin.Y)) _
                                      / Me.m_Echelles.Y

    ' Example: max X 10, min X −2 and scale 1 give 12 values, which on a 360 px axis is 30 px
    ' per value.
    Me.m_NbPixelsParValeurs.X = Me.m_TaillesAxesMaxPixel.X / Me.m_NbDeValeurs.X
    Me.m_NbPixelsParValeurs.Y = Me.m_TaillesAxesMaxPixel.Y / Me.m_NbDeValeurs.Y

    ' A negative minimum gives a negative pixel value, −60 in the example above. PlaceOrigine
    ' shifts the origin by its magnitude.
    Me.m_ValeursMinPixel.X = Me.m_ValeursMin.X / Me.m_Echelles.X * Me.m_NbPixelsParValeurs.X
    Me.m_ValeursMinPixel.Y = Me.m_ValeursMin.Y / Me.m_Echelles.Y * Me.m_NbPixelsParValeurs.Y

    Me.m_ValeursMaxPixel.X = Me.m_ValeursMax.X / Me.m_Echelles.X * Me.m_NbPixelsParValeurs.X
    Me.m_ValeursMaxPixel.Y = Me.m_ValeursMax.Y / Me.m_Echelles.Y * Me.m_NbPixelsParValeurs.Y

    ' Tick spacing becomes pixels here, while the label spacing below stays a count of ticks.
    ' DessineQuadrillage multiplies the two: ticks at 30 px with a label count of 2 put a label
    ' every 60 px.
    Me.m_FrequencesMarquagesPixel.X = FrequencesMarquages.X * m_NbPixelsParValeurs.X
    Me.m_FrequencesMarquagesPixel.Y = FrequencesMarquages.Y * m_NbPixelsParValeurs.Y
    Me.m_FrequencesMarquagesEtiquettesPixel = FrequencesMarquagesEtiquettes

    Me.m_CouleurQuadrillage = m_CouleurQuadrillageDefaut
    Me.m_CouleurCourbe = m_CouleurCourbeDefaut

    Me.m_g = ZoneGraphique

  End Sub

#Region "Points à traiter par Affichage"
  Public Property PointAcourant() As Drawing.PointF
    Get
      Return m_PointAcourant
    End Get
    Set(ByVal value As Drawing.PointF)
      ' The value is divided by the scale here and multiplied by the pixels per value in
      ' ConvertitPointEnPixel, the same rule used for the min and max pixels.
      Me.m_PointAcourant.X = value.X / m_Echelles.X
      Me.m_PointAcourant.Y = value.Y / m_Echelles.Y
    End Set
  End Property
  Private m_PointAcourant As Drawing.PointF
  Private m_PointAcourantPixel As Drawing.PointF

#End Region

#Region "Propriétés d'affichage"
  Public Property CouleurQuadrillage() As Color
    Get
      Return m_CouleurQuadrillage
    End Get
    Set(ByVal value As Color)
      m_CouleurQuadrillage = value
    End Set
  End Property
  Public ReadOnly Property CouleurQuadrillageDefaut() As Color
    Get
      Return Me.m_CouleurQuadrillageDefaut
    End Get
  End Property


  Public Property CouleurCourbe() As Color
    Get
      Return m_CouleurCourbe
    End Get
    Set(ByVal value As Color)
      m_CouleurCourbe = value
    End Set
  End Property
  Public ReadOnly Property CouleurCourbeDefaut() As Color
    Get
      Return Me.m_CouleurCourbeDefaut
    End Get
  End Property

  ''' <summary>
  ''' The assigned value is ignored; the length comes from the argument minus both margins, so
  ''' LongueurAxeHorizontal(400) gives 360. Both F_A axis sizes start at 0 and need setting before
  ''' the F_A drawing methods.
  ''' </summary>
  Public WriteOnly Property LongueurAxeHorizontal(ByVal LongueurGraphique As Integer) As Single
    Set(ByVal value As Single)
      Me.m_LongueurAxeX = LongueurGraphique - 2 * m_MargesGraphique
    End Set
  End Property
  Public WriteOnly Property HauteurAxeVertical(ByVal HauteurGraphique As Integer) As Single
    Set(ByVal value As Single)
      Me.m_HauteurAxeY = HauteurGraphique - 2 * m_MargesGraphique
    End Set
  End Property

#End Region

#Region "La courbe d'affichage est associé à des points Réels de ceux-ci sont données par les tableaux de points d'élément et de points de maille : leurs tailles sont variables."
  ''' <summary>
  ''' The array is held by reference, so changes the caller makes to it show on the next
  ''' DessineCourbeF_A.
  ''' </summary>
  Public Property TableauDePoints() As Drawing.PointF()
    Get
      Return m_TableauDePoints
    End Get
    Set(ByVal value As Drawing.PointF())
      m_TableauDePoints = value
    End Set
  End Property
#End Region

#Region "Dessine les axes principaux et les échelles : les vecteurs RE et IM"

#Region "Mise à l'échelle Réelle de AopT Affichage"
  ''' <summary>
  ''' Dessine les axes du repère
  ''' </summary>
  Private Sub DessineAxesF_A()

    Dim PenAxes As Drawing.Pen
    PenAxes = New Drawing.Pen(m_CouleurQuadrillage, Me.m_EpaisseurStyletQuadrillage * 2)

    Dim FontAxes As Drawing.Font
    FontAxes = New Drawing.Font("Courrier", 10, Drawing.GraphicsUnit.Pixel)

    ' The names are drawn in device coordinates before the origin moves.
    m_g.ResetTransform()

    m_g.DrawString("Allongement", FontAxes, Brushes.DarkGray, _
                   m_LongueurAxeX - 50, m_HauteurAxeY)
    m_g.DrawString("Finesse", FontAxes, Brushes.DarkGray, 20, 2)

    ' From here, Y points up from the bottom-left corner of the plot.
    Me.PlaceOrigineGraphique()

    'axes des abscisses
    m_g.DrawLine(PenAxes, 0, 0, 0, m_HauteurAxeY)
    m_g.DrawLine(PenAxes, 0, 0, m_LongueurAxeX, 0)

    FontAxes.Dispose()
    PenAxes.Dispose()
  End Sub

  ''' <summary>
  ''' Draws the axes first, then the dotted grid and its labels. The two m_Echelle* fields are
  ''' pixels per unit and serve as loop steps, so both must be positive.
  ''' </summary>
  Public Sub DessineQuadrillageF_A()
    Dim PenAxes As Drawing.Pen
    PenAxes = New Drawing.Pen(m_CouleurQuadrillage, Me.m_EpaisseurStyletQuadrillage)

    Dim FontAxes As Drawing.Font
    FontAxes = New Drawing.Font("Courrier", 10, Drawing.GraphicsUnit.Pixel)

    Dim i As Single = 0

    DessineAxesF_A()

    If Me.m_AfficheQuadrillage = False Then Exit Sub

    PlaceOrigineGraphique()

    PenAxes.DashStyle = Drawing2D.DashStyle.Dot

    ' With m_EchelleAxeYFinesse 10, a line falls every 50 px, that is every 5 units.
    For i = Me.m_EchelleAxeYFinesse * 5 To Me.m_HauteurAxeY Step Me.m_EchelleAxeYFinesse * 5
      m_g.DrawLine(PenAxes, 0, i, Me.m_LongueurAxeX, i)
    Next

    'le tracé des lignes verticales ... le long de l'axe des ordonnées

    For i = Me.m_EchelleAxeXAllongement * 2 To Me.m_LongueurAxeX Step Me.m_EchelleAxeXAllongement * 2
      m_g.DrawLine(PenAxes, i, 0, i, Me.m_HauteurAxeY)
    Next

    '-------------------------
    'le tracé des divisions 

    '->   l'origine des abscisses  TranslateTransform(Marges+X, TailleMax.Y+Marges-Y)
    '     est repositionnée sur le point en bas à gauche de la marge

    m_g.ResetTransform()
    ' The Y flip is left out so the label text is not mirrored, and label positions use −i to go
    ' upward.
    m_g.TranslateTransform(Me.m_MargesGraphique, Me.m_HauteurAxeY + Me.m_MargesGraphique, Drawing2D.MatrixOrder.Append)

    'le tracé des lignes horizontales ... le long de l'axe des ordonnées

    For i = Me.m_EchelleAxeYFinesse * 5 To Me.m_HauteurAxeY Step Me.m_EchelleAxeYFinesse * 5
      m_g.DrawString(CStr(i / Me.m_EchelleAxeYFinesse), _
                     FontAxes, Brushes.Gray, -15, -i - 5)
    Next
    'le tracé des divisions ... le long de l'axe des abscisses ....

    For i = Me.m_EchelleAxeXAllongement * 4 To Me.m_LongueurAxeX Step Me.m_EchelleAxeXAllongement * 4
      ' With scale 10, a label comes every 40 px and reads 40 / 20 = 2, matching the 0.5 unit in
      ' m_UnitePointAxeX.
      m_g.DrawString(CStr(i / (Me.m_EchelleAxeXAllongement * 2)), _
                     FontAxes, Brushes.Gray, i - 6, 2)
    Next

    FontAxes.Dispose()
    PenAxes.Dispose()
  End Sub

  ''' <summary>
  ''' Nothing is drawn while no array is set. Once set, it must hold at least two points for
  ''' DrawCurve.
  ''' </summary>
  Public Sub DessineCourbeF_A()
    Dim PenAxes As Drawing.Pen
    PenAxes = New Drawing.Pen(m_CouleurCourbe, Me.m_EpaisseurStyletCourbe)

    Me.PlaceOrigineGraphique()

    Dim TableauDePointsEchelle() As Drawing.PointF = Nothing

    If Me.m_TableauDePoints Is Nothing = True Then
    Else
      m_g.DrawCurve(PenAxes, MetTableauPointsEchelle(TableauDePointsEchelle))
    End If
    PenAxes.Dispose()

  End Sub

  ''' <summary>
  ''' The parameter is ByVal, so the result reaches the caller only through the return value.
  ''' Example: point (1.5, 12) with unit 0.5 and both scales 10 maps to (30, 120) px.
  ''' </summary>
  Private Function MetTableauPointsEchelle(ByVal TableauDepointsEchelle As Drawing.PointF()) As Drawing.PointF()

    Dim i As Integer = 0

    For i = 0 To Me.m_TableauDePoints.GetUpperBound(0)
      ReDim Preserve TableauDepointsEchelle(i)

      TableauDepointsEchelle(i).X = Me.m_TableauDePoints(i).X / m_UnitePointAxeX * Me.m_EchelleAxeXAllongement
      TableauDepointsEchelle(i).Y = Me.m_TableauDePoints(i).Y / m_UnitePointAxeY * Me.m_EchelleAxeYFinesse
    Next

    MetTableauPointsEchelle = TableauDepointsEchelle

  End Function

  Private Sub PlaceOrigineGraphique()
    'Après la transformation : Le point origine du graphique est placé en A = Marges, TailleMaxY+Marges
    m_g.ResetTransform()
    ' The translation is appended and the scale prepended, so a point is flipped and then moved:
    ' (x, y) ends at (x + 20, HauteurAxeY + 20 − y).
    m_g.TranslateTransform(Me.m_MargesGraphique, Me.m_HauteurAxeY + Me.m_MargesGraphique, Drawing2D.MatrixOrder.Append)
    m_g.ScaleTransform(1, -1)

  End Sub

  ''' <summary>
  ''' The marker is drawn only when Y is non-zero, at the origin set by PlaceOrigine.
  ''' </summary>
  Public Sub DessinePointAopt()
    Dim PenPointAopt As Drawing.Pen = New Drawing.Pen(Color.SeaGreen, Me.m_EpaisseurStyletCourbe)

    Dim m_PointAoptPixel As Drawing.PointF

    If m_PointAopt.Y = 0 Then
      'seul le point AOPT est tracé !! car il n'est pas calculé 
    Else
      Me.PlaceOrigine(True)

      'A mettre à l'échelle 
      m_PointAoptPixel.X = Me.m_PointAopt.X / m_UnitePointAxeX * m_EchelleAxeXAllongement
      m_PointAoptPixel.Y = Me.m_PointAopt.Y / m_UnitePointAxeY * m_EchelleAxeYFinesse
      ' The marker is a 10 px upright stroke, a crossbar 5 px up and a short upright at +8 px.
      ' With Y flipped, these offsets go up and right.
      m_g.DrawLine(PenPointAopt, m_PointAoptPixel.X, m_PointAoptPixel.Y, _
                                   m_PointAoptPixel.X, m_PointAoptPixel.Y + 10)

      m_g.DrawLine(PenPointAopt, m_PointAoptPixel.X - 3, m_PointAoptPixel.Y + 5, _
                                   m_PointAoptPixel.X + 9, m_PointAoptPixel.Y + 5)

      m_g.DrawLine(PenPointAopt, m_PointAoptPixel.X + 8, m_PointAoptPixel.Y + 2, _
                                   m_PointAoptPixel.X + 8, m_PointAoptPixel.Y + 8)


    End If
    PenPointAopt.Dispose()

  End Sub

#End Region

#End Region

#Region "Dessine les axes principaux et les échelles : les vecteurs RE et IM"

  ''' <summary>
  ''' PlaceOrigine en X = Marges , en Y = TailleMaxY + Marges
  ''' </summary>
  Private Sub PlaceOrigine(ByVal ScaleTransform As Boolean)

    m_g.ResetTransform()
    ' The origin sits |min X pixel| right of the margin and |min Y pixel| above the bottom
    ' margin, so margin 20 and −60 put the Y axis at x = 80. With ScaleTransform False, Y is not
    ' flipped, as text needs.
    m_g.TranslateTransform(Me.m_MargesGraphique + Math.Abs(Me.m_ValeursMinPixel.X), _
                           Me.m_TaillesAxesMaxPixel.Y + Me.m_MargesGraphique - Math.Abs(Me.m_ValeursMinPixel.Y), _
                           Drawing2D.MatrixOrder.Append)
    If ScaleTransform = True Then m_g.ScaleTransform(1, -1)
  End Sub

  Public Sub DessineAxes()

    Dim PenAxes As Drawing.Pen
    PenAxes = New Drawing.Pen(m_CouleurQuadrillage, Me.m_EpaisseurStyletQuadrillage * 2)

    Dim FontAxes As Drawing.Font
    FontAxes = New Drawing.Font("Courrier", Me.m_TailleTexte + 2, Drawing.GraphicsUnit.Pixel)

    PlaceOrigine(False)

    Dim TailleNomAxe As Drawing.SizeF = Me.m_g.MeasureString(Me.m_NomAxes(0), FontAxes)

    ' Unflipped, −height puts the X name just above the axis, flush with its right end.
    m_g.DrawString(Me.m_NomAxes(0), FontAxes, Brushes.White, Me.m_TaillesAxesMaxPixel.X - Math.Abs(Me.m_ValeursMinPixel.X) - TailleNomAxe.Width, -TailleNomAxe.Height)

    TailleNomAxe = Me.m_g.MeasureString(Me.m_NomAxes(1), FontAxes)

    m_g.DrawString(Me.m_NomAxes(1), FontAxes, Brushes.White, 0, -(Me.m_TaillesAxesMaxPixel.Y - Math.Abs(Me.m_ValeursMinPixel.Y)))

    ' Each axis runs from its min pixel to the length less |min pixel|: −60 to 300 on a 360 px
    ' axis.
    PlaceOrigine(True)
    'tracé la longueur de l'axe des abscisses
    m_g.DrawLine(PenAxes, Me.m_ValeursMinPixel.X, 0, Me.m_TaillesAxesMaxPixel.X - Math.Abs(Me.m_ValeursMinPixel.X), 0)

    'tracé la longueur de l'axe des ordonnées
    m_g.DrawLine(PenAxes, 0, Me.m_ValeursMinPixel.Y, 0, Me.m_TaillesAxesMaxPixel.Y - Math.Abs(Me.m_ValeursMinPixel.Y))

    FontAxes.Dispose()
    PenAxes.Dispose()
  End Sub

#End Region

#Region "Affiche le quadrillage et mets à l'échelle en Réel par rapport à la structure de données de DeResEntree(0). "

  Public Sub DessineQuadrillage()
    Dim PenAxes As Drawing.Pen
    PenAxes = New Drawing.Pen(m_CouleurQuadrillage, Me.m_EpaisseurStyletQuadrillage)

    Dim FontAxes As Drawing.Font
    FontAxes = New Drawing.Font("Courrier", Me.m_TailleTexte, Drawing.GraphicsUnit.Pixel)

    Dim i As Single = 0

    DessineAxes()

    If Me.m_AfficheQuadrillage = False Then Exit Sub

    Me.PlaceOrigine(True)

    PenAxes.DashStyle = Drawing2D.DashStyle.Dot

    Dim EnReelLignesDuQuadrillage As String
    ' Axe des ordonnées : Autant de marquage de quadrillage que de Fréquence de Marquages.Y 
    ' Like the axes, the grid stops at the axis length less |min pixel|.
    For i = Me.m_ValeursMinPixel.Y To Me.m_TaillesAxesMaxPixel.Y - Math.Abs(Me.m_ValeursMinPixel.Y) _
                                       Step Me.m_FrequencesMarquagesPixel.Y
      m_g.DrawLine(PenAxes, m_ValeursMinPixel.X, i, Me.m_TaillesAxesMaxPixel.X - Math.Abs(Me.m_ValeursMinPixel.X), i)
    Next

    ' Axe des abscisses  : Autant de marquage de quadrillage que de Fréquence de Marquages.X 
    For i = Me.m_ValeursMinPixel.X To Me.m_TaillesAxesMaxPixel.X - Math.Abs(Me.m_ValeursMinPixel.X) _
                                        Step Me.m_FrequencesMarquagesPixel.X
      m_g.DrawLine(PenAxes, i, Me.m_ValeursMinPixel.Y, i, Me.m_TaillesAxesMaxPixel.Y - Math.Abs(Me.m_ValeursMinPixel.Y))
    Next

    ' Labels are drawn unflipped, so a value at i is placed at −i.
    PlaceOrigine(False)
    'le tracé des divisions 

    'le tracé des lignes horizontales ... le long de l'axe des ordonnées
    For i = Me.m_ValeursMinPixel.Y To Me.m_ValeursMaxPixel.Y _
                                          Step Me.m_FrequencesMarquagesPixel.Y * Me.m_FrequencesMarquagesEtiquettesPixel.Y

      PenAxes.Color = m_CouleurQuadrillage
      ' The pixel position converts back to a value as i / (pixels per value / scale), so 60 px
      ' at 30 px per value and scale 1 reads 2. Labels start at the min pixel, so 0 is labelled
      ' only when |min| is a whole number of label steps.
      EnReelLignesDuQuadrillage = Format(i / (Me.m_NbPixelsParValeurs.Y / Me.m_Echelles.Y), Me.m_PrecisionAxes(1))

      ' The label is right-aligned 3 px left of the axis and centred on its own height.
      m_g.DrawString(EnReelLignesDuQuadrillage, FontAxes, Brushes.White, _
                      -(m_g.MeasureString(EnReelLignesDuQuadrillage, FontAxes).Width + 3), _
                     -(i + (Me.m_g.MeasureString(EnReelLignesDuQuadrillage, FontAxes).Height) / 2))

      ' The pen turns white for the tick and returns to the grid colour at the start of each
      ' pass.
      PenAxes.Color = Color.White
      m_g.DrawLine(PenAxes, -3, i, 3, i)
    Next

    'le tracé des divisions ... le long de l'axe des abscisses ....
    For i = Me.m_ValeursMinPixel.X To Me.m_ValeursMaxPixel.X _
                                        Step Me.m_FrequencesMarquagesPixel.X * Me.m_FrequencesMarquagesEtiquettesPixel.X

      PenAxes.Color = m_CouleurQuadrillage
      EnReelLignesDuQuadrillage = Format(i / (Me.m_NbPixelsParValeurs.X / Me.m_Echelles.X), Me.m_PrecisionAxes(0))

      ' The label is centred on the tick, 2 px below the X axis.
      m_g.DrawString(EnReelLignesDuQuadrillage, FontAxes, Brushes.White, _
                     i - m_g.MeasureString(EnReelLignesDuQuadrillage, FontAxes).Width / 2, 2)

      PenAxes.Color = Color.White
      m_g.DrawLine(PenAxes, i, -3, i, 3)

    Next

    FontAxes.Dispose()
    PenAxes.Dispose()
  End Sub

  Private Function ConvertitPointEnPixel() As Drawing.PointF

    ConvertitPointEnPixel.X = Me.m_PointAcourant.X * Me.m_NbPixelsParValeurs.X
    ConvertitPointEnPixel.Y = Me.m_PointAcourant.Y * Me.m_NbPixelsParValeurs.Y

  End Function

  Public Sub DessinePointAcourant(ByVal CouleurPointACourant As Color)

    Dim PenPointsEnCours As Drawing.Pen = New Drawing.Pen(CouleurPointACourant, Me.m_EpaisseurStyletCourbe)

    ' IsEmpty is true only when both coordinates are 0; a zero Y alone also skips the marker.
    If Me.m_PointAcourant.IsEmpty = True Or m_PointAcourant.Y = 0 Then
      'seul le point EOPT est tracé !! car il n'est pas calculé 
    Else
      'Recupére le point à suivre
      Me.m_PointAcourantPixel = ConvertitPointEnPixel()

      'Se place sur l'origine 
      Me.PlaceOrigine(True)

      ' tracé le Symbole relatif au point à suivre
      m_g.DrawLine(PenPointsEnCours, _
                    Me.m_PointAcourantPixel.X, Me.m_PointAcourantPixel.Y, _
                    Me.m_PointAcourantPixel.X, Me.m_PointAcourantPixel.Y + 10)

      m_g.DrawLine(PenPointsEnCours, _
                    Me.m_PointAcourantPixel.X - 3, Me.m_PointAcourantPixel.Y + 5, _
                    Me.m_PointAcourantPixel.X + 9, Me.m_PointAcourantPixel.Y + 5)

      m_g.DrawLine(PenPointsEnCours, _
                    Me.m_PointAcourantPixel.X + 8, Me.m_PointAcourantPixel.Y + 2, _
                    Me.m_PointAcourantPixel.X + 8, Me.m_PointAcourantPixel.Y + 8)
    End If
    PenPointsEnCours.Dispose()

  End Sub


#End Region


End Class
