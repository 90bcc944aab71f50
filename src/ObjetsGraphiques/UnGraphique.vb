' Draws a Cartesian chart onto a caller-supplied Graphics: axes, grid, tick marks, value labels,
' title and legend, plus curves, lines, ellipses and polygons given in data units. The constructor
' sets the Graphics, and that setter, like the range, scale, frequency and margin setters,
' recomputes the pixel layout in TransformeDonneesEnPixel, which the drawing methods then read.
' PositionneReperes has to run before the shape methods, because its PlaceOrigine call is the only
' code that moves the origin and flips Y upward. Shapes convert data values through ConvertiPoint
' in that flipped space, while text is drawn with Y flipped back for the call so it is not
' mirrored. Title and legend positions are computed only when Titre or Legende is assigned.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D


Namespace ObjetsGraphiques
Public Class UnGraphique

#Region "Variables et Propriétés privées"

  ''' <summary>
  ''' The target surface. Every drawing call goes through it, and its transform carries the origin
  ''' and Y flip that PlaceOrigine sets.
  ''' </summary>
  Private p_ContexteGraphique As Graphics
  Private p_HauteurGraphique As Single = 100
  Private p_LargeurGraphique As Single = 200
  ''' <summary>
  ''' Pixels per unit along both axes. TransformeDonneesEnPixel overwrites it, and the constructor
  ''' already triggers that, so the initial 5 is replaced before any drawing.
  ''' </summary>
  Private p_UnitePx As Single = 5
  Private p_PositionTitreHautGauche As PointF = New PointF(0, 0)
  Private p_PositionTitreHautDroite As PointF = New PointF(0, 0)
  Private p_PositionTitreHautCentre As PointF = New PointF(0, 0)
  Private p_PositionTitreBasGauche As PointF = New PointF(0, 0)
  Private p_PositionTitreBasDroite As PointF = New PointF(0, 0)
  Private p_PositionTitreBasCentre As PointF = New PointF(0, 0)
  Private p_PositionLegendeHautGauche As PointF = New PointF(0, 0)
  Private p_PositionLegendeHautDroite As PointF = New PointF(0, 0)
  Private p_PositionLegendeHautCentre As PointF = New PointF(0, 0)
  Private p_PositionLegendeBasGauche As PointF = New PointF(0, 0)
  Private p_PositionLegendeBasDroite As PointF = New PointF(0, 0)
  Private p_PositionLegendeBasCentre As PointF = New PointF(0, 0)
  Private p_Titre As String = ""
  Private p_Legende As String = ""
  ''' <summary>
  ''' Upper and lower data limits, X and Y. The layout takes the span as |max| + |min|, so the
  ''' defaults give 20 units per axis.
  ''' </summary>
  Private p_ValeursMax As PointF = New PointF(10, 10)
  Private p_ValeursMin As PointF = New PointF(-10, -10)
  ''' <summary>
  ''' Units represented by one step of UnitePx: a data value is divided by this before being
  ''' multiplied by UnitePx.
  ''' </summary>
  Private p_EchellesAxes As PointF = New PointF(1, 1)
  Private p_FrequencesMarquageAxes As PointF = New PointF(1, 1)
  ''' <summary>
  ''' Tick and label spacing in data units. The pixel versions below multiply them by UnitePx.
  ''' </summary>
  Private p_FrequencesMarquageEtiquettes As PointF = New PointF(2, 2)
  ''' <summary>
  ''' Index 0 formats the X labels and index 1 the Y labels, as used by EcritEtiquettesAxes.
  ''' </summary>
  Private p_FormatEtiquettesAxes As String() = {"0.0", "0.0"}
  Private p_NomAxes As String() = {"axe des x", "axe des y"}
  Private p_TailleTexte As Int32 = 10
  ''' <summary>
  ''' Sized in pixels from p_TailleTexte, which is initialised on the line above, so the default
  ''' font is 10 px.
  ''' </summary>
  Private p_PoliceTexte As Font = New Font("Courrier", TailleTexte, GraphicsUnit.Pixel)
  Private p_Marges As Int32 = 10
  Private p_CouleurQuadrillage As Color = Color.FromArgb(64, 64, 64)
  Private p_CouleurAxes As Color = Color.FromArgb(64, 64, 64)
  Private p_CouleurCourbe As Color = Color.Red
  Private p_BrushEtiquettesAxes As SolidBrush = New SolidBrush(Color.FromArgb(64, 64, 64))
  Private p_BrushTitre As SolidBrush = New SolidBrush(Color.FromArgb(64, 64, 64))
  Private p_BrushLegende As SolidBrush = New SolidBrush(Color.FromArgb(64, 64, 64))
  Private p_EpaisseurStyletQuadrillage As Single = 1
  Private p_EpaisseurStyletAxes As Single = 1
  Private p_EpaisseurStyletCourbe As Single = 1
  Private p_TypeStylet As DashStyle = DashStyle.Solid
  ''' <summary>
  ''' Dash lengths handed to every pen except the tick pen.
  ''' </summary>
  Private p_PatternStylet As Single() = {5, 5}
  Private p_AfficheAxes As Boolean = True
  Private p_AfficheQuadrillage As Boolean = True
  Private p_AfficheMarquagesAxes As Boolean = True
  Private p_AfficheEtiquettesAxes As Boolean = True
  ''' <summary>
  ''' The fields from here down are derived values written only by TransformeDonneesEnPixel. They
  ''' hold pixel sizes and positions relative to the origin.
  ''' </summary>
  Private p_TaillesMaxAxesPixel As New PointF
  Private p_NbDeValeurs As New PointF
  Private p_ValeursMinPixel As New PointF
  Private p_ValeursMaxPixel As New PointF
  Private p_NbPixelsParValeurs As New PointF
  Private p_FrequencesMarquageAxesPixel As New PointF
  Private p_FrequencesMarquageEtiquettesPixel As New PointF

  Public Property ContexteGraphique() As Graphics
    Get
      Return p_ContexteGraphique
    End Get
    Set(ByVal value As Graphics)
      p_ContexteGraphique = value
      ' A null value fails here with a NullReferenceException before any layout is computed.
      p_ContexteGraphique.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
      ' Recomputes the layout so that a new surface starts with pixel values that match the
      ' current settings.
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property HauteurGraphique() As Single
    Get
      Return p_HauteurGraphique
    End Get
    Set(ByVal value As Single)
      ' Does not recompute the layout, so a new height only counts once a later setter or the
      ' Graphics setter calls TransformeDonneesEnPixel.
      p_HauteurGraphique = value

    End Set
  End Property

  Public Property LargeurGraphique() As Single
    Get
      Return p_LargeurGraphique
    End Get
    Set(ByVal value As Single)
      p_LargeurGraphique = value

    End Set
  End Property

  Public Property UnitePx() As Single
    Get
      Return p_UnitePx
    End Get
    Set(ByVal value As Single)
      ' Any value set here is replaced the next time TransformeDonneesEnPixel runs.
      p_UnitePx = value

    End Set
  End Property

  Public ReadOnly Property PositionTitreHautGauche() As PointF
    Get
      Return p_PositionTitreHautGauche

    End Get
  End Property

  Public ReadOnly Property PositionTitreHautDroite() As PointF
    Get
      Return p_PositionTitreHautDroite
    End Get
  End Property

  Public ReadOnly Property PositionTitreHautCentre() As PointF
    Get
      Return p_PositionTitreHautCentre
    End Get
  End Property

  Public ReadOnly Property PositionTitreBasGauche() As PointF
    Get
      Return p_PositionTitreBasGauche
    End Get
  End Property

  Public ReadOnly Property PositionTitreBasDroite() As PointF
    Get
      Return p_PositionTitreBasDroite

    End Get
  End Property

  Public ReadOnly Property PositionTitreBasCentre() As PointF
    Get
      Return p_PositionTitreBasCentre
    End Get
  End Property

  Public Property Titre() As String
    Get
      Return p_Titre

    End Get
    Set(ByVal value As String)
      p_Titre = value
      ' Title positions are measured now with the current font and layout. Later changes to
      ' limits, margins or font leave them as they are until Titre is set again.
      CalculPositionTitre()
    End Set
  End Property

  Public ReadOnly Property PositionLegendeHautGauche() As PointF
    Get
      Return p_PositionLegendeHautGauche
    End Get
  End Property

  Public ReadOnly Property PositionLegendeHautDroite() As PointF
    Get
      Return p_PositionLegendeHautDroite
    End Get
  End Property

  Public ReadOnly Property PositionLegendeHautCentre() As PointF
    Get
      Return p_PositionLegendeHautCentre
    End Get
  End Property

  Public ReadOnly Property PositionLegendeBasGauche() As PointF
    Get
      Return p_PositionLegendeBasGauche
    End Get
  End Property

  Public ReadOnly Property PositionLegendeBasDroite() As PointF
    Get
      Return p_PositionLegendeBasDroite
    End Get
  End Property

  Public ReadOnly Property PositionLegendeBasCentre() As PointF
    Get
      Return p_PositionLegendeBasCentre
    End Get
  End Property

  Public Property Legende() As String
    Get
      Return p_Legende
    End Get
    Set(ByVal value As String)
      p_Legende = value
      ' As with Titre, the legend positions are fixed at assignment time.
      CalculPositionLegende()
    End Set
  End Property

  Public Property ValeursMax() As PointF
    Get
      Return p_ValeursMax
    End Get
    Set(ByVal value As PointF)
      p_ValeursMax = value
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property ValeursMin() As PointF
    Get
      Return p_ValeursMin

    End Get
    Set(ByVal value As PointF)
      p_ValeursMin = value
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property EchellesAxes() As PointF
    Get
      Return p_EchellesAxes
    End Get
    Set(ByVal value As PointF)
      p_EchellesAxes = value
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property FrequencesMarquageAxes() As PointF
    Get
      Return p_FrequencesMarquageAxes

    End Get
    Set(ByVal value As PointF)
      p_FrequencesMarquageAxes = value
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property FrequencesMarquageEtiquettes() As PointF
    Get
      Return p_FrequencesMarquageEtiquettes
    End Get
    Set(ByVal value As PointF)
      p_FrequencesMarquageEtiquettes = value
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property FormatEtiquettesAxes() As String()
    Get
      Return p_FormatEtiquettesAxes
    End Get
    Set(ByVal value As String())
      ' The assigned array replaces the stored one. EcritEtiquettesAxes reads indexes 0 and 1, so
      ' it needs at least two elements.
      ReDim Preserve p_FormatEtiquettesAxes(1)
      p_FormatEtiquettesAxes = value
    End Set
  End Property

  Public Property NomAxes() As String()
    Get
      Return p_NomAxes

    End Get
    Set(ByVal value As String())
      ReDim Preserve p_NomAxes(1)
      ' DessineAxes reads NomAxes(0) and NomAxes(1), so the new array needs two entries.
      p_NomAxes = value

    End Set
  End Property

  Public Property TailleTexte() As Int32
    Get
      Return p_TailleTexte
    End Get
    Set(ByVal value As Int32)
      p_TailleTexte = value
      ' Rebuilding the font here replaces any font that was assigned through PoliceTexte.
      p_PoliceTexte = New Font("Courrier", TailleTexte, GraphicsUnit.Pixel)
    End Set
  End Property

  Public Property PoliceTexte() As Font
    Get
      Return p_PoliceTexte
    End Get
    Set(ByVal value As Font)
      p_PoliceTexte = value
    End Set
  End Property

  Public Property Marges() As Int32
    Get
      Return p_Marges
    End Get
    Set(ByVal value As Int32)
      p_Marges = value
      ' The margins feed both the axis size and the origin offset, so the layout is recomputed.
      TransformeDonneesEnPixel()
    End Set
  End Property

  Public Property CouleurQuadrillage() As Color
    Get
      Return p_CouleurQuadrillage
    End Get
    Set(ByVal value As Color)
      p_CouleurQuadrillage = value
    End Set
  End Property

  Public Property CouleurAxes() As Color
    Get
      Return p_CouleurAxes
    End Get
    Set(ByVal value As Color)
      p_CouleurAxes = value
    End Set
  End Property

  Public Property CouleurCourbe() As Color
    Get
      Return p_CouleurCourbe
    End Get
    Set(ByVal value As Color)
      p_CouleurCourbe = value
    End Set
  End Property

  Public Property BrushEtiquettesAxes() As SolidBrush
    Get
      Return p_BrushEtiquettesAxes
    End Get
    Set(ByVal value As SolidBrush)
      p_BrushEtiquettesAxes = value
    End Set
  End Property

  Public Property BrushTitre() As SolidBrush
    Get
      Return p_BrushTitre
    End Get
    Set(ByVal value As SolidBrush)
      p_BrushTitre = value
    End Set
  End Property

  Public Property BrushLegende() As SolidBrush
    Get
      Return p_BrushLegende
    End Get
    Set(ByVal value As SolidBrush)
      p_BrushLegende = value
    End Set
  End Property

  Public Property EpaisseurStyletQuadrillage() As Single
    Get
      Return p_EpaisseurStyletQuadrillage
    End Get
    Set(ByVal value As Single)
      p_EpaisseurStyletQuadrillage = value
    End Set
  End Property

  Public Property EpaisseurStyletAxes() As Single
    Get
      Return p_EpaisseurStyletAxes
    End Get
    Set(ByVal value As Single)
      p_EpaisseurStyletAxes = value
    End Set
  End Property

  Public Property EpaisseurStyletCourbe() As Single
    Get
      Return p_EpaisseurStyletCourbe
    End Get
    Set(ByVal value As Single)
      p_EpaisseurStyletCourbe = value
    End Set
  End Property

  Public Property TypeStylet() As DashStyle
    Get
      Return p_TypeStylet
    End Get
    Set(ByVal value As DashStyle)
      p_TypeStylet = value
    End Set
  End Property

  Public Sub TypeStyletCustom()
    ' The pens copy TypeStylet when they are created, so this affects only shapes drawn
    ' afterwards.
    TypeStylet = Drawing.Drawing2D.DashStyle.Custom
  End Sub

  Public Sub TypeStyletSolid()
    TypeStylet = Drawing.Drawing2D.DashStyle.Solid
  End Sub

  Public Property PatternStylet() As Single()
    Get
      Return p_PatternStylet
    End Get
    Set(ByVal value As Single())
      p_PatternStylet = value
    End Set
  End Property

  Public Property AfficheAxes() As Boolean
    Get
      Return p_AfficheAxes
    End Get
    Set(ByVal value As Boolean)
      p_AfficheAxes = value
    End Set
  End Property

  Public Property AfficheQuadrillage() As Boolean
    Get
      Return p_AfficheQuadrillage
    End Get
    Set(ByVal value As Boolean)
      p_AfficheQuadrillage = value
    End Set
  End Property

  Public Property AfficheMarquagesAxes() As Boolean
    Get
      Return p_AfficheMarquagesAxes
    End Get
    Set(ByVal value As Boolean)
      p_AfficheMarquagesAxes = value
    End Set
  End Property

  Public Property AfficheEtiquettesAxes() As Boolean
    Get
      Return p_AfficheEtiquettesAxes
    End Get
    Set(ByVal value As Boolean)
      p_AfficheEtiquettesAxes = value
    End Set
  End Property

  Private Property ValeursMinPixel() As PointF
    Get
      Return p_ValeursMinPixel

    End Get
    Set(ByVal value As PointF)
      p_ValeursMinPixel = value

    End Set
  End Property

  Private Property ValeursMaxPixel() As PointF
    Get
      Return p_ValeursMaxPixel

    End Get
    Set(ByVal value As PointF)
      p_ValeursMaxPixel = value

    End Set
  End Property

  Private Property TaillesMaxAxesPixel() As PointF
    Get
      Return p_TaillesMaxAxesPixel
    End Get
    Set(ByVal value As PointF)
      p_TaillesMaxAxesPixel = value
    End Set
  End Property

  Private Property NbDeValeurs() As PointF
    Get
      Return p_NbDeValeurs

    End Get
    Set(ByVal value As PointF)
      p_NbDeValeurs = value

    End Set
  End Property

  Private Property FrequencesMarquageAxesPixel() As PointF
    Get
      Return p_FrequencesMarquageAxesPixel
    End Get
    Set(ByVal value As PointF)
      p_FrequencesMarquageAxesPixel = value
    End Set
  End Property

  Private Property FrequencesMarquageEtiquettesPixel() As PointF
    Get
      Return p_FrequencesMarquageEtiquettesPixel
    End Get
    Set(ByVal value As PointF)
      p_FrequencesMarquageEtiquettesPixel = value
    End Set
  End Property

  Private Property NbPixelsParValeurs() As PointF
    Get
      Return p_NbPixelsParValeurs

    End Get
    Set(ByVal value As PointF)
      p_NbPixelsParValeurs = value

    End Set
  End Property

#End Region

#Region "Constructeur et Methodes"

  Public Sub New(ByRef ZoneGraphiqueRecu As Graphics)
    ContexteGraphique = ZoneGraphiqueRecu

  End Sub


#Region "Methodes placement des elements graphiques (ordre d'appel elements derniers a sortir puis descendre jusqu'aux premiers)"

  ''' <summary>
  ''' Turns the data settings into pixel sizes. With the defaults (200 x 100, margins 10, limits
  ''' ±10, scale 1), the axes get 180 x 80 px, 20 units each, so 9 px per unit on X and 4 on Y.
  ''' UnitePx becomes 9, the limits become ±90 and ±40 px, and the tick and label spacing become 9
  ''' and 18 px. Single division does not throw, so a zero scale or span yields Infinity or NaN
  ''' instead of an error.
  ''' </summary>
  Private Sub TransformeDonneesEnPixel()
    '*****************************************************************
    'Méthode qui détermine le nombre de Pixels sur lequel doit tenir
    '                   les axes du graphique
    '*****************************************************************
    TaillesMaxAxesPixel = New PointF(LargeurGraphique - (2 * Marges), HauteurGraphique - (2 * Marges))

    'Calcul du nombre de valeurs (-+)visibles sur x et y
    NbDeValeurs = New PointF((Math.Abs(ValeursMax.X) + Math.Abs(ValeursMin.X)) / EchellesAxes.X, (Math.Abs(ValeursMax.Y) + Math.Abs(ValeursMin.Y)) / EchellesAxes.Y)

    ' Each axis gets its own pixels per unit here. Only the wider dimension's value becomes
    ' UnitePx, which ticks, labels and ConvertiPoint use for both axes.
    NbPixelsParValeurs = New PointF(TaillesMaxAxesPixel.X / NbDeValeurs.X, TaillesMaxAxesPixel.Y / NbDeValeurs.Y)

    'Determine l'unité de longeur sur laquel fonctionne les axes
    '(toujours de l'axe des valeurs le plus grand)
    If LargeurGraphique > HauteurGraphique Then
      ' Width 200 beats height 100, so X's 9 px per unit is used. When width and height are equal,
      ' Y's value is taken.
      UnitePx = NbPixelsParValeurs.X

    Else
      UnitePx = NbPixelsParValeurs.Y

    End If

    'Calcul la valeur minimum et maximum des deux axes en PIXELS
    ValeursMinPixel = New PointF(ValeursMin.X / EchellesAxes.X * NbPixelsParValeurs.X, ValeursMin.Y / EchellesAxes.Y * NbPixelsParValeurs.Y)
    ' The limits stay signed, so ValeursMinPixel lies left of and below the origin, and
    ' ValeursMaxPixel right of and above it.
    ValeursMaxPixel = New PointF(ValeursMax.X / EchellesAxes.X * NbPixelsParValeurs.X, ValeursMax.Y / EchellesAxes.Y * NbPixelsParValeurs.Y)

    'Calcul la frequence de marquage et d'etiquettage sur les axes en pixels
    FrequencesMarquageAxesPixel = New PointF(FrequencesMarquageAxes.X * UnitePx, FrequencesMarquageAxes.Y * UnitePx)
    ' Both axes use UnitePx here, so with the defaults Y ticks fall every 9 px even though the Y
    ' limits were scaled at 4 px per unit.
    FrequencesMarquageEtiquettesPixel = New PointF(FrequencesMarquageEtiquettes.X * UnitePx, FrequencesMarquageEtiquettes.Y * UnitePx)

  End Sub

