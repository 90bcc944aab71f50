Partial Public Class FormAvion
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

#Region "Evènements liés aux TextBox dont la valeur est entrée manuellement"

    ''' <summary>
    ''' Vérifie la valeur du Cz
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_CzAile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt_CzAile.Validating
        ' ********************************************************************************************
        ' Cette procédure vérifie que la valeur du Cz entrée par l'utilisateur est correcte (entre 0 et 2)
        ' 
        '   Entrées:
        '   Txt_CzAile.Text = 0.6
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************

        Try
            ' Pour tester que la valeur entrée par l'utilisateur n'est pas vide
            If Txt_CzAile.Text = "" Then Throw New Exception
            ' Pour tester que la valeur du Cz entrée par l'utilisateur est correcte 
            ' selon la valeur choisie par l'utilisateur dans la variable SeparateurDecimal
            If CDbl(Txt_CzAile.Text) <= 0 Then Throw New Exception
            ' Pour tester que la valeur du Cz entrée par l'utilisateur est correcte 
            ' selon la valeur choisie par l'utilisateur dans la variable SeparateurDecimal
            If CDbl(Txt_CzAile.Text) > 2 Then Throw New Exception

            ' On teste si la valeur courante a changé, si oui : on la met à jour, et on réinitialise les variables dépendantes
            If AileElliptique.CzAile <> CDbl(Txt_CzAile.Text) Then
                ' Both wings always receive the same Cz. The coefficients are reset only when the
                ' value really changes, so tabbing through the box without editing keeps the
                ' computed results.
                AileElliptique.CzAile = CDbl(Txt_CzAile.Text)
                AileTrapeze.CzAile = CDbl(Txt_CzAile.Text)
                ' On réinitialise les variables dépendantes du Cz et donc modifiées par le changement de valeur:
                XFoil.ReinitCoefsAiles()
            End If


        Catch Err As InvalidCastException
            ' Erreur de conversion, mauvais format probablement
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_CzAile.SelectAll()
            ErrorProvider1.SetError(Txt_CzAile, "Valeur de Cz aile incorrecte." & vbCrLf & _
                      "Entrez un nombre supérieur à 0 et inférieur à 2, le séparateur décimal à utiliser est: " & _
                      SeparateurDecimal)


            'On vérifie que le Cz aile n'est pas vide
        Catch Err1 As Exception When Txt_CzAile.Text = ""
            ' The empty test must stay ahead of the conversions in the Try block. CDbl on empty
            ' text raises an InvalidCastException, which the first Catch would report as a bad
            ' format. The explicit throw raises a plain Exception, so this clause is the one that
            ' matches.
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_CzAile.SelectAll()
            ErrorProvider1.SetError(Txt_CzAile, "Le Cz aile choisi ne peut pas être vide (entrez un nombre supérieur" & _
                      " à 0 et inférieur à 2)")

        Catch Err2 As Exception When CDbl(Txt_CzAile.Text) <= 0
            ' Catch filters are evaluated in order. By the time this filter runs, the text is not
            ' empty and converted without a cast error, so calling CDbl again here cannot fail.
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_CzAile.SelectAll()
            ErrorProvider1.SetError(Txt_CzAile, "Le Cz aile choisi ne peut pas être nul ou négatif (entrez un nombre" & _
            " supérieur à 0 et inférieur à 2)")

        Catch Err3 As Exception When CDbl(Txt_CzAile.Text) > 2
            ' Only values strictly above 2 are rejected, so 2 itself is accepted. The accepted Cz
            ' range is above 0 and up to 2 inclusive.
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_CzAile.SelectAll()
            ErrorProvider1.SetError(Txt_CzAile, "le Cz aile choisi ne peut pas être supérieur à 2 (entrez un" & _
            " nombre supérieur à 0 et inférieur à 2)")

        End Try
    End Sub
#End Region

