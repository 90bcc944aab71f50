' Keeps the model side of the aircraft window: a set of linked objects (environment, XFoil runner,
' airfoil, elliptical and trapezoidal wings, aircraft) that are wired to each other, gathered into
' LeModele and saved to or loaded from XML with XmlSerializer. A modified flag drives the save
' commands of FormMain and the change indicator image, and it is reapplied each time this window
' is activated. Closing goes through FermeAvion, which may ask to save, and saving without a file
' name goes through the save-as dialog first. Key handlers restrict typed characters to digits and
' the culture's decimal separator, and validation handlers write entered values into the wing
' objects.
Option Explicit On

Imports System.Globalization
Imports Privifen.ObjetsGraphiques
Imports Privifen.ObjetsAvion
Imports System.Xml.Serialization
Imports System.ComponentModel

Partial Public Class FormAvion
    Inherits System.Windows.Forms.Form

#Region "---------------------------- DECLARATIONS --------------------------------"
    ''' <summary>
    ''' True once the model differs from what was last saved or opened. Only UpdateModifie sets it
    ''' and only UpdatePasModifie clears it, so those two are the only writers.
    ''' </summary>
    Private _EstModifie As Boolean = False

    ''' <summary>
    ''' These are WithEvents fields, so assigning new objects to them (as OuvreAvion does) moves the
    ''' form's event handlers from the old instances to the new ones.
    ''' </summary>
    Public WithEvents Environnement As UnEnvironnement = New UnEnvironnement
    Public WithEvents XFoil As ObjetXFoil = New ObjetXFoil
    Public WithEvents Profil As UnProfil = New UnProfil
    Public WithEvents AileElliptique As UneAileElliptique = New UneAileElliptique
    Public WithEvents AileTrapeze As UneAileTrapeze = New UneAileTrapeze
    Public WithEvents Avion As UnAvion = New UnAvion

    Private _NomFichierAvion As String = ""

    ''' <summary>
    ''' Writing the file name also shows it in Txt_NomFichierAvion, so the displayed path cannot
    ''' drift from the one used for saving. An empty value means the model has no file yet.
    ''' </summary>
    Private Property NomFichierAvion() As String
        Get
            Return _NomFichierAvion
        End Get
        Set(ByVal value As String)
            _NomFichierAvion = value
            Txt_NomFichierAvion.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Captured once when the form is created from the current culture, for example "," for French
    ''' settings or "." for English ones.
    ''' </summary>
    Private SeparateurDecimal As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

#End Region

#Region "-------------------------- Evènements formulaire -----------------------------"

    ''' <summary>
    ''' The save commands live on FormMain and are shared, so each activation reapplies this
    ''' window's own modified state to them.
    ''' </summary>
    Private Sub FormAvion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If _EstModifie Then
            UpdateModifie()
        Else
            UpdatePasModifie()
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the close keeps the window open when the user chooses Cancel or the save fails.
    ''' Temporary XFoil files are deleted only once the close is certain.
    ''' </summary>
    Private Sub FormAvion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not FermeAvion() Then
            e.Cancel = True
        Else
            UpdatePasModifie()
            XFoil.EffaceFichiersTempo()
        End If
    End Sub

    Private Sub FormAvion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Created before the refresh calls below, which follow the environment, XFoil, airfoil,
        ' wings and aircraft in that order.
        XFoil.CreerFichierProfilTempoAPartirCoordonnees()

        EnvironnementModifie()
        XFoilModifie()
        ProfilModifie()
        AileElliptiqueModifiee()
        AileTrapezeModifiee()
        AvionModifie()

        ' Comes after the refresh calls so that the window opens in the unmodified state, whatever
        ' those calls set.
        UpdatePasModifie()

        InitTousGraphiques()

    End Sub
#End Region

