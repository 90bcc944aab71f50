' Validates the user's entries on the profile, XFoil, environment and model fields, then copies
' accepted values into the shared XFoil, Environnement, Avion and wing objects. Each numeric field
' follows the same path: KeyPress filters characters, Validating parses and range-checks the text,
' and Validated clears the ErrorProvider message. Validating throws bare exceptions that are
' routed by Catch ... When filters to the matching error text. It also loads a .DAT airfoil file,
' checks its layout, and hands the normalised text to XFoil. During an XFoil run, a one-second
' timer animates a 60-step progress bar, and the current optimum results are written to read-only
' boxes.
Imports System.IO

Partial Public Class FormAvion
    Inherits System.Windows.Forms.Form

#Region "Onglet Profil"

#Region "Partie Nombre de Panels"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le nombre de points pour le calcul du profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub Txt_Panels_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_Panels.Validating

        ' Range rules: empty, non-numeric, below 100 or above 350 are refused. Values from 251 to
        ' 350 need confirmation. Each bad case throws a plain Exception, and the Catch filters
        ' below pick the message; non-numeric text makes CDbl throw InvalidCastException instead.
        Try

            If Txt_Panels.Text = "" Then Throw New Exception
            If CDbl(Txt_Panels.Text) < 100 Then Throw New Exception
            If CDbl(Txt_Panels.Text) > 350 Then Throw New Exception
            ' Example: 300 passes both range checks and reaches this prompt. Answering No cancels
            ' validation and puts the value from XFoil.Panels back into the box.
            If CDbl(Txt_Panels.Text) > 250 Then
                If MessageBox.Show("Un nombre excessif de points pour le profil ralentit considérablement les calculs..." + vbCrLf + "Etes-vous sûr de vouloir conserver cette valeur: " + Txt_Panels.Text, "Attention", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Me.Txt_Panels.Text = XFoil.Panels
                    Me.Txt_Panels.SelectAll()
                    '12/09/2021 Add ErrorProvider
                    Me.ErrorProvider1.SetError(Me.Txt_Panels, "Vous avez refusé un nombre de points trop élevé, le nombre de points pour le profil a été réinitialisé à sa valeur précédente")
                Else
                    ' XFoil.Panels is written only when it differs, so leaving the field without a
                    ' change does not reassign it.
                    If XFoil.Panels <> Txt_Panels.Text Then XFoil.Panels = Txt_Panels.Text
                End If
            Else
                If XFoil.Panels <> Txt_Panels.Text Then XFoil.Panels = Txt_Panels.Text
            End If

        Catch ex As System.InvalidCastException
            ' Non-numeric text lands here because CDbl raised InvalidCastException before any
            ' range check ran.
            e.Cancel = True
            Me.Txt_Panels.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Panels, "Entrez un nombre de points valide pour le profil")

        Catch ex As Exception When Txt_Panels.Text = ""
            ' Filters are tried in order. The CDbl filters further down are reached only by the
            ' plain Exceptions thrown above, so the text is already known to be non-empty and
            ' numeric there.
            e.Cancel = True
            Me.Txt_Panels.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Panels, "Le nombre de points pour le profil ne peut pas être vide")

        Catch ex As Exception When CDbl(Txt_Panels.Text) < 100
            ' Example: "80" throws at the < 100 test, fails the two filters above, and matches
            ' here.
            e.Cancel = True
            Me.Txt_Panels.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Panels, "Le nombre de points pour le profil ne peut pas être inférieur à 100")

        Catch ex As Exception When CDbl(Txt_Panels.Text) > 350
            e.Cancel = True
            Me.Txt_Panels.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Panels, "Le nombre de points pour le profil ne peut pas être supérieur à 350")
        End Try

    End Sub

#End Region