#Region "Evènements de boutons lançant des calculs"
#Region "Calculs des paramètres aérodynamiques"
    ''' <summary>
    ''' Lance le calcul des paramètres manquants de l'aile (donnés par validation de Txt_CzAile par exemple)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_LanceCalculGeometrieAile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LanceCalculsDefGeomAile.Click
        ' ********************************************************************************************
        ' Cette procédure lance le calcul des paramètres manquants de l'aile
        ' selon le type de calcul choisi par l'utilisateur
        '
        '   Entrées:
        '   AileElliptique.CzAile = 0.6
        '   AileTrapeze.CzAile = 0.6
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "false"
        XFoil.StopCalculs = False

        ' Pour le moment pas de calcul possible les "boutons de calculs sont désactivés
        ActiveBoutonsCalcul(False)
        ' Input boxes are locked for the whole call, so Cz, aspect ratio and taper cannot change
        ' while a calculation uses them.
        ActiveZonesSaisie(False)

        ' The mode is stored as the name of the checked radio button. These strings must match
        ' exactly the ones assigned in the CheckedChanged handlers below.
        Select Case Avion.TypeCalcul
            Case Is = "RBt_ChoixCalculCzManuel"
                ' On calcule la valeur max de Cz atteignable
                XFoil.CalculAOptCzManuel(3, 20, True)
            Case Is = "RBt_ChoixCalculAllongementManuel"
                XFoil.CalculCzOptAManuel()
            Case Is = "RBt_ChoixCalculToutManuel"
                XFoil.CalculCoefsUtilesAiles()
            Case Is = "RBt_ChoixCalculToutAuto"
                XFoil.CalculToutAuto()
            Case Else
                ' This is reached when TypeCalcul was never set by a mode button, for example if
                ' every mode change happened while Avion was Nothing. The raw value is shown and
                ' no calculation runs.
                MsgBox(Avion.TypeCalcul)
        End Select

        ' Calcul terminé, les "boutons de calculs sont activés
        ActiveBoutonsCalcul(True)
        ' Buttons and inputs are enabled again as soon as the call returns, whether the run
        ' finished or was stopped through StopCalculs.
        ActiveZonesSaisie(True)
    End Sub
#End Region

#End Region

#Region "Evènements liés aux RadioButtons de sélection du type d'optimisation"
    ''' <summary>
    ''' Change le type d'optimisation choisi par l'utilisateur (Cx mini)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_OptimisationAileCxMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_OptimisationAileCxMin.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type d'optimisation choisi par l'utilisateur dès que le bouton 
        ' RBt_OptimisationAileCxMin est coché
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            ' CheckedChanged fires both for the button being unchecked and for the one being
            ' checked. Testing Checked keeps only the new choice. While Avion is Nothing the
            ' change is dropped, so TypeOptimisation may not reflect a button checked before then.
            If RBt_OptimisationAileCxMin.Checked = True Then
                Avion.TypeOptimisation = "RBt_OptimisationAileCxMin"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Change le type d'optimisation choisi par l'utilisateur (finesse maxi)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_OptimisationAileFinesseMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_OptimisationAileFinesseMax.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type d'optimisation choisi par l'utilisateur dès que le bouton 
        ' RBt_OptimisationAileFinesseMax est coché
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            If RBt_OptimisationAileFinesseMax.Checked = True Then
                Avion.TypeOptimisation = "RBt_OptimisationAileFinesseMax"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Change le type d'optimisation choisi par l'utilisateur (Vz mini)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_OptimisationAileVzMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_OptimisationAileVzMin.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type d'optimisation choisi par l'utilisateur dès que le bouton 
        ' RBt_OptimisationAileVzMin est coché
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            If RBt_OptimisationAileVzMin.Checked = True Then
                Avion.TypeOptimisation = "RBt_OptimisationAileVzMin"
            End If
        End If
    End Sub
#End Region

