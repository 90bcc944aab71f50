Option Explicit On
Option Strict On
Public Class FormMain
    Dim FichierXfoil As String = Application.StartupPath & "\xfoil.exe"
#Region "Les cliqués des menus et des boutons"
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Call CreerAvion()
    End Sub
    Private Sub EnregistrerToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles EnregistrerToolStripMenuItem.Click
        Call EnregistrerAvion()
    End Sub
    Private Sub EnregistrerSousToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) Handles EnregistrerSousToolStripMenuItem.Click
        Call EnregistrerSousAvion()
    End Sub
    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem.Click
        Call OuvrirAvion()
    End Sub
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Call FermerAvion()
    End Sub
    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ToolStripButton_FermerModele_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles ToolStripButton_FermerModele.Click
        Call FermerAvion()
    End Sub
    Private Sub ToolStripButton_CreerModele_Click(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) Handles ToolStripButton_CreerModele.Click
        Call CreerAvion()
    End Sub
    Private Sub ToolStripButton_OuvrirModele_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles ToolStripButton_OuvrirModele.Click
        Call OuvrirAvion()
    End Sub
    Private Sub ToolStripButton_EnregistrerModele_Click(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) Handles ToolStripButton_EnregistrerModele.Click
        Call EnregistrerAvion()
    End Sub
    Private Sub ConvertisseurToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) Handles ConvertisseurToolStripMenuItem.Click
        ' The converter gets no MdiParent, so it stays out of MdiChildren and the loops that cast
        ' children to FormAvion never meet it.
        Dim FormConvertir As New FormConvertir()
        FormConvertir.StartPosition = FormStartPosition.CenterParent
        FormConvertir.Show()
    End Sub