#Region "Partie Charge alaire"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur la valeur de la charge alaire***************************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub Txt_ChargeAlaire_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_ChargeAlaire.KeyPress
        ' Each keystroke is replaced by whatever RetourneCaractereNumericDecimal returns, so the
        ' allowed characters are set by that helper, not here.
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Runs only when Validating did not cancel, so it clears any message left by an earlier
    ''' rejected entry.
    ''' </summary>
    Private Sub Txt_ChargeAlaire_Validated(sender As Object, e As EventArgs) Handles Txt_ChargeAlaire.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(Txt_ChargeAlaire, "")
    End Sub

    Private Sub Txt_ChargeAlaire_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_ChargeAlaire.Validating

        ' Empty text and zero are refused; other numeric values are accepted.
        Try
            If Me.Txt_ChargeAlaire.Text = "" Then Throw New Exception
            ' The value is stored as Single (CSng). The change test therefore compares at Single
            ' precision.
            If CDbl(Me.Txt_ChargeAlaire.Text) = 0.0 Then Throw New Exception
            '19/03/2018 Trop de case-rendu à vider avec la réinitialisation des coefficients aérodynamiques
            If AileElliptique.ChargeAlaire <> CSng(Me.Txt_ChargeAlaire.Text) Then
                ' Both wing models get the same wing loading so they stay consistent.
                ' XFoil.ReinitCoefsAiles runs only on a real change, so retyping the same value
                ' does not trigger it.
                AileElliptique.ChargeAlaire = CSng(Me.Txt_ChargeAlaire.Text)
                AileTrapeze.ChargeAlaire = CSng(Me.Txt_ChargeAlaire.Text)
                XFoil.ReinitCoefsAiles()


            End If

        Catch ex As System.InvalidCastException
            ' Text that CDbl or CSng cannot convert raises InvalidCastException and lands here.
            e.Cancel = True
            Me.Txt_ChargeAlaire.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_ChargeAlaire, "Entrez une charge alaire valide (g/dm²)")

        Catch ex As Exception When Txt_ChargeAlaire.Text = ""
            e.Cancel = True
            Me.Txt_ChargeAlaire.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_ChargeAlaire, "La charge alaire ne peut pas être vide")

        Catch ex As Exception When CDbl(Txt_ChargeAlaire.Text) = 0.0
            ' Reached only when the text is numeric and equal to zero, since that is the only
            ' remaining plain throw.
            e.Cancel = True
            Me.Txt_ChargeAlaire.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_ChargeAlaire, "La charge alaire ne peut pas être nulle")

        End Try

    End Sub

#End Region

#End Region

#Region "Onglet XFoil"

#Region "NCrit"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le NCrit nécessaire pour le calcul de profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub Txt_NCrit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_NCrit.KeyPress
        ' Keystrokes go through RetourneCaractereNumeric, a different helper from the decimal one
        ' used for wing loading.
        e.KeyChar = RetourneCaractereNumeric(e.KeyChar)
    End Sub

    Private Sub Txt_NCrit_Validated(sender As Object, e As EventArgs) Handles Txt_NCrit.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(Txt_NCrit, "")
    End Sub

    Private Sub Txt_NCrit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_NCrit.Validating

        ' Same pattern as the wing loading field: empty and zero are refused. XFoil.NCrit is
        ' assigned the raw text, and only when it differs.
        Try
            If Me.Txt_NCrit.Text = "" Then Throw New Exception
            If CDbl(Me.Txt_NCrit.Text) = 0.0 Then Throw New Exception
            If XFoil.NCrit <> Me.Txt_NCrit.Text Then XFoil.NCrit = Me.Txt_NCrit.Text

        Catch ex As System.InvalidCastException
            e.Cancel = True
            Me.Txt_NCrit.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_NCrit, "Entrez une valeur valide pour NCrit")

        Catch ex As Exception When Me.Txt_NCrit.Text = ""
            e.Cancel = True
            Me.Txt_NCrit.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_NCrit, "NCrit ne peut pas être vide")

        Catch ex As Exception When CDbl(Txt_NCrit.Text) = 0.0
            ' Zero is tested with CDbl, so text such as "0" or "00" is refused with the "nul"
            ' message.
            e.Cancel = True
            Me.Txt_NCrit.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_NCrit, "NCrit ne peut pas être nul")

        End Try

    End Sub