#Region "-------------------------- Fonctions de lignes de commande -------------------"

    ''' <summary>
    ''' Builds the controls and graphs only. The linked objects keep their field initialisers and
    ''' are not wired to each other, and LeModele is not created here.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()


        'Création des graphiques
        CreerGraphiques()
    End Sub

    Public Sub New(ByVal NomModele As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()


        'Création des graphiques
        CreerGraphiques()

        ' The fresh model is filled with the same instances the form holds, so edits through the
        ' form fields are what gets serialized. The wings share one environment, and XFoil is
        ' given the airfoil and both wings.
        LeModele = New UnModele

        AileElliptique.Environnement = Environnement
        AileTrapeze.Environnement = Environnement
        XFoil.Profil = Profil
        XFoil.AileElliptique = AileElliptique
        XFoil.AileTrapeze = AileTrapeze

        LeModele.Environnement = Environnement
        LeModele.Xfoil = XFoil
        LeModele.Profil = Profil
        LeModele.AileElliptique = AileElliptique
        LeModele.AileTrapeze = AileTrapeze
        LeModele.Avion = Avion

        ' Sets the aircraft name from the caller's argument after wiring, and this is the name
        ' used for the title and the close prompt.
        Avion.NomModele = NomModele
    End Sub

#End Region

#Region "-------------------------- fonctions privées ---------------------------------"

    Private Sub ActiveBoutonsCalcul(ByVal Actif As Boolean)
        Me.Btn_LanceCalculsDefGeomAile.Enabled = Actif
        Me.Btn_LanceCalculsParamComplets.Enabled = Actif
        Me.Btn_CalculPolairesElliptique.Enabled = Actif
        Me.Btn_CalculPolairesTrapeze.Enabled = Actif
        Me.Btn_CalculRepartitionsCz.Enabled = Actif
    End Sub

    Private Sub ActiveZonesSaisie(ByVal Actif As Boolean)
        Me.Btn_ChoixProfil.Enabled = Actif
        Me.Txt_NomModele.Enabled = Actif
        Me.Txt_Pesanteur.Enabled = Actif
        Me.Txt_NCrit.Enabled = Actif
        Me.Txt_Panels.Enabled = Actif
        Me.NUD_Altitude.Enabled = Actif
        Me.NUD_Humidite.Enabled = Actif
        Me.NUD_Pression.Enabled = Actif
        Me.NUD_Temperature.Enabled = Actif
        Me.Txt_Envergure.Enabled = Actif
        Me.Txt_ChargeAlaire.Enabled = Actif
        Me.Txt_CzAile.Enabled = Actif
        Me.Txt_Allongement.Enabled = Actif
        Me.GrpBox_BoutonsChoixTypeCalcul.Enabled = Actif
        ' In all-manual calculation mode the optimisation group keeps whatever enabled state it
        ' had, and every other input follows Actif.
        If Avion.TypeCalcul <> "RBt_ChoixCalculToutManuel" Then
            Me.GrpBox_BoutonsOptimisationAile.Enabled = Actif
        End If
        Me.Txt_Effilement.Enabled = Actif
        Me.TrackBar_Effilement.Enabled = Actif

        ' Also switches off the main window's menu and toolbar, so the user cannot act on other
        ' windows while the inputs are disabled.
        FormMain.MainMenuStrip.Enabled = Actif
        FormMain.ToolStrip_Principal.Enabled = Actif

    End Sub

    ''' <summary>
    ''' A character that converts to a Double passes unchanged. Otherwise the conversion throws and
    ''' the character is mapped: ".", ",", ";" and "?" become the culture's separator, and backspace
    ''' is kept so deletion still works. Any other character is replaced by Chr(0). Example: with a
    ''' "," separator, pressing "." gives ",".
    ''' </summary>
    Private Function RetourneCaractereNumericDecimal(ByVal Car As Char) As Char
        Try
            Dim Valeur As Double = CDbl(CStr(Car))
        Catch ex As InvalidCastException
            Select Case Car
                Case "."
                    Car = SeparateurDecimal
                Case ","
                    Car = SeparateurDecimal
                Case ";"
                    Car = SeparateurDecimal
                Case "?" 'Touche pavé numérique 
                    Car = SeparateurDecimal
                Case vbBack
                Case Else
                    Car = Chr(0)
            End Select
        End Try
        Return Car
    End Function

    ''' <summary>
    ''' Same mapping as RetourneCaractereNumericDecimal, except that "-" is also kept unchanged so a
    ''' negative value can be typed.
    ''' </summary>
    Private Function RetourneCaractereNumericDecimalNegatif(ByVal Car As Char) As Char
        Try
            Dim Valeur As Double = CDbl(CStr(Car))
        Catch ex As InvalidCastException
            Select Case Car
                Case "."
                    Car = SeparateurDecimal
                Case ","
                    Car = SeparateurDecimal
                Case ";"
                    Car = SeparateurDecimal
                Case "?" 'Touche pavé numérique 
                    Car = SeparateurDecimal
                Case vbBack
                Case "-"
                Case Else
                    Car = Chr(0)
            End Select
        End Try
        Return Car
    End Function

    ''' <summary>
    ''' Only characters that convert to a Double, plus backspace, pass through. Every other
    ''' character becomes Chr(0), so no decimal separator or sign can be typed.
    ''' </summary>
    Private Function RetourneCaractereNumeric(ByVal Car As Char) As Char
        Try
            Dim Valeur As Double = CDbl(CStr(Car))
        Catch ex As InvalidCastException
            Select Case Car
                Case vbBack
                Case Else
                    Car = Chr(0)
            End Select
        End Try
        Return Car
    End Function

    Private Sub UpdateModifie()
        Me.Text = Avion.NomModele
        ' Renames the checked entry of FormMain's window menu to the current model name, then
        ' stops at the first checked item.
        For Each LaMenuItem As ToolStripMenuItem In FormMain.WindowToolStripMenuItem.DropDownItems
            If LaMenuItem.Checked = True Then
                LaMenuItem.Text = Txt_NomModele.Text
                Exit For
            End If
        Next
        FormMain.EnregistrerSousToolStripMenuItem.Enabled = True
        FormMain.EnregistrerSousToolStripMenuItem1.Enabled = True
        FormMain.BtEnregistrerSousModele.Enabled = True
        FormMain.EnregistrerToolStripMenuItem.Enabled = True
        FormMain.EnregistrerCeModèleToolStripMenuItem.Enabled = True
        FormMain.BtEnregistrerModele.Enabled = True
        Img_LedModifAvion.Image = My.Resources.Resources.modif
        _EstModifie = True
    End Sub

    Private Sub UpdatePasModifie()
        FormMain.EnregistrerSousToolStripMenuItem.Enabled = False
        FormMain.EnregistrerSousToolStripMenuItem1.Enabled = False
        FormMain.BtEnregistrerSousModele.Enabled = False
        FormMain.EnregistrerToolStripMenuItem.Enabled = False
        FormMain.EnregistrerCeModèleToolStripMenuItem.Enabled = False
        FormMain.BtEnregistrerModele.Enabled = False
        Img_LedModifAvion.Image = My.Resources.Resources.pasmodif
        _EstModifie = False
    End Sub


#End Region


#Region "-------------------- Fonctions d'ouverture et fermeture ----------------------"

    'Fonction de fermeture des modèle et avion
    Public Function FermeAvion() As Boolean

        ' Cancel is the default because it is also the answer preselected in the dialog (Button3).
        Dim Rep As DialogResult = DialogResult.Cancel
        Dim Ret As Boolean = False

        ' The return value means "the window may close". It is True when nothing changed, when the
        ' user answers No, or when the user answers Yes and the save succeeds. Any other answer
        ' returns False.
        If _EstModifie Then
            Rep = MessageBox.Show(Avion.NomModele & " a été modifié." & vbCrLf & _
                                  "Souhaitez-vous enregistrer ces modifications?", _
                                  "Attention", _
                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
                                  MessageBoxDefaultButton.Button3)

            Select Case Rep
                Case Windows.Forms.DialogResult.Yes
                    If EnregistreAvion() Then
                        Ret = True
                    Else
                        Ret = False
                    End If
                Case Windows.Forms.DialogResult.No
                    Ret = True
                Case Windows.Forms.DialogResult.Cancel
                    Ret = False
                Case Else
                    Ret = False
            End Select
        Else
            Ret = True
        End If
        Return Ret

    End Function

    'Fonction d'enregistrement d'avion sous un autre nom
    Public Function EnregistreSousAvion() As Boolean

        Dim Rep As DialogResult = DialogResult.Cancel

        ' Suggests the model name as the file name. Only an OK result replaces NomFichierAvion
        ' before the actual save is delegated to EnregistreAvion.
        Boite_EnregistreAvion.FileName = Txt_NomModele.Text
        Rep = Boite_EnregistreAvion.ShowDialog()

        Select Case Rep
            Case Windows.Forms.DialogResult.OK
                NomFichierAvion = Boite_EnregistreAvion.FileName
                Return EnregistreAvion()
            Case Windows.Forms.DialogResult.Cancel
                Return False
            Case Else
                Return False
        End Select

    End Function

    'Fonction d'enregistrement d'avion
    Public Function EnregistreAvion() As Boolean
        Dim ControleActif As Control = Nothing
        Dim LeControle As TextBox = Nothing

        ' Controle et sauvegarde du controle actuellement actif pour Avion
        If IsNothing(ActiveControl) Then
            ' Falls back to the name box so there is always a control to restore focus to
            ' afterwards.
            ActiveControl = Txt_NomModele
        End If
        ' This is an exact type-name match, so a TextBox subclass takes the other branch. Exactly
        ' one of LeControle and ControleActif is set, which the focus restore at the end relies
        ' on.
        If UCase(ActiveControl.GetType.ToString) = UCase("System.Windows.Forms.TextBox") Then
            LeControle = ActiveControl
        Else
            ControleActif = ActiveControl
        End If
        ' Moving focus away from the control being edited makes its Validating and Validated
        ' handlers run, so a value still being typed is written into the objects before they are
        ' serialized.
        Txt_NomModele.Focus()
        Txt_NomModele.Select(0, 0)

        Dim Ok As Boolean = True
        Dim Flux As System.IO.Stream = Nothing

        ' When there is no file yet, the save-as dialog chooses a name and performs its own save.
        ' Its result decides whether the write below runs.
        If NomFichierAvion = "" Then    'Si le nom de modele est vide 
            Ok = EnregistreSousAvion()
        End If

        If Ok Then
            Try
                ' Création et écriture du fichier
                Dim LeSerialiseur As New XmlSerializer(LeModele.GetType)
                ' File.Create overwrites an existing file. The stream is closed in Finally whether
                ' serialization succeeds or throws.
                Flux = IO.File.Create(NomFichierAvion)
                LeSerialiseur.Serialize(Flux, LeModele)
                UpdatePasModifie()
            Catch ex As Exception
                MessageBox.Show("Impossible d'enregistrer le modèle." & vbCrLf & _
                                "Erreur: " & ex.Message, _
                                "Attention", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                Ok = False
            Finally
                If Not Flux Is Nothing Then Flux.Close()
            End Try
        End If

        ' Repositionnement du controle actuellement actif pour Avion
        If IsNothing(ControleActif) Then
            ' Returns focus to the edited text box with the caret at the start, because the
            ' Select(0, 0) used here does not restore the earlier selection.
            LeControle.Focus()
            LeControle.Select(0, 0)
        Else
            ControleActif.Focus()
            ControleActif.Select()
        End If

        Return Ok
    End Function

    Public Function OuvreAvion(ByVal NomFichierAvionRecu As String) As Boolean

        Dim Flux As System.IO.Stream = Nothing
        Dim Ok As Boolean = True

        ' The deserialized model replaces LeModele. Each form field is then pointed at its part,
        ' so the form and the model share instances again.
        LeModele = New UnModele

        Try
            Dim LeSerialiseur As New XmlSerializer(LeModele.GetType)
            Flux = IO.File.OpenRead(NomFichierAvionRecu)
            LeModele = LeSerialiseur.Deserialize(Flux)

            Environnement = LeModele.Environnement
            XFoil = LeModele.Xfoil
            Profil = LeModele.Profil
            AileElliptique = LeModele.AileElliptique
            AileTrapeze = LeModele.AileTrapeze
            Avion = LeModele.Avion

            NomFichierAvion = NomFichierAvionRecu

            ' Ajout des objets qui n'ont pas été sauvegardés
            AileElliptique.Environnement = Environnement
            ' These cross-links must be set after the fields are reassigned, because they have to
            ' point at the newly loaded instances rather than the old ones.
            AileTrapeze.Environnement = Environnement
            XFoil.Profil = Profil
            XFoil.AileElliptique = AileElliptique
            XFoil.AileTrapeze = AileTrapeze


        Catch ex As Exception
            ' On any failure the user is told, the method returns False, and the stream is still
            ' closed.
            MessageBox.Show("Erreur d'ouverture du modèle: " & ex.Message, ex.Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Ok = False
        Finally
            If Not Flux Is Nothing Then Flux.Close()
        End Try

        Return Ok

    End Function

#End Region

#Region "---------------------- Evènements des contrôles ------------------------------"

    Private Sub Txt_Envergure_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Envergure.KeyPress
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    Private Sub Txt_Envergure_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Envergure.Validated
        ' Clears the error icon once validation has passed.
        Me.ErrorProvider1.SetError(Txt_Envergure, "")
    End Sub

    ''' <summary>
    ''' The catch clauses are tried in order. Text that cannot be converted ("abc") raises
    ''' InvalidCastException. Empty text throws a plain Exception caught by the first filter. "0"
    ''' makes CSng give 0, the plain Exception fails the empty filter and matches the zero one. Each
    ''' case cancels validation, so focus stays in the box.
    ''' </summary>
    Private Sub Txt_Envergure_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt_Envergure.Validating
        Try
            If Txt_Envergure.Text = "" Then Throw New Exception
            If CSng(Txt_Envergure.Text) = 0 Then Throw New Exception
            ' Both wings get the new span, and the XFoil wing coefficients are reset only when the
            ' value really changed, so leaving the box without editing keeps earlier results.
            If Not AileElliptique.Envergure = CSng(Txt_Envergure.Text) Then
                AileElliptique.Envergure = CSng(Txt_Envergure.Text)
                AileTrapeze.Envergure = CSng(Txt_Envergure.Text)
                XFoil.ReinitCoefsAiles()
            End If
        Catch ex As InvalidCastException
            e.Cancel = True
            Txt_Envergure.SelectAll()
            Me.ErrorProvider1.SetError(Txt_Envergure, "Entrez une envergure valide (en mm)")
        Catch ex As Exception When Txt_Envergure.Text = ""
            e.Cancel = True
            Txt_Envergure.SelectAll()
            Me.ErrorProvider1.SetError(Txt_Envergure, "L'envergure ne peut pas être vide")
        Catch ex As Exception When Txt_Envergure.Text = 0
            e.Cancel = True
            Txt_Envergure.SelectAll()
            Me.ErrorProvider1.SetError(Txt_Envergure, "L'envergure ne peut pas être nulle")
        End Try
    End Sub

    Private Sub Txt_Panels_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Panels.KeyPress
        ' The panel count accepts digits and backspace only.
        e.KeyChar = RetourneCaractereNumeric(e.KeyChar)
    End Sub

    Private Sub Txt_Panels_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Panels.Validated
        ' Clears any error left on the panel count once it validates.
        Me.ErrorProvider1.SetError(Txt_Panels, "")
    End Sub


#End Region

End Class