#Region "Sous-methodes graphiques"

  ''' <summary>
  ''' Must run before anything else is drawn. It discards any earlier transform, including a
  ''' rotation from InclineDessin.
  ''' </summary>
  Private Sub PlaceOrigine()
    '*******************************************************************
    'Méthode détermine le point d'origine des axes cartésiens + marges
    '*******************************************************************
    ContexteGraphique.ResetTransform()
    ' Puts the origin one margin plus the negative X extent from the left, and one margin plus the
    ' positive Y extent from the top. With the defaults that is (100, 50), the centre of a 200 x
    ' 100 chart.
    ContexteGraphique.TranslateTransform(Marges + Math.Abs(ValeursMinPixel.X), Marges + Math.Abs(ValeursMaxPixel.Y))
    ' After the flip, positive Y values go up the screen. Later transforms are prepended, so they
    ' act inside this flipped space.
    ContexteGraphique.ScaleTransform(1, -1)

  End Sub

  Private Sub DessineAxes()
    '**********************************************************
    'Méthode qui dessine les deux axes du graphique, (en-dessus
    'de son point d'origine, sa Hauteur et sa Largeur maximum)
    '**********************************************************
    Dim AxeStyle As New Pen(CouleurAxes, EpaisseurStyletAxes)
    ' DashStyle is set after DashPattern because assigning a pattern switches the pen to Custom.
    ' This way TypeStylet decides whether the pattern is used.
    AxeStyle.DashPattern = PatternStylet
    AxeStyle.DashStyle = TypeStylet

    ' Un-flips Y for the text so it is not drawn upside down. Here positive Y points down the
    ' screen.
    ContexteGraphique.ScaleTransform(1, -1)

    Dim [Structure] As SizeF

    'Dessine les noms d'axes
    [Structure] = ContexteGraphique.MeasureString(NomAxes(0), PoliceTexte)
    ' Right-aligns the X axis name to the axis end and lifts it by its own height, so with the
    ' defaults it sits just above the axis, ending at x = 90.
    ContexteGraphique.DrawString(NomAxes(0), PoliceTexte, BrushEtiquettesAxes, ValeursMaxPixel.X - [Structure].Width, -[Structure].Height)

    [Structure] = ContexteGraphique.MeasureString(NomAxes(1), PoliceTexte)
    ' Starts the Y axis name at the axis, 40 px above the origin with the defaults.
    ContexteGraphique.DrawString(NomAxes(1), PoliceTexte, BrushEtiquettesAxes, 0, ValeursMinPixel.Y)

    ' Restores the flipped space before the axis lines are drawn.
    ContexteGraphique.ScaleTransform(1, -1)

    'Dessine trace d'Axe horizontal
    ContexteGraphique.DrawLine(AxeStyle, ValeursMinPixel.X, 0, ValeursMaxPixel.X, 0)

    'Dessine trace d'Axe vertical
    ContexteGraphique.DrawLine(AxeStyle, 0, ValeursMinPixel.Y, 0, ValeursMaxPixel.Y)

    AxeStyle.Dispose()

  End Sub

  Private Sub DessineQuadrillage()
    '*****************************************************
    '3Méthode qui dessine le quadrillage (les lignes 
    'traversant les deux axes et s'arrêtant a leurs
    'valeurs Minimum et maximum
    '*****************************************************
    Dim CoordonneeAxe As Single = 0

    ' Uses the same dash settings as the axes, so a custom pattern applies to the grid as well.
    Dim GrilleStyle As New Pen(CouleurQuadrillage, EpaisseurStyletQuadrillage)
    GrilleStyle.DashPattern = PatternStylet
    GrilleStyle.DashStyle = TypeStylet

    'Dessine quadrillage horizontal
    'Separe boucles (pos et neg) pour trace origine des X qui change
    For CoordonneeAxe = CSng(Math.Ceiling(ValeursMinPixel.Y / FrequencesMarquageAxesPixel.Y) * FrequencesMarquageAxesPixel.Y) To ValeursMaxPixel.Y Step FrequencesMarquageAxesPixel.Y
      ' Grid lines start at the first whole step from zero inside the minimum limit, so they meet
      ' the ticks and labels, and the line at 0 is skipped so the axis is not drawn over. With the
      ' defaults, Y runs -36, -27, ... 36 and X runs -90 to 90.
      If CoordonneeAxe <> 0 Then
        ContexteGraphique.DrawLine(GrilleStyle, ValeursMinPixel.X, CoordonneeAxe, ValeursMaxPixel.X, CoordonneeAxe)
      End If
    Next

    'Dessine quadrillage vertical
    'Separe boucles pour trace origine des X qui change
    For CoordonneeAxe = CSng(Math.Ceiling(ValeursMinPixel.X / FrequencesMarquageAxesPixel.X) * FrequencesMarquageAxesPixel.X) To ValeursMaxPixel.X Step FrequencesMarquageAxesPixel.X
      ' Skipped at 0 for the same reason as the horizontal lines: the vertical axis is already
      ' there.
      If CoordonneeAxe <> 0 Then
        ContexteGraphique.DrawLine(GrilleStyle, CoordonneeAxe, ValeursMinPixel.Y, CoordonneeAxe, ValeursMaxPixel.Y)
      End If
    Next

    GrilleStyle.Dispose()

  End Sub

  Private Sub DessineMarquagesAxes()
    '********************************************************
    'Méthode qui dessine tout les points de marquage le long 
    'des axes,
    'fait en sorte que les marquages coincident avec le 
    'quadrillage
    '********************************************************
    Dim CoordonneeAxe As Single = 0

    ' Ticks are always solid, whatever TypeStylet is.
    Dim MarquageStyle As New Pen(CouleurAxes, EpaisseurStyletAxes)
    MarquageStyle.DashStyle = DashStyle.Solid

    ' Each of the four loops walks outward from 0, so ticks fall on whole multiples of the spacing
    ' from the origin and line up with the grid. With the defaults, Y ticks are at ±9, ±18, ±27
    ' and ±36, and the origin is skipped. A zero spacing makes the step 0, and the loop then never
    ' finishes.
    For CoordonneeAxe = 0 To ValeursMaxPixel.Y Step FrequencesMarquageAxesPixel.Y
      If CoordonneeAxe <> 0 Then
        ' Each tick is 6 px long, centred across the axis.
        ContexteGraphique.DrawLine(MarquageStyle, -3, CoordonneeAxe, 3, CoordonneeAxe)
      End If
    Next

    'Return Max Y
    For CoordonneeAxe = 0 To ValeursMinPixel.Y Step -(FrequencesMarquageAxesPixel.Y)
      If CoordonneeAxe <> 0 Then
        ContexteGraphique.DrawLine(MarquageStyle, -3, CoordonneeAxe, 3, CoordonneeAxe)
      End If
    Next
    'Return Min Y

    For CoordonneeAxe = 0 To ValeursMaxPixel.X Step FrequencesMarquageAxesPixel.X
      If CoordonneeAxe <> 0 Then
        ContexteGraphique.DrawLine(MarquageStyle, CoordonneeAxe, -3, CoordonneeAxe, 3)
      End If
    Next
    'Return Max X

    For CoordonneeAxe = 0 To ValeursMinPixel.X Step -(FrequencesMarquageAxesPixel.X)
      If CoordonneeAxe <> 0 Then
        ContexteGraphique.DrawLine(MarquageStyle, CoordonneeAxe, -3, CoordonneeAxe, 3)
      End If
    Next

    MarquageStyle.Dispose()

  End Sub

  Private Sub EcritEtiquettesAxes()
    '********************************************
    'Méthode écrit les valeurs des divers marquages
    'sur les axes, fait en sorte que les etiquettes
    'coicident avec les marquages sur les axes
    '*********************************************

    Dim CoordonneeAxe As Single = 0
    Dim Valeur As String

    ' Text is drawn un-flipped, so each label's Y is negated to put it back at its tick.
    ContexteGraphique.ScaleTransform(1, -1)

    'Return Y
    For CoordonneeAxe = 0 To ValeursMaxPixel.Y Step FrequencesMarquageEtiquettesPixel.Y
      If CoordonneeAxe <> 0 Then
        ' Divides the pixel position by the pixels per scaled unit: 18 / (9 / 1) gives 2,
        ' formatted as "2.0". With a scale of 0.5, 18 px reads 1.0, which matches where
        ' ConvertiPoint places the value 1.
        Valeur = Format(CoordonneeAxe / (UnitePx / EchellesAxes.Y), FormatEtiquettesAxes(1))
        ' Right-aligned 3 px left of the vertical axis and centred on the tick by half the text
        ' height.
        ContexteGraphique.DrawString(Valeur, PoliceTexte, BrushEtiquettesAxes, -(ContexteGraphique.MeasureString(Valeur, PoliceTexte).Width) - 3, -(CoordonneeAxe + (ContexteGraphique.MeasureString(Valeur, PoliceTexte).Height / 2)))
      End If
    Next

    'Return Min Y
    For CoordonneeAxe = 0 To ValeursMinPixel.Y Step -(FrequencesMarquageEtiquettesPixel.Y)
      If CoordonneeAxe <> 0 Then
        Valeur = Format(CoordonneeAxe / (UnitePx / EchellesAxes.Y), FormatEtiquettesAxes(1))
        ContexteGraphique.DrawString(Valeur, PoliceTexte, BrushEtiquettesAxes, -(ContexteGraphique.MeasureString(Valeur, PoliceTexte).Width) - 3, -(CoordonneeAxe + (ContexteGraphique.MeasureString(Valeur, PoliceTexte).Height / 2)))
      End If
    Next

    'Return Max X
    For CoordonneeAxe = 0 To ValeursMaxPixel.X Step FrequencesMarquageEtiquettesPixel.X
      If CoordonneeAxe <> 0 Then
        Valeur = Format(CoordonneeAxe / (UnitePx / EchellesAxes.X), FormatEtiquettesAxes(0))
        ' Centred horizontally under the tick and 2 px below the horizontal axis.
        ContexteGraphique.DrawString(Valeur, PoliceTexte, BrushEtiquettesAxes, CoordonneeAxe - (ContexteGraphique.MeasureString(Valeur, PoliceTexte).Width / 2), 2)
      End If
    Next

    'Return Min X
    For CoordonneeAxe = 0 To ValeursMinPixel.X Step -(FrequencesMarquageEtiquettesPixel.X)
      If CoordonneeAxe <> 0 Then
        Valeur = Format(CoordonneeAxe / (UnitePx / EchellesAxes.X), FormatEtiquettesAxes(0))
        ContexteGraphique.DrawString(Valeur, PoliceTexte, BrushEtiquettesAxes, CoordonneeAxe - (ContexteGraphique.MeasureString(Valeur, PoliceTexte).Width / 2), 2)
      End If
    Next

    ' Returns to the flipped space that the shape methods rely on.
    ContexteGraphique.ScaleTransform(1, -1)

  End Sub