#End Region

#Region "Pesanteur"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur la valeur de la pesanteur************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub Txt_Pesanteur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pesanteur.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Pesanteur_Validated(sender As Object, e As EventArgs) Handles Txt_Pesanteur.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(Txt_Pesanteur, "")
    End Sub

    Private Sub Txt_Pesanteur_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_Pesanteur.Validating

        ' Gravity must be non-empty and non-zero. Environnement.Pesanteur is updated only when the
        ' parsed Double differs from the stored value.
        Try
            If Me.Txt_Pesanteur.Text = "" Then Throw New Exception
            If CDbl(Me.Txt_Pesanteur.Text) = 0.0 Then Throw New Exception
            If Environnement.Pesanteur <> CDbl(Me.Txt_Pesanteur.Text) Then Environnement.Pesanteur = CDbl(Me.Txt_Pesanteur.Text)

        Catch ex As System.InvalidCastException
            e.Cancel = True
            Me.Txt_Pesanteur.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Pesanteur, "Entrez une valeur valide pour la pesanteur")

        Catch ex As Exception When Me.Txt_Pesanteur.Text = ""
            e.Cancel = True
            Me.Txt_Pesanteur.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Pesanteur, "La pesanteur ne peut pas être vide")

        Catch ex As Exception When CDbl(Me.Txt_Pesanteur.Text) = 0.0
            ' Reached only for numeric text equal to zero, after the empty case was ruled out by
            ' the earlier filter.
            e.Cancel = True
            Me.Txt_Pesanteur.SelectAll()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_Pesanteur, "La pesanteur ne peut pas être nulle")

        End Try

    End Sub

#End Region

#End Region