#Region "Evènements liés aux RadioButtons de sélection du mode de calcul (auto, manuel,...)"

    ''' <summary>
    ''' Change le type de calcul choisi par l'utilisation (manuel)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_ChoixCalculCzManuel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_ChoixCalculCzManuel.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type de calcul choisi par l'utilisation (manuel)
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            ' Mode table: Cz manual unlocks Cz only; aspect ratio manual unlocks aspect ratio
            ' only; all manual unlocks both and disables the optimisation choice; all auto locks
            ' both. Every mode except all manual lets the user pick an optimisation goal.
            If RBt_ChoixCalculCzManuel.Checked = True Then
                ' On active la zone de saisie du Cz
                ActiveSaisieCzAile(True)
                ' On désactive la zone de saisie d'allongement
                ActiveSaisieAllongement(False)
                ' On active les boutons de choix de l'optimisation
                GrpBox_BoutonsOptimisationAile.Enabled = True
                Avion.TypeCalcul = "RBt_ChoixCalculCzManuel"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Change le type de calcul choisi par l'utilisateur (allongement manuel et calcul du Cz)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_ChoixCalculAllongementManuel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_ChoixCalculAllongementManuel.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type de calcul choisi par l'utilisateur (allongement manuel et calcul du Cz)
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            If RBt_ChoixCalculAllongementManuel.Checked = True Then
                ' On désactive la zone de saisie du Cz ailes
                ActiveSaisieCzAile(False)
                ' On active la zone de saisie d'allongement
                ActiveSaisieAllongement(True)
                ' On active les boutons de choix de l'optimisation
                GrpBox_BoutonsOptimisationAile.Enabled = True
                Avion.TypeCalcul = "RBt_ChoixCalculAllongementManuel"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Change le type de calcul choisi par l'utilisateur (tout manuel et effilement manuel)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_ChoixCalculToutManuel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_ChoixCalculToutManuel.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type de calcul choisi par l'utilisateur (tout manuel et effilement manuel)
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            If RBt_ChoixCalculToutManuel.Checked = True Then
                ' On active la zone de saisie du Cz
                ActiveSaisieCzAile(True)
                ' On active la zone de saisie d'allongement
                ActiveSaisieAllongement(True)
                ' On désactive les boutons de choix de l'optimisation
                GrpBox_BoutonsOptimisationAile.Enabled = False
                ' With both Cz and aspect ratio entered by hand there is nothing left to optimise,
                ' which is why the optimisation group is disabled in this mode.
                Avion.TypeCalcul = "RBt_ChoixCalculToutManuel"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Change le type de calcul choisi par l'utilisateur (tout auto)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RBt_ChoixCalculToutAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RBt_ChoixCalculToutAuto.CheckedChanged
        ' ********************************************************************************************
        ' Cette procédure change le type de calcul choisi par l'utilisateur (tout auto)
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If Not IsNothing(Avion) Then
            If RBt_ChoixCalculToutAuto.Checked = True Then
                ' On désactive la zone de saisie du Cz
                ActiveSaisieCzAile(False)
                ' On désactive la zone de saisie d'allongement
                ActiveSaisieAllongement(False)
                ' On active les boutons de choix de l'optimisation
                GrpBox_BoutonsOptimisationAile.Enabled = True
                Avion.TypeCalcul = "RBt_ChoixCalculToutAuto"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Active ou désactive la zone de saisie du Cz
    ''' </summary>
    ''' <param name="OK"></param>
    ''' <remarks></remarks>
    Private Sub ActiveSaisieCzAile(ByVal OK As Boolean)
        ' ********************************************************************************************
        ' Cette procédure active ou désactive la zone de saisie du Cz
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If OK Then
            ' Ouverture de la zone de saisie (pour modifier le Cz si besoin)
            Txt_CzAile.ReadOnly = False
            ' The pale green for editable and the blue on white for locked must match the colours
            ' in ActiveSaisieAllongement so both boxes read the same way.
            Txt_CzAile.BackColor = Color.FromArgb(204, 255, 204) ' Vert pâle
            Txt_CzAile.ForeColor = Color.Black
        Else
            ' ReadOnly is used instead of Enabled, so the value stays readable and the box can
            ' still take focus. Its Validating handler therefore still runs on the displayed
            ' value.
            Txt_CzAile.ReadOnly = True ' On bloque la saisie
            Txt_CzAile.BackColor = Color.CornflowerBlue
            Txt_CzAile.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Active ou désactive la zone de saisie d'allongement
    ''' </summary>
    ''' <param name="OK"></param>
    ''' <remarks></remarks>
    Private Sub ActiveSaisieAllongement(ByVal OK As Boolean)
        ' ********************************************************************************************
        ' Cette procédure active ou désactive la zone de saisie d'allongement
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        If OK Then
            ' Ouverture de la zone de saisie (pour modifier l'allongement si besoin)
            Txt_Allongement.ReadOnly = False
            Txt_Allongement.BackColor = Color.FromArgb(204, 255, 204) ' Vert pâle
            Txt_Allongement.ForeColor = Color.Black
        Else
            Txt_Allongement.ReadOnly = True ' On bloque la saisie
            Txt_Allongement.BackColor = Color.CornflowerBlue
            Txt_Allongement.ForeColor = Color.White
        End If

    End Sub