#End Region

  ''' <summary>
  ''' Draws the chart frame. PlaceOrigine runs first because every other step, and every later
  ''' shape, draws relative to the origin it sets. Each later element is drawn over the earlier
  ''' ones.
  ''' </summary>
  Public Sub PositionneReperes()
    '***************************************************************************************
    'Procédure qui initialise les propriétés et  effectue tout ce qui concerne les axes, 
    'leurs marquages et leur etiquettage ainsi que le reste du cadre graphique
    '***************************************************************************************
    PlaceOrigine() 'Place l'origine du cadre sur ses valeur par defaut
    If AfficheAxes = True Then 'Place(affiche) les Axes du cadre graphique
      DessineAxes()
    End If
    If AfficheQuadrillage = True Then 'Place(affiche) le Quadrillage
      DessineQuadrillage()
    End If
    If AfficheMarquagesAxes = True Then 'Place(affiche) les Marquages sur les Axes
      DessineMarquagesAxes()
    End If
    If AfficheEtiquettesAxes = True Then 'Place(affiche) les Etiquettes des Marquages sur les Axes
      EcritEtiquettesAxes()
    End If

  End Sub

  ''' <summary>
  ''' Data units to pixels: divide by the axis scale, then multiply by UnitePx on both axes. With
  ''' the defaults, (2, -1) becomes (18, -9), which the flipped space draws 18 px right of and 9 px
  ''' below the origin.
  ''' </summary>
  Private Function ConvertiPoint(ByVal PointRecu As PointF) As PointF
    Dim PointConverti As PointF
    PointConverti.X = PointRecu.X / EchellesAxes.X
    PointConverti.Y = PointRecu.Y / EchellesAxes.Y
    PointConverti.X *= UnitePx
    PointConverti.Y *= UnitePx

    Return PointConverti

  End Function

  ''' <summary>
  ''' Draws a smooth curve through the data points. A null array or one with fewer than two points
  ''' draws nothing.
  ''' </summary>
  Public Sub DessineCourbe(ByVal TableauCourbeRecu As PointF())
    Dim TableauPointsConvertis() As PointF = Nothing

    If (Not TableauCourbeRecu Is Nothing) AndAlso (TableauCourbeRecu.Length > 1) Then
      Dim IndexBoucle As Int32 = 0

      For IndexBoucle = 0 To TableauCourbeRecu.GetLength(0) - 1
        ' The converted array grows by one element per point, keeping earlier ones, and ends the
        ' same length as the input.
        ReDim Preserve TableauPointsConvertis(IndexBoucle)
        TableauPointsConvertis(IndexBoucle) = ConvertiPoint(TableauCourbeRecu(IndexBoucle))
      Next

      Dim ChemineCourbe As New GraphicsPath
      Dim CrayonCourbe As New Pen(CouleurCourbe, EpaisseurStyletCourbe)

      CrayonCourbe.DashPattern = PatternStylet
      CrayonCourbe.DashStyle = TypeStylet

      ' AddCurve adds a cardinal spline that passes through every converted point, in array order.
      ChemineCourbe.AddCurve(TableauPointsConvertis)

      ContexteGraphique.DrawPath(CrayonCourbe, ChemineCourbe)

      ChemineCourbe.Reset()
      ChemineCourbe.Dispose()
      CrayonCourbe.Dispose()

    End If

  End Sub

  ''' <summary>
  ''' Takes the bounding box in data units: its left edge, top edge, width and height.
  ''' </summary>
  Public Sub DessineEllipse(ByVal GaucheX As Single, ByVal HautY As Single, ByVal Largeur As Single, ByVal Hauteur As Single)
    Dim CrayonCourbe As New Pen(CouleurCourbe, EpaisseurStyletCourbe)
    CrayonCourbe.DashPattern = PatternStylet
    CrayonCourbe.DashStyle = TypeStylet

    Dim PointDemandeGauche As New PointF(GaucheX, HautY)
    Dim PointDemandeLarge As New PointF(Largeur, Hauteur)

    PointDemandeLarge = ConvertiPoint(PointDemandeLarge)
    PointDemandeGauche = ConvertiPoint(PointDemandeGauche)

    ' HautY is the top of the box, so in the flipped space the box starts Hauteur below it. With
    ' UnitePx 9, (1, 2, 4, 2) gives a box at (9, 0) sized 36 x 18, from 0 up to 18.
    ContexteGraphique.DrawEllipse(CrayonCourbe, PointDemandeGauche.X, PointDemandeGauche.Y - PointDemandeLarge.Y, PointDemandeLarge.X, PointDemandeLarge.Y)

    CrayonCourbe.Dispose()

  End Sub

  Public Sub DessineLigne(ByVal Debut As PointF, ByVal Fin As PointF)
    Dim CrayonCourbe As New Pen(CouleurCourbe, EpaisseurStyletCourbe)
    CrayonCourbe.DashPattern = PatternStylet
    CrayonCourbe.DashStyle = TypeStylet

    Debut = ConvertiPoint(Debut)
    Fin = ConvertiPoint(Fin)

    ' As in DessineEllipse, positive Y values are drawn above the horizontal axis.
    ContexteGraphique.DrawLine(CrayonCourbe, Debut, Fin)

    CrayonCourbe.Dispose()

  End Sub

  ''' <summary>
  ''' Rotation in degrees about the current origin, kept for every later drawing until PlaceOrigine
  ''' resets it. Because Y is flipped, a positive angle turns drawings counterclockwise on screen.
  ''' </summary>
  Public Sub InclineDessin(ByVal Angle As Single)
    ContexteGraphique.RotateTransform(Angle)

  End Sub

  ''' <summary>
  ''' Draws a closed outline: DrawPolygon joins the last vertex back to the first. A null array or
  ''' one with fewer than two vertices draws nothing.
  ''' </summary>
  Public Sub DessinePoligone(ByVal SommetsPoligone As PointF())
    Dim CrayonCourbe As New Pen(CouleurCourbe, EpaisseurStyletCourbe)

    Dim OuinOuiNon As PointF() = Nothing

    If (Not SommetsPoligone Is Nothing) AndAlso (SommetsPoligone.Length > 1) Then
      CrayonCourbe.DashPattern = PatternStylet
      CrayonCourbe.DashStyle = TypeStylet

      Dim IndexBoucle As Int32 = 0

      For IndexBoucle = 0 To SommetsPoligone.GetLength(0) - 1
        ReDim Preserve OuinOuiNon(IndexBoucle)
        OuinOuiNon(IndexBoucle) = ConvertiPoint(SommetsPoligone(IndexBoucle))
      Next

      ContexteGraphique.DrawPolygon(CrayonCourbe, OuinOuiNon)

    End If
    ' The pen is created before the guard, so it is disposed on both paths.
    CrayonCourbe.Dispose()


  End Sub

  ''' <summary>
  ''' Expects a position in the un-flipped space where Y grows downward, such as one of the
  ''' PositionTitre properties. An empty title draws nothing.
  ''' </summary>
  Public Sub EcritTitre(ByVal PosTitre As PointF)
    If Titre <> "" Then
      ' Flips around the call only, so the text is upright and the flipped space is back for later
      ' shapes.
      ContexteGraphique.ScaleTransform(1, -1)
      ContexteGraphique.DrawString(Titre, PoliceTexte, BrushTitre, PosTitre)
      ContexteGraphique.ScaleTransform(1, -1)

    End If

  End Sub

  ''' <summary>
  ''' Same rules as EcritTitre, with the PositionLegende properties as the expected positions.
  ''' </summary>
  Public Sub EcritLegende(ByVal PosLegende As PointF)
    If Legende <> "" Then
      ContexteGraphique.ScaleTransform(1, -1)
      ContexteGraphique.DrawString(Legende, PoliceTexte, BrushLegende, PosLegende)
      ContexteGraphique.ScaleTransform(1, -1)

    End If

  End Sub

  Private Sub CalculPositionTitre()
    ' With the defaults, the top-left position is (-90, -50): the left end of the X axis at the
    ' top edge of the chart. The centre positions start from the left end of the X axis, as -90 +
    ' (180 - width) / 2.
    p_PositionTitreHautGauche = New PointF((ValeursMinPixel.X), (-ValeursMaxPixel.Y - Marges))
    p_PositionTitreHautDroite = New PointF((ValeursMaxPixel.X - ContexteGraphique.MeasureString(Titre, PoliceTexte).Width), (-ValeursMaxPixel.Y - Marges))
    p_PositionTitreHautCentre = New PointF(ValeursMinPixel.X + (TaillesMaxAxesPixel.X - ContexteGraphique.MeasureString(Titre, PoliceTexte).Width) / 2, (-ValeursMaxPixel.Y - Marges))
    ' The bottom positions start at the lower end of the Y axis (40 in the un-flipped space with
    ' the defaults), so the text runs down into the bottom margin.
    p_PositionTitreBasGauche = New PointF((ValeursMinPixel.X), (-ValeursMinPixel.Y))
    p_PositionTitreBasDroite = New PointF((ValeursMaxPixel.X - ContexteGraphique.MeasureString(Titre, PoliceTexte).Width), (-ValeursMinPixel.Y))
    p_PositionTitreBasCentre = New PointF(ValeursMinPixel.X + (TaillesMaxAxesPixel.X - ContexteGraphique.MeasureString(Titre, PoliceTexte).Width) / 2, (-ValeursMinPixel.Y))

  End Sub

  ''' <summary>
  ''' The top positions match the title's. The bottom positions also subtract the text height and
  ''' add a margin, so the last line ends on the chart's bottom edge. With the defaults and a 12 px
  ''' high legend, the left one is (-90, 38), ending at 50.
  ''' </summary>
  Private Sub CalculPositionLegende()
    p_PositionLegendeHautGauche = New PointF((ValeursMinPixel.X), (-ValeursMaxPixel.Y - Marges))
    p_PositionLegendeHautDroite = New PointF((ValeursMaxPixel.X - ContexteGraphique.MeasureString(Legende, PoliceTexte).Width), (-ValeursMaxPixel.Y - Marges))
    p_PositionLegendeHautCentre = New PointF(ValeursMinPixel.X + (TaillesMaxAxesPixel.X - ContexteGraphique.MeasureString(Legende, PoliceTexte).Width) / 2, (-ValeursMaxPixel.Y - Marges))
    p_PositionLegendeBasGauche = New PointF((ValeursMinPixel.X), (-ValeursMinPixel.Y - ContexteGraphique.MeasureString(Legende, PoliceTexte).Height + Marges))
    p_PositionLegendeBasDroite = New PointF((ValeursMaxPixel.X - ContexteGraphique.MeasureString(Legende, PoliceTexte).Width), (-ValeursMinPixel.Y - ContexteGraphique.MeasureString(Legende, PoliceTexte).Height + Marges))
    p_PositionLegendeBasCentre = New PointF(ValeursMinPixel.X + (TaillesMaxAxesPixel.X - ContexteGraphique.MeasureString(Legende, PoliceTexte).Width) / 2, (-ValeursMinPixel.Y - ContexteGraphique.MeasureString(Legende, PoliceTexte).Height + Marges))

  End Sub

#End Region

#End Region



End Class

End Namespace