#Region "Choix d'un profil"

    '**********************************************************************
    '************************ SELECTION D UN FICHIER **********************
    '**********************************************************************

    Private Sub Btn_ChoixProfil_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ChoixProfil.Click

        ' The profile is loaded only when the dialog returns OK; Cancel leaves the current profile
        ' untouched.
        If Me.Boite_OuvrirProfil.ShowDialog() = Windows.Forms.DialogResult.OK Then OuvrirFichierProfil()

    End Sub

    Private Sub Boite_OuvrirProfil_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Boite_OuvrirProfil.FileOk


    End Sub

    '*******************************************************************************************
    '*********************** OUVERTURE D UN FICHIER PROFIL *************************************
    '*******************************************************************************************

    Private Sub OuvrirFichierProfil()

        ' Mystream starts as Nothing so that the first Catch filter can tell whether OpenFile
        ' produced a stream.
        Dim Mystream As Stream = Nothing
        Dim bFichierOk As Boolean = False
        Dim ContenuFichier As String = Nothing

        Try
            Mystream = Me.Boite_OuvrirProfil.OpenFile()

            If IsNothing(Mystream) Then Throw New Exception

            ' The extension is upper-cased, so ".dat" and ".DAT" match alike. .COR files are
            ' always refused by their tester, and other extensions only show a warning, leaving
            ' bFichierOk False.
            Select Case UCase(Path.GetExtension(Me.Boite_OuvrirProfil.FileName))

                Case ".DAT"
                    bFichierOk = TestSiFormatFicDAToK(Mystream)
                Case ".COR"
                    bFichierOk = TestSiFormatFicCORoK()
                Case Else
                    MessageBox.Show("Extension de fichier non valide." + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Select

            ' The whole stream is re-read from position 0, because the DAT tester has already
            ' moved the position to the end.
            If bFichierOk = True Then
                Dim longueurtempo As Integer
                longueurtempo = Mystream.Length
                ' New Byte(n) creates n + 1 elements, so one zero byte trails the data. The
                ' Trim(vbNullChar) below removes it.
                Dim tabbytecontenu() As Byte = New Byte(longueurtempo) {}
                Mystream.Position = 0
                Mystream.Read(tabbytecontenu, 0, longueurtempo)
                ContenuFichier = System.Text.Encoding.ASCII.GetString(tabbytecontenu)
                ' Line endings are normalised to LF before the text is passed to
                ' XFoil.CreerFichierProfilTempoDepuisOuvrirProfil.
                ContenuFichier = ContenuFichier.Replace(vbCrLf, vbLf)
                ContenuFichier = ContenuFichier.Trim(vbNullChar)
                XFoil.CreerFichierProfilTempoDepuisOuvrirProfil(ContenuFichier)
            End If

        Catch ex As Exception When IsNothing(Mystream)
            ' Handles failures where no stream exists: OpenFile threw, or it returned Nothing and
            ' the explicit throw above fired.
            MessageBox.Show("Impossible de lire le fichier profil." + vbCrLf + "Erreur: " + ex.Message + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            ' Any other failure, including an index error from the format test on a one-line file,
            ' is reported here.
            MessageBox.Show("Erreur à l'ouverture du fichier profil." + vbCrLf + "Erreur: " + ex.Message + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' The stream is closed on every path, success or error, whenever one was opened.
            If Not IsNothing(Mystream) Then Mystream.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the full stream as ASCII and checks the layout of a .DAT profile. The first line must
    ''' be a name, not coordinates; the second line must start with "1."; and some line after it
    ''' must also start with "1.". Each failure shows a warning and returns False.
    ''' </summary>
    Private Function TestSiFormatFicDAToK(myStream As Stream) As Boolean

        Dim bFichierOk As Boolean = False
        Dim tablignes() As String
        Dim tabbytecontenu() As Byte = Nothing
        Dim ContenuFichier As String = Nothing
        Dim longueurtempo As Integer = 0

        longueurtempo = myStream.Length
        ReDim tabbytecontenu(longueurtempo)
        myStream.Position = 0
        ' The buffer has one more element than the stream length. The resulting trailing zero byte
        ' is trimmed off after decoding.
        myStream.Read(tabbytecontenu, 0, longueurtempo)
        ContenuFichier = (System.Text.Encoding.ASCII.GetString(tabbytecontenu)).Trim(vbNullChar)
        ' Lines are split on CRLF only, so the line checks below assume CRLF line endings. A file
        ' with a single line makes tablignes(1) throw, and that error reaches the caller's general
        ' Catch.
        tablignes = Split(ContenuFichier, vbCrLf)
        longueurtempo = UBound(tablignes)

        ' LTrim lets coordinate lines with leading spaces still be recognised by their "1."
        ' prefix.
        If Strings.Left(LTrim(tablignes(0)), 2) = "1." Then
            MessageBox.Show("Le fichier profil ne semble pas être dans le bon format (la première ligne ne contient pas le nom du profil mais les coordonnées.)" + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return bFichierOk
        End If

        If Strings.Left(LTrim(tablignes(1)), 2) <> "1." Then
            MessageBox.Show("Le fichier profil ne semble pas être dans le bon format (seconde ligne différente de 1.)" + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return bFichierOk
        End If

        ' Scans backwards from the last line down to index 2, so trailing blank lines are skipped.
        ' Example: 5 lines give a UBound of 4, so indices 4, 3 and 2 are checked.
        For i As Integer = 0 To longueurtempo - 2
            If Strings.Left(LTrim(tablignes(longueurtempo - i)), 2) = "1." Then
                bFichierOk = True
                Exit For
            End If
        Next

        If bFichierOk = False Then
            MessageBox.Show("Le fichier profil ne semble pas être dans le bon format (dernière ligne différente de 1.)" + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return bFichierOk
        End If

        Return bFichierOk

    End Function

    ''' <summary>
    ''' .COR files are not supported: a warning is shown and False is returned every time.
    ''' </summary>
    Private Function TestSiFormatFicCORoK() As Boolean

        MessageBox.Show("Format de profil non pris en charge..." + vbCrLf + "Ouverture annulée.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False

    End Function

#End Region

#Region "Environnement"

#Region "Altitude"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le réglage de l'altitude pour le calcul de profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub NUD_Altitude_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NUD_Altitude.KeyPress
        ' Altitude keystrokes use the integer-only helper.
        e.KeyChar = RetourneCaractereNumeric(e.KeyChar)
    End Sub

    Private Sub NUD_Altitude_Validated(sender As Object, e As EventArgs) Handles NUD_Altitude.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(NUD_Altitude, "")
    End Sub

    ''' <summary>
    ''' Only emptiness is tested here. The numeric value comes from NUD_Altitude.Value, and
    ''' Environnement.Altitude is written only when it changes.
    ''' </summary>
    Private Sub NUD_Altitude_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NUD_Altitude.Validating

        Try
            If Me.NUD_Altitude.Text = "" Then Throw New Exception
            If Environnement.Altitude <> Me.NUD_Altitude.Value Then Environnement.Altitude = Me.NUD_Altitude.Value

        Catch ex As System.InvalidCastException
            e.Cancel = True
            ' A NumericUpDown has no SelectAll, so the control is focused with Select instead.
            Me.NUD_Altitude.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Altitude, "Entrez une valeur valide pour l'altitude")

        Catch ex As Exception When Me.NUD_Altitude.Text = ""
            e.Cancel = True
            Me.NUD_Altitude.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Altitude, "L'altitude ne peut pas être vide")

        End Try

    End Sub

#End Region

#Region "Humidité"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le réglage de l'humidité pour le calcul de profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub NUD_Humidite_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NUD_Humidite.KeyPress
        e.KeyChar = RetourneCaractereNumeric(e.KeyChar)
    End Sub

    Private Sub NUD_Humidite_Validated(sender As Object, e As EventArgs) Handles NUD_Humidite.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(NUD_Humidite, "")
    End Sub

    ''' <summary>
    ''' Same pattern as altitude: the empty text is refused, and Environnement.Humidite is updated
    ''' from Value only on a change.
    ''' </summary>
    Private Sub NUD_Humidite_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NUD_Humidite.Validating

        Try
            If Me.NUD_Humidite.Text = "" Then Throw New Exception
            If Environnement.Humidite <> Me.NUD_Humidite.Value Then Environnement.Humidite = Me.NUD_Humidite.Value

        Catch ex As System.InvalidCastException
            e.Cancel = True
            Me.NUD_Humidite.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Humidite, "Entrez une valeur valide pour l'humidité de l'air")

        Catch ex As Exception When Me.NUD_Humidite.Text = ""
            e.Cancel = True
            Me.NUD_Humidite.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Humidite, "L'humidité de l'air ne peut pas être vide")

        End Try

    End Sub