#End Region

#Region "Evènements liés à la TrackBar et à la TextBox d'effilement de l'aile trapézoidale"
    ''' <summary>
    ''' Change la valeur d'effilement si la valeur de la TrackBar change
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TrackBar_Effilement_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Effilement.Scroll
        ' ********************************************************************************************
        ' Cette procédure change la valeur d'effilement si la valeur de la TrackBar change
        ' 
        '   Entrées:
        '   TrackBar_Effilement.value = 400
        ' 
        '   Sorties:
        '   Txt_Effilement = 0.4
        ' 
        ' ********************************************************************************************
        ' Changement de format de la textbox
        Txt_Effilement.Text = Format(TrackBar_Effilement.Value / 1000, "0.000")
        ' Changement de la valeur d'effilement
        AileTrapeze.Effilement = CSng(Txt_Effilement.Text)

        ' On réinitialise les variables dépendantes de l'effilement et donc modifiées par le changement de valeur:
        XFoil.ReinitCoefsAileTrapeze()

    End Sub

    ''' <summary>
    ''' Gère l'entrée de soit "." soit "," comme séparateur décimal
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_Effilement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Effilement.KeyPress
        ' ********************************************************************************************
        ' Cette procédure gère l'entrée de soit "." soit "," comme séparateur décimal
        ' 
        '   Entrées:
        '   Touches entrées par l'utilisateur: . ou ,
        ' 
        '   Sorties:
        '   Touche modifiée: (le caractère "." est remplacé par "," ou à l'inverse)
        ' 
        ' ********************************************************************************************
        e.KeyChar = RetourneCaractereNumericDecimal(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Masque le message d'erreur 
    ''' ErrorProvider1 dans Txt_Effilement
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_Effilement_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Effilement.Validated
        ' ********************************************************************************************
        ' Cette procédure masque le message d'erreur pour Txt_Effilement
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ErrorProvider1.SetError(Txt_Effilement, "")
    End Sub

    ''' <summary>
    ''' Change la valeur d'effilement si la valeur de la textbox change
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_Effilement_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt_Effilement.Validating
        ' ********************************************************************************************
        ' Cette procédure change la valeur d'effilement si la valeur de la textbox change
        '
        ' REMARQUE ON PERMET A L'UTILISATEUR DE SAISIR N'IMPORTE QU'ELLE VALEUR MAIS ON AFFICHE ERROR_PROVIDER 
        ' SI VALEUR INCORRECTE ET ON BLOQUE LA SORTIE DE LA TEXTBOX TANT QUE LA VALEUR N'EST PAS CORRECTE
        '
        '   Entrées:
        '   Txt_Effilement = 0.4
        ' 
        '   Sorties:
        '   TrackBar_Effilement.value = 400
        ' 
        ' ********************************************************************************************

        Try
            ' Pour tester que la valeur entrée par l'utilisateur n'est pas vide
            If Txt_Effilement.Text = "" Then Throw New Exception
            ' Pour tester que la valeur entrée par l'utilisateur est supérieure ou égale à 0.01
            If CSng(Txt_Effilement.Text) < 0.01 Then Throw New Exception
            ' Pour tester que la valeur entrée par l'utilisateur est inférieure ou égale à 1
            If CSng(Txt_Effilement.Text) > 1 Then Throw New Exception

            ' Mise à jour de la position de la TrackBar
            TrackBar_Effilement.Value = CSng(Txt_Effilement.Text) * 1000

            ' On teste si la valeur courante a changé, si oui : on la met à jour, et on réinitialise les variables dépendantes
            If AileTrapeze.Effilement <> CSng(Txt_Effilement.Text) Then
                ' Changement de la valeur d'effilement
                AileTrapeze.Effilement = CSng(Txt_Effilement.Text)
                ' On réinitialise les variables dépendantes de l'effilement et donc modifiées par le changement de valeur:
                XFoil.ReinitCoefsAileTrapeze()
            End If


        Catch Err As InvalidCastException
            ' Erreur de conversion, mauvais format probablement
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            ' Keeping focus with e.Cancel and selecting the text means the next keystroke replaces
            ' the bad entry, and the user cannot leave the box until the value parses and lies
            ' between 0.01 and 1.
            Txt_Effilement.SelectAll()
            ' The bounds are built with the separator, giving "0,01" when SeparateurDecimal is a
            ' comma.
            ErrorProvider1.SetError(Txt_Effilement, "Valeur d'effilement incorrecte." & vbCrLf & _
                      "Entrez un nombre supérieur ou égal à 0" & SeparateurDecimal & _
                      "01 et inférieur ou égal à 1, le séparateur décimal à utiliser est: " & _
                      SeparateurDecimal)


            'On vérifie que la valeur n'est pas vide
        Catch Err1 As Exception When Txt_Effilement.Text = ""
            ' The empty test throws a plain Exception before any conversion. CSng on empty text
            ' would raise an InvalidCastException, and the first Catch would then report a format
            ' error instead of this one.
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_Effilement.SelectAll()
            ErrorProvider1.SetError(Txt_Effilement, "L'effilement ne peut pas être vide" & vbCrLf & _
                      "Entrez un nombre supérieur ou égal à 0" & SeparateurDecimal & _
                      "01 et inférieur ou égal à 1, le séparateur décimal à utiliser est: " & _
                      SeparateurDecimal)

        Catch Err2 As Exception When CSng(Txt_Effilement.Text) < 0.01
            ' Filters are tried top to bottom. The CSng here only runs after the earlier clauses
            ' did not match, so the text is not empty and converted once already. The accepted
            ' range is 0.01 to 1, both ends included.
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_Effilement.SelectAll()
            ErrorProvider1.SetError(Txt_Effilement, "Valeur d'effilement incorrecte." & vbCrLf & _
                      "Entrez un nombre supérieur ou égal à 0" & SeparateurDecimal & _
                      "01 et inférieur ou égal à 1, le séparateur décimal à utiliser est: " & _
                      SeparateurDecimal)

        Catch Err3 As Exception When CSng(Txt_Effilement.Text) > 1
            e.Cancel = True ' On bloque la perte du focus sur la textbox (l'input)
            Txt_Effilement.SelectAll()
            ErrorProvider1.SetError(Txt_Effilement, "Valeur d'effilement incorrecte." & vbCrLf & _
                      "Entrez un nombre supérieur ou égal à 0" & SeparateurDecimal & _
                      "01 et inférieur ou égal à 1, le séparateur décimal à utiliser est: " & _
                      SeparateurDecimal)
        End Try
    End Sub
#End Region

#Region "Evènements liés aux boutons de lancement de calculs divers"

    ''' <summary>
    ''' Lance le calcul des polaires de l'aile elliptique
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_CalculPolairesElliptique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CalculPolairesElliptique.Click
        ' ********************************************************************************************
        ' Cette procédure lance le calcul des polaires de l'aile elliptique
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "false"
        XFoil.StopCalculs = False

        ' Pour le moment pas de calcul possible les "boutons de calculs sont désactivés
        ActiveBoutonsCalcul(False)
        ' StopCalculs is cleared before each run. Otherwise a stop requested during an earlier run
        ' would still be set when this one starts.
        ActiveZonesSaisie(False)

        XFoil.CalculPolairesElliptique()

        ' Calcul terminé, les "boutons de calculs sont activés
        ActiveBoutonsCalcul(True)
        ActiveZonesSaisie(True)
    End Sub

    ''' <summary>
    ''' Lance le calcul des polaires de l'aile trapézoïdale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_CalculPolairesTrapeze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CalculPolairesTrapeze.Click
        ' ********************************************************************************************
        ' Cette procédure lance le calcul des polaires de l'aile trapézoïdale
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "false"
        XFoil.StopCalculs = False

        ' Pour le moment pas de calcul possible les "boutons de calculs sont désactivés
        ActiveBoutonsCalcul(False)
        ActiveZonesSaisie(False)

        XFoil.CalculPolairesTrapeze()

        ' Calcul terminé, les "boutons de calculs sont activés
        ActiveBoutonsCalcul(True)
        ActiveZonesSaisie(True)
    End Sub

    ''' <summary>
    ''' Interrompt les calculs en cours
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_StopCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StopCalcul.Click
        ' ********************************************************************************************
        ' Cette procédure interrompt les calculs en cours
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "True"
        XFoil.StopCalculs = True
    End Sub

    ''' <summary>
    ''' Lance le calcul des répartitions de portance de l'ensemble du plan
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_CalculPortances_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CalculRepartitionsCz.Click
        ' ********************************************************************************************
        ' Cette procédure lance le calcul des répartitions de portance de l'ensemble du plan
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "False"
        XFoil.StopCalculs = False

        ' Pour le moment pas de calcul possible les "boutons de calculs sont désactivés
        ActiveBoutonsCalcul(False)
        ActiveZonesSaisie(False)

        XFoil.CalculRepartitionsCz()

        ' Calcul terminé, les "boutons de calculs sont activés
        ActiveBoutonsCalcul(True)
        ActiveZonesSaisie(True)
    End Sub

    ''' <summary>
    ''' Lance le calcul de tous les paramètres importants des ailes et de l'ensemble de l'avion
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_LanceCalculsParamComplets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LanceCalculsParamComplets.Click
        ' ********************************************************************************************
        ' Cette procédure lance le calcul de tous les paramètres importants des ailes et de l'ensemble de l'avion
        ' 
        '   Entrées:
        ' 
        '   Sorties:
        ' 
        ' ********************************************************************************************
        ' On met le flag d'arrêt du programme à "False"
        XFoil.StopCalculs = False

        ' Pour le moment pas de calcul possible les "boutons de calculs sont désactivés
        ActiveBoutonsCalcul(False)
        ActiveZonesSaisie(False)

        XFoil.CalculCoefsAiles()

        ' Calcul terminé, les "boutons de calculs sont activés
        ActiveBoutonsCalcul(True)
        ActiveZonesSaisie(True)
    End Sub
#End Region

#Region "Fonctions de calcul de coeffs aérodynamiques"
    ''' <summary>
    ''' Retourne le coeff de Oswald (valeur fixe)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalculCoefOswald() As Single
        ' ********************************************************************************************
        ' Cette procédure retourne le coeff de Oswald (valeur fixe)
        ' 
        '   Entrées:
        ' 
        '   Sorties:CalculCoefOswald = 0.85
        ' 
        ' ********************************************************************************************
        Return 0.85
    End Function
#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container only exists if the designer created components that need it,
        ' hence the Nothing test.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