#End Region
#Region "Procédures diverses"
    ''' <summary>
    ''' The default name uses the number of children before this one is added, so the first model is
    ''' "Avion_0". Names can repeat once a window has been closed: with Avion_0 and Avion_1 open,
    ''' closing one and creating another gives Avion_1 again.
    ''' </summary>
    Private Sub CreerAvion()
        ' Que fait cette procédure?
        ' Elle crée une fiche "avion" dans laquelle on peut dessiner un aile
        Dim StringNomDuModele As String
        ' D'abord, trouvons un nom par défaut pour ce nouveau modèle
        StringNomDuModele = "Avion_" & CStr(Me.MdiChildren.Length)
        ' Préparons le formulaire avion
        Dim FormAvion As New Privifen.FormAvion(StringNomDuModele)
        ' MdiParent is set before Show so the window opens inside the main form and appears in the
        ' "Liste des modèles" menu, which is the MdiWindowListItem.
        FormAvion.MdiParent = Me
        ' Affichons le formulaire
        FormAvion.Show()
        ' Activons le bouton qui ferme le modèle actif
        Call ActiverBoutonFermerModele()
        ' Sélectionnons le nom de l'avion
        FormAvion.Txt_NomModele.Select()
    End Sub
    Private Sub OuvrirAvion()
        ' Que fait cette procédure?
        ' Si le fichier existe on le charge, sinon, on ne fait rien. Aucun message d'erreur n'est affiché :-)
        Dim FormAvion As Privifen.FormAvion
        Dim NomFichierAvion As String
        ' Mettons le curseur du traitement en cours
        Me.UseWaitCursor = True
        ' Montrer la boite de dialogue demandant le nom du fichier. Si l'utilisateur clique sur annuler, on n'affiche rien
        If Boite_OuvrirModele.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Lisons le nom du fichier
            NomFichierAvion = Boite_OuvrirModele.FileName
            ' On va s'assurer qu'il n'y ait pas déjà une fenêtre avec ce modèle d'ouverte
            For Each FormAvion In Me.MdiChildren
                ' Every MDI child must be a FormAvion, because the loop variable casts each child
                ' to it. The path match is an exact string comparison, so the same file reached
                ' through different letter case opens a second window.
                If FormAvion.Txt_NomFichierAvion.Text = NomFichierAvion Then
                    ' On va activé cette fenêtre
                    FormAvion.Select()
                    ' On va aussi selectionner le nom
                    FormAvion.Txt_NomModele.Select()
                    ' On remet le curseur normal 
                    Me.UseWaitCursor = False
                    ' On termine la procédure
                    Exit Sub
                End If
            Next
            ' On va créer cet instance de fenêtre, lui affecter le nom de fenêtre passé en paramètre puis la charger puis l'afficher
            FormAvion = New Privifen.FormAvion()
            FormAvion.MdiParent = Me
            ' When OuvreAvion returns False the window is disposed without being shown, so it leaves
            ' MdiChildren, and the close buttons keep their state.
            If FormAvion.OuvreAvion(NomFichierAvion) Then
                ' Affichons le formulaire
                FormAvion.Show()
                ' Activons le bouton qui ferme le modèle actif
                Call ActiverBoutonFermerModele()
                ' Sélectionnons le nom de l'avion
                FormAvion.Txt_NomModele.Select()
            Else
                FormAvion.Dispose()
                FormAvion = Nothing
            End If
        Else
            ' L'utilisateur a cliqué sur annuler
        End If
        ' On remet le curseur normal 
        Me.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' This overload is for a path given to the program at start. It shows no dialog but keeps the
    ''' same duplicate check.
    ''' </summary>
    Private Sub OuvrirAvion(ByVal txtNomFichierAvion As String)
        ' Que fait cette procédure?
        ' Si le fichier existe on le charge, sinon, on ne fait rien. Aucun message d'erreur n'est affiché :-)
        Dim FormAvion As Privifen.FormAvion
        ' Mettons le curseur du traitement en cours
        Me.UseWaitCursor = True
        ' On va s'assurer qu'il n'y ait pas déjà une fenêtre avec ce modèle d'ouverte
        For Each FormAvion In Me.MdiChildren
            If FormAvion.Txt_NomFichierAvion.Text = txtNomFichierAvion Then
                ' On va activé cette fenêtre
                FormAvion.Select()
                ' On va aussi selectionner le nom
                FormAvion.Txt_NomModele.Select()
                ' On remet le curseur normal 
                Me.UseWaitCursor = False
                ' On termine la procédure
                Exit Sub
            End If
        Next
        ' On va créer cet instance de fenêtre, lui affecter le nom de fenêtre passé en paramètre puis la charger puis l'afficher
        FormAvion = New Privifen.FormAvion()
        FormAvion.MdiParent = Me
        If FormAvion.OuvreAvion(txtNomFichierAvion) Then
            ' Affichons le formulaire
            FormAvion.Show()
            ' Activons le bouton qui ferme le modèle actif
            Call ActiverBoutonFermerModele()
            ' Sélectionnons le nom de l'avion
            FormAvion.Txt_NomModele.Select()
        Else
            FormAvion.Dispose()
            FormAvion = Nothing
        End If
        ' On remet le curseur normal 
        Me.UseWaitCursor = False
    End Sub
    Private Sub FermerAvion()
        ' Que fait cette procédure?
        ' Elle ferme la fenêtre de dessin active
        Dim FormActif As Form
        FormActif = ActiveMdiChild
        If Not FormActif Is Nothing Then
            FormActif.Close()
            ' Pour le bouton de fermeture de modèle dans la barre d'outils
            Call ActiverBoutonFermerModele()
        End If
    End Sub
    Private Sub EnregistrerAvion()
        ' Que fait cette procédure?
        ' Elle enregistre le modèle si le fichier existe déjà, sinon elle appelle EnregistrerSousAvion()
        Dim FormAvionActif As FormAvion
        ' Y a t il une fenêtre active?
        FormAvionActif = DirectCast(ActiveMdiChild, FormAvion)
        ' DirectCast of Nothing gives Nothing, so this test is reached safely when no window is
        ' active. An active child that is not a FormAvion would throw before it.
        If Not FormAvionActif Is Nothing Then
            FormAvionActif.EnregistreAvion()
        End If
    End Sub
    Private Sub EnregistrerSousAvion()
        Dim FormAvionActif As FormAvion
        ' Y a t il une fenêtre active?
        FormAvionActif = DirectCast(ActiveMdiChild, FormAvion)
        If Not FormAvionActif Is Nothing Then
            FormAvionActif.EnregistreSousAvion()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Activated fires each time the main window regains focus, not only at start.
    ''' </summary>
    Private Sub FormMain_Activated(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Me.Activated
        ' Que fait cette procédure?
        ' Elle ouvre l'avion passe en parametre du programme
        If My.Application.FichiersAouvrir.Length <> 0 Then
            Dim Fichier As String = My.Application.FichiersAouvrir
            ' Clearing the path before opening makes the file open only once, however many times the
            ' window is activated later, even while the model is being opened.
            My.Application.FichiersAouvrir = ""
            ' "Ouvrir avec"
            Call OuvrirAvion(Fichier)
        End If
    End Sub
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Que fait cette procédure?
        ' Elle initialise des variables avant le chargement de la fiche
        If Not My.Computer.FileSystem.FileExists(FichierXfoil) Then
            MessageBox.Show("xfoil n'a pas été trouvé dans mon répertoire: " & vbCrLf & _
                            FichierXfoil & "." & vbCrLf & _
                            "Je ne peux pas fonctionner sans lui." & vbCrLf & _
                            "Je vais donc me fermer", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Close does not leave this procedure: it is left here, so no model opens on the form
            ' that is closing.
            Me.Close()
            Exit Sub
        End If
        ' Plaçons le numéro de version dans la tete du formulaire principal
        Me.Text = "My Sweet Plane - Version " & My.Application.Info.Version.ToString
        ' Load also opens the file passed to the program, and clears it first, so an Activated
        ' raised while the model opens does not open it a second time.
        If My.Application.FichiersAouvrir.Length <> 0 Then
            Dim Fichier As String = My.Application.FichiersAouvrir
            My.Application.FichiersAouvrir = ""
            ' "Ouvrir avec"
            Call OuvrirAvion(Fichier)
        End If
    End Sub
   
    Private Sub BtQuitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtQuitter.Click
        ' Forwarding through PerformClick lets the menu item's Enabled state gate this button as
        ' well. PerformClick raises Click only when the item is enabled and available.
        QuitterToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BtNouveauModele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtNouveauModele.Click
        NewToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BtEnregistrerModele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtEnregistrerModele.Click
        EnregistrerToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BtFermerModele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtFermerModele.Click
        CloseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BtOuvrirModele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOuvrirModele.Click
        OuvrirToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ContextMenuStripModele_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripModele.Opening
        ' Que fait cette procédure?
        ' Elle gèLe le menu contextuel (pas de menu turbo si il n'y pas de fenêtre active)
        If IsNothing(ActiveMdiChild) Then
            ' Cancelling keeps the context menu from showing when no model window is active.
            e.Cancel = True
        End If
    End Sub

    Private Sub FermerCeModèleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FermerCeModèleToolStripMenuItem.Click
        ' The context menu items go through the main menu items, so they obey the same enabled
        ' state.
        CloseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EnregistrerSousToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnregistrerSousToolStripMenuItem1.Click
        EnregistrerSousToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EnregistrerCeModèleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnregistrerCeModèleToolStripMenuItem.Click
        EnregistrerToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BtEnregistrerSousModele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtEnregistrerSousModele.Click
        EnregistrerSousToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ActiverBoutonFermerModele()
        ' Que fait cette procédure?
        ' Elle désactive le bouton "Fermer ce modèle" si il n'y a pas de modèle ouvert
        Dim ModeleOuvert As Boolean = False
        ' The three close entries must stay in step. They are enabled only while at least one
        ' model window is open.
        If Me.MdiChildren.Length <> 0 Then
            ' Il y a au moins un modèle d'ouvert
            ModeleOuvert = True
        Else
            ' Il n'y a aucun modèle d'ouvert
            ModeleOuvert = False
        End If
        BtFermerModele.Enabled = ModeleOuvert
        FermerCeModèleToolStripMenuItem.Enabled = ModeleOuvert
        CloseToolStripMenuItem.Enabled = ModeleOuvert
    End Sub
End Class