#End Region

#Region "Pression"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le réglage de la pression pour le calcul de profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub NUD_Pression_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NUD_Pression.KeyPress
        ' Pressure uses the decimal helper, so a fractional separator can be typed.
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub NUD_Pression_Validated(sender As Object, e As EventArgs) Handles NUD_Pression.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(NUD_Pression, "")
    End Sub

    Private Sub NUD_Pression_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NUD_Pression.Validating

        Try
            If Me.NUD_Pression.Text = "" Then Throw New Exception
            ' Value is converted to Double before the comparison and the assignment, so both use
            ' the same type.
            If Environnement.Pression <> CDbl(Me.NUD_Pression.Value) Then Environnement.Pression = CDbl(Me.NUD_Pression.Value)

        Catch ex As System.InvalidCastException
            e.Cancel = True
            Me.NUD_Pression.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Pression, "Entrez une valeur valide pour la pression atmosphérique")

        Catch ex As Exception When Me.NUD_Pression.Text = ""
            e.Cancel = True
            Me.NUD_Pression.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Pression, "La pression atmosphérique ne peut pas être vide")

        End Try

    End Sub

#End Region

#Region "Température"

    '********************************************************************************************
    '********************************************************************************************
    '*********Evènements sur le réglage de la température pour le calcul de profil************************
    '********************************************************************************************
    '********************************************************************************************

    Private Sub NUD_Temperature_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NUD_Temperature.KeyPress
        ' Temperature is the only field here whose keystrokes go through the helper allowing
        ' negatives, since it can be below zero.
        e.KeyChar = RetourneCaractereNumericDecimalNegatif(e.KeyChar)
    End Sub

    Private Sub NUD_Temperature_Validated(sender As Object, e As EventArgs) Handles NUD_Temperature.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(NUD_Temperature, "")
    End Sub

    Private Sub NUD_Temperature_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NUD_Temperature.Validating

        Try
            If Me.NUD_Temperature.Text = "" Then Throw New Exception
            ' Environnement.Temperature is updated only when the Double form of the control value
            ' differs.
            If Environnement.Temperature <> CDbl(Me.NUD_Temperature.Value) Then Environnement.Temperature = CDbl(Me.NUD_Temperature.Value)

        Catch ex As System.InvalidCastException
            e.Cancel = True
            Me.NUD_Temperature.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Temperature, "Entrez une valeur valide pour la température")

        Catch ex As Exception When Me.NUD_Temperature.Text = ""
            e.Cancel = True
            Me.NUD_Temperature.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.NUD_Temperature, "La température ne peut pas être vide")

        End Try

    End Sub

