<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConvertir
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConvertir))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TrackBar_Transparence = New System.Windows.Forms.TrackBar()
        Me.Lbl_Pouces = New System.Windows.Forms.Label()
        Me.Lbl_Onces = New System.Windows.Forms.Label()
        Me.Lbl_Grammes = New System.Windows.Forms.Label()
        Me.Lbl_Centimetres = New System.Windows.Forms.Label()
        Me.Txt_Pouces = New System.Windows.Forms.TextBox()
        Me.Txt_Grammes = New System.Windows.Forms.TextBox()
        Me.Txt_Onces = New System.Windows.Forms.TextBox()
        Me.Txt_Centimetres = New System.Windows.Forms.TextBox()
        Me.Lbl_Metres = New System.Windows.Forms.Label()
        Me.Lbl_Kilogrammes = New System.Windows.Forms.Label()
        Me.Txt_Metres = New System.Windows.Forms.TextBox()
        Me.Txt_Kilogrammes = New System.Windows.Forms.TextBox()
        Me.Txt_PoucesCarre = New System.Windows.Forms.TextBox()
        Me.Lbl_PoucesCarre = New System.Windows.Forms.Label()
        Me.Txt_dmCarre = New System.Windows.Forms.TextBox()
        Me.Lbl_dmCarre = New System.Windows.Forms.Label()
        Me.Txt_GrammesDmCarre = New System.Windows.Forms.TextBox()
        Me.Lbl_GrammesDmCarre = New System.Windows.Forms.Label()
        Me.Txt_OncesPoucesCarre = New System.Windows.Forms.TextBox()
        Me.Lbl_OncesPoucesCarre = New System.Windows.Forms.Label()
        Me.GroupBox_convertisseur = New System.Windows.Forms.GroupBox()
        Me.Panel_Geometrie = New System.Windows.Forms.Panel()
        Me.Lbl_ChargeAlaire = New System.Windows.Forms.Label()
        Me.Lbl_Allongement = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Txt_ChargeAlaire = New System.Windows.Forms.TextBox()
        Me.Txt_Allongement = New System.Windows.Forms.TextBox()
        Me.Txt_Surface = New System.Windows.Forms.TextBox()
        Me.Txt_Masse = New System.Windows.Forms.TextBox()
        Me.Txt_Envergure = New System.Windows.Forms.TextBox()
        Me.Lbl_Masse = New System.Windows.Forms.Label()
        Me.Lbl_Surface = New System.Windows.Forms.Label()
        Me.Lbl_Envergure = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.TrackBar_Transparence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_convertisseur.SuspendLayout()
        Me.Panel_Geometrie.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(544, 340)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Fermer"
        '
        'TrackBar_Transparence
        '
        Me.TrackBar_Transparence.AutoSize = False
        Me.TrackBar_Transparence.LargeChange = 10
        Me.TrackBar_Transparence.Location = New System.Drawing.Point(11, 332)
        Me.TrackBar_Transparence.Maximum = 100
        Me.TrackBar_Transparence.Name = "TrackBar_Transparence"
        Me.TrackBar_Transparence.Size = New System.Drawing.Size(272, 32)
        Me.TrackBar_Transparence.TabIndex = 1
        Me.TrackBar_Transparence.TickFrequency = 10
        Me.TrackBar_Transparence.Value = 100
        '
        'Lbl_Pouces
        '
        Me.Lbl_Pouces.Location = New System.Drawing.Point(7, 20)
        Me.Lbl_Pouces.Name = "Lbl_Pouces"
        Me.Lbl_Pouces.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Pouces.TabIndex = 2
        Me.Lbl_Pouces.Text = "Inches ("") :"
        '
        'Lbl_Onces
        '
        Me.Lbl_Onces.Location = New System.Drawing.Point(7, 46)
        Me.Lbl_Onces.Name = "Lbl_Onces"
        Me.Lbl_Onces.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Onces.TabIndex = 3
        Me.Lbl_Onces.Text = "Onces (oz) :"
        '
        'Lbl_Grammes
        '
        Me.Lbl_Grammes.Location = New System.Drawing.Point(212, 46)
        Me.Lbl_Grammes.Name = "Lbl_Grammes"
        Me.Lbl_Grammes.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Grammes.TabIndex = 4
        Me.Lbl_Grammes.Text = "Grammes (g) :"
        '
        'Lbl_Centimetres
        '
        Me.Lbl_Centimetres.Location = New System.Drawing.Point(212, 20)
        Me.Lbl_Centimetres.Name = "Lbl_Centimetres"
        Me.Lbl_Centimetres.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Centimetres.TabIndex = 5
        Me.Lbl_Centimetres.Text = "Centimètres (cm) :"
        '
        'Txt_Pouces
        '
        Me.Txt_Pouces.Location = New System.Drawing.Point(106, 15)
        Me.Txt_Pouces.Name = "Txt_Pouces"
        Me.Txt_Pouces.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Pouces.TabIndex = 0
        '
        'Txt_Grammes
        '
        Me.Txt_Grammes.Location = New System.Drawing.Point(313, 41)
        Me.Txt_Grammes.Name = "Txt_Grammes"
        Me.Txt_Grammes.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Grammes.TabIndex = 5
        '
        'Txt_Onces
        '
        Me.Txt_Onces.Location = New System.Drawing.Point(106, 41)
        Me.Txt_Onces.Name = "Txt_Onces"
        Me.Txt_Onces.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Onces.TabIndex = 1
        '
        'Txt_Centimetres
        '
        Me.Txt_Centimetres.Location = New System.Drawing.Point(313, 15)
        Me.Txt_Centimetres.Name = "Txt_Centimetres"
        Me.Txt_Centimetres.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Centimetres.TabIndex = 4
        '
        'Lbl_Metres
        '
        Me.Lbl_Metres.Location = New System.Drawing.Point(422, 20)
        Me.Lbl_Metres.Name = "Lbl_Metres"
        Me.Lbl_Metres.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Metres.TabIndex = 12
        Me.Lbl_Metres.Text = "Mètres (m) :"
        '
        'Lbl_Kilogrammes
        '
        Me.Lbl_Kilogrammes.Location = New System.Drawing.Point(422, 46)
        Me.Lbl_Kilogrammes.Name = "Lbl_Kilogrammes"
        Me.Lbl_Kilogrammes.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Kilogrammes.TabIndex = 11
        Me.Lbl_Kilogrammes.Text = "Kilogrammes (kg) :"
        '
        'Txt_Metres
        '
        Me.Txt_Metres.Location = New System.Drawing.Point(521, 15)
        Me.Txt_Metres.Name = "Txt_Metres"
        Me.Txt_Metres.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Metres.TabIndex = 8
        '
        'Txt_Kilogrammes
        '
        Me.Txt_Kilogrammes.Location = New System.Drawing.Point(521, 41)
        Me.Txt_Kilogrammes.Name = "Txt_Kilogrammes"
        Me.Txt_Kilogrammes.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Kilogrammes.TabIndex = 9
        '
        'Txt_PoucesCarre
        '
        Me.Txt_PoucesCarre.Location = New System.Drawing.Point(106, 67)
        Me.Txt_PoucesCarre.Name = "Txt_PoucesCarre"
        Me.Txt_PoucesCarre.Size = New System.Drawing.Size(84, 20)
        Me.Txt_PoucesCarre.TabIndex = 2
        '
        'Lbl_PoucesCarre
        '
        Me.Lbl_PoucesCarre.Location = New System.Drawing.Point(7, 70)
        Me.Lbl_PoucesCarre.Name = "Lbl_PoucesCarre"
        Me.Lbl_PoucesCarre.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_PoucesCarre.TabIndex = 15
        Me.Lbl_PoucesCarre.Text = "Sqr Inches :"
        '
        'Txt_dmCarre
        '
        Me.Txt_dmCarre.Location = New System.Drawing.Point(313, 67)
        Me.Txt_dmCarre.Name = "Txt_dmCarre"
        Me.Txt_dmCarre.Size = New System.Drawing.Size(84, 20)
        Me.Txt_dmCarre.TabIndex = 6
        '
        'Lbl_dmCarre
        '
        Me.Lbl_dmCarre.Location = New System.Drawing.Point(212, 72)
        Me.Lbl_dmCarre.Name = "Lbl_dmCarre"
        Me.Lbl_dmCarre.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_dmCarre.TabIndex = 17
        Me.Lbl_dmCarre.Text = "dm² :"
        '
        'Txt_GrammesDmCarre
        '
        Me.Txt_GrammesDmCarre.Location = New System.Drawing.Point(313, 93)
        Me.Txt_GrammesDmCarre.Name = "Txt_GrammesDmCarre"
        Me.Txt_GrammesDmCarre.Size = New System.Drawing.Size(84, 20)
        Me.Txt_GrammesDmCarre.TabIndex = 7
        '
        'Lbl_GrammesDmCarre
        '
        Me.Lbl_GrammesDmCarre.Location = New System.Drawing.Point(212, 98)
        Me.Lbl_GrammesDmCarre.Name = "Lbl_GrammesDmCarre"
        Me.Lbl_GrammesDmCarre.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_GrammesDmCarre.TabIndex = 21
        Me.Lbl_GrammesDmCarre.Text = "g/dm² :"
        '
        'Txt_OncesPoucesCarre
        '
        Me.Txt_OncesPoucesCarre.Location = New System.Drawing.Point(106, 93)
        Me.Txt_OncesPoucesCarre.Name = "Txt_OncesPoucesCarre"
        Me.Txt_OncesPoucesCarre.Size = New System.Drawing.Size(84, 20)
        Me.Txt_OncesPoucesCarre.TabIndex = 3
        '
        'Lbl_OncesPoucesCarre
        '
        Me.Lbl_OncesPoucesCarre.Location = New System.Drawing.Point(7, 96)
        Me.Lbl_OncesPoucesCarre.Name = "Lbl_OncesPoucesCarre"
        Me.Lbl_OncesPoucesCarre.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_OncesPoucesCarre.TabIndex = 19
        Me.Lbl_OncesPoucesCarre.Text = "Oz Sqr ft :"
        '
        'GroupBox_convertisseur
        '
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_GrammesDmCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_GrammesDmCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_OncesPoucesCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_OncesPoucesCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_dmCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_dmCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_PoucesCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_PoucesCarre)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Metres)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Kilogrammes)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Metres)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Kilogrammes)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Centimetres)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Onces)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Grammes)
        Me.GroupBox_convertisseur.Controls.Add(Me.Txt_Pouces)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Centimetres)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Grammes)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Onces)
        Me.GroupBox_convertisseur.Controls.Add(Me.Lbl_Pouces)
        Me.GroupBox_convertisseur.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox_convertisseur.Name = "GroupBox_convertisseur"
        Me.GroupBox_convertisseur.Size = New System.Drawing.Size(614, 126)
        Me.GroupBox_convertisseur.TabIndex = 23
        Me.GroupBox_convertisseur.TabStop = False
        '
        'Panel_Geometrie
        '
        Me.Panel_Geometrie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Geometrie.Controls.Add(Me.Lbl_ChargeAlaire)
        Me.Panel_Geometrie.Controls.Add(Me.Lbl_Allongement)
        Me.Panel_Geometrie.Controls.Add(Me.PictureBox1)
        Me.Panel_Geometrie.Controls.Add(Me.Txt_ChargeAlaire)
        Me.Panel_Geometrie.Controls.Add(Me.Txt_Allongement)
        Me.Panel_Geometrie.Controls.Add(Me.Txt_Surface)
        Me.Panel_Geometrie.Controls.Add(Me.Txt_Masse)
        Me.Panel_Geometrie.Controls.Add(Me.Txt_Envergure)
        Me.Panel_Geometrie.Controls.Add(Me.Lbl_Masse)
        Me.Panel_Geometrie.Controls.Add(Me.Lbl_Surface)
        Me.Panel_Geometrie.Controls.Add(Me.Lbl_Envergure)
        Me.Panel_Geometrie.Location = New System.Drawing.Point(5, 139)
        Me.Panel_Geometrie.Name = "Panel_Geometrie"
        Me.Panel_Geometrie.Size = New System.Drawing.Size(614, 160)
        Me.Panel_Geometrie.TabIndex = 24
        '
        'Lbl_ChargeAlaire
        '
        Me.Lbl_ChargeAlaire.Location = New System.Drawing.Point(268, 85)
        Me.Lbl_ChargeAlaire.Name = "Lbl_ChargeAlaire"
        Me.Lbl_ChargeAlaire.Size = New System.Drawing.Size(120, 17)
        Me.Lbl_ChargeAlaire.TabIndex = 27
        Me.Lbl_ChargeAlaire.Text = "Charge alaire (g/dm²):"
        '
        'Lbl_Allongement
        '
        Me.Lbl_Allongement.Location = New System.Drawing.Point(268, 34)
        Me.Lbl_Allongement.Name = "Lbl_Allongement"
        Me.Lbl_Allongement.Size = New System.Drawing.Size(120, 17)
        Me.Lbl_Allongement.TabIndex = 26
        Me.Lbl_Allongement.Text = "Allongement (env²/s):"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(198, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 117)
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'Txt_ChargeAlaire
        '
        Me.Txt_ChargeAlaire.Location = New System.Drawing.Point(394, 82)
        Me.Txt_ChargeAlaire.Name = "Txt_ChargeAlaire"
        Me.Txt_ChargeAlaire.ReadOnly = True
        Me.Txt_ChargeAlaire.Size = New System.Drawing.Size(84, 20)
        Me.Txt_ChargeAlaire.TabIndex = 4
        '
        'Txt_Allongement
        '
        Me.Txt_Allongement.Location = New System.Drawing.Point(394, 31)
        Me.Txt_Allongement.Name = "Txt_Allongement"
        Me.Txt_Allongement.ReadOnly = True
        Me.Txt_Allongement.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Allongement.TabIndex = 3
        '
        'Txt_Surface
        '
        Me.Txt_Surface.Location = New System.Drawing.Point(107, 56)
        Me.Txt_Surface.Name = "Txt_Surface"
        Me.Txt_Surface.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Surface.TabIndex = 1
        '
        'Txt_Masse
        '
        Me.Txt_Masse.Location = New System.Drawing.Point(106, 107)
        Me.Txt_Masse.Name = "Txt_Masse"
        Me.Txt_Masse.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Masse.TabIndex = 2
        '
        'Txt_Envergure
        '
        Me.Txt_Envergure.Location = New System.Drawing.Point(107, 8)
        Me.Txt_Envergure.Name = "Txt_Envergure"
        Me.Txt_Envergure.Size = New System.Drawing.Size(84, 20)
        Me.Txt_Envergure.TabIndex = 0
        '
        'Lbl_Masse
        '
        Me.Lbl_Masse.Location = New System.Drawing.Point(12, 110)
        Me.Lbl_Masse.Name = "Lbl_Masse"
        Me.Lbl_Masse.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Masse.TabIndex = 22
        Me.Lbl_Masse.Text = "Masse (g) :"
        '
        'Lbl_Surface
        '
        Me.Lbl_Surface.Location = New System.Drawing.Point(12, 59)
        Me.Lbl_Surface.Name = "Lbl_Surface"
        Me.Lbl_Surface.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Surface.TabIndex = 21
        Me.Lbl_Surface.Text = "Surface (dm²):"
        '
        'Lbl_Envergure
        '
        Me.Lbl_Envergure.Location = New System.Drawing.Point(12, 11)
        Me.Lbl_Envergure.Name = "Lbl_Envergure"
        Me.Lbl_Envergure.Size = New System.Drawing.Size(93, 15)
        Me.Lbl_Envergure.TabIndex = 20
        Me.Lbl_Envergure.Text = "Envergure (cm):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 316)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Transparence:"
        '
        'FormConvertir
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 375)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel_Geometrie)
        Me.Controls.Add(Me.GroupBox_convertisseur)
        Me.Controls.Add(Me.TrackBar_Transparence)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormConvertir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Petit convertisseur"
        CType(Me.TrackBar_Transparence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_convertisseur.ResumeLayout(False)
        Me.GroupBox_convertisseur.PerformLayout()
        Me.Panel_Geometrie.ResumeLayout(False)
        Me.Panel_Geometrie.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TrackBar_Transparence As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_Pouces As System.Windows.Forms.Label
    Friend WithEvents Lbl_Onces As System.Windows.Forms.Label
    Friend WithEvents Lbl_Grammes As System.Windows.Forms.Label
    Friend WithEvents Lbl_Centimetres As System.Windows.Forms.Label
    Friend WithEvents Txt_Pouces As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Grammes As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Onces As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Centimetres As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Metres As System.Windows.Forms.Label
    Friend WithEvents Lbl_Kilogrammes As System.Windows.Forms.Label
    Friend WithEvents Txt_Metres As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kilogrammes As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PoucesCarre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PoucesCarre As System.Windows.Forms.Label
    Friend WithEvents Txt_dmCarre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_dmCarre As System.Windows.Forms.Label
    Friend WithEvents Txt_GrammesDmCarre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_GrammesDmCarre As System.Windows.Forms.Label
    Friend WithEvents Txt_OncesPoucesCarre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_OncesPoucesCarre As System.Windows.Forms.Label
    Friend WithEvents GroupBox_convertisseur As System.Windows.Forms.GroupBox
    Friend WithEvents Panel_Geometrie As System.Windows.Forms.Panel
    Friend WithEvents Txt_Envergure As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Masse As System.Windows.Forms.Label
    Friend WithEvents Lbl_Surface As System.Windows.Forms.Label
    Friend WithEvents Lbl_Envergure As System.Windows.Forms.Label
    Friend WithEvents Txt_ChargeAlaire As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Allongement As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ChargeAlaire As System.Windows.Forms.Label
    Friend WithEvents Lbl_Allongement As System.Windows.Forms.Label
    Friend WithEvents Txt_Surface As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Masse As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
