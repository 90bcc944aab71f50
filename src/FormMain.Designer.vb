<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip_Principal = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerSousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertisseurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Principal = New System.Windows.Forms.ToolStrip()
        Me.BtNouveauModele = New System.Windows.Forms.ToolStripButton()
        Me.BtOuvrirModele = New System.Windows.Forms.ToolStripButton()
        Me.BtEnregistrerModele = New System.Windows.Forms.ToolStripButton()
        Me.BtEnregistrerSousModele = New System.Windows.Forms.ToolStripButton()
        Me.BtFermerModele = New System.Windows.Forms.ToolStripButton()
        Me.BtQuitter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_CreerModele = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_OuvrirModele = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_EnregistrerModele = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_FermerModele = New System.Windows.Forms.ToolStripButton()
        Me.Boite_OuvrirModele = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStripModele = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EnregistrerCeModèleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerSousToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerCeModèleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip_Principal.SuspendLayout()
        Me.ToolStrip_Principal.SuspendLayout()
        Me.ContextMenuStripModele.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip_Principal
        '
        Me.MenuStrip_Principal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.WindowToolStripMenuItem, Me.ConvertisseurToolStripMenuItem})
        Me.MenuStrip_Principal.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip_Principal.MdiWindowListItem = Me.WindowToolStripMenuItem
        Me.MenuStrip_Principal.Name = "MenuStrip_Principal"
        Me.MenuStrip_Principal.Size = New System.Drawing.Size(1368, 24)
        Me.MenuStrip_Principal.TabIndex = 3
        Me.MenuStrip_Principal.Text = "Menu principal"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OuvrirToolStripMenuItem, Me.ToolStripSeparator1, Me.EnregistrerToolStripMenuItem, Me.EnregistrerSousToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripSeparator3, Me.QuitterToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.FileToolStripMenuItem.Text = "&Modèles"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.AutoToolTip = True
        Me.NewToolStripMenuItem.Image = My.Resources.Resources.NouvelAvion
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.NewToolStripMenuItem.Text = "&Nouveau modèle"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.AutoToolTip = True
        Me.OuvrirToolStripMenuItem.Image = My.Resources.Resources.OuvrirAvion
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.OuvrirToolStripMenuItem.Text = "&Ouvrir un modèle..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.AutoToolTip = True
        Me.EnregistrerToolStripMenuItem.Enabled = False
        Me.EnregistrerToolStripMenuItem.Image = My.Resources.Resources.EnregistreAvion
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        Me.EnregistrerToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EnregistrerToolStripMenuItem.Text = "&Enregistrer ce modèle"
        '
        'EnregistrerSousToolStripMenuItem
        '
        Me.EnregistrerSousToolStripMenuItem.AutoToolTip = True
        Me.EnregistrerSousToolStripMenuItem.Enabled = False
        Me.EnregistrerSousToolStripMenuItem.Image = My.Resources.Resources.EnregistreSousAvion
        Me.EnregistrerSousToolStripMenuItem.Name = "EnregistrerSousToolStripMenuItem"
        Me.EnregistrerSousToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EnregistrerSousToolStripMenuItem.Text = "En&registrer sous..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.AutoToolTip = True
        Me.CloseToolStripMenuItem.Enabled = False
        Me.CloseToolStripMenuItem.Image = My.Resources.Resources.FermerAvion
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.CloseToolStripMenuItem.Text = "&Fermer ce modèle"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.AutoToolTip = True
        Me.QuitterToolStripMenuItem.Image = My.Resources.Resources.quitter
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.QuitterToolStripMenuItem.Text = "&Quitter"
        Me.QuitterToolStripMenuItem.ToolTipText = "Quitter"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.AutoToolTip = True
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.WindowToolStripMenuItem.Text = "&Liste des modèles"
        '
        'ConvertisseurToolStripMenuItem
        '
        Me.ConvertisseurToolStripMenuItem.Name = "ConvertisseurToolStripMenuItem"
        Me.ConvertisseurToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.ConvertisseurToolStripMenuItem.Text = "&Convertisseur"
        Me.ConvertisseurToolStripMenuItem.ToolTipText = "Convertir des mesures du système métrique au système anglais :-)"
        '
        'ToolStrip_Principal
        '
        Me.ToolStrip_Principal.AllowItemReorder = True
        Me.ToolStrip_Principal.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_Principal.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip_Principal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtNouveauModele, Me.BtOuvrirModele, Me.BtEnregistrerModele, Me.BtEnregistrerSousModele, Me.BtFermerModele, Me.BtQuitter})
        Me.ToolStrip_Principal.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip_Principal.Name = "ToolStrip_Principal"
        Me.ToolStrip_Principal.Size = New System.Drawing.Size(1368, 29)
        Me.ToolStrip_Principal.TabIndex = 5
        Me.ToolStrip_Principal.Text = "ToolStrip1"
        '
        'BtNouveauModele
        '
        Me.BtNouveauModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtNouveauModele.Image = My.Resources.Resources.NouvelAvion
        Me.BtNouveauModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtNouveauModele.Margin = New System.Windows.Forms.Padding(10, 1, 10, 2)
        Me.BtNouveauModele.Name = "BtNouveauModele"
        Me.BtNouveauModele.Size = New System.Drawing.Size(26, 26)
        Me.BtNouveauModele.Text = "&Nouveau modèle"
        '
        'BtOuvrirModele
        '
        Me.BtOuvrirModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtOuvrirModele.Image = My.Resources.Resources.OuvrirAvion
        Me.BtOuvrirModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtOuvrirModele.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.BtOuvrirModele.Name = "BtOuvrirModele"
        Me.BtOuvrirModele.Size = New System.Drawing.Size(26, 26)
        Me.BtOuvrirModele.Text = "&Ouvrir un modèle..."
        '
        'BtEnregistrerModele
        '
        Me.BtEnregistrerModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtEnregistrerModele.Enabled = False
        Me.BtEnregistrerModele.Image = My.Resources.Resources.EnregistreAvion
        Me.BtEnregistrerModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtEnregistrerModele.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.BtEnregistrerModele.Name = "BtEnregistrerModele"
        Me.BtEnregistrerModele.Size = New System.Drawing.Size(26, 26)
        Me.BtEnregistrerModele.Text = "&Enregistrer ce modèle"
        '
        'BtEnregistrerSousModele
        '
        Me.BtEnregistrerSousModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtEnregistrerSousModele.Enabled = False
        Me.BtEnregistrerSousModele.Image = My.Resources.Resources.EnregistreSousAvion
        Me.BtEnregistrerSousModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtEnregistrerSousModele.Name = "BtEnregistrerSousModele"
        Me.BtEnregistrerSousModele.Size = New System.Drawing.Size(26, 26)
        Me.BtEnregistrerSousModele.Text = "En&registrer sous..."
        '
        'BtFermerModele
        '
        Me.BtFermerModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtFermerModele.Enabled = False
        Me.BtFermerModele.Image = My.Resources.Resources.FermerAvion
        Me.BtFermerModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtFermerModele.Margin = New System.Windows.Forms.Padding(0, 1, 10, 2)
        Me.BtFermerModele.Name = "BtFermerModele"
        Me.BtFermerModele.Size = New System.Drawing.Size(26, 26)
        Me.BtFermerModele.Text = "&Fermer ce modèle"
        '
        'BtQuitter
        '
        Me.BtQuitter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtQuitter.Image = My.Resources.Resources.quitter
        Me.BtQuitter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtQuitter.Margin = New System.Windows.Forms.Padding(10, 1, 10, 2)
        Me.BtQuitter.Name = "BtQuitter"
        Me.BtQuitter.Size = New System.Drawing.Size(26, 26)
        Me.BtQuitter.Text = "&Quitter"
        '
        'ToolStripButton_CreerModele
        '
        Me.ToolStripButton_CreerModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_CreerModele.Image = My.Resources.Resources.NouvelAvion
        Me.ToolStripButton_CreerModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_CreerModele.Name = "ToolStripButton_CreerModele"
        Me.ToolStripButton_CreerModele.Size = New System.Drawing.Size(26, 26)
        Me.ToolStripButton_CreerModele.Text = "&Nouveau modèle"
        '
        'ToolStripButton_OuvrirModele
        '
        Me.ToolStripButton_OuvrirModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_OuvrirModele.Image = My.Resources.Resources.OuvrirAvion
        Me.ToolStripButton_OuvrirModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_OuvrirModele.Name = "ToolStripButton_OuvrirModele"
        Me.ToolStripButton_OuvrirModele.Size = New System.Drawing.Size(26, 26)
        Me.ToolStripButton_OuvrirModele.Text = "Ouvri un modèle"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton_EnregistrerModele
        '
        Me.ToolStripButton_EnregistrerModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_EnregistrerModele.Image = My.Resources.Resources.EnregistreAvion
        Me.ToolStripButton_EnregistrerModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_EnregistrerModele.Name = "ToolStripButton_EnregistrerModele"
        Me.ToolStripButton_EnregistrerModele.Size = New System.Drawing.Size(26, 26)
        Me.ToolStripButton_EnregistrerModele.Text = "Enregistrer ce modèle"
        '
        'ToolStripButton_FermerModele
        '
        Me.ToolStripButton_FermerModele.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_FermerModele.Image = My.Resources.Resources.FermerAvion
        Me.ToolStripButton_FermerModele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_FermerModele.Name = "ToolStripButton_FermerModele"
        Me.ToolStripButton_FermerModele.Size = New System.Drawing.Size(26, 26)
        Me.ToolStripButton_FermerModele.Text = "&Fermer ce modèle"
        '
        'Boite_OuvrirModele
        '
        Me.Boite_OuvrirModele.DefaultExt = "cxp"
        Me.Boite_OuvrirModele.Filter = "Avions|*.cxp"
        '
        'ContextMenuStripModele
        '
        Me.ContextMenuStripModele.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnregistrerCeModèleToolStripMenuItem, Me.EnregistrerSousToolStripMenuItem1, Me.FermerCeModèleToolStripMenuItem})
        Me.ContextMenuStripModele.Name = "ContextMenuStripModele"
        Me.ContextMenuStripModele.Size = New System.Drawing.Size(186, 70)
        '
        'EnregistrerCeModèleToolStripMenuItem
        '
        Me.EnregistrerCeModèleToolStripMenuItem.AutoToolTip = True
        Me.EnregistrerCeModèleToolStripMenuItem.Enabled = False
        Me.EnregistrerCeModèleToolStripMenuItem.Image = My.Resources.Resources.EnregistreAvion
        Me.EnregistrerCeModèleToolStripMenuItem.Name = "EnregistrerCeModèleToolStripMenuItem"
        Me.EnregistrerCeModèleToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EnregistrerCeModèleToolStripMenuItem.Text = "Enregistrer ce modèle"
        '
        'EnregistrerSousToolStripMenuItem1
        '
        Me.EnregistrerSousToolStripMenuItem1.AutoToolTip = True
        Me.EnregistrerSousToolStripMenuItem1.Enabled = False
        Me.EnregistrerSousToolStripMenuItem1.Image = My.Resources.Resources.EnregistreSousAvion
        Me.EnregistrerSousToolStripMenuItem1.Name = "EnregistrerSousToolStripMenuItem1"
        Me.EnregistrerSousToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.EnregistrerSousToolStripMenuItem1.Text = "Enregistrer sous..."
        '
        'FermerCeModèleToolStripMenuItem
        '
        Me.FermerCeModèleToolStripMenuItem.AutoToolTip = True
        Me.FermerCeModèleToolStripMenuItem.Enabled = False
        Me.FermerCeModèleToolStripMenuItem.Image = My.Resources.Resources.FermerAvion
        Me.FermerCeModèleToolStripMenuItem.Name = "FermerCeModèleToolStripMenuItem"
        Me.FermerCeModèleToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.FermerCeModèleToolStripMenuItem.Text = "Fermer ce modèle"
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.ciel3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1368, 752)
        Me.ContextMenuStrip = Me.ContextMenuStripModele
        Me.Controls.Add(Me.ToolStrip_Principal)
        Me.Controls.Add(Me.MenuStrip_Principal)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip_Principal
        Me.Name = "FormMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Sweet Plane"
        Me.MenuStrip_Principal.ResumeLayout(False)
        Me.MenuStrip_Principal.PerformLayout()
        Me.ToolStrip_Principal.ResumeLayout(False)
        Me.ToolStrip_Principal.PerformLayout()
        Me.ContextMenuStripModele.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip_Principal As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Principal As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_CreerModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_FermerModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConvertisseurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Boite_OuvrirModele As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton_OuvrirModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_EnregistrerModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrerSousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtNouveauModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtOuvrirModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtEnregistrerModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtFermerModele As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtQuitter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStripModele As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EnregistrerCeModèleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrerSousToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerCeModèleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtEnregistrerSousModele As System.Windows.Forms.ToolStripButton

End Class