#End Region

#End Region

#Region "Modèle d'avion"

    ''' <summary>
    ''' Copies the name on every keystroke, including an empty value; the Validating handler below
    ''' is what refuses leaving the field empty.
    ''' </summary>
    Private Sub Txt_NomModele_TextChanged(sender As Object, e As EventArgs) Handles Txt_NomModele.TextChanged
        If Avion.NomModele <> Me.Txt_NomModele.Text Then Avion.NomModele = Me.Txt_NomModele.Text
    End Sub

    Private Sub Txt_NomModele_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_NomModele.Validating

        Try
            If Me.Txt_NomModele.Text = "" Then Throw New Exception
            ' The model name must not be empty. Avion.NomModele is written only when it differs.
            If Avion.NomModele <> Me.Txt_NomModele.Text Then Avion.NomModele = Me.Txt_NomModele.Text

        Catch ex As Exception When Me.Txt_NomModele.Text = ""
            e.Cancel = True
            Me.Txt_NomModele.Select()
            '12/09/2021 Add ErrorProvider
            Me.ErrorProvider1.SetError(Me.Txt_NomModele, "Le nom du modèle ne peut pas être vide")

        End Try

    End Sub

    Private Sub Txt_NomModele_Validated(sender As Object, e As EventArgs) Handles Txt_NomModele.Validated
        '12/09/2021 Add ErrorProvider
        ErrorProvider1.SetError(Txt_NomModele, "")
    End Sub

#End Region

