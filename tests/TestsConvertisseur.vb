''' <summary>
''' Le convertisseur d'unités, ouvert par son menu; chaque boîte convertit en relâchant une
''' touche.
''' </summary>
Public Class TestsConvertisseur

    ''' <summary>
    ''' Setting Text alone converts nothing, because each box converts when a key is released. The
    ''' box gets focus and then its key-up handler is raised directly.
    ''' </summary>
    Private Sub Tape(ByVal Boite As TextBox, ByVal Texte As String)
        Boite.Focus()
        Boite.Text = Texte
        Declenche(Boite, "OnKeyUp", New KeyEventArgs(Keys.D0))
    End Sub

    ''' <summary>
    ''' This uses the shared default instance of the main window. It takes the last open converter,
    ''' which is the one this menu click opened even when earlier converters are still open.
    ''' </summary>
    Private Function Ouvre() As FormConvertir
        Dim Principale As FormMain = Privifen.My.MyProject.Forms.FormMain
        Principale.Show()
        Principale.ConvertisseurToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of FormConvertir).Last
    End Function

    <Fact>
    Public Sub LesUnitesSeConvertissentDansLesDeuxSens()
        Dim Convertisseur As FormConvertir = Ouvre()
        With Convertisseur
            Tape(.Txt_Grammes, "100")
            ' 100 g gives 3.53 oz and 0.10 kg. Every result has two decimals and a point as
            ' separator.
            Assert.Equal({"3.53", "0.10"}, {.Txt_Onces.Text, .Txt_Kilogrammes.Text})
            Tape(.Txt_Kilogrammes, "2")
            Assert.Equal({"70.55", "2000.00"}, {.Txt_Onces.Text, .Txt_Grammes.Text})
            Tape(.Txt_Onces, "10")
            Assert.Equal({"283.49", "0.28"}, {.Txt_Grammes.Text, .Txt_Kilogrammes.Text})
            Tape(.Txt_Centimetres, "10")
            Assert.Equal({"3.94", "0.10"}, {.Txt_Pouces.Text, .Txt_Metres.Text})
            Tape(.Txt_Pouces, "12")
            Assert.Equal({"30.48", "0.30"}, {.Txt_Centimetres.Text, .Txt_Metres.Text})
            Tape(.Txt_Metres, "2")
            Assert.Equal({"78.74", "200.00"}, {.Txt_Pouces.Text, .Txt_Centimetres.Text})
            Tape(.Txt_PoucesCarre, "10")
            ' 10 square inches gives 0.65, because one square inch is 0.064516 dm².
            Assert.Equal("0.65", .Txt_dmCarre.Text)
            Tape(.Txt_dmCarre, "100")
            Assert.Equal("1550.00", .Txt_PoucesCarre.Text)
            Tape(.Txt_OncesPoucesCarre, "1")
            ' These two boxes differ by a factor of about 3.05, so typing 6.103 in the next step
            ' gives 2.00.
            Assert.Equal("3.05", .Txt_GrammesDmCarre.Text)
            Tape(.Txt_GrammesDmCarre, "6.103")
            Assert.Equal("2.00", .Txt_OncesPoucesCarre.Text)
            ' Emptying a box empties the other two boxes; they do not show zero.
            Tape(.Txt_Grammes, "")
            Assert.Equal({"", ""}, {.Txt_Onces.Text, .Txt_Kilogrammes.Text})
        End With
        Convertisseur.Close()
    End Sub

    <Fact>
    Public Sub LaGeometrieDonneAllongementEtChargeAlaire()
        Dim Convertisseur As FormConvertir = Ouvre()
        With Convertisseur
            ' With only the span filled in, no aspect ratio is shown. Once the surface is also
            ' there, 150² / 30 = 750 appears as 7.50, a factor of 100 apart.
            Tape(.Txt_Envergure, "150")
            Assert.Equal("", .Txt_Allongement.Text)
            Tape(.Txt_Surface, "30")
            Assert.Equal("7.50", .Txt_Allongement.Text)
            Tape(.Txt_Masse, "1200")
            ' 1200 / 30 gives a loading of 40.00.
            Assert.Equal("40.00", .Txt_ChargeAlaire.Text)
            ' 300² / 30 / 100 gives 30.00.
            Tape(.Txt_Envergure, "300")
            Assert.Equal("30.00", .Txt_Allongement.Text)
            Tape(.Txt_Surface, "")
            Assert.Equal({"", ""}, {.Txt_Allongement.Text, .Txt_ChargeAlaire.Text})
            ' A track bar value of 40 is read as 40 % opacity, checked to two decimals.
            .TrackBar_Transparence.Value = 40
            Declenche(.TrackBar_Transparence, "OnScroll", EventArgs.Empty)
            Assert.Equal(0.4, .Opacity, 2)
        End With
        Convertisseur.Close()
    End Sub

End Class
