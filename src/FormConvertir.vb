''' <summary>
''' Converts values between paired units as the user types and computes two results from span,
''' surface and mass. The pairs are grams, kilograms and ounces; centimetres, inches and metres;
''' square inches and square decimetres; and an ounces-per-square-inch and
''' grams-per-square-decimetre pair. Every input box passes each keystroke through
''' RetourneCaractereNumericDecimal in KeyPress, then recomputes in KeyUp. In KeyUp a converter box
''' writes two-decimal results into its partner boxes, or clears them when it is empty or not
''' focused. A rejected parse is handled by trimming a trailing separator and putting the caret
''' back. SeparateurDecimal is read once when the form is built and is shared by the key filter and
''' the trimming code; a trackbar sets the form's opacity.
''' </summary>
Public Class FormConvertir
    ''' <summary>
    ''' Read from the current culture when the form instance is created, so a culture change made
    ''' later is not seen by this form; it is both the character typed in for decimal keys and the
    ''' one trimmed from the end of rejected text.
    ''' </summary>
    Dim SeparateurDecimal As String = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

    ''' <summary>
    ''' Gives back the character to put in place of a typed key: digits unchanged, backspace
    ''' unchanged, decimal punctuation mapped to the culture separator, anything else the null
    ''' character.
    ''' </summary>
    Private Function RetourneCaractereNumericDecimal(ByVal Car As Char) As Char
        'Entre uniquement les chiffres et le séparateur décimal
        Try
            Dim Retour As Double
            'test de transformation en nombre
            Retour = CStr(Car)
        Catch ex As System.InvalidCastException
            Select Case Car
                ' Assigning the one-character string SeparateurDecimal to a Char keeps its first
                ' character, so in a culture using a comma, typing "." returns ",".
                Case ","c, "."c, ";"c, "?"c           'J'évite le retour des 4 chars représentant la virgule décimale selon la config PC
                    Car = SeparateurDecimal
                ' Backspace is left untouched so the user can still delete while every other
                ' non-numeric key is filtered.
                Case ControlChars.Back
                Case Else
                    ' Nothing for a Char is the null character, which the KeyPress handlers write
                    ' back in place of the typed key.
                    Car = Nothing
            End Select
        End Try
        Return Car
    End Function

    ''' <summary>
    ''' Same parse test as RetourneCaractereNumericDecimal without the separator mapping, so digits
    ''' and backspace come back as typed and every other character that fails the test becomes the
    ''' null character.
    ''' </summary>
    Private Function RetourneCaractereNumeric(ByVal Car As Char) As Char
        'Entre uniquement les chiffres
        Try
            Dim Retour As Double
            'test de transformation en nombre
            Retour = CStr(Car)
        Catch ex As System.InvalidCastException
            Select Case Car
                Case ControlChars.Back
                Case Else
                    Car = Nothing
            End Select
        End Try
        Return Car
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The result is set before Close so the caller that opened the dialog reads OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TrackBar_Transparence_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Transparence.Scroll
        ' Integer division with / yields a Double in Visual Basic, so a trackbar value of 75 gives
        ' an opacity of 0.75.
        Me.Opacity = ((Me.TrackBar_Transparence.Value) / 100)
    End Sub