#Region "Affichage de la géométrie"
    ''' <summary>
    ''' Converts the lines of a profile into points. Element 0 (the name) is skipped, and the loop
    ''' stops before the last element. Each line is split at its first space: the left part becomes
    ''' X and the rest becomes Y.
    ''' </summary>
    Private Function ConvertiTableauChaineEnTableauPoint(tableauchaine() As String) As PointF()

        Dim TableauGeometrie() As PointF = Nothing
        Dim stringtempo As String = ""
        Dim indextempo As Integer = 1
        Dim largueurtempo As Integer = UBound(tableauchaine)
        Dim separateurtempo As Integer = 0
        Dim valeurtempo As String = ""

        ' The loop runs while indextempo is below UBound, so the last element is never read.
        ' Example: 4 lines (UBound 3) give points from indices 1 and 2 only. With UBound of 1 or
        ' less, the function returns Nothing.
        While indextempo < largueurtempo

            ' The array grows by one slot per line, so its size always matches the number of lines
            ' parsed so far.
            ReDim Preserve TableauGeometrie(indextempo - 1)

            stringtempo = LTrim(tableauchaine(indextempo))
            stringtempo = RTrim(stringtempo)

            separateurtempo = InStr(stringtempo, " ")
            valeurtempo = Strings.Left(stringtempo, separateurtempo)
            ' The "." in the file is replaced by SeparateurDecimal so that Single.Parse, which
            ' uses the current culture, reads the number correctly.
            valeurtempo = Replace(valeurtempo, ".", SeparateurDecimal)
            valeurtempo = LTrim(valeurtempo)
            valeurtempo = RTrim(valeurtempo)
            ' A coordinate written "NaN" in any letter case is stored as 0 instead of being
            ' parsed.
            If UCase(valeurtempo) <> "NAN" Then TableauGeometrie(indextempo - 1).X = Single.Parse(valeurtempo) Else TableauGeometrie(indextempo - 1).X = 0

            ' Everything after the first space is taken, then trimmed. Several spaces between X
            ' and Y therefore still yield a clean Y value.
            valeurtempo = Strings.Right(stringtempo, Len(stringtempo) - separateurtempo)
            valeurtempo = Replace(valeurtempo, ".", SeparateurDecimal)
            valeurtempo = LTrim(valeurtempo)
            valeurtempo = RTrim(valeurtempo)
            If UCase(valeurtempo) <> "NAN" Then TableauGeometrie(indextempo - 1).Y = Single.Parse(valeurtempo) Else TableauGeometrie(indextempo - 1).Y = 0

            indextempo += 1

        End While

        Return TableauGeometrie

    End Function

    ''' <summary>
    ''' Runs on each tick of monTimer, once per second, and advances the progress bar one step on a
    ''' 0 to 60 scale.
    ''' </summary>
    Private Sub TimerEventProcessor(ByVal myObject As Object, ByVal myEventArgs As EventArgs)

        ProgressBar_Xfoil.Step = 1
        ProgressBar_Xfoil.Maximum = 60
        ProgressBar_Xfoil.Minimum = 0
        ' At 60 the bar wraps to 0 before stepping. Example: after showing 60, the next tick shows
        ' 1.
        If ProgressBar_Xfoil.Value = ProgressBar_Xfoil.Maximum Then ProgressBar_Xfoil.Value = ProgressBar_Xfoil.Minimum
        ' The label colour alternates between black and red on each tick, making it blink while
        ' XFoil runs.
        If Lbl_ProcessXfoil.ForeColor = Color.Black Then
            Lbl_ProcessXfoil.ForeColor = Color.Red
        Else
            Lbl_ProcessXfoil.ForeColor = Color.Black
        End If
        ProgressBar_Xfoil.PerformStep()
        Lbl_ProcessXfoil.Text = "Temps de calcul XFoil: " + ProgressBar_Xfoil.Value.ToString + " s. sur 60"

    End Sub

    ''' <summary>
    ''' Raised by XFoil when a calculation starts. A new Timer is created and wired to
    ''' TimerEventProcessor each time, then the progress controls are shown with the given message.
    ''' </summary>
    Private Sub AfficheControlesXfoil(Message As String) Handles XFoil.AfficheControlesXfoil

        monTimer = New System.Windows.Forms.Timer
        monTimer.Interval = 1000
        AddHandler monTimer.Tick, AddressOf TimerEventProcessor

        Lbl_ProcessXfoil.Visible = True
        ' The bar is reset to 0 before the timer starts, so the seconds count begins fresh for
        ' each run.
        ProgressBar_Xfoil.Value = 0
        ProgressBar_Xfoil.Visible = True
        Btn_StopXFoil.Visible = True
        Lbl_Message_Xfoil.Visible = True
        Lbl_Message_Xfoil.Text = Message

        monTimer.Start()

    End Sub

    ''' <summary>
    ''' Raised by XFoil to show the current optimum of AileTrapeze. Each value is rounded to a fixed
    ''' number of decimals for display.
    ''' </summary>
    Private Sub XFoil_AfficheGeometrieEnCours() Handles XFoil.AfficheGeometrieEnCours
        Txt_AllongementOptEnCours.Text = Format(AileTrapeze.AllongementOpt, "0.0")
        Txt_FinesseOptEnCours.Text = Format(AileTrapeze.FinesseOpt, "0.0000")
        Txt_CzAileOptEnCours.Text = Format(AileTrapeze.CzAileOpt, "0.00")
        Txt_TauxChuteOptEnCours.Text = Format(AileTrapeze.TauxChuteOpt, "0.000")
    End Sub

#End Region

End Class
