' Partial form class holding state shared with its other parts: a model object, a single timer,
' and one chart object per graph, where the trapezoid and elliptical polar charts each have a
' second chart suffixed Tableau.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAvion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, so code outside the form can read or replace the model.
    ''' </summary>
    Public LeModele As ObjetsAvion.UnModele

    ' Les ailes

    ' Un seul Timer pour tous les graphiques
    Private monTimer As Timer

    Private MonGraphique_Profil As ObjetsGraphiques.UnGraphique

    Private MonGraphique_PolairesTrapezes As ObjetsGraphiques.UnGraphique
    Private MonGraphique_PolairesTrapezes_Tableau As ObjetsGraphiques.UnGraphique
    Private MonGraphique_PolairesElliptiques As ObjetsGraphiques.UnGraphique
    Private MonGraphique_PolairesElliptiques_Tableau As ObjetsGraphiques.UnGraphique
    Private MonGraphique_AilesElliptiques As ObjetsGraphiques.UnGraphique
    Private MonGraphique_AilesTrapezes As ObjetsGraphiques.UnGraphique

    Private MonGraphique_RepartitionCz As ObjetsGraphiques.UnGraphique
    Private MonGraphique_RepartitionPortance As ObjetsGraphiques.UnGraphique

    ''' <summary>
    ''' Container field used by the designer-generated code.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