#Region "conversion longueur"

    Private Sub Txt_Grammes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Grammes.KeyPress
        ' Writing the filtered character back into e.KeyChar is what changes the key the text box
        ' receives; each KeyPress handler below does the same.
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Grammes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Grammes.KeyUp
        ' Only the box holding focus drives a conversion, so a KeyUp arriving here without focus
        ' just empties the partners instead of computing from stale text.
        If Not Txt_Grammes.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Onces.Text = ""
            Txt_Kilogrammes.Text = ""
            Return
        ElseIf Txt_Grammes.Text = "" Then
            Txt_Onces.Text = ""
            Txt_Kilogrammes.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 500 grams gives 500 × 0.0352736 = 17.6368, shown as 17.64 ounces, and 500 / 1000
            ' gives 0.50 kilograms; Format uses the current culture's separator, so results can be
            ' parsed back by CDbl.
            Result = Format((CDbl(Txt_Grammes.Text) * 0.0352736), "0.00") 'CDbl transforme une valeur non reconnue en une erreur
            Txt_Onces.Text = Result
            Result = Format((CDbl(Txt_Grammes.Text) / 1000), "0.00")
            Txt_Kilogrammes.Text = Result

        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            ' Reached when CDbl rejects the text, such as text ending in a second separator; the
            ' partner boxes then keep their previous values until a key produces valid text.
            Pos = Txt_Grammes.SelectionStart

            ' Only a separator in the last position is removed; the Pos check also prevents
            ' trimming when the caret sits at the start of the box.
            If Pos <> 0 AndAlso Txt_Grammes.Text.Substring((Txt_Grammes.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Grammes.Text = Microsoft.VisualBasic.Left(Txt_Grammes.Text, Txt_Grammes.Text.Length - 1)
            End If

            ' Assigning Text moves the caret, so the saved position is put back to let typing
            ' continue where it was.
            Txt_Grammes.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_Kilogrammes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Kilogrammes.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Kilogrammes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Kilogrammes.KeyUp
        ' Same focus rule as the grams box: results written by another box into this one must not
        ' start a conversion from here.
        If Not Txt_Kilogrammes.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Onces.Text = ""
            Txt_Grammes.Text = ""
            Return
        ElseIf Txt_Kilogrammes.Text = "" Then
            Txt_Onces.Text = ""
            Txt_Grammes.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 2 kilograms gives 70.5472, shown as 70.55 ounces, and 2000.00 grams; the same
            ' trim-and-restore handling follows for rejected text.
            Result = Format(CDbl(Txt_Kilogrammes.Text) * 35.2736, "0.00")
            Txt_Onces.Text = Result
            Result = Format(CDbl(Txt_Kilogrammes.Text) * 1000, "0.00")
            Txt_Grammes.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Kilogrammes.SelectionStart

            If Pos <> 0 AndAlso Txt_Kilogrammes.Text.Substring((Txt_Kilogrammes.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Kilogrammes.Text = Microsoft.VisualBasic.Left(Txt_Kilogrammes.Text, Txt_Kilogrammes.Text.Length - 1)
            End If

            Txt_Kilogrammes.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_Onces_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Onces.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Onces_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Onces.KeyUp
        ' Writes to Txt_Onces from the other two boxes go through Text, not keys, so they never
        ' reach this handler while it lacks focus.
        If Not Txt_Onces.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Grammes.Text = ""
            Txt_Kilogrammes.Text = ""
            Return
        ElseIf Txt_Onces.Text = "" Then
            Txt_Kilogrammes.Text = ""
            Txt_Grammes.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 10 ounces gives 283.49 grams and 0.28349, shown as 0.28 kilograms.
            Result = Format((CDbl(Txt_Onces.Text) * 28.349), "0.00")
            Txt_Grammes.Text = Result
            Result = Format((CDbl(Txt_Onces.Text) * 0.028349), "0.00")
            Txt_Kilogrammes.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Onces.SelectionStart

            If Pos <> 0 AndAlso Txt_Onces.Text.Substring((Txt_Onces.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Onces.Text = Microsoft.VisualBasic.Left(Txt_Onces.Text, Txt_Onces.Text.Length - 1)
            End If

            Txt_Onces.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_Centimetres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Centimetres.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Centimetres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Centimetres.KeyUp
        ' The length trio follows the same focus and empty-box rules as the mass trio.
        If Not Txt_Centimetres.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Pouces.Text = ""
            Txt_Metres.Text = ""
            Return
        ElseIf Txt_Centimetres.Text = "" Then
            Txt_Pouces.Text = ""
            Txt_Metres.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 10 centimetres gives 3.937, shown as 3.94 inches, and 0.10 metres.
            Result = Format((CDbl(Txt_Centimetres.Text) * 0.3937), "0.00")
            Txt_Pouces.Text = Result
            Result = Format((CDbl(Txt_Centimetres.Text) / 100), "0.00")
            Txt_Metres.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Centimetres.SelectionStart

            If Pos <> 0 AndAlso Txt_Centimetres.Text.Substring((Txt_Centimetres.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Centimetres.Text = Microsoft.VisualBasic.Left(Txt_Centimetres.Text, Txt_Centimetres.Text.Length - 1)
            End If

            Txt_Centimetres.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_Pouces_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pouces.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Pouces_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Pouces.KeyUp
        If Not Txt_Pouces.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Centimetres.Text = ""
            Txt_Metres.Text = ""
            Return
        ElseIf Txt_Pouces.Text = "" Then
            Txt_Centimetres.Text = ""
            Txt_Metres.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 12 inches gives 30.48 centimetres and 0.3048, shown as 0.30 metres.
            Result = Format((CDbl(Txt_Pouces.Text) * 2.54), "0.00")
            Txt_Centimetres.Text = Result
            Result = Format((CDbl(Txt_Pouces.Text) * 0.0254), "0.00")
            Txt_Metres.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Pouces.SelectionStart

            If Pos <> 0 AndAlso Txt_Pouces.Text.Substring((Txt_Pouces.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Pouces.Text = Microsoft.VisualBasic.Left(Txt_Pouces.Text, Txt_Pouces.Text.Length - 1)
            End If

            Txt_Pouces.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_Metres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Metres.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Metres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Metres.KeyUp
        If Not Txt_Metres.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_Pouces.Text = ""
            Txt_Centimetres.Text = ""
            Return
        ElseIf Txt_Metres.Text = "" Then
            Txt_Centimetres.Text = ""
            Txt_Pouces.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 2 metres gives 78.74 inches and 200.00 centimetres.
            Result = Format((CDbl(Txt_Metres.Text) * 39.37), "0.00")
            Txt_Pouces.Text = Result
            Result = Format((CDbl(Txt_Metres.Text) * 100), "0.00")
            Txt_Centimetres.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Metres.SelectionStart

            If Pos <> 0 AndAlso Txt_Metres.Text.Substring((Txt_Metres.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Metres.Text = Microsoft.VisualBasic.Left(Txt_Metres.Text, Txt_Metres.Text.Length - 1)
            End If

            Txt_Metres.SelectionStart = Pos
        End Try
    End Sub
#End Region

#Region "conversion surface"

    Private Sub Txt_PoucesCarre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_PoucesCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_PoucesCarre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PoucesCarre.KeyUp
        ' The area boxes form a pair, so only the single partner is cleared.
        If Not Txt_PoucesCarre.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_dmCarre.Text = ""
            Return
        ElseIf Txt_PoucesCarre.Text = "" Then 'Solutionne le problème du retour de la valeur erreur
            Txt_dmCarre.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 100 square inches gives 100 × 0.064516 = 6.4516, shown as 6.45 square decimetres.
            Result = Format((CDbl(Txt_PoucesCarre.Text) * 0.064516), "0.00") 'Cdbl transforme une valeur non reconnue en une erreur
            Txt_dmCarre.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_PoucesCarre.SelectionStart

            If Pos <> 0 AndAlso Txt_PoucesCarre.Text.Substring((Txt_PoucesCarre.Text.Length - 1)) = SeparateurDecimal Then
                Txt_PoucesCarre.Text = Microsoft.VisualBasic.Left(Txt_PoucesCarre.Text, Txt_PoucesCarre.Text.Length - 1)
            End If

            Txt_PoucesCarre.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_dmCarre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_dmCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_dmCarre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_dmCarre.KeyUp
        If Not Txt_dmCarre.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_PoucesCarre.Text = ""
            Return
        ElseIf Txt_dmCarre.Text = "" Then
            Txt_PoucesCarre.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' Dividing by the same factor used in the other direction gives the inverse: 1 square
            ' decimetre gives 15.50003, shown as 15.50 square inches.
            Result = Format((CDbl(Txt_dmCarre.Text) / 0.064516), "0.00")
            Txt_PoucesCarre.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_dmCarre.SelectionStart

            If Pos <> 0 AndAlso Txt_dmCarre.Text.Substring((Txt_dmCarre.Text.Length - 1)) = SeparateurDecimal Then
                Txt_dmCarre.Text = Microsoft.VisualBasic.Left(Txt_dmCarre.Text, Txt_dmCarre.Text.Length - 1)
            End If

            Txt_dmCarre.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_OncesPoucesCarre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_OncesPoucesCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_OncesPoucesCarre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_OncesPoucesCarre.KeyUp
        If Not Txt_OncesPoucesCarre.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_GrammesDmCarre.Text = ""
            Return
        ElseIf Txt_OncesPoucesCarre.Text = "" Then
            Txt_GrammesDmCarre.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 1 in this box gives 3.0515, shown as 3.05 in Txt_GrammesDmCarre.
            Result = Format((CDbl(Txt_OncesPoucesCarre.Text) * 3.0515), "0.00") 'Cdbl transforme une valeur non reconnue en une erreur
            Txt_GrammesDmCarre.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_OncesPoucesCarre.SelectionStart

            If Pos <> 0 AndAlso Txt_OncesPoucesCarre.Text.Substring((Txt_OncesPoucesCarre.Text.Length - 1)) = SeparateurDecimal Then
                Txt_OncesPoucesCarre.Text = Microsoft.VisualBasic.Left(Txt_OncesPoucesCarre.Text, Txt_OncesPoucesCarre.Text.Length - 1)
            End If

            Txt_OncesPoucesCarre.SelectionStart = Pos
        End Try
    End Sub

    Private Sub Txt_GrammesDmCarre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_GrammesDmCarre.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_GrammesDmCarre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_GrammesDmCarre.KeyUp
        If Not Txt_GrammesDmCarre.Focused Then 'La saisie provient de la conversion d'un autre textbox
            Txt_OncesPoucesCarre.Text = ""
            Return
        ElseIf Txt_GrammesDmCarre.Text = "" Then
            Txt_OncesPoucesCarre.Text = ""
            Return
        End If

        Try
            Dim Result As String
            ' 10 in this box gives 10 / 3.0515 = 3.277, shown as 3.28 in Txt_OncesPoucesCarre.
            Result = Format((CDbl(Txt_GrammesDmCarre.Text) / 3.0515), "0.00")
            Txt_OncesPoucesCarre.Text = Result
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_GrammesDmCarre.SelectionStart

            If Pos <> 0 AndAlso Txt_GrammesDmCarre.Text.Substring((Txt_GrammesDmCarre.Text.Length - 1)) = SeparateurDecimal Then
                Txt_GrammesDmCarre.Text = Microsoft.VisualBasic.Left(Txt_GrammesDmCarre.Text, Txt_GrammesDmCarre.Text.Length - 1)
            End If

            Txt_GrammesDmCarre.SelectionStart = Pos
        End Try
    End Sub

#End Region

#Region "géométrie"

    Private Sub Txt_Envergure_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Envergure.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Envergure_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Envergure.KeyUp
        ' The geometry boxes have no focus guard because each result depends on two inputs rather
        ' than a two-way pair.
        Try

            ' Clearing does not return here; with an empty span the conversion below raises
            ' InvalidCastException, and the catch does nothing since the caret is then at 0.
            If Txt_Envergure.Text = "" Then
                Txt_Allongement.Text = ""
            End If

            ' No ratio can be formed without a surface, so the previous result stays until one is
            ' entered.
            If Txt_Surface.Text = "" Then
                Return
            Else
                ' Both assignments convert text to Single implicitly; an unreadable value in
                ' either box raises InvalidCastException, yet the catch below trims only this
                ' box's text.
                Dim env As Single = Txt_Envergure.Text
                Dim surfacedm As Single = Txt_Surface.Text
                Dim allongement As Single
                env = env * env
                env = env / 100         'l'envergure est mise au carré puis convertie en dm carré
                ' A span of 150 gives 22500 / 100 = 225, and with a surface of 30 the result is
                ' 7.50; Single division by a zero surface does not throw.
                allongement = env / surfacedm
                Txt_Allongement.Text = Format(allongement, "0.00")
            End If

        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Envergure.SelectionStart

            If Pos <> 0 AndAlso Txt_Envergure.Text.Substring((Txt_Envergure.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Envergure.Text = Microsoft.VisualBasic.Left(Txt_Envergure.Text, Txt_Envergure.Text.Length - 1)
            End If

            Txt_Envergure.SelectionStart = Pos
        Catch
            Return
        End Try
    End Sub

    Private Sub Txt_Masse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Masse.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Surface_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Surface.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Surface_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Surface.KeyUp
        Try
            ' Both results depend on the surface, so both are cleared; the code goes on, and
            ' dividing by the empty surface text then raises InvalidCastException, which keeps
            ' them cleared.
            If Txt_Surface.Text = "" Then
                Txt_Allongement.Text = ""
                Txt_ChargeAlaire.Text = ""
            End If
            If Txt_Envergure.Text = "" Then
                'Il n'y a rien à faire
            Else
                Dim env As Single = Txt_Envergure.Text
                env = env * env
                env = env / 100         'l'envergure est mise au carré puis convertie en dm carré
                ' Dividing a Single by the text makes Visual Basic convert the string to a number,
                ' so the surface is parsed here and at the mass division below.
                env = env / Txt_Surface.Text
                Txt_Allongement.Text = Format(env, "0.00")
            End If
            If Txt_Masse.Text = "" Then
                'Il n'y a rien à faire
            Else
                Dim masse As Single
                masse = Txt_Masse.Text
                ' A mass of 1500 over a surface of 30 gives 50.00 in Txt_ChargeAlaire.
                masse = masse / Txt_Surface.Text
                Txt_ChargeAlaire.Text = Format(masse, "0.00")
            End If

        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Surface.SelectionStart

            If Pos <> 0 AndAlso Txt_Surface.Text.Substring((Txt_Surface.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Surface.Text = Microsoft.VisualBasic.Left(Txt_Surface.Text, Txt_Surface.Text.Length - 1)
            End If

            Txt_Surface.SelectionStart = Pos
        Catch
            Return
        End Try
    End Sub


    Private Sub Txt_Masse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Masse.KeyUp
        Try
            ' Clearing does not stop the handler; an empty mass then fails the conversion below
            ' and the catch leaves the text unchanged.
            If Txt_Masse.Text = "" Then
                Txt_ChargeAlaire.Text = ""
            End If
            If Txt_Surface.Text = "" Then
                Return
            Else
                ' Same mass-per-surface result the surface handler produces, recomputed here so
                ' either box can change it.
                Dim masse As Single = Txt_Masse.Text
                masse = masse / Txt_Surface.Text
                Txt_ChargeAlaire.Text = Format(masse, "0.00")
            End If
        Catch ex As System.InvalidCastException
            Dim Pos As Integer
            Pos = Txt_Masse.SelectionStart

            If Pos <> 0 AndAlso Txt_Masse.Text.Substring((Txt_Masse.Text.Length - 1)) = SeparateurDecimal Then
                Txt_Masse.Text = Microsoft.VisualBasic.Left(Txt_Masse.Text, Txt_Masse.Text.Length - 1)
            End If

            Txt_Masse.SelectionStart = Pos
        Catch
            Return
        End Try
    End Sub
#End Region


End Class
