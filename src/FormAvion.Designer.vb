Partial Class FormAvion
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAvion))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_Allongement = New System.Windows.Forms.TextBox()
        Me.Txt_CzAile = New System.Windows.Forms.TextBox()
        Me.Txt_ChargeAlaire = New System.Windows.Forms.TextBox()
        Me.Txt_Envergure = New System.Windows.Forms.TextBox()
        Me.Txt_NomFichierAvion = New System.Windows.Forms.TextBox()
        Me.Txt_Effilement = New System.Windows.Forms.TextBox()
        Me.Txt_CentrePousseeElliptique = New System.Windows.Forms.TextBox()
        Me.NUD_SelectionUneAile = New System.Windows.Forms.NumericUpDown()
        Me.TrackBar_Effilement = New System.Windows.Forms.TrackBar()
        Me.Txt_AllongementOptEnCours = New System.Windows.Forms.TextBox()
        Me.Txt_NomProfil = New System.Windows.Forms.TextBox()
        Me.Txt_NCrit = New System.Windows.Forms.TextBox()
        Me.Txt_CoefRe = New System.Windows.Forms.TextBox()
        Me.Txt_Pesanteur = New System.Windows.Forms.TextBox()
        Me.Txt_DensiteAir = New System.Windows.Forms.TextBox()
        Me.Txt_Panels = New System.Windows.Forms.TextBox()
        Me.Txt_Effilement_Tableau = New System.Windows.Forms.TextBox()
        Me.TrackBar_Effilement_Tableau = New System.Windows.Forms.TrackBar()
        Me.Img_LedModifAvion = New System.Windows.Forms.PictureBox()
        Me.NUD_Altitude = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Temperature = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Pression = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Humidite = New System.Windows.Forms.NumericUpDown()
        Me.Txt_Date_Env = New System.Windows.Forms.TextBox()
        Me.ProgressBar_Xfoil = New System.Windows.Forms.ProgressBar()
        Me.Txt_Cambrure = New System.Windows.Forms.TextBox()
        Me.Txt_PositionCambrure = New System.Windows.Forms.TextBox()
        Me.Txt_Epaisseur = New System.Windows.Forms.TextBox()
        Me.Txt_PositionEpaisseur = New System.Windows.Forms.TextBox()
        Me.Txt_FoyerAileElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CmElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_Cm0Elliptique = New System.Windows.Forms.TextBox()
        Me.Txt_Alpha0Elliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CzProfilElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CxProfilElliptique = New System.Windows.Forms.TextBox()
        Me.RBt_ChoixCalculCzManuel = New System.Windows.Forms.RadioButton()
        Me.RBt_OptimisationAileVzMin = New System.Windows.Forms.RadioButton()
        Me.RBt_OptimisationAileCxMin = New System.Windows.Forms.RadioButton()
        Me.RBt_OptimisationAileFinesseMax = New System.Windows.Forms.RadioButton()
        Me.Txt_CmTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_Cm0Trapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CzProfilTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CentrePousseeTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CxProfilTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_Alpha0Trapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CmElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_Cm0Elliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CzProfilElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CentrePousseeElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CxProfilElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_Alpha0Elliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CmTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_Cm0Trapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CzProfilTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CentrePousseeTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CxProfilTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_Alpha0Trapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Lbl_CentrePousseeProfil = New System.Windows.Forms.Label()
        Me.Txt_CzMaxElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CzMaxElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CzMaxTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CzMaxTrapeze = New System.Windows.Forms.TextBox()
        Me.Btn_StopCalcul = New System.Windows.Forms.Button()
        Me.Btn_CalculRepartitionsCz = New System.Windows.Forms.Button()
        Me.Btn_LanceCalculsParamComplets = New System.Windows.Forms.Button()
        Me.Btn_LanceCalculsDefGeomAile = New System.Windows.Forms.Button()
        Me.RBt_ChoixCalculToutAuto = New System.Windows.Forms.RadioButton()
        Me.RBt_ChoixCalculToutManuel = New System.Windows.Forms.RadioButton()
        Me.RBt_ChoixCalculAllongementManuel = New System.Windows.Forms.RadioButton()
        Me.Lbl_DensiteAir = New System.Windows.Forms.Label()
        Me.Lbl_Pesanteur = New System.Windows.Forms.Label()
        Me.Lbl_Vitesse = New System.Windows.Forms.Label()
        Me.Lbl_VitesseHorizontale = New System.Windows.Forms.Label()
        Me.Txt_NomModele = New System.Windows.Forms.TextBox()
        Me.Txt_AllongementElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Lbl_ProcessXfoil = New System.Windows.Forms.Label()
        Me.Txt_CzAileOptEnCours = New System.Windows.Forms.TextBox()
        Me.Txt_ChargeAlaireKgm = New System.Windows.Forms.TextBox()
        Me.Txt_TauxChuteOptEnCours = New System.Windows.Forms.TextBox()
        Me.Boite_OuvrirProfil = New System.Windows.Forms.OpenFileDialog()
        Me.Tab_Principal = New System.Windows.Forms.TabControl()
        Me.TabPage_DefinitionAile = New System.Windows.Forms.TabPage()
        Me.Txt_Surface = New System.Windows.Forms.TextBox()
        Me.Lbl_Surface = New System.Windows.Forms.Label()
        Me.Btn_CalculPolairesTrapeze = New System.Windows.Forms.Button()
        Me.Btn_CalculPolairesElliptique = New System.Windows.Forms.Button()
        Me.Lbl_Entete_LigneEnCours = New System.Windows.Forms.Label()
        Me.Lbl_CzMax = New System.Windows.Forms.Label()
        Me.GrpBox_BoutonsChoixTypeCalcul = New System.Windows.Forms.GroupBox()
        Me.Txt_MasseKg = New System.Windows.Forms.TextBox()
        Me.PictureBox_RepartitionPortance_Tableau = New System.Windows.Forms.PictureBox()
        Me.Lbl_ControleCzoptmoinsun = New System.Windows.Forms.Label()
        Me.Lbl_ControleCzopt = New System.Windows.Forms.Label()
        Me.Lbl_ControleCzoptplusun = New System.Windows.Forms.Label()
        Me.Panel_Elliptiques = New System.Windows.Forms.Panel()
        Me.Txt_AlphaElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_AllongementElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeEmplantureElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeEmplantureElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CxTotalElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CxTotalElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CordeMoyenneElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeMoyenneElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_AngleInduitElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CordeEmplantureElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CxInduitElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CxInduitElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_AngleInduitElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_CordeMoyenneElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeMoyenneElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_SurfaceElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CordeEmplantureElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_FinesseElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_SurfaceElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_FinesseElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_VitesseHorizontaleElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_TauxChuteElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_AlphaElliptique = New System.Windows.Forms.TextBox()
        Me.Txt_TauxChuteElliptique_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_VitesseHorizontaleElliptique = New System.Windows.Forms.TextBox()
        Me.Lbl_CoefMoment = New System.Windows.Forms.Label()
        Me.PictureBox_PolairesElliptique_Tableau = New System.Windows.Forms.PictureBox()
        Me.PictureBox_PolairesElliptique = New System.Windows.Forms.PictureBox()
        Me.Lbl_ReSaumon = New System.Windows.Forms.Label()
        Me.GrpBox_BoutonsOptimisationAile = New System.Windows.Forms.GroupBox()
        Me.PictureBox_RepartitionPortance = New System.Windows.Forms.PictureBox()
        Me.Lbl_Cm0Profil = New System.Windows.Forms.Label()
        Me.Lbl_ATrapeze = New System.Windows.Forms.Label()
        Me.PictureBox_AilesElliptiques = New System.Windows.Forms.PictureBox()
        Me.PictureBox_RepartitionCz = New System.Windows.Forms.PictureBox()
        Me.Lbl_CzProfilReEnCours = New System.Windows.Forms.Label()
        Me.Lbl_AlphaProfil = New System.Windows.Forms.Label()
        Me.Lbl_CxXFoil = New System.Windows.Forms.Label()
        Me.Lbl_ReEmplanture = New System.Windows.Forms.Label()
        Me.PictureBox_RepartitionCz_Tableau = New System.Windows.Forms.PictureBox()
        Me.Panel_ChoixUtilisateur = New System.Windows.Forms.Panel()
        Me.Lbl_Envergure = New System.Windows.Forms.Label()
        Me.Lbl_ChargeAlaire = New System.Windows.Forms.Label()
        Me.Txt_Envergurem = New System.Windows.Forms.TextBox()
        Me.Lbl_CzAile = New System.Windows.Forms.Label()
        Me.Lbl_Allongement = New System.Windows.Forms.Label()
        Me.Txt_FinesseOptEnCours = New System.Windows.Forms.TextBox()
        Me.Lbl_Alpha0Profil = New System.Windows.Forms.Label()
        Me.PictureBox_AilesTrapezes = New System.Windows.Forms.PictureBox()
        Me.Lbl_CxTotal = New System.Windows.Forms.Label()
        Me.Lbl_CordeMoyenne = New System.Windows.Forms.Label()
        Me.Lbl_Effilement = New System.Windows.Forms.Label()
        Me.Lbl_CordeSaumon = New System.Windows.Forms.Label()
        Me.Lbl_FoyerProfil = New System.Windows.Forms.Label()
        Me.PictureBox_PolairesTrapeze = New System.Windows.Forms.PictureBox()
        Me.Lbl_ReEnCoursCordeMoyenne = New System.Windows.Forms.Label()
        Me.PictureBox_PolairesTrapeze_Tableau = New System.Windows.Forms.PictureBox()
        Me.Panel_Trapezes = New System.Windows.Forms.Panel()
        Me.Txt_AlphaTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_AlphaTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_TauxChuteTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_TauxChuteTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_AngleInduitTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_FinesseTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_AngleInduitTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CxTotalTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_FinesseTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CxTotalTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CxInduitTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CxInduitTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeMoyenTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeMoyenneTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeEmplantureTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeSaumonTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeEmplantureTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_ReCordeSaumonTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CordeEmplantureTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_SurfaceTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_SurfaceTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_AllongementTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CordeSaumonTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_FoyeAileTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CordeMoyenneTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_FoyerAileTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_AllongementTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_CordeEmplantureTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CordeSaumonTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_VitesseHorizontaleTrapeze = New System.Windows.Forms.TextBox()
        Me.Txt_CordeMoyenneTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Txt_VitesseHorizontaleTrapeze_Tableau = New System.Windows.Forms.TextBox()
        Me.Lbl_TauxChute = New System.Windows.Forms.Label()
        Me.Lbl_CxInduitElliptique = New System.Windows.Forms.Label()
        Me.Lbl_AngleInduit = New System.Windows.Forms.Label()
        Me.Lbl_CordeEmplantureElliptique = New System.Windows.Forms.Label()
        Me.Lbl_Masse = New System.Windows.Forms.Label()
        Me.Txt_Masse = New System.Windows.Forms.TextBox()
        Me.Lbl_SurfaceRappel = New System.Windows.Forms.Label()
        Me.Txt_VitesseEnPalier = New System.Windows.Forms.TextBox()
        Me.Lbl_Finesse = New System.Windows.Forms.Label()
        Me.Txt_VitesseKmH = New System.Windows.Forms.TextBox()
        Me.TabPage_Tableau = New System.Windows.Forms.TabPage()
        Me.Txt_Oswald = New System.Windows.Forms.TextBox()
        Me.Btn_StopXFoil = New System.Windows.Forms.Button()
        Me.Lbl_Panel = New System.Windows.Forms.Label()
        Me.PictureBox_Profil = New System.Windows.Forms.PictureBox()
        Me.Lbl_NCrit = New System.Windows.Forms.Label()
        Me.Lbl_CoefRe = New System.Windows.Forms.Label()
        Me.Lbl_NomProfil = New System.Windows.Forms.Label()
        Me.Btn_ChoixProfil = New System.Windows.Forms.Button()
        Me.Lbl_NomProfilDansFichier = New System.Windows.Forms.Label()
        Me.Lbl_NomModele = New System.Windows.Forms.Label()
        Me.Panel_Environnement = New System.Windows.Forms.Panel()
        Me.Lbl_Date_Env = New System.Windows.Forms.Label()
        Me.Lbl_Humidite = New System.Windows.Forms.Label()
        Me.Lbl_Pression = New System.Windows.Forms.Label()
        Me.Lbl_Temperature = New System.Windows.Forms.Label()
        Me.Lbl_Altitude = New System.Windows.Forms.Label()
        Me.Boite_EnregistreAvion = New System.Windows.Forms.SaveFileDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel_Profil = New System.Windows.Forms.Panel()
        Me.Lbl_Oswald = New System.Windows.Forms.Label()
        Me.Lbl_PositionEpaisseur = New System.Windows.Forms.Label()
        Me.Lbl_Epaisseur = New System.Windows.Forms.Label()
        Me.Lbl_Cambrure = New System.Windows.Forms.Label()
        Me.Lbl_PositionCambrure = New System.Windows.Forms.Label()
        Me.Lbl_Message_Xfoil = New System.Windows.Forms.Label()
        CType(Me.NUD_SelectionUneAile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Effilement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Effilement_Tableau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_LedModifAvion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Altitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Temperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Pression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Humidite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Principal.SuspendLayout()
        Me.TabPage_DefinitionAile.SuspendLayout()
        Me.GrpBox_BoutonsChoixTypeCalcul.SuspendLayout()
        CType(Me.PictureBox_RepartitionPortance_Tableau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Elliptiques.SuspendLayout()
        CType(Me.PictureBox_PolairesElliptique_Tableau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PolairesElliptique, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBox_BoutonsOptimisationAile.SuspendLayout()
        CType(Me.PictureBox_RepartitionPortance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_AilesElliptiques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_RepartitionCz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_RepartitionCz_Tableau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ChoixUtilisateur.SuspendLayout()
        CType(Me.PictureBox_AilesTrapezes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PolairesTrapeze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PolairesTrapeze_Tableau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Trapezes.SuspendLayout()
        CType(Me.PictureBox_Profil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Environnement.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Profil.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 20
        '
        'Txt_Allongement
        '
        Me.Txt_Allongement.BackColor = System.Drawing.Color.SeaGreen
        Me.Txt_Allongement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Allongement.ForeColor = System.Drawing.Color.White
        Me.Txt_Allongement.Location = New System.Drawing.Point(163, 81)
        Me.Txt_Allongement.Name = "Txt_Allongement"
        Me.Txt_Allongement.ReadOnly = True
        Me.Txt_Allongement.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Allongement.TabIndex = 88
        Me.Txt_Allongement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Allongement, "Ici, on retrouve l'allongement optimal (pour une aile elliptique ) à donner au mo" & _
                "dèle pour le domaine de vol calculé et le profil sélectionné.")
        '
        'Txt_CzAile
        '
        Me.Txt_CzAile.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Txt_CzAile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CzAile.ForeColor = System.Drawing.Color.White
        Me.Txt_CzAile.Location = New System.Drawing.Point(163, 55)
        Me.Txt_CzAile.Name = "Txt_CzAile"
        Me.Txt_CzAile.ReadOnly = True
        Me.Txt_CzAile.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzAile.TabIndex = 86
        Me.Txt_CzAile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzAile, resources.GetString("Txt_CzAile.ToolTip"))
        '
        'Txt_ChargeAlaire
        '
        Me.Txt_ChargeAlaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_ChargeAlaire, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_ChargeAlaire.Location = New System.Drawing.Point(163, 29)
        Me.Txt_ChargeAlaire.Name = "Txt_ChargeAlaire"
        Me.Txt_ChargeAlaire.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ChargeAlaire.TabIndex = 1
        Me.Txt_ChargeAlaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_ChargeAlaire, resources.GetString("Txt_ChargeAlaire.ToolTip"))
        '
        'Txt_Envergure
        '
        Me.Txt_Envergure.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_Envergure, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_Envergure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Txt_Envergure.Location = New System.Drawing.Point(163, 3)
        Me.Txt_Envergure.Name = "Txt_Envergure"
        Me.Txt_Envergure.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Envergure.TabIndex = 0
        Me.Txt_Envergure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Envergure, "Entrez l'envergure envisagée (en mm)")
        '
        'Txt_NomFichierAvion
        '
        Me.Txt_NomFichierAvion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NomFichierAvion.Location = New System.Drawing.Point(583, 6)
        Me.Txt_NomFichierAvion.Name = "Txt_NomFichierAvion"
        Me.Txt_NomFichierAvion.ReadOnly = True
        Me.Txt_NomFichierAvion.Size = New System.Drawing.Size(554, 20)
        Me.Txt_NomFichierAvion.TabIndex = 78
        Me.Txt_NomFichierAvion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_NomFichierAvion, "Nom de fichier de l'avion en cours")
        '
        'Txt_Effilement
        '
        Me.Txt_Effilement.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Txt_Effilement.Location = New System.Drawing.Point(5, 3)
        Me.Txt_Effilement.Name = "Txt_Effilement"
        Me.Txt_Effilement.Size = New System.Drawing.Size(58, 20)
        Me.Txt_Effilement.TabIndex = 177
        Me.Txt_Effilement.Text = "0,400"
        Me.Txt_Effilement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Effilement, resources.GetString("Txt_Effilement.ToolTip"))
        '
        'Txt_CentrePousseeElliptique
        '
        Me.Txt_CentrePousseeElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CentrePousseeElliptique.Location = New System.Drawing.Point(141, 611)
        Me.Txt_CentrePousseeElliptique.Name = "Txt_CentrePousseeElliptique"
        Me.Txt_CentrePousseeElliptique.ReadOnly = True
        Me.Txt_CentrePousseeElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CentrePousseeElliptique.TabIndex = 186
        Me.Txt_CentrePousseeElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CentrePousseeElliptique, "On appelle souvent cette valeur ""Limite de centrage arrière""")
        '
        'NUD_SelectionUneAile
        '
        Me.NUD_SelectionUneAile.InterceptArrowKeys = False
        Me.NUD_SelectionUneAile.Location = New System.Drawing.Point(512, 128)
        Me.NUD_SelectionUneAile.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NUD_SelectionUneAile.Name = "NUD_SelectionUneAile"
        Me.NUD_SelectionUneAile.Size = New System.Drawing.Size(18, 20)
        Me.NUD_SelectionUneAile.TabIndex = 193
        Me.ToolTip1.SetToolTip(Me.NUD_SelectionUneAile, "Sélectionnez un autre allongement")
        '
        'TrackBar_Effilement
        '
        Me.TrackBar_Effilement.LargeChange = 1
        Me.TrackBar_Effilement.Location = New System.Drawing.Point(62, 0)
        Me.TrackBar_Effilement.Maximum = 1000
        Me.TrackBar_Effilement.Minimum = 10
        Me.TrackBar_Effilement.Name = "TrackBar_Effilement"
        Me.TrackBar_Effilement.Size = New System.Drawing.Size(100, 45)
        Me.TrackBar_Effilement.SmallChange = 10
        Me.TrackBar_Effilement.TabIndex = 195
        Me.TrackBar_Effilement.TickFrequency = 100
        Me.TrackBar_Effilement.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar_Effilement, "Faites varier l'effilement pour modifier la géométrie d'un panneau de l'aile.")
        Me.TrackBar_Effilement.Value = 340
        '
        'Txt_AllongementOptEnCours
        '
        Me.Txt_AllongementOptEnCours.BackColor = System.Drawing.Color.DarkGray
        Me.Txt_AllongementOptEnCours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_AllongementOptEnCours.ForeColor = System.Drawing.Color.White
        Me.Txt_AllongementOptEnCours.Location = New System.Drawing.Point(527, 192)
        Me.Txt_AllongementOptEnCours.Name = "Txt_AllongementOptEnCours"
        Me.Txt_AllongementOptEnCours.ReadOnly = True
        Me.Txt_AllongementOptEnCours.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AllongementOptEnCours.TabIndex = 198
        Me.Txt_AllongementOptEnCours.Text = "0"
        Me.Txt_AllongementOptEnCours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AllongementOptEnCours, "Ici, on retrouve l'allongement optimal en cours de calcul pour le domaine de vol " & _
                "en cours et le profil sélectionné.")
        '
        'Txt_NomProfil
        '
        Me.Txt_NomProfil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_NomProfil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NomProfil.Location = New System.Drawing.Point(197, 7)
        Me.Txt_NomProfil.Name = "Txt_NomProfil"
        Me.Txt_NomProfil.ReadOnly = True
        Me.Txt_NomProfil.Size = New System.Drawing.Size(257, 20)
        Me.Txt_NomProfil.TabIndex = 128
        Me.Txt_NomProfil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_NomProfil, "Nom du profil en cours récupéré dans son fichier")
        '
        'Txt_NCrit
        '
        Me.Txt_NCrit.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_NCrit, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_NCrit.Location = New System.Drawing.Point(209, 63)
        Me.Txt_NCrit.Name = "Txt_NCrit"
        Me.Txt_NCrit.Size = New System.Drawing.Size(69, 20)
        Me.Txt_NCrit.TabIndex = 153
        Me.Txt_NCrit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_NCrit, resources.GetString("Txt_NCrit.ToolTip"))
        '
        'Txt_CoefRe
        '
        Me.Txt_CoefRe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_CoefRe, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_CoefRe.Location = New System.Drawing.Point(57, 60)
        Me.Txt_CoefRe.Name = "Txt_CoefRe"
        Me.Txt_CoefRe.ReadOnly = True
        Me.Txt_CoefRe.Size = New System.Drawing.Size(69, 20)
        Me.Txt_CoefRe.TabIndex = 80
        Me.Txt_CoefRe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CoefRe, "Le coefficient de Reynold dépend de la densité de l'air et de la température ess" & _
                "entiellement." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En gé" & _
                "néral, on l'estime entre 68000 et 70000, mais il est ici calculé un peu plus pré" & _
                "cisément...")
        '
        'Txt_Pesanteur
        '
        Me.Txt_Pesanteur.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_Pesanteur, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_Pesanteur.Location = New System.Drawing.Point(57, 8)
        Me.Txt_Pesanteur.Name = "Txt_Pesanteur"
        Me.Txt_Pesanteur.Size = New System.Drawing.Size(69, 20)
        Me.Txt_Pesanteur.TabIndex = 210
        Me.Txt_Pesanteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Pesanteur, "accélération de la pesanteur, valeur standard = 9.81m/s²")
        '
        'Txt_DensiteAir
        '
        Me.Txt_DensiteAir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_DensiteAir.Location = New System.Drawing.Point(57, 34)
        Me.Txt_DensiteAir.Name = "Txt_DensiteAir"
        Me.Txt_DensiteAir.ReadOnly = True
        Me.Txt_DensiteAir.Size = New System.Drawing.Size(69, 20)
        Me.Txt_DensiteAir.TabIndex = 208
        Me.Txt_DensiteAir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_DensiteAir, "Densité de l'air, calculée en fonction de la température, de la pression atmosphé" & _
                "rique et du taux d'humidité, suivant l'altitude de vol du modèle par rapport au " & _
                "pilote.")
        '
        'Txt_Panels
        '
        Me.Txt_Panels.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.Txt_Panels, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Txt_Panels.Location = New System.Drawing.Point(375, 61)
        Me.Txt_Panels.Name = "Txt_Panels"
        Me.Txt_Panels.Size = New System.Drawing.Size(69, 20)
        Me.Txt_Panels.TabIndex = 194
        Me.Txt_Panels.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Panels, resources.GetString("Txt_Panels.ToolTip"))
        '
        'Txt_Effilement_Tableau
        '
        Me.Txt_Effilement_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Txt_Effilement_Tableau.Location = New System.Drawing.Point(168, 3)
        Me.Txt_Effilement_Tableau.Name = "Txt_Effilement_Tableau"
        Me.Txt_Effilement_Tableau.ReadOnly = True
        Me.Txt_Effilement_Tableau.Size = New System.Drawing.Size(58, 20)
        Me.Txt_Effilement_Tableau.TabIndex = 216
        Me.Txt_Effilement_Tableau.Text = "0,400"
        Me.Txt_Effilement_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Effilement_Tableau, resources.GetString("Txt_Effilement_Tableau.ToolTip"))
        '
        'TrackBar_Effilement_Tableau
        '
        Me.TrackBar_Effilement_Tableau.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar_Effilement_Tableau.LargeChange = 1
        Me.TrackBar_Effilement_Tableau.Location = New System.Drawing.Point(182, 26)
        Me.TrackBar_Effilement_Tableau.Maximum = 1000
        Me.TrackBar_Effilement_Tableau.Minimum = 10
        Me.TrackBar_Effilement_Tableau.Name = "TrackBar_Effilement_Tableau"
        Me.TrackBar_Effilement_Tableau.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Effilement_Tableau.Size = New System.Drawing.Size(45, 100)
        Me.TrackBar_Effilement_Tableau.SmallChange = 10
        Me.TrackBar_Effilement_Tableau.TabIndex = 217
        Me.TrackBar_Effilement_Tableau.TickFrequency = 100
        Me.TrackBar_Effilement_Tableau.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar_Effilement_Tableau, "Faites varier l'effilement pour modifier la géométrie d'un panneau de l'aile.")
        Me.TrackBar_Effilement_Tableau.Value = 340
        '
        'Img_LedModifAvion
        '
        Me.Img_LedModifAvion.Image = My.Resources.Resources.pasmodif
        Me.Img_LedModifAvion.Location = New System.Drawing.Point(466, 9)
        Me.Img_LedModifAvion.Name = "Img_LedModifAvion"
        Me.Img_LedModifAvion.Size = New System.Drawing.Size(16, 13)
        Me.Img_LedModifAvion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Img_LedModifAvion.TabIndex = 234
        Me.Img_LedModifAvion.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Img_LedModifAvion, "Indique si l'avion est modifié (rouge) ou non (vert)")
        '
        'NUD_Altitude
        '
        Me.NUD_Altitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.NUD_Altitude, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.NUD_Altitude.Location = New System.Drawing.Point(209, 9)
        Me.NUD_Altitude.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NUD_Altitude.Name = "NUD_Altitude"
        Me.NUD_Altitude.Size = New System.Drawing.Size(69, 20)
        Me.NUD_Altitude.TabIndex = 236
        Me.NUD_Altitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUD_Altitude, "Altitude de vol (en mètres) de l'avion par rapport au niveau de la mer")
        '
        'NUD_Temperature
        '
        Me.NUD_Temperature.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.NUD_Temperature.DecimalPlaces = 1
        Me.ErrorProvider1.SetIconAlignment(Me.NUD_Temperature, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.NUD_Temperature.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_Temperature.Location = New System.Drawing.Point(375, 9)
        Me.NUD_Temperature.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD_Temperature.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NUD_Temperature.Name = "NUD_Temperature"
        Me.NUD_Temperature.Size = New System.Drawing.Size(69, 20)
        Me.NUD_Temperature.TabIndex = 238
        Me.NUD_Temperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUD_Temperature, "Température ambiante en degrés Celcius")
        '
        'NUD_Pression
        '
        Me.NUD_Pression.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.NUD_Pression.DecimalPlaces = 2
        Me.ErrorProvider1.SetIconAlignment(Me.NUD_Pression, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.NUD_Pression.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Pression.Location = New System.Drawing.Point(209, 36)
        Me.NUD_Pression.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NUD_Pression.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUD_Pression.Name = "NUD_Pression"
        Me.NUD_Pression.Size = New System.Drawing.Size(69, 20)
        Me.NUD_Pression.TabIndex = 240
        Me.NUD_Pression.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUD_Pression, "Pression atmosphérique en millibar")
        Me.NUD_Pression.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'NUD_Humidite
        '
        Me.NUD_Humidite.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ErrorProvider1.SetIconAlignment(Me.NUD_Humidite, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.NUD_Humidite.Location = New System.Drawing.Point(375, 35)
        Me.NUD_Humidite.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Humidite.Name = "NUD_Humidite"
        Me.NUD_Humidite.Size = New System.Drawing.Size(69, 20)
        Me.NUD_Humidite.TabIndex = 242
        Me.NUD_Humidite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUD_Humidite, "Humidité relative de l'air en pourcentage (exemple: 60 si 60% d'humidité relative" & _
                ")")
        Me.NUD_Humidite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Txt_Date_Env
        '
        Me.Txt_Date_Env.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Date_Env.Location = New System.Drawing.Point(234, 89)
        Me.Txt_Date_Env.Name = "Txt_Date_Env"
        Me.Txt_Date_Env.ReadOnly = True
        Me.Txt_Date_Env.Size = New System.Drawing.Size(210, 20)
        Me.Txt_Date_Env.TabIndex = 243
        Me.Txt_Date_Env.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Date_Env, "Date et heure de l'enregistrement des données d'environnement")
        '
        'ProgressBar_Xfoil
        '
        Me.ProgressBar_Xfoil.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar_Xfoil.Location = New System.Drawing.Point(905, 152)
        Me.ProgressBar_Xfoil.MarqueeAnimationSpeed = 50
        Me.ProgressBar_Xfoil.Name = "ProgressBar_Xfoil"
        Me.ProgressBar_Xfoil.Size = New System.Drawing.Size(122, 21)
        Me.ProgressBar_Xfoil.TabIndex = 225
        Me.ToolTip1.SetToolTip(Me.ProgressBar_Xfoil, "XFoil est en cours de calcul: temps maximum autorisé avant erreur: 60 secondes")
        Me.ProgressBar_Xfoil.UseWaitCursor = True
        Me.ProgressBar_Xfoil.Visible = False
        '
        'Txt_Cambrure
        '
        Me.Txt_Cambrure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Cambrure.Location = New System.Drawing.Point(574, 34)
        Me.Txt_Cambrure.Name = "Txt_Cambrure"
        Me.Txt_Cambrure.ReadOnly = True
        Me.Txt_Cambrure.Size = New System.Drawing.Size(69, 20)
        Me.Txt_Cambrure.TabIndex = 210
        Me.Txt_Cambrure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Cambrure, "Cambrure relative du profil en %")
        '
        'Txt_PositionCambrure
        '
        Me.Txt_PositionCambrure.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_PositionCambrure.Location = New System.Drawing.Point(574, 60)
        Me.Txt_PositionCambrure.Name = "Txt_PositionCambrure"
        Me.Txt_PositionCambrure.ReadOnly = True
        Me.Txt_PositionCambrure.Size = New System.Drawing.Size(69, 20)
        Me.Txt_PositionCambrure.TabIndex = 212
        Me.Txt_PositionCambrure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_PositionCambrure, "Position de la cambrure relative du profil en % par rapport au bord d'attaque")
        '
        'Txt_Epaisseur
        '
        Me.Txt_Epaisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Epaisseur.Location = New System.Drawing.Point(574, 86)
        Me.Txt_Epaisseur.Name = "Txt_Epaisseur"
        Me.Txt_Epaisseur.ReadOnly = True
        Me.Txt_Epaisseur.Size = New System.Drawing.Size(69, 20)
        Me.Txt_Epaisseur.TabIndex = 214
        Me.Txt_Epaisseur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Epaisseur, "Epaisseur relative du profil en %")
        '
        'Txt_PositionEpaisseur
        '
        Me.Txt_PositionEpaisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_PositionEpaisseur.Location = New System.Drawing.Point(574, 112)
        Me.Txt_PositionEpaisseur.Name = "Txt_PositionEpaisseur"
        Me.Txt_PositionEpaisseur.ReadOnly = True
        Me.Txt_PositionEpaisseur.Size = New System.Drawing.Size(69, 20)
        Me.Txt_PositionEpaisseur.TabIndex = 216
        Me.Txt_PositionEpaisseur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_PositionEpaisseur, "Position de l'épaisseur relative du profil en % par rapport au bord d'attaque")
        '
        'Txt_FoyerAileElliptique
        '
        Me.Txt_FoyerAileElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_FoyerAileElliptique.Location = New System.Drawing.Point(141, 234)
        Me.Txt_FoyerAileElliptique.Name = "Txt_FoyerAileElliptique"
        Me.Txt_FoyerAileElliptique.ReadOnly = True
        Me.Txt_FoyerAileElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FoyerAileElliptique.TabIndex = 183
        Me.Txt_FoyerAileElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FoyerAileElliptique, "Le foyer de l'aile se situe à 1/4 de la corde aérodynamique moyenne (mm)")
        '
        'Txt_CmElliptique
        '
        Me.Txt_CmElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CmElliptique.Location = New System.Drawing.Point(141, 559)
        Me.Txt_CmElliptique.Name = "Txt_CmElliptique"
        Me.Txt_CmElliptique.ReadOnly = True
        Me.Txt_CmElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CmElliptique.TabIndex = 218
        Me.Txt_CmElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CmElliptique, "Coefficient de moment à Re en cours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Txt_Cm0Elliptique
        '
        Me.Txt_Cm0Elliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Cm0Elliptique.Location = New System.Drawing.Point(141, 585)
        Me.Txt_Cm0Elliptique.Name = "Txt_Cm0Elliptique"
        Me.Txt_Cm0Elliptique.ReadOnly = True
        Me.Txt_Cm0Elliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Cm0Elliptique.TabIndex = 222
        Me.Txt_Cm0Elliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Cm0Elliptique, "Coefficient de moment du profil à portance nulle")
        '
        'Txt_Alpha0Elliptique
        '
        Me.Txt_Alpha0Elliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Alpha0Elliptique.Location = New System.Drawing.Point(141, 533)
        Me.Txt_Alpha0Elliptique.Name = "Txt_Alpha0Elliptique"
        Me.Txt_Alpha0Elliptique.ReadOnly = True
        Me.Txt_Alpha0Elliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Alpha0Elliptique.TabIndex = 115
        Me.Txt_Alpha0Elliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Alpha0Elliptique, "Incidence du profil à portance nulle")
        '
        'Txt_CzProfilElliptique
        '
        Me.Txt_CzProfilElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzProfilElliptique.Location = New System.Drawing.Point(141, 312)
        Me.Txt_CzProfilElliptique.Name = "Txt_CzProfilElliptique"
        Me.Txt_CzProfilElliptique.ReadOnly = True
        Me.Txt_CzProfilElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzProfilElliptique.TabIndex = 103
        Me.Txt_CzProfilElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzProfilElliptique, "Cz du profil, calculé en fonction du cz de l'aile et de l'allongement en cours")
        '
        'Txt_CxProfilElliptique
        '
        Me.Txt_CxProfilElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxProfilElliptique.Location = New System.Drawing.Point(141, 378)
        Me.Txt_CxProfilElliptique.Name = "Txt_CxProfilElliptique"
        Me.Txt_CxProfilElliptique.ReadOnly = True
        Me.Txt_CxProfilElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxProfilElliptique.TabIndex = 111
        Me.Txt_CxProfilElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CxProfilElliptique, "Coefficient de trainée du profil à Re en cours")
        '
        'RBt_ChoixCalculCzManuel
        '
        Me.RBt_ChoixCalculCzManuel.AutoSize = True
        Me.RBt_ChoixCalculCzManuel.Location = New System.Drawing.Point(9, 19)
        Me.RBt_ChoixCalculCzManuel.Name = "RBt_ChoixCalculCzManuel"
        Me.RBt_ChoixCalculCzManuel.Size = New System.Drawing.Size(105, 17)
        Me.RBt_ChoixCalculCzManuel.TabIndex = 127
        Me.RBt_ChoixCalculCzManuel.TabStop = True
        Me.RBt_ChoixCalculCzManuel.Text = "Choisir un Cz aile"
        Me.ToolTip1.SetToolTip(Me.RBt_ChoixCalculCzManuel, "Choisir un Cz aile et lancer le calcul pour trouver l'allongement optimal pour ce " & _
                "Cz aile, selon le type de vol choisi")
        Me.RBt_ChoixCalculCzManuel.UseVisualStyleBackColor = True
        '
        'RBt_OptimisationAileVzMin
        '
        Me.RBt_OptimisationAileVzMin.AutoSize = True
        Me.RBt_OptimisationAileVzMin.Location = New System.Drawing.Point(10, 42)
        Me.RBt_OptimisationAileVzMin.Name = "RBt_OptimisationAileVzMin"
        Me.RBt_OptimisationAileVzMin.Size = New System.Drawing.Size(113, 17)
        Me.RBt_OptimisationAileVzMin.TabIndex = 125
        Me.RBt_OptimisationAileVzMin.TabStop = True
        Me.RBt_OptimisationAileVzMin.Text = "Taux de chute min"
        Me.ToolTip1.SetToolTip(Me.RBt_OptimisationAileVzMin, "Recherche automatique de l'allongement optimal pour le cz aile optimal de ce prof" & _
                "il avec ces paramètres d'aile, afin d'avoir un taux de chute mini ")
        Me.RBt_OptimisationAileVzMin.UseVisualStyleBackColor = True
        '
        'RBt_OptimisationAileCxMin
        '
        Me.RBt_OptimisationAileCxMin.AutoSize = True
        Me.RBt_OptimisationAileCxMin.Location = New System.Drawing.Point(10, 65)
        Me.RBt_OptimisationAileCxMin.Name = "RBt_OptimisationAileCxMin"
        Me.RBt_OptimisationAileCxMin.Size = New System.Drawing.Size(80, 17)
        Me.RBt_OptimisationAileCxMin.TabIndex = 126
        Me.RBt_OptimisationAileCxMin.TabStop = True
        Me.RBt_OptimisationAileCxMin.Text = "Trainée min"
        Me.ToolTip1.SetToolTip(Me.RBt_OptimisationAileCxMin, "Recherche automatique de l'allongement optimal pour le cz aile optimal de ce prof" & _
                "il avec ces paramètres d'aile, afin d'avoir une trainée mini ")
        Me.RBt_OptimisationAileCxMin.UseVisualStyleBackColor = True
        '
        'RBt_OptimisationAileFinesseMax
        '
        Me.RBt_OptimisationAileFinesseMax.AutoSize = True
        Me.RBt_OptimisationAileFinesseMax.Checked = True
        Me.RBt_OptimisationAileFinesseMax.Location = New System.Drawing.Point(10, 19)
        Me.RBt_OptimisationAileFinesseMax.Name = "RBt_OptimisationAileFinesseMax"
        Me.RBt_OptimisationAileFinesseMax.Size = New System.Drawing.Size(83, 17)
        Me.RBt_OptimisationAileFinesseMax.TabIndex = 124
        Me.RBt_OptimisationAileFinesseMax.TabStop = True
        Me.RBt_OptimisationAileFinesseMax.Text = "Finesse max"
        Me.ToolTip1.SetToolTip(Me.RBt_OptimisationAileFinesseMax, "Recherche automatique de l'allongement optimal pour le cz aile optimal de ce prof" & _
                "il avec ces paramètres d'aile, afin d'avoir un e finesse max")
        Me.RBt_OptimisationAileFinesseMax.UseVisualStyleBackColor = True
        '
        'Txt_CmTrapeze
        '
        Me.Txt_CmTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CmTrapeze.Location = New System.Drawing.Point(7, 559)
        Me.Txt_CmTrapeze.Name = "Txt_CmTrapeze"
        Me.Txt_CmTrapeze.ReadOnly = True
        Me.Txt_CmTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CmTrapeze.TabIndex = 245
        Me.Txt_CmTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CmTrapeze, "Coefficient de moment à Re en cours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Txt_Cm0Trapeze
        '
        Me.Txt_Cm0Trapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Cm0Trapeze.Location = New System.Drawing.Point(7, 585)
        Me.Txt_Cm0Trapeze.Name = "Txt_Cm0Trapeze"
        Me.Txt_Cm0Trapeze.ReadOnly = True
        Me.Txt_Cm0Trapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Cm0Trapeze.TabIndex = 246
        Me.Txt_Cm0Trapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Cm0Trapeze, "Coefficient de moment du profil à portance nulle")
        '
        'Txt_CzProfilTrapeze
        '
        Me.Txt_CzProfilTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzProfilTrapeze.Location = New System.Drawing.Point(7, 312)
        Me.Txt_CzProfilTrapeze.Name = "Txt_CzProfilTrapeze"
        Me.Txt_CzProfilTrapeze.ReadOnly = True
        Me.Txt_CzProfilTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzProfilTrapeze.TabIndex = 240
        Me.Txt_CzProfilTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzProfilTrapeze, "Cz du profil, calculé en fonction du cz de l'aile et de l'allongement en cours")
        '
        'Txt_CentrePousseeTrapeze
        '
        Me.Txt_CentrePousseeTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CentrePousseeTrapeze.Location = New System.Drawing.Point(7, 611)
        Me.Txt_CentrePousseeTrapeze.Name = "Txt_CentrePousseeTrapeze"
        Me.Txt_CentrePousseeTrapeze.ReadOnly = True
        Me.Txt_CentrePousseeTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CentrePousseeTrapeze.TabIndex = 244
        Me.Txt_CentrePousseeTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CentrePousseeTrapeze, "On appelle souvent cette valeur ""Limite de centrage arrière""")
        '
        'Txt_CxProfilTrapeze
        '
        Me.Txt_CxProfilTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxProfilTrapeze.Location = New System.Drawing.Point(7, 378)
        Me.Txt_CxProfilTrapeze.Name = "Txt_CxProfilTrapeze"
        Me.Txt_CxProfilTrapeze.ReadOnly = True
        Me.Txt_CxProfilTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxProfilTrapeze.TabIndex = 241
        Me.Txt_CxProfilTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CxProfilTrapeze, "Coefficient de trainée du profil à Re en cours")
        '
        'Txt_Alpha0Trapeze
        '
        Me.Txt_Alpha0Trapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Alpha0Trapeze.Location = New System.Drawing.Point(7, 533)
        Me.Txt_Alpha0Trapeze.Name = "Txt_Alpha0Trapeze"
        Me.Txt_Alpha0Trapeze.ReadOnly = True
        Me.Txt_Alpha0Trapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Alpha0Trapeze.TabIndex = 242
        Me.Txt_Alpha0Trapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Alpha0Trapeze, "Incidence du profil à portance nulle")
        '
        'Txt_CmElliptique_Tableau
        '
        Me.Txt_CmElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CmElliptique_Tableau.Location = New System.Drawing.Point(62, 559)
        Me.Txt_CmElliptique_Tableau.Name = "Txt_CmElliptique_Tableau"
        Me.Txt_CmElliptique_Tableau.ReadOnly = True
        Me.Txt_CmElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CmElliptique_Tableau.TabIndex = 243
        Me.Txt_CmElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CmElliptique_Tableau, "Coefficient de moment à Re en cours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Txt_Cm0Elliptique_Tableau
        '
        Me.Txt_Cm0Elliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Cm0Elliptique_Tableau.Location = New System.Drawing.Point(62, 585)
        Me.Txt_Cm0Elliptique_Tableau.Name = "Txt_Cm0Elliptique_Tableau"
        Me.Txt_Cm0Elliptique_Tableau.ReadOnly = True
        Me.Txt_Cm0Elliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Cm0Elliptique_Tableau.TabIndex = 244
        Me.Txt_Cm0Elliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Cm0Elliptique_Tableau, "Coefficient de moment du profil à portance nulle")
        '
        'Txt_CzProfilElliptique_Tableau
        '
        Me.Txt_CzProfilElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzProfilElliptique_Tableau.Location = New System.Drawing.Point(62, 312)
        Me.Txt_CzProfilElliptique_Tableau.Name = "Txt_CzProfilElliptique_Tableau"
        Me.Txt_CzProfilElliptique_Tableau.ReadOnly = True
        Me.Txt_CzProfilElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzProfilElliptique_Tableau.TabIndex = 238
        Me.Txt_CzProfilElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzProfilElliptique_Tableau, "Cz du profil, calculé en fonction du cz de l'aile et de l'allongement en cours")
        '
        'Txt_CentrePousseeElliptique_Tableau
        '
        Me.Txt_CentrePousseeElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CentrePousseeElliptique_Tableau.Location = New System.Drawing.Point(62, 611)
        Me.Txt_CentrePousseeElliptique_Tableau.Name = "Txt_CentrePousseeElliptique_Tableau"
        Me.Txt_CentrePousseeElliptique_Tableau.ReadOnly = True
        Me.Txt_CentrePousseeElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CentrePousseeElliptique_Tableau.TabIndex = 242
        Me.Txt_CentrePousseeElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CentrePousseeElliptique_Tableau, "On appelle souvent cette valeur ""Limite de centrage arrière""")
        '
        'Txt_CxProfilElliptique_Tableau
        '
        Me.Txt_CxProfilElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxProfilElliptique_Tableau.Location = New System.Drawing.Point(62, 378)
        Me.Txt_CxProfilElliptique_Tableau.Name = "Txt_CxProfilElliptique_Tableau"
        Me.Txt_CxProfilElliptique_Tableau.ReadOnly = True
        Me.Txt_CxProfilElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxProfilElliptique_Tableau.TabIndex = 239
        Me.Txt_CxProfilElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CxProfilElliptique_Tableau, "Coefficient de trainée du profil à Re en cours")
        '
        'Txt_Alpha0Elliptique_Tableau
        '
        Me.Txt_Alpha0Elliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Alpha0Elliptique_Tableau.Location = New System.Drawing.Point(62, 533)
        Me.Txt_Alpha0Elliptique_Tableau.Name = "Txt_Alpha0Elliptique_Tableau"
        Me.Txt_Alpha0Elliptique_Tableau.ReadOnly = True
        Me.Txt_Alpha0Elliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Alpha0Elliptique_Tableau.TabIndex = 240
        Me.Txt_Alpha0Elliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Alpha0Elliptique_Tableau, "Incidence du profil à portance nulle")
        '
        'Txt_CmTrapeze_Tableau
        '
        Me.Txt_CmTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CmTrapeze_Tableau.Location = New System.Drawing.Point(93, 559)
        Me.Txt_CmTrapeze_Tableau.Name = "Txt_CmTrapeze_Tableau"
        Me.Txt_CmTrapeze_Tableau.ReadOnly = True
        Me.Txt_CmTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CmTrapeze_Tableau.TabIndex = 252
        Me.Txt_CmTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CmTrapeze_Tableau, "Coefficient de moment à Re en cours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Txt_Cm0Trapeze_Tableau
        '
        Me.Txt_Cm0Trapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Cm0Trapeze_Tableau.Location = New System.Drawing.Point(93, 585)
        Me.Txt_Cm0Trapeze_Tableau.Name = "Txt_Cm0Trapeze_Tableau"
        Me.Txt_Cm0Trapeze_Tableau.ReadOnly = True
        Me.Txt_Cm0Trapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Cm0Trapeze_Tableau.TabIndex = 253
        Me.Txt_Cm0Trapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Cm0Trapeze_Tableau, "Coefficient de moment du profil à portance nulle")
        '
        'Txt_CzProfilTrapeze_Tableau
        '
        Me.Txt_CzProfilTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzProfilTrapeze_Tableau.Location = New System.Drawing.Point(93, 312)
        Me.Txt_CzProfilTrapeze_Tableau.Name = "Txt_CzProfilTrapeze_Tableau"
        Me.Txt_CzProfilTrapeze_Tableau.ReadOnly = True
        Me.Txt_CzProfilTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzProfilTrapeze_Tableau.TabIndex = 247
        Me.Txt_CzProfilTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzProfilTrapeze_Tableau, "Cz du profil, calculé en fonction du cz de l'aile et de l'allongement en cours")
        '
        'Txt_CentrePousseeTrapeze_Tableau
        '
        Me.Txt_CentrePousseeTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CentrePousseeTrapeze_Tableau.Location = New System.Drawing.Point(93, 611)
        Me.Txt_CentrePousseeTrapeze_Tableau.Name = "Txt_CentrePousseeTrapeze_Tableau"
        Me.Txt_CentrePousseeTrapeze_Tableau.ReadOnly = True
        Me.Txt_CentrePousseeTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CentrePousseeTrapeze_Tableau.TabIndex = 251
        Me.Txt_CentrePousseeTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CentrePousseeTrapeze_Tableau, "On appelle souvent cette valeur ""Limite de centrage arrière""")
        '
        'Txt_CxProfilTrapeze_Tableau
        '
        Me.Txt_CxProfilTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxProfilTrapeze_Tableau.Location = New System.Drawing.Point(93, 378)
        Me.Txt_CxProfilTrapeze_Tableau.Name = "Txt_CxProfilTrapeze_Tableau"
        Me.Txt_CxProfilTrapeze_Tableau.ReadOnly = True
        Me.Txt_CxProfilTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxProfilTrapeze_Tableau.TabIndex = 248
        Me.Txt_CxProfilTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CxProfilTrapeze_Tableau, "Coefficient de trainée du profil à Re en cours")
        '
        'Txt_Alpha0Trapeze_Tableau
        '
        Me.Txt_Alpha0Trapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Alpha0Trapeze_Tableau.Location = New System.Drawing.Point(93, 533)
        Me.Txt_Alpha0Trapeze_Tableau.Name = "Txt_Alpha0Trapeze_Tableau"
        Me.Txt_Alpha0Trapeze_Tableau.ReadOnly = True
        Me.Txt_Alpha0Trapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Alpha0Trapeze_Tableau.TabIndex = 249
        Me.Txt_Alpha0Trapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Alpha0Trapeze_Tableau, "Incidence du profil à portance nulle")
        '
        'Lbl_CentrePousseeProfil
        '
        Me.Lbl_CentrePousseeProfil.Location = New System.Drawing.Point(488, 954)
        Me.Lbl_CentrePousseeProfil.Name = "Lbl_CentrePousseeProfil"
        Me.Lbl_CentrePousseeProfil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CentrePousseeProfil.TabIndex = 187
        Me.Lbl_CentrePousseeProfil.Text = "Centre Poussée du Profil (% de la corde moyenne)"
        Me.Lbl_CentrePousseeProfil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lbl_CentrePousseeProfil, "% de la corde moyenne")
        '
        'Txt_CzMaxElliptique_Tableau
        '
        Me.Txt_CzMaxElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzMaxElliptique_Tableau.Location = New System.Drawing.Point(62, 352)
        Me.Txt_CzMaxElliptique_Tableau.Name = "Txt_CzMaxElliptique_Tableau"
        Me.Txt_CzMaxElliptique_Tableau.ReadOnly = True
        Me.Txt_CzMaxElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzMaxElliptique_Tableau.TabIndex = 246
        Me.Txt_CzMaxElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzMaxElliptique_Tableau, "Cz max du profil à Re en cours calculé avec xfoil")
        '
        'Txt_CzMaxElliptique
        '
        Me.Txt_CzMaxElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzMaxElliptique.Location = New System.Drawing.Point(141, 352)
        Me.Txt_CzMaxElliptique.Name = "Txt_CzMaxElliptique"
        Me.Txt_CzMaxElliptique.ReadOnly = True
        Me.Txt_CzMaxElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzMaxElliptique.TabIndex = 245
        Me.Txt_CzMaxElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzMaxElliptique, "Cz max du profil à Re en cours calculé avec xfoil")
        '
        'Txt_CzMaxTrapeze_Tableau
        '
        Me.Txt_CzMaxTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzMaxTrapeze_Tableau.Location = New System.Drawing.Point(93, 352)
        Me.Txt_CzMaxTrapeze_Tableau.Name = "Txt_CzMaxTrapeze_Tableau"
        Me.Txt_CzMaxTrapeze_Tableau.ReadOnly = True
        Me.Txt_CzMaxTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzMaxTrapeze_Tableau.TabIndex = 255
        Me.Txt_CzMaxTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzMaxTrapeze_Tableau, "Cz max du profil à Re en cours calculé avec xfoil")
        '
        'Txt_CzMaxTrapeze
        '
        Me.Txt_CzMaxTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CzMaxTrapeze.Location = New System.Drawing.Point(7, 352)
        Me.Txt_CzMaxTrapeze.Name = "Txt_CzMaxTrapeze"
        Me.Txt_CzMaxTrapeze.ReadOnly = True
        Me.Txt_CzMaxTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzMaxTrapeze.TabIndex = 254
        Me.Txt_CzMaxTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_CzMaxTrapeze, "Cz max du profil à Re en cours calculé avec xfoil")
        '
        'Btn_StopCalcul
        '
        Me.Btn_StopCalcul.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_StopCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_StopCalcul.ForeColor = System.Drawing.Color.Red
        Me.Btn_StopCalcul.Location = New System.Drawing.Point(599, 84)
        Me.Btn_StopCalcul.Name = "Btn_StopCalcul"
        Me.Btn_StopCalcul.Size = New System.Drawing.Size(107, 39)
        Me.Btn_StopCalcul.TabIndex = 122
        Me.Btn_StopCalcul.Text = "Arrêter les calculs"
        Me.Btn_StopCalcul.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.Btn_StopCalcul, "Arrêter les calculs en cours")
        Me.Btn_StopCalcul.UseVisualStyleBackColor = False
        '
        'Btn_CalculRepartitionsCz
        '
        Me.Btn_CalculRepartitionsCz.AutoSize = True
        Me.Btn_CalculRepartitionsCz.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn_CalculRepartitionsCz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_CalculRepartitionsCz.Location = New System.Drawing.Point(107, 721)
        Me.Btn_CalculRepartitionsCz.Name = "Btn_CalculRepartitionsCz"
        Me.Btn_CalculRepartitionsCz.Size = New System.Drawing.Size(38, 22)
        Me.Btn_CalculRepartitionsCz.TabIndex = 234
        Me.Btn_CalculRepartitionsCz.Text = "Go!"
        Me.ToolTip1.SetToolTip(Me.Btn_CalculRepartitionsCz, "Lancer les calculs de répartitions des Cz")
        Me.Btn_CalculRepartitionsCz.UseVisualStyleBackColor = False
        '
        'Btn_LanceCalculsParamComplets
        '
        Me.Btn_LanceCalculsParamComplets.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_LanceCalculsParamComplets.Location = New System.Drawing.Point(473, 84)
        Me.Btn_LanceCalculsParamComplets.Name = "Btn_LanceCalculsParamComplets"
        Me.Btn_LanceCalculsParamComplets.Size = New System.Drawing.Size(107, 39)
        Me.Btn_LanceCalculsParamComplets.TabIndex = 127
        Me.Btn_LanceCalculsParamComplets.Text = "Calcul des coefs complets"
        Me.ToolTip1.SetToolTip(Me.Btn_LanceCalculsParamComplets, "Lance le calcul de l'ensembles des coefficients relatifs aux ailes")
        Me.Btn_LanceCalculsParamComplets.UseVisualStyleBackColor = False
        '
        'Btn_LanceCalculsDefGeomAile
        '
        Me.Btn_LanceCalculsDefGeomAile.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_LanceCalculsDefGeomAile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_LanceCalculsDefGeomAile.Location = New System.Drawing.Point(347, 83)
        Me.Btn_LanceCalculsDefGeomAile.Name = "Btn_LanceCalculsDefGeomAile"
        Me.Btn_LanceCalculsDefGeomAile.Size = New System.Drawing.Size(107, 39)
        Me.Btn_LanceCalculsDefGeomAile.TabIndex = 244
        Me.Btn_LanceCalculsDefGeomAile.Text = "Optimisation de la géométrie de l'aile"
        Me.ToolTip1.SetToolTip(Me.Btn_LanceCalculsDefGeomAile, "Lance le calcul de définition de la géométrie optimale de l'aile")
        Me.Btn_LanceCalculsDefGeomAile.UseVisualStyleBackColor = False
        '
        'RBt_ChoixCalculToutAuto
        '
        Me.RBt_ChoixCalculToutAuto.AutoSize = True
        Me.RBt_ChoixCalculToutAuto.Location = New System.Drawing.Point(9, 88)
        Me.RBt_ChoixCalculToutAuto.Name = "RBt_ChoixCalculToutAuto"
        Me.RBt_ChoixCalculToutAuto.Size = New System.Drawing.Size(108, 17)
        Me.RBt_ChoixCalculToutAuto.TabIndex = 130
        Me.RBt_ChoixCalculToutAuto.TabStop = True
        Me.RBt_ChoixCalculToutAuto.Text = "Tout automatique"
        Me.ToolTip1.SetToolTip(Me.RBt_ChoixCalculToutAuto, "Ne rien choisir, laisser faire le programme qui va déterminer le meilleur allongem" & _
                "ent et le Cz Aile optimal")
        Me.RBt_ChoixCalculToutAuto.UseVisualStyleBackColor = True
        '
        'RBt_ChoixCalculToutManuel
        '
        Me.RBt_ChoixCalculToutManuel.AutoSize = True
        Me.RBt_ChoixCalculToutManuel.Checked = True
        Me.RBt_ChoixCalculToutManuel.Location = New System.Drawing.Point(9, 65)
        Me.RBt_ChoixCalculToutManuel.Name = "RBt_ChoixCalculToutManuel"
        Me.RBt_ChoixCalculToutManuel.Size = New System.Drawing.Size(192, 17)
        Me.RBt_ChoixCalculToutManuel.TabIndex = 128
        Me.RBt_ChoixCalculToutManuel.TabStop = True
        Me.RBt_ChoixCalculToutManuel.Text = "Choisir un Cz aile et un allongement"
        Me.ToolTip1.SetToolTip(Me.RBt_ChoixCalculToutManuel, "Choisir un allongement et un Cz Aile, lancer les calculs pour obtenir toutes les " & _
                "informations relatives à cette configuration")
        Me.RBt_ChoixCalculToutManuel.UseVisualStyleBackColor = True
        '
        'RBt_ChoixCalculAllongementManuel
        '
        Me.RBt_ChoixCalculAllongementManuel.AutoSize = True
        Me.RBt_ChoixCalculAllongementManuel.Location = New System.Drawing.Point(9, 42)
        Me.RBt_ChoixCalculAllongementManuel.Name = "RBt_ChoixCalculAllongementManuel"
        Me.RBt_ChoixCalculAllongementManuel.Size = New System.Drawing.Size(131, 17)
        Me.RBt_ChoixCalculAllongementManuel.TabIndex = 129
        Me.RBt_ChoixCalculAllongementManuel.TabStop = True
        Me.RBt_ChoixCalculAllongementManuel.Text = "Choisir un allongement"
        Me.ToolTip1.SetToolTip(Me.RBt_ChoixCalculAllongementManuel, "Choisir un allongement et lancer le calcul pour trouver le Cz aile optimal pour c" & _
                "et allongement, selon le type de vol choisi")
        Me.RBt_ChoixCalculAllongementManuel.UseVisualStyleBackColor = True
        '
        'Lbl_DensiteAir
        '
        Me.Lbl_DensiteAir.AutoSize = True
        Me.Lbl_DensiteAir.Location = New System.Drawing.Point(5, 37)
        Me.Lbl_DensiteAir.Name = "Lbl_DensiteAir"
        Me.Lbl_DensiteAir.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_DensiteAir.TabIndex = 209
        Me.Lbl_DensiteAir.Text = "Densité:"
        Me.Lbl_DensiteAir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Pesanteur
        '
        Me.Lbl_Pesanteur.AutoSize = True
        Me.Lbl_Pesanteur.Location = New System.Drawing.Point(35, 11)
        Me.Lbl_Pesanteur.Name = "Lbl_Pesanteur"
        Me.Lbl_Pesanteur.Size = New System.Drawing.Size(16, 13)
        Me.Lbl_Pesanteur.TabIndex = 211
        Me.Lbl_Pesanteur.Text = "g:"
        Me.Lbl_Pesanteur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Vitesse
        '
        Me.Lbl_Vitesse.AutoSize = True
        Me.Lbl_Vitesse.Location = New System.Drawing.Point(341, 9)
        Me.Lbl_Vitesse.Name = "Lbl_Vitesse"
        Me.Lbl_Vitesse.Size = New System.Drawing.Size(111, 13)
        Me.Lbl_Vitesse.TabIndex = 94
        Me.Lbl_Vitesse.Text = "Vitesse en palier (m/s)"
        '
        'Lbl_VitesseHorizontale
        '
        Me.Lbl_VitesseHorizontale.Location = New System.Drawing.Point(488, 799)
        Me.Lbl_VitesseHorizontale.Name = "Lbl_VitesseHorizontale"
        Me.Lbl_VitesseHorizontale.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_VitesseHorizontale.TabIndex = 213
        Me.Lbl_VitesseHorizontale.Text = "Vitesse horizontale (m/s)"
        Me.Lbl_VitesseHorizontale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_NomModele
        '
        Me.Txt_NomModele.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Txt_NomModele.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NomModele.Location = New System.Drawing.Point(102, 6)
        Me.Txt_NomModele.Name = "Txt_NomModele"
        Me.Txt_NomModele.Size = New System.Drawing.Size(362, 20)
        Me.Txt_NomModele.TabIndex = 130
        Me.Txt_NomModele.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AllongementElliptique_Tableau
        '
        Me.Txt_AllongementElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AllongementElliptique_Tableau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_AllongementElliptique_Tableau.ForeColor = System.Drawing.Color.Black
        Me.Txt_AllongementElliptique_Tableau.Location = New System.Drawing.Point(62, 104)
        Me.Txt_AllongementElliptique_Tableau.Name = "Txt_AllongementElliptique_Tableau"
        Me.Txt_AllongementElliptique_Tableau.ReadOnly = True
        Me.Txt_AllongementElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AllongementElliptique_Tableau.TabIndex = 130
        Me.Txt_AllongementElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_ProcessXfoil
        '
        Me.Lbl_ProcessXfoil.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_ProcessXfoil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_ProcessXfoil.ForeColor = System.Drawing.Color.Red
        Me.Lbl_ProcessXfoil.Location = New System.Drawing.Point(670, 155)
        Me.Lbl_ProcessXfoil.Name = "Lbl_ProcessXfoil"
        Me.Lbl_ProcessXfoil.Size = New System.Drawing.Size(228, 16)
        Me.Lbl_ProcessXfoil.TabIndex = 226
        Me.Lbl_ProcessXfoil.Text = "XFoil est en cours de calcul..."
        Me.Lbl_ProcessXfoil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_ProcessXfoil.Visible = False
        '
        'Txt_CzAileOptEnCours
        '
        Me.Txt_CzAileOptEnCours.BackColor = System.Drawing.Color.DarkGray
        Me.Txt_CzAileOptEnCours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CzAileOptEnCours.ForeColor = System.Drawing.Color.White
        Me.Txt_CzAileOptEnCours.Location = New System.Drawing.Point(527, 166)
        Me.Txt_CzAileOptEnCours.Name = "Txt_CzAileOptEnCours"
        Me.Txt_CzAileOptEnCours.ReadOnly = True
        Me.Txt_CzAileOptEnCours.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CzAileOptEnCours.TabIndex = 197
        Me.Txt_CzAileOptEnCours.Text = "0"
        Me.Txt_CzAileOptEnCours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ChargeAlaireKgm
        '
        Me.Txt_ChargeAlaireKgm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ChargeAlaireKgm.Location = New System.Drawing.Point(241, 29)
        Me.Txt_ChargeAlaireKgm.Name = "Txt_ChargeAlaireKgm"
        Me.Txt_ChargeAlaireKgm.ReadOnly = True
        Me.Txt_ChargeAlaireKgm.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ChargeAlaireKgm.TabIndex = 203
        Me.Txt_ChargeAlaireKgm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_TauxChuteOptEnCours
        '
        Me.Txt_TauxChuteOptEnCours.BackColor = System.Drawing.Color.DarkGray
        Me.Txt_TauxChuteOptEnCours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TauxChuteOptEnCours.ForeColor = System.Drawing.Color.White
        Me.Txt_TauxChuteOptEnCours.Location = New System.Drawing.Point(527, 246)
        Me.Txt_TauxChuteOptEnCours.Name = "Txt_TauxChuteOptEnCours"
        Me.Txt_TauxChuteOptEnCours.ReadOnly = True
        Me.Txt_TauxChuteOptEnCours.Size = New System.Drawing.Size(73, 20)
        Me.Txt_TauxChuteOptEnCours.TabIndex = 220
        Me.Txt_TauxChuteOptEnCours.Text = "9"
        Me.Txt_TauxChuteOptEnCours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Boite_OuvrirProfil
        '
        Me.Boite_OuvrirProfil.Filter = "Profils.dat|*.dat|Profils.cor|*.cor"
        Me.Boite_OuvrirProfil.Title = "Choisir un profil"
        '
        'Tab_Principal
        '
        Me.Tab_Principal.Controls.Add(Me.TabPage_DefinitionAile)
        Me.Tab_Principal.Controls.Add(Me.TabPage_Tableau)
        Me.Tab_Principal.Location = New System.Drawing.Point(8, 187)
        Me.Tab_Principal.Name = "Tab_Principal"
        Me.Tab_Principal.SelectedIndex = 0
        Me.Tab_Principal.Size = New System.Drawing.Size(1155, 1084)
        Me.Tab_Principal.TabIndex = 0
        '
        'TabPage_DefinitionAile
        '
        Me.TabPage_DefinitionAile.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_LanceCalculsParamComplets)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_Surface)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Surface)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_CalculPolairesTrapeze)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_CalculPolairesElliptique)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Entete_LigneEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_LanceCalculsDefGeomAile)
        Me.TabPage_DefinitionAile.Controls.Add(Me.NUD_SelectionUneAile)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_CalculRepartitionsCz)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CzMax)
        Me.TabPage_DefinitionAile.Controls.Add(Me.GrpBox_BoutonsChoixTypeCalcul)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_MasseKg)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_RepartitionPortance_Tableau)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ControleCzoptmoinsun)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ControleCzopt)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Btn_StopCalcul)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ControleCzoptplusun)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Panel_Elliptiques)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_TauxChuteOptEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CoefMoment)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_PolairesElliptique_Tableau)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_PolairesElliptique)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ReSaumon)
        Me.TabPage_DefinitionAile.Controls.Add(Me.GrpBox_BoutonsOptimisationAile)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_RepartitionPortance)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Cm0Profil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ATrapeze)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_AilesElliptiques)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_CzAileOptEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CentrePousseeProfil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_RepartitionCz)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CzProfilReEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_AllongementOptEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_AlphaProfil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CxXFoil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ReEmplanture)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_RepartitionCz_Tableau)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Panel_ChoixUtilisateur)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_FinesseOptEnCours)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Alpha0Profil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_AilesTrapezes)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CxTotal)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CordeMoyenne)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Effilement)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CordeSaumon)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_FoyerProfil)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_PolairesTrapeze)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_ReEnCoursCordeMoyenne)
        Me.TabPage_DefinitionAile.Controls.Add(Me.PictureBox_PolairesTrapeze_Tableau)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Panel_Trapezes)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_TauxChute)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CxInduitElliptique)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_AngleInduit)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_CordeEmplantureElliptique)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_VitesseHorizontale)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Masse)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_Masse)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_SurfaceRappel)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Vitesse)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_VitesseEnPalier)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Lbl_Finesse)
        Me.TabPage_DefinitionAile.Controls.Add(Me.Txt_VitesseKmH)
        Me.TabPage_DefinitionAile.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_DefinitionAile.Name = "TabPage_DefinitionAile"
        Me.TabPage_DefinitionAile.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_DefinitionAile.Size = New System.Drawing.Size(1147, 1058)
        Me.TabPage_DefinitionAile.TabIndex = 0
        Me.TabPage_DefinitionAile.Text = "Définition de l'aile"
        '
        'Txt_Surface
        '
        Me.Txt_Surface.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Surface.Location = New System.Drawing.Point(474, 58)
        Me.Txt_Surface.Name = "Txt_Surface"
        Me.Txt_Surface.ReadOnly = True
        Me.Txt_Surface.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Surface.TabIndex = 247
        Me.Txt_Surface.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Surface
        '
        Me.Lbl_Surface.AutoSize = True
        Me.Lbl_Surface.Location = New System.Drawing.Point(341, 61)
        Me.Lbl_Surface.Name = "Lbl_Surface"
        Me.Lbl_Surface.Size = New System.Drawing.Size(70, 13)
        Me.Lbl_Surface.TabIndex = 246
        Me.Lbl_Surface.Text = "Surface (dm²)"
        Me.Lbl_Surface.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_CalculPolairesTrapeze
        '
        Me.Btn_CalculPolairesTrapeze.AutoSize = True
        Me.Btn_CalculPolairesTrapeze.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn_CalculPolairesTrapeze.Location = New System.Drawing.Point(1093, 496)
        Me.Btn_CalculPolairesTrapeze.Name = "Btn_CalculPolairesTrapeze"
        Me.Btn_CalculPolairesTrapeze.Size = New System.Drawing.Size(34, 23)
        Me.Btn_CalculPolairesTrapeze.TabIndex = 245
        Me.Btn_CalculPolairesTrapeze.Text = "Go!"
        Me.Btn_CalculPolairesTrapeze.UseVisualStyleBackColor = False
        '
        'Btn_CalculPolairesElliptique
        '
        Me.Btn_CalculPolairesElliptique.AutoSize = True
        Me.Btn_CalculPolairesElliptique.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn_CalculPolairesElliptique.Location = New System.Drawing.Point(222, 496)
        Me.Btn_CalculPolairesElliptique.Name = "Btn_CalculPolairesElliptique"
        Me.Btn_CalculPolairesElliptique.Size = New System.Drawing.Size(34, 23)
        Me.Btn_CalculPolairesElliptique.TabIndex = 223
        Me.Btn_CalculPolairesElliptique.Text = "Go!"
        Me.Btn_CalculPolairesElliptique.UseVisualStyleBackColor = False
        '
        'Lbl_Entete_LigneEnCours
        '
        Me.Lbl_Entete_LigneEnCours.AutoSize = True
        Me.Lbl_Entete_LigneEnCours.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lbl_Entete_LigneEnCours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Entete_LigneEnCours.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Entete_LigneEnCours.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Lbl_Entete_LigneEnCours.Location = New System.Drawing.Point(532, 130)
        Me.Lbl_Entete_LigneEnCours.Name = "Lbl_Entete_LigneEnCours"
        Me.Lbl_Entete_LigneEnCours.Size = New System.Drawing.Size(80, 15)
        Me.Lbl_Entete_LigneEnCours.TabIndex = 152
        Me.Lbl_Entete_LigneEnCours.Text = "Choisir une aile"
        Me.Lbl_Entete_LigneEnCours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CzMax
        '
        Me.Lbl_CzMax.Location = New System.Drawing.Point(488, 695)
        Me.Lbl_CzMax.Name = "Lbl_CzMax"
        Me.Lbl_CzMax.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CzMax.TabIndex = 243
        Me.Lbl_CzMax.Text = "Cz max à Re en cours"
        Me.Lbl_CzMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpBox_BoutonsChoixTypeCalcul
        '
        Me.GrpBox_BoutonsChoixTypeCalcul.Controls.Add(Me.RBt_ChoixCalculToutAuto)
        Me.GrpBox_BoutonsChoixTypeCalcul.Controls.Add(Me.RBt_ChoixCalculToutManuel)
        Me.GrpBox_BoutonsChoixTypeCalcul.Controls.Add(Me.RBt_ChoixCalculAllongementManuel)
        Me.GrpBox_BoutonsChoixTypeCalcul.Controls.Add(Me.RBt_ChoixCalculCzManuel)
        Me.GrpBox_BoutonsChoixTypeCalcul.Location = New System.Drawing.Point(884, 9)
        Me.GrpBox_BoutonsChoixTypeCalcul.Name = "GrpBox_BoutonsChoixTypeCalcul"
        Me.GrpBox_BoutonsChoixTypeCalcul.Size = New System.Drawing.Size(240, 113)
        Me.GrpBox_BoutonsChoixTypeCalcul.TabIndex = 242
        Me.GrpBox_BoutonsChoixTypeCalcul.TabStop = False
        Me.GrpBox_BoutonsChoixTypeCalcul.Text = "Type de calcul"
        '
        'Txt_MasseKg
        '
        Me.Txt_MasseKg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_MasseKg.Location = New System.Drawing.Point(553, 32)
        Me.Txt_MasseKg.Name = "Txt_MasseKg"
        Me.Txt_MasseKg.ReadOnly = True
        Me.Txt_MasseKg.Size = New System.Drawing.Size(73, 20)
        Me.Txt_MasseKg.TabIndex = 241
        Me.Txt_MasseKg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_RepartitionPortance_Tableau
        '
        Me.PictureBox_RepartitionPortance_Tableau.BackColor = System.Drawing.Color.Black
        Me.PictureBox_RepartitionPortance_Tableau.Location = New System.Drawing.Point(877, 882)
        Me.PictureBox_RepartitionPortance_Tableau.Name = "PictureBox_RepartitionPortance_Tableau"
        Me.PictureBox_RepartitionPortance_Tableau.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_RepartitionPortance_Tableau.TabIndex = 233
        Me.PictureBox_RepartitionPortance_Tableau.TabStop = False
        '
        'Lbl_ControleCzoptmoinsun
        '
        Me.Lbl_ControleCzoptmoinsun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ControleCzoptmoinsun.Location = New System.Drawing.Point(481, 1021)
        Me.Lbl_ControleCzoptmoinsun.Name = "Lbl_ControleCzoptmoinsun"
        Me.Lbl_ControleCzoptmoinsun.Size = New System.Drawing.Size(159, 20)
        Me.Lbl_ControleCzoptmoinsun.TabIndex = 237
        '
        'Lbl_ControleCzopt
        '
        Me.Lbl_ControleCzopt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ControleCzopt.Location = New System.Drawing.Point(481, 1000)
        Me.Lbl_ControleCzopt.Name = "Lbl_ControleCzopt"
        Me.Lbl_ControleCzopt.Size = New System.Drawing.Size(159, 20)
        Me.Lbl_ControleCzopt.TabIndex = 236
        '
        'Lbl_ControleCzoptplusun
        '
        Me.Lbl_ControleCzoptplusun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ControleCzoptplusun.Location = New System.Drawing.Point(481, 979)
        Me.Lbl_ControleCzoptplusun.Name = "Lbl_ControleCzoptplusun"
        Me.Lbl_ControleCzoptplusun.Size = New System.Drawing.Size(159, 20)
        Me.Lbl_ControleCzoptplusun.TabIndex = 235
        '
        'Panel_Elliptiques
        '
        Me.Panel_Elliptiques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CzMaxElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CzMaxElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CmElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_Cm0Elliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CzProfilElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CentrePousseeElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AlphaElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxProfilElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_Alpha0Elliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AllongementElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AllongementElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CmElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_ReCordeEmplantureElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_ReCordeEmplantureElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxTotalElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxTotalElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CordeMoyenneElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_FoyerAileElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_ReCordeMoyenneElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AngleInduitElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CordeEmplantureElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_Cm0Elliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxInduitElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxInduitElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AngleInduitElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CordeMoyenneElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_ReCordeMoyenneElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CzProfilElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_SurfaceElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CordeEmplantureElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CentrePousseeElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_FinesseElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_SurfaceElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_FinesseElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_VitesseHorizontaleElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_TauxChuteElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_AlphaElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_TauxChuteElliptique_Tableau)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_VitesseHorizontaleElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_CxProfilElliptique)
        Me.Panel_Elliptiques.Controls.Add(Me.Txt_Alpha0Elliptique)
        Me.Panel_Elliptiques.Location = New System.Drawing.Point(262, 339)
        Me.Panel_Elliptiques.Name = "Panel_Elliptiques"
        Me.Panel_Elliptiques.Size = New System.Drawing.Size(222, 719)
        Me.Panel_Elliptiques.TabIndex = 240
        '
        'Txt_AlphaElliptique_Tableau
        '
        Me.Txt_AlphaElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AlphaElliptique_Tableau.Location = New System.Drawing.Point(62, 507)
        Me.Txt_AlphaElliptique_Tableau.Name = "Txt_AlphaElliptique_Tableau"
        Me.Txt_AlphaElliptique_Tableau.ReadOnly = True
        Me.Txt_AlphaElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AlphaElliptique_Tableau.TabIndex = 241
        Me.Txt_AlphaElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AllongementElliptique
        '
        Me.Txt_AllongementElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AllongementElliptique.ForeColor = System.Drawing.Color.Black
        Me.Txt_AllongementElliptique.Location = New System.Drawing.Point(141, 104)
        Me.Txt_AllongementElliptique.Name = "Txt_AllongementElliptique"
        Me.Txt_AllongementElliptique.ReadOnly = True
        Me.Txt_AllongementElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AllongementElliptique.TabIndex = 237
        Me.Txt_AllongementElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeEmplantureElliptique
        '
        Me.Txt_ReCordeEmplantureElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeEmplantureElliptique.ForeColor = System.Drawing.Color.Blue
        Me.Txt_ReCordeEmplantureElliptique.Location = New System.Drawing.Point(141, 182)
        Me.Txt_ReCordeEmplantureElliptique.Name = "Txt_ReCordeEmplantureElliptique"
        Me.Txt_ReCordeEmplantureElliptique.ReadOnly = True
        Me.Txt_ReCordeEmplantureElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeEmplantureElliptique.TabIndex = 234
        Me.Txt_ReCordeEmplantureElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeEmplantureElliptique_Tableau
        '
        Me.Txt_ReCordeEmplantureElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeEmplantureElliptique_Tableau.ForeColor = System.Drawing.Color.Blue
        Me.Txt_ReCordeEmplantureElliptique_Tableau.Location = New System.Drawing.Point(62, 182)
        Me.Txt_ReCordeEmplantureElliptique_Tableau.Name = "Txt_ReCordeEmplantureElliptique_Tableau"
        Me.Txt_ReCordeEmplantureElliptique_Tableau.ReadOnly = True
        Me.Txt_ReCordeEmplantureElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeEmplantureElliptique_Tableau.TabIndex = 236
        Me.Txt_ReCordeEmplantureElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxTotalElliptique
        '
        Me.Txt_CxTotalElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxTotalElliptique.Location = New System.Drawing.Point(141, 404)
        Me.Txt_CxTotalElliptique.Name = "Txt_CxTotalElliptique"
        Me.Txt_CxTotalElliptique.ReadOnly = True
        Me.Txt_CxTotalElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxTotalElliptique.TabIndex = 113
        Me.Txt_CxTotalElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxTotalElliptique_Tableau
        '
        Me.Txt_CxTotalElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxTotalElliptique_Tableau.Location = New System.Drawing.Point(62, 404)
        Me.Txt_CxTotalElliptique_Tableau.Name = "Txt_CxTotalElliptique_Tableau"
        Me.Txt_CxTotalElliptique_Tableau.ReadOnly = True
        Me.Txt_CxTotalElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxTotalElliptique_Tableau.TabIndex = 182
        Me.Txt_CxTotalElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeMoyenneElliptique
        '
        Me.Txt_CordeMoyenneElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeMoyenneElliptique.Location = New System.Drawing.Point(141, 78)
        Me.Txt_CordeMoyenneElliptique.Name = "Txt_CordeMoyenneElliptique"
        Me.Txt_CordeMoyenneElliptique.ReadOnly = True
        Me.Txt_CordeMoyenneElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeMoyenneElliptique.TabIndex = 99
        Me.Txt_CordeMoyenneElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeMoyenneElliptique
        '
        Me.Txt_ReCordeMoyenneElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeMoyenneElliptique.ForeColor = System.Drawing.Color.Green
        Me.Txt_ReCordeMoyenneElliptique.Location = New System.Drawing.Point(141, 208)
        Me.Txt_ReCordeMoyenneElliptique.Name = "Txt_ReCordeMoyenneElliptique"
        Me.Txt_ReCordeMoyenneElliptique.ReadOnly = True
        Me.Txt_ReCordeMoyenneElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeMoyenneElliptique.TabIndex = 101
        Me.Txt_ReCordeMoyenneElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AngleInduitElliptique_Tableau
        '
        Me.Txt_AngleInduitElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AngleInduitElliptique_Tableau.Location = New System.Drawing.Point(62, 286)
        Me.Txt_AngleInduitElliptique_Tableau.Name = "Txt_AngleInduitElliptique_Tableau"
        Me.Txt_AngleInduitElliptique_Tableau.ReadOnly = True
        Me.Txt_AngleInduitElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AngleInduitElliptique_Tableau.TabIndex = 179
        Me.Txt_AngleInduitElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeEmplantureElliptique
        '
        Me.Txt_CordeEmplantureElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeEmplantureElliptique.Location = New System.Drawing.Point(141, 25)
        Me.Txt_CordeEmplantureElliptique.Name = "Txt_CordeEmplantureElliptique"
        Me.Txt_CordeEmplantureElliptique.ReadOnly = True
        Me.Txt_CordeEmplantureElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeEmplantureElliptique.TabIndex = 109
        Me.Txt_CordeEmplantureElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxInduitElliptique
        '
        Me.Txt_CxInduitElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxInduitElliptique.Location = New System.Drawing.Point(141, 260)
        Me.Txt_CxInduitElliptique.Name = "Txt_CxInduitElliptique"
        Me.Txt_CxInduitElliptique.ReadOnly = True
        Me.Txt_CxInduitElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxInduitElliptique.TabIndex = 95
        Me.Txt_CxInduitElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxInduitElliptique_Tableau
        '
        Me.Txt_CxInduitElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxInduitElliptique_Tableau.Location = New System.Drawing.Point(62, 260)
        Me.Txt_CxInduitElliptique_Tableau.Name = "Txt_CxInduitElliptique_Tableau"
        Me.Txt_CxInduitElliptique_Tableau.ReadOnly = True
        Me.Txt_CxInduitElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxInduitElliptique_Tableau.TabIndex = 133
        Me.Txt_CxInduitElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AngleInduitElliptique
        '
        Me.Txt_AngleInduitElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AngleInduitElliptique.Location = New System.Drawing.Point(141, 286)
        Me.Txt_AngleInduitElliptique.Name = "Txt_AngleInduitElliptique"
        Me.Txt_AngleInduitElliptique.ReadOnly = True
        Me.Txt_AngleInduitElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AngleInduitElliptique.TabIndex = 177
        Me.Txt_AngleInduitElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeMoyenneElliptique_Tableau
        '
        Me.Txt_CordeMoyenneElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeMoyenneElliptique_Tableau.Location = New System.Drawing.Point(62, 78)
        Me.Txt_CordeMoyenneElliptique_Tableau.Name = "Txt_CordeMoyenneElliptique_Tableau"
        Me.Txt_CordeMoyenneElliptique_Tableau.ReadOnly = True
        Me.Txt_CordeMoyenneElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeMoyenneElliptique_Tableau.TabIndex = 135
        Me.Txt_CordeMoyenneElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeMoyenneElliptique_Tableau
        '
        Me.Txt_ReCordeMoyenneElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeMoyenneElliptique_Tableau.ForeColor = System.Drawing.Color.Green
        Me.Txt_ReCordeMoyenneElliptique_Tableau.Location = New System.Drawing.Point(62, 208)
        Me.Txt_ReCordeMoyenneElliptique_Tableau.Name = "Txt_ReCordeMoyenneElliptique_Tableau"
        Me.Txt_ReCordeMoyenneElliptique_Tableau.ReadOnly = True
        Me.Txt_ReCordeMoyenneElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeMoyenneElliptique_Tableau.TabIndex = 136
        Me.Txt_ReCordeMoyenneElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_SurfaceElliptique_Tableau
        '
        Me.Txt_SurfaceElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_SurfaceElliptique_Tableau.Location = New System.Drawing.Point(62, 130)
        Me.Txt_SurfaceElliptique_Tableau.Name = "Txt_SurfaceElliptique_Tableau"
        Me.Txt_SurfaceElliptique_Tableau.ReadOnly = True
        Me.Txt_SurfaceElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_SurfaceElliptique_Tableau.TabIndex = 134
        Me.Txt_SurfaceElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeEmplantureElliptique_Tableau
        '
        Me.Txt_CordeEmplantureElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeEmplantureElliptique_Tableau.Location = New System.Drawing.Point(62, 26)
        Me.Txt_CordeEmplantureElliptique_Tableau.Name = "Txt_CordeEmplantureElliptique_Tableau"
        Me.Txt_CordeEmplantureElliptique_Tableau.ReadOnly = True
        Me.Txt_CordeEmplantureElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeEmplantureElliptique_Tableau.TabIndex = 140
        Me.Txt_CordeEmplantureElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FinesseElliptique_Tableau
        '
        Me.Txt_FinesseElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_FinesseElliptique_Tableau.Location = New System.Drawing.Point(62, 430)
        Me.Txt_FinesseElliptique_Tableau.Name = "Txt_FinesseElliptique_Tableau"
        Me.Txt_FinesseElliptique_Tableau.ReadOnly = True
        Me.Txt_FinesseElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FinesseElliptique_Tableau.TabIndex = 131
        Me.Txt_FinesseElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_SurfaceElliptique
        '
        Me.Txt_SurfaceElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_SurfaceElliptique.Location = New System.Drawing.Point(141, 130)
        Me.Txt_SurfaceElliptique.Name = "Txt_SurfaceElliptique"
        Me.Txt_SurfaceElliptique.ReadOnly = True
        Me.Txt_SurfaceElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_SurfaceElliptique.TabIndex = 97
        Me.Txt_SurfaceElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FinesseElliptique
        '
        Me.Txt_FinesseElliptique.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Txt_FinesseElliptique.Location = New System.Drawing.Point(141, 430)
        Me.Txt_FinesseElliptique.Name = "Txt_FinesseElliptique"
        Me.Txt_FinesseElliptique.ReadOnly = True
        Me.Txt_FinesseElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FinesseElliptique.TabIndex = 91
        Me.Txt_FinesseElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_VitesseHorizontaleElliptique_Tableau
        '
        Me.Txt_VitesseHorizontaleElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseHorizontaleElliptique_Tableau.Location = New System.Drawing.Point(62, 456)
        Me.Txt_VitesseHorizontaleElliptique_Tableau.Name = "Txt_VitesseHorizontaleElliptique_Tableau"
        Me.Txt_VitesseHorizontaleElliptique_Tableau.ReadOnly = True
        Me.Txt_VitesseHorizontaleElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseHorizontaleElliptique_Tableau.TabIndex = 215
        Me.Txt_VitesseHorizontaleElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_TauxChuteElliptique
        '
        Me.Txt_TauxChuteElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_TauxChuteElliptique.Location = New System.Drawing.Point(141, 481)
        Me.Txt_TauxChuteElliptique.Name = "Txt_TauxChuteElliptique"
        Me.Txt_TauxChuteElliptique.ReadOnly = True
        Me.Txt_TauxChuteElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_TauxChuteElliptique.TabIndex = 217
        Me.Txt_TauxChuteElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AlphaElliptique
        '
        Me.Txt_AlphaElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AlphaElliptique.Location = New System.Drawing.Point(141, 507)
        Me.Txt_AlphaElliptique.Name = "Txt_AlphaElliptique"
        Me.Txt_AlphaElliptique.ReadOnly = True
        Me.Txt_AlphaElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AlphaElliptique.TabIndex = 180
        Me.Txt_AlphaElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_TauxChuteElliptique_Tableau
        '
        Me.Txt_TauxChuteElliptique_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_TauxChuteElliptique_Tableau.Location = New System.Drawing.Point(62, 481)
        Me.Txt_TauxChuteElliptique_Tableau.Name = "Txt_TauxChuteElliptique_Tableau"
        Me.Txt_TauxChuteElliptique_Tableau.ReadOnly = True
        Me.Txt_TauxChuteElliptique_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_TauxChuteElliptique_Tableau.TabIndex = 219
        Me.Txt_TauxChuteElliptique_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_VitesseHorizontaleElliptique
        '
        Me.Txt_VitesseHorizontaleElliptique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseHorizontaleElliptique.Location = New System.Drawing.Point(141, 456)
        Me.Txt_VitesseHorizontaleElliptique.Name = "Txt_VitesseHorizontaleElliptique"
        Me.Txt_VitesseHorizontaleElliptique.ReadOnly = True
        Me.Txt_VitesseHorizontaleElliptique.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseHorizontaleElliptique.TabIndex = 212
        Me.Txt_VitesseHorizontaleElliptique.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_CoefMoment
        '
        Me.Lbl_CoefMoment.Location = New System.Drawing.Point(488, 902)
        Me.Lbl_CoefMoment.Name = "Lbl_CoefMoment"
        Me.Lbl_CoefMoment.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CoefMoment.TabIndex = 219
        Me.Lbl_CoefMoment.Text = "Cm à Re en cours"
        Me.Lbl_CoefMoment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_PolairesElliptique_Tableau
        '
        Me.PictureBox_PolairesElliptique_Tableau.BackColor = System.Drawing.Color.Black
        Me.PictureBox_PolairesElliptique_Tableau.Location = New System.Drawing.Point(7, 520)
        Me.PictureBox_PolairesElliptique_Tableau.Name = "PictureBox_PolairesElliptique_Tableau"
        Me.PictureBox_PolairesElliptique_Tableau.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_PolairesElliptique_Tableau.TabIndex = 239
        Me.PictureBox_PolairesElliptique_Tableau.TabStop = False
        '
        'PictureBox_PolairesElliptique
        '
        Me.PictureBox_PolairesElliptique.BackColor = System.Drawing.Color.Black
        Me.PictureBox_PolairesElliptique.Location = New System.Drawing.Point(7, 339)
        Me.PictureBox_PolairesElliptique.Name = "PictureBox_PolairesElliptique"
        Me.PictureBox_PolairesElliptique.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_PolairesElliptique.TabIndex = 238
        Me.PictureBox_PolairesElliptique.TabStop = False
        '
        'Lbl_ReSaumon
        '
        Me.Lbl_ReSaumon.Location = New System.Drawing.Point(488, 499)
        Me.Lbl_ReSaumon.Name = "Lbl_ReSaumon"
        Me.Lbl_ReSaumon.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_ReSaumon.TabIndex = 205
        Me.Lbl_ReSaumon.Text = "Re au saumon"
        Me.Lbl_ReSaumon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpBox_BoutonsOptimisationAile
        '
        Me.GrpBox_BoutonsOptimisationAile.BackColor = System.Drawing.SystemColors.Control
        Me.GrpBox_BoutonsOptimisationAile.Controls.Add(Me.RBt_OptimisationAileVzMin)
        Me.GrpBox_BoutonsOptimisationAile.Controls.Add(Me.RBt_OptimisationAileCxMin)
        Me.GrpBox_BoutonsOptimisationAile.Controls.Add(Me.RBt_OptimisationAileFinesseMax)
        Me.GrpBox_BoutonsOptimisationAile.Location = New System.Drawing.Point(749, 9)
        Me.GrpBox_BoutonsOptimisationAile.Name = "GrpBox_BoutonsOptimisationAile"
        Me.GrpBox_BoutonsOptimisationAile.Size = New System.Drawing.Size(130, 113)
        Me.GrpBox_BoutonsOptimisationAile.TabIndex = 127
        Me.GrpBox_BoutonsOptimisationAile.TabStop = False
        Me.GrpBox_BoutonsOptimisationAile.Text = "Optimisation de l'aile"
        '
        'PictureBox_RepartitionPortance
        '
        Me.PictureBox_RepartitionPortance.BackColor = System.Drawing.Color.Black
        Me.PictureBox_RepartitionPortance.Location = New System.Drawing.Point(7, 882)
        Me.PictureBox_RepartitionPortance.Name = "PictureBox_RepartitionPortance"
        Me.PictureBox_RepartitionPortance.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_RepartitionPortance.TabIndex = 234
        Me.PictureBox_RepartitionPortance.TabStop = False
        '
        'Lbl_Cm0Profil
        '
        Me.Lbl_Cm0Profil.Location = New System.Drawing.Point(488, 928)
        Me.Lbl_Cm0Profil.Name = "Lbl_Cm0Profil"
        Me.Lbl_Cm0Profil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_Cm0Profil.TabIndex = 223
        Me.Lbl_Cm0Profil.Text = "Cm0 à Re en cours"
        Me.Lbl_Cm0Profil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_ATrapeze
        '
        Me.Lbl_ATrapeze.Location = New System.Drawing.Point(488, 447)
        Me.Lbl_ATrapeze.Name = "Lbl_ATrapeze"
        Me.Lbl_ATrapeze.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_ATrapeze.TabIndex = 162
        Me.Lbl_ATrapeze.Text = "Allongement"
        Me.Lbl_ATrapeze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_AilesElliptiques
        '
        Me.PictureBox_AilesElliptiques.BackColor = System.Drawing.Color.Black
        Me.PictureBox_AilesElliptiques.Location = New System.Drawing.Point(6, 128)
        Me.PictureBox_AilesElliptiques.Name = "PictureBox_AilesElliptiques"
        Me.PictureBox_AilesElliptiques.Size = New System.Drawing.Size(500, 200)
        Me.PictureBox_AilesElliptiques.TabIndex = 237
        Me.PictureBox_AilesElliptiques.TabStop = False
        '
        'PictureBox_RepartitionCz
        '
        Me.PictureBox_RepartitionCz.BackColor = System.Drawing.Color.Black
        Me.PictureBox_RepartitionCz.Location = New System.Drawing.Point(7, 701)
        Me.PictureBox_RepartitionCz.Name = "PictureBox_RepartitionCz"
        Me.PictureBox_RepartitionCz.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_RepartitionCz.TabIndex = 233
        Me.PictureBox_RepartitionCz.TabStop = False
        '
        'Lbl_CzProfilReEnCours
        '
        Me.Lbl_CzProfilReEnCours.Location = New System.Drawing.Point(488, 655)
        Me.Lbl_CzProfilReEnCours.Name = "Lbl_CzProfilReEnCours"
        Me.Lbl_CzProfilReEnCours.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CzProfilReEnCours.TabIndex = 104
        Me.Lbl_CzProfilReEnCours.Text = "Cz profil à Re en cours"
        Me.Lbl_CzProfilReEnCours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_AlphaProfil
        '
        Me.Lbl_AlphaProfil.Location = New System.Drawing.Point(488, 850)
        Me.Lbl_AlphaProfil.Name = "Lbl_AlphaProfil"
        Me.Lbl_AlphaProfil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_AlphaProfil.TabIndex = 181
        Me.Lbl_AlphaProfil.Text = "Alpha à Re en cours (°)"
        Me.Lbl_AlphaProfil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CxXFoil
        '
        Me.Lbl_CxXFoil.Location = New System.Drawing.Point(488, 721)
        Me.Lbl_CxXFoil.Name = "Lbl_CxXFoil"
        Me.Lbl_CxXFoil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CxXFoil.TabIndex = 112
        Me.Lbl_CxXFoil.Text = "Cx profil à Re en cours"
        Me.Lbl_CxXFoil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_ReEmplanture
        '
        Me.Lbl_ReEmplanture.Location = New System.Drawing.Point(488, 525)
        Me.Lbl_ReEmplanture.Name = "Lbl_ReEmplanture"
        Me.Lbl_ReEmplanture.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_ReEmplanture.TabIndex = 207
        Me.Lbl_ReEmplanture.Text = "Re à l'emplanture"
        Me.Lbl_ReEmplanture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_RepartitionCz_Tableau
        '
        Me.PictureBox_RepartitionCz_Tableau.BackColor = System.Drawing.Color.Black
        Me.PictureBox_RepartitionCz_Tableau.Location = New System.Drawing.Point(877, 701)
        Me.PictureBox_RepartitionCz_Tableau.Name = "PictureBox_RepartitionCz_Tableau"
        Me.PictureBox_RepartitionCz_Tableau.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_RepartitionCz_Tableau.TabIndex = 232
        Me.PictureBox_RepartitionCz_Tableau.TabStop = False
        '
        'Panel_ChoixUtilisateur
        '
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_ChargeAlaireKgm)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_Envergure)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Lbl_Envergure)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_ChargeAlaire)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Lbl_ChargeAlaire)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_Envergurem)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_CzAile)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Lbl_CzAile)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Txt_Allongement)
        Me.Panel_ChoixUtilisateur.Controls.Add(Me.Lbl_Allongement)
        Me.Panel_ChoixUtilisateur.Location = New System.Drawing.Point(7, 3)
        Me.Panel_ChoixUtilisateur.Name = "Panel_ChoixUtilisateur"
        Me.Panel_ChoixUtilisateur.Size = New System.Drawing.Size(321, 119)
        Me.Panel_ChoixUtilisateur.TabIndex = 0
        '
        'Lbl_Envergure
        '
        Me.Lbl_Envergure.AutoSize = True
        Me.Lbl_Envergure.Location = New System.Drawing.Point(6, 6)
        Me.Lbl_Envergure.Name = "Lbl_Envergure"
        Me.Lbl_Envergure.Size = New System.Drawing.Size(117, 13)
        Me.Lbl_Envergure.TabIndex = 83
        Me.Lbl_Envergure.Text = "Envergure choisie (mm)"
        '
        'Lbl_ChargeAlaire
        '
        Me.Lbl_ChargeAlaire.AutoSize = True
        Me.Lbl_ChargeAlaire.Location = New System.Drawing.Point(6, 32)
        Me.Lbl_ChargeAlaire.Name = "Lbl_ChargeAlaire"
        Me.Lbl_ChargeAlaire.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_ChargeAlaire.TabIndex = 85
        Me.Lbl_ChargeAlaire.Text = "Charge Alaire choisie (g/dm²)"
        '
        'Txt_Envergurem
        '
        Me.Txt_Envergurem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Envergurem.Location = New System.Drawing.Point(241, 3)
        Me.Txt_Envergurem.Name = "Txt_Envergurem"
        Me.Txt_Envergurem.ReadOnly = True
        Me.Txt_Envergurem.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Envergurem.TabIndex = 123
        Me.Txt_Envergurem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_CzAile
        '
        Me.Lbl_CzAile.AutoSize = True
        Me.Lbl_CzAile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CzAile.Location = New System.Drawing.Point(6, 58)
        Me.Lbl_CzAile.Name = "Lbl_CzAile"
        Me.Lbl_CzAile.Size = New System.Drawing.Size(145, 13)
        Me.Lbl_CzAile.TabIndex = 87
        Me.Lbl_CzAile.Text = "Domaine de vol (Cz aile)"
        '
        'Lbl_Allongement
        '
        Me.Lbl_Allongement.AutoSize = True
        Me.Lbl_Allongement.Location = New System.Drawing.Point(6, 84)
        Me.Lbl_Allongement.Name = "Lbl_Allongement"
        Me.Lbl_Allongement.Size = New System.Drawing.Size(145, 13)
        Me.Lbl_Allongement.TabIndex = 89
        Me.Lbl_Allongement.Text = "Allongement elliptique optimal"
        '
        'Txt_FinesseOptEnCours
        '
        Me.Txt_FinesseOptEnCours.BackColor = System.Drawing.Color.DarkGray
        Me.Txt_FinesseOptEnCours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FinesseOptEnCours.ForeColor = System.Drawing.Color.White
        Me.Txt_FinesseOptEnCours.Location = New System.Drawing.Point(527, 218)
        Me.Txt_FinesseOptEnCours.Name = "Txt_FinesseOptEnCours"
        Me.Txt_FinesseOptEnCours.ReadOnly = True
        Me.Txt_FinesseOptEnCours.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FinesseOptEnCours.TabIndex = 199
        Me.Txt_FinesseOptEnCours.Text = "0"
        Me.Txt_FinesseOptEnCours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Alpha0Profil
        '
        Me.Lbl_Alpha0Profil.Location = New System.Drawing.Point(488, 876)
        Me.Lbl_Alpha0Profil.Name = "Lbl_Alpha0Profil"
        Me.Lbl_Alpha0Profil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_Alpha0Profil.TabIndex = 116
        Me.Lbl_Alpha0Profil.Text = "Alpha0 à Re en cours (°)"
        Me.Lbl_Alpha0Profil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_AilesTrapezes
        '
        Me.PictureBox_AilesTrapezes.BackColor = System.Drawing.Color.Black
        Me.PictureBox_AilesTrapezes.Location = New System.Drawing.Point(625, 128)
        Me.PictureBox_AilesTrapezes.Name = "PictureBox_AilesTrapezes"
        Me.PictureBox_AilesTrapezes.Size = New System.Drawing.Size(500, 200)
        Me.PictureBox_AilesTrapezes.TabIndex = 203
        Me.PictureBox_AilesTrapezes.TabStop = False
        '
        'Lbl_CxTotal
        '
        Me.Lbl_CxTotal.Location = New System.Drawing.Point(488, 747)
        Me.Lbl_CxTotal.Name = "Lbl_CxTotal"
        Me.Lbl_CxTotal.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CxTotal.TabIndex = 114
        Me.Lbl_CxTotal.Text = "Cx total"
        Me.Lbl_CxTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CordeMoyenne
        '
        Me.Lbl_CordeMoyenne.Location = New System.Drawing.Point(488, 421)
        Me.Lbl_CordeMoyenne.Name = "Lbl_CordeMoyenne"
        Me.Lbl_CordeMoyenne.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CordeMoyenne.TabIndex = 158
        Me.Lbl_CordeMoyenne.Text = "Corde moyenne (mm)"
        Me.Lbl_CordeMoyenne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Effilement
        '
        Me.Lbl_Effilement.Location = New System.Drawing.Point(488, 346)
        Me.Lbl_Effilement.Name = "Lbl_Effilement"
        Me.Lbl_Effilement.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_Effilement.TabIndex = 173
        Me.Lbl_Effilement.Text = "Effilement:"
        Me.Lbl_Effilement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CordeSaumon
        '
        Me.Lbl_CordeSaumon.Location = New System.Drawing.Point(488, 395)
        Me.Lbl_CordeSaumon.Name = "Lbl_CordeSaumon"
        Me.Lbl_CordeSaumon.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CordeSaumon.TabIndex = 160
        Me.Lbl_CordeSaumon.Text = "Corde au saumon (mm)"
        Me.Lbl_CordeSaumon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_FoyerProfil
        '
        Me.Lbl_FoyerProfil.Location = New System.Drawing.Point(488, 577)
        Me.Lbl_FoyerProfil.Name = "Lbl_FoyerProfil"
        Me.Lbl_FoyerProfil.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_FoyerProfil.TabIndex = 184
        Me.Lbl_FoyerProfil.Text = "Foyer de l'aile (mm)"
        Me.Lbl_FoyerProfil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_PolairesTrapeze
        '
        Me.PictureBox_PolairesTrapeze.BackColor = System.Drawing.Color.Black
        Me.PictureBox_PolairesTrapeze.Location = New System.Drawing.Point(877, 339)
        Me.PictureBox_PolairesTrapeze.Name = "PictureBox_PolairesTrapeze"
        Me.PictureBox_PolairesTrapeze.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_PolairesTrapeze.TabIndex = 222
        Me.PictureBox_PolairesTrapeze.TabStop = False
        '
        'Lbl_ReEnCoursCordeMoyenne
        '
        Me.Lbl_ReEnCoursCordeMoyenne.Location = New System.Drawing.Point(488, 551)
        Me.Lbl_ReEnCoursCordeMoyenne.Name = "Lbl_ReEnCoursCordeMoyenne"
        Me.Lbl_ReEnCoursCordeMoyenne.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_ReEnCoursCordeMoyenne.TabIndex = 102
        Me.Lbl_ReEnCoursCordeMoyenne.Text = "Re corde moyenne"
        Me.Lbl_ReEnCoursCordeMoyenne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_PolairesTrapeze_Tableau
        '
        Me.PictureBox_PolairesTrapeze_Tableau.BackColor = System.Drawing.Color.Black
        Me.PictureBox_PolairesTrapeze_Tableau.Location = New System.Drawing.Point(877, 520)
        Me.PictureBox_PolairesTrapeze_Tableau.Name = "PictureBox_PolairesTrapeze_Tableau"
        Me.PictureBox_PolairesTrapeze_Tableau.Size = New System.Drawing.Size(250, 180)
        Me.PictureBox_PolairesTrapeze_Tableau.TabIndex = 224
        Me.PictureBox_PolairesTrapeze_Tableau.TabStop = False
        '
        'Panel_Trapezes
        '
        Me.Panel_Trapezes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CzMaxTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CzMaxTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CmTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Cm0Trapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CzProfilTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CentrePousseeTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AlphaTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxProfilTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Alpha0Trapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CmTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Cm0Trapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CzProfilTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CentrePousseeTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AlphaTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxProfilTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Alpha0Trapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_TauxChuteTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_TauxChuteTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AngleInduitTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_FinesseTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AngleInduitTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxTotalTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_FinesseTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxTotalTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxInduitTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CxInduitTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeMoyenTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeMoyenneTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeEmplantureTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeSaumonTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeEmplantureTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_ReCordeSaumonTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeEmplantureTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Effilement)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_SurfaceTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_SurfaceTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AllongementTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeSaumonTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_FoyeAileTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeMoyenneTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_FoyerAileTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_AllongementTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeEmplantureTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.TrackBar_Effilement)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeSaumonTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_VitesseHorizontaleTrapeze)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_CordeMoyenneTrapeze_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_Effilement_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.TrackBar_Effilement_Tableau)
        Me.Panel_Trapezes.Controls.Add(Me.Txt_VitesseHorizontaleTrapeze_Tableau)
        Me.Panel_Trapezes.Location = New System.Drawing.Point(637, 339)
        Me.Panel_Trapezes.Name = "Panel_Trapezes"
        Me.Panel_Trapezes.Size = New System.Drawing.Size(234, 719)
        Me.Panel_Trapezes.TabIndex = 175
        '
        'Txt_AlphaTrapeze_Tableau
        '
        Me.Txt_AlphaTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AlphaTrapeze_Tableau.Location = New System.Drawing.Point(93, 507)
        Me.Txt_AlphaTrapeze_Tableau.Name = "Txt_AlphaTrapeze_Tableau"
        Me.Txt_AlphaTrapeze_Tableau.ReadOnly = True
        Me.Txt_AlphaTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AlphaTrapeze_Tableau.TabIndex = 250
        Me.Txt_AlphaTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AlphaTrapeze
        '
        Me.Txt_AlphaTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AlphaTrapeze.Location = New System.Drawing.Point(7, 507)
        Me.Txt_AlphaTrapeze.Name = "Txt_AlphaTrapeze"
        Me.Txt_AlphaTrapeze.ReadOnly = True
        Me.Txt_AlphaTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AlphaTrapeze.TabIndex = 243
        Me.Txt_AlphaTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_TauxChuteTrapeze
        '
        Me.Txt_TauxChuteTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_TauxChuteTrapeze.Location = New System.Drawing.Point(7, 481)
        Me.Txt_TauxChuteTrapeze.Name = "Txt_TauxChuteTrapeze"
        Me.Txt_TauxChuteTrapeze.ReadOnly = True
        Me.Txt_TauxChuteTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_TauxChuteTrapeze.TabIndex = 238
        Me.Txt_TauxChuteTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_TauxChuteTrapeze_Tableau
        '
        Me.Txt_TauxChuteTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_TauxChuteTrapeze_Tableau.Location = New System.Drawing.Point(93, 481)
        Me.Txt_TauxChuteTrapeze_Tableau.Name = "Txt_TauxChuteTrapeze_Tableau"
        Me.Txt_TauxChuteTrapeze_Tableau.ReadOnly = True
        Me.Txt_TauxChuteTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_TauxChuteTrapeze_Tableau.TabIndex = 239
        Me.Txt_TauxChuteTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AngleInduitTrapeze_Tableau
        '
        Me.Txt_AngleInduitTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AngleInduitTrapeze_Tableau.Location = New System.Drawing.Point(93, 286)
        Me.Txt_AngleInduitTrapeze_Tableau.Name = "Txt_AngleInduitTrapeze_Tableau"
        Me.Txt_AngleInduitTrapeze_Tableau.ReadOnly = True
        Me.Txt_AngleInduitTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AngleInduitTrapeze_Tableau.TabIndex = 239
        Me.Txt_AngleInduitTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FinesseTrapeze_Tableau
        '
        Me.Txt_FinesseTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_FinesseTrapeze_Tableau.Location = New System.Drawing.Point(93, 430)
        Me.Txt_FinesseTrapeze_Tableau.Name = "Txt_FinesseTrapeze_Tableau"
        Me.Txt_FinesseTrapeze_Tableau.ReadOnly = True
        Me.Txt_FinesseTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FinesseTrapeze_Tableau.TabIndex = 239
        Me.Txt_FinesseTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AngleInduitTrapeze
        '
        Me.Txt_AngleInduitTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AngleInduitTrapeze.Location = New System.Drawing.Point(7, 286)
        Me.Txt_AngleInduitTrapeze.Name = "Txt_AngleInduitTrapeze"
        Me.Txt_AngleInduitTrapeze.ReadOnly = True
        Me.Txt_AngleInduitTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AngleInduitTrapeze.TabIndex = 238
        Me.Txt_AngleInduitTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxTotalTrapeze
        '
        Me.Txt_CxTotalTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxTotalTrapeze.Location = New System.Drawing.Point(7, 404)
        Me.Txt_CxTotalTrapeze.Name = "Txt_CxTotalTrapeze"
        Me.Txt_CxTotalTrapeze.ReadOnly = True
        Me.Txt_CxTotalTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxTotalTrapeze.TabIndex = 238
        Me.Txt_CxTotalTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FinesseTrapeze
        '
        Me.Txt_FinesseTrapeze.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Txt_FinesseTrapeze.Location = New System.Drawing.Point(7, 430)
        Me.Txt_FinesseTrapeze.Name = "Txt_FinesseTrapeze"
        Me.Txt_FinesseTrapeze.ReadOnly = True
        Me.Txt_FinesseTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FinesseTrapeze.TabIndex = 238
        Me.Txt_FinesseTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxTotalTrapeze_Tableau
        '
        Me.Txt_CxTotalTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxTotalTrapeze_Tableau.Location = New System.Drawing.Point(93, 404)
        Me.Txt_CxTotalTrapeze_Tableau.Name = "Txt_CxTotalTrapeze_Tableau"
        Me.Txt_CxTotalTrapeze_Tableau.ReadOnly = True
        Me.Txt_CxTotalTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxTotalTrapeze_Tableau.TabIndex = 239
        Me.Txt_CxTotalTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxInduitTrapeze_Tableau
        '
        Me.Txt_CxInduitTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxInduitTrapeze_Tableau.Location = New System.Drawing.Point(93, 260)
        Me.Txt_CxInduitTrapeze_Tableau.Name = "Txt_CxInduitTrapeze_Tableau"
        Me.Txt_CxInduitTrapeze_Tableau.ReadOnly = True
        Me.Txt_CxInduitTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxInduitTrapeze_Tableau.TabIndex = 219
        Me.Txt_CxInduitTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CxInduitTrapeze
        '
        Me.Txt_CxInduitTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CxInduitTrapeze.Location = New System.Drawing.Point(7, 260)
        Me.Txt_CxInduitTrapeze.Name = "Txt_CxInduitTrapeze"
        Me.Txt_CxInduitTrapeze.ReadOnly = True
        Me.Txt_CxInduitTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CxInduitTrapeze.TabIndex = 218
        Me.Txt_CxInduitTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeMoyenTrapeze_Tableau
        '
        Me.Txt_ReCordeMoyenTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeMoyenTrapeze_Tableau.ForeColor = System.Drawing.Color.Green
        Me.Txt_ReCordeMoyenTrapeze_Tableau.Location = New System.Drawing.Point(93, 208)
        Me.Txt_ReCordeMoyenTrapeze_Tableau.Name = "Txt_ReCordeMoyenTrapeze_Tableau"
        Me.Txt_ReCordeMoyenTrapeze_Tableau.ReadOnly = True
        Me.Txt_ReCordeMoyenTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeMoyenTrapeze_Tableau.TabIndex = 212
        Me.Txt_ReCordeMoyenTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeMoyenneTrapeze
        '
        Me.Txt_ReCordeMoyenneTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeMoyenneTrapeze.ForeColor = System.Drawing.Color.Green
        Me.Txt_ReCordeMoyenneTrapeze.Location = New System.Drawing.Point(7, 208)
        Me.Txt_ReCordeMoyenneTrapeze.Name = "Txt_ReCordeMoyenneTrapeze"
        Me.Txt_ReCordeMoyenneTrapeze.ReadOnly = True
        Me.Txt_ReCordeMoyenneTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeMoyenneTrapeze.TabIndex = 210
        Me.Txt_ReCordeMoyenneTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeEmplantureTrapeze_Tableau
        '
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.ForeColor = System.Drawing.Color.Blue
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.Location = New System.Drawing.Point(93, 182)
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.Name = "Txt_ReCordeEmplantureTrapeze_Tableau"
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.ReadOnly = True
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.TabIndex = 209
        Me.Txt_ReCordeEmplantureTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeSaumonTrapeze_Tableau
        '
        Me.Txt_ReCordeSaumonTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeSaumonTrapeze_Tableau.ForeColor = System.Drawing.Color.Red
        Me.Txt_ReCordeSaumonTrapeze_Tableau.Location = New System.Drawing.Point(93, 156)
        Me.Txt_ReCordeSaumonTrapeze_Tableau.Name = "Txt_ReCordeSaumonTrapeze_Tableau"
        Me.Txt_ReCordeSaumonTrapeze_Tableau.ReadOnly = True
        Me.Txt_ReCordeSaumonTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeSaumonTrapeze_Tableau.TabIndex = 208
        Me.Txt_ReCordeSaumonTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeEmplantureTrapeze
        '
        Me.Txt_ReCordeEmplantureTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeEmplantureTrapeze.ForeColor = System.Drawing.Color.Blue
        Me.Txt_ReCordeEmplantureTrapeze.Location = New System.Drawing.Point(7, 182)
        Me.Txt_ReCordeEmplantureTrapeze.Name = "Txt_ReCordeEmplantureTrapeze"
        Me.Txt_ReCordeEmplantureTrapeze.ReadOnly = True
        Me.Txt_ReCordeEmplantureTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeEmplantureTrapeze.TabIndex = 206
        Me.Txt_ReCordeEmplantureTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_ReCordeSaumonTrapeze
        '
        Me.Txt_ReCordeSaumonTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_ReCordeSaumonTrapeze.ForeColor = System.Drawing.Color.Red
        Me.Txt_ReCordeSaumonTrapeze.Location = New System.Drawing.Point(7, 156)
        Me.Txt_ReCordeSaumonTrapeze.Name = "Txt_ReCordeSaumonTrapeze"
        Me.Txt_ReCordeSaumonTrapeze.ReadOnly = True
        Me.Txt_ReCordeSaumonTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_ReCordeSaumonTrapeze.TabIndex = 204
        Me.Txt_ReCordeSaumonTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeEmplantureTrapeze_Tableau
        '
        Me.Txt_CordeEmplantureTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeEmplantureTrapeze_Tableau.Location = New System.Drawing.Point(93, 26)
        Me.Txt_CordeEmplantureTrapeze_Tableau.Name = "Txt_CordeEmplantureTrapeze_Tableau"
        Me.Txt_CordeEmplantureTrapeze_Tableau.ReadOnly = True
        Me.Txt_CordeEmplantureTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeEmplantureTrapeze_Tableau.TabIndex = 166
        Me.Txt_CordeEmplantureTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_SurfaceTrapeze_Tableau
        '
        Me.Txt_SurfaceTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_SurfaceTrapeze_Tableau.Location = New System.Drawing.Point(93, 130)
        Me.Txt_SurfaceTrapeze_Tableau.Name = "Txt_SurfaceTrapeze_Tableau"
        Me.Txt_SurfaceTrapeze_Tableau.ReadOnly = True
        Me.Txt_SurfaceTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_SurfaceTrapeze_Tableau.TabIndex = 200
        Me.Txt_SurfaceTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_SurfaceTrapeze
        '
        Me.Txt_SurfaceTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_SurfaceTrapeze.Location = New System.Drawing.Point(7, 130)
        Me.Txt_SurfaceTrapeze.Name = "Txt_SurfaceTrapeze"
        Me.Txt_SurfaceTrapeze.ReadOnly = True
        Me.Txt_SurfaceTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_SurfaceTrapeze.TabIndex = 197
        Me.Txt_SurfaceTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AllongementTrapeze
        '
        Me.Txt_AllongementTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AllongementTrapeze.ForeColor = System.Drawing.Color.Black
        Me.Txt_AllongementTrapeze.Location = New System.Drawing.Point(7, 104)
        Me.Txt_AllongementTrapeze.Name = "Txt_AllongementTrapeze"
        Me.Txt_AllongementTrapeze.ReadOnly = True
        Me.Txt_AllongementTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AllongementTrapeze.TabIndex = 161
        Me.Txt_AllongementTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeSaumonTrapeze
        '
        Me.Txt_CordeSaumonTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeSaumonTrapeze.Location = New System.Drawing.Point(7, 52)
        Me.Txt_CordeSaumonTrapeze.Name = "Txt_CordeSaumonTrapeze"
        Me.Txt_CordeSaumonTrapeze.ReadOnly = True
        Me.Txt_CordeSaumonTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeSaumonTrapeze.TabIndex = 159
        Me.Txt_CordeSaumonTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FoyeAileTrapeze_Tableau
        '
        Me.Txt_FoyeAileTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_FoyeAileTrapeze_Tableau.Location = New System.Drawing.Point(93, 234)
        Me.Txt_FoyeAileTrapeze_Tableau.Name = "Txt_FoyeAileTrapeze_Tableau"
        Me.Txt_FoyeAileTrapeze_Tableau.ReadOnly = True
        Me.Txt_FoyeAileTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FoyeAileTrapeze_Tableau.TabIndex = 210
        Me.Txt_FoyeAileTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeMoyenneTrapeze
        '
        Me.Txt_CordeMoyenneTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeMoyenneTrapeze.Location = New System.Drawing.Point(7, 78)
        Me.Txt_CordeMoyenneTrapeze.Name = "Txt_CordeMoyenneTrapeze"
        Me.Txt_CordeMoyenneTrapeze.ReadOnly = True
        Me.Txt_CordeMoyenneTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeMoyenneTrapeze.TabIndex = 157
        Me.Txt_CordeMoyenneTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FoyerAileTrapeze
        '
        Me.Txt_FoyerAileTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_FoyerAileTrapeze.Location = New System.Drawing.Point(7, 234)
        Me.Txt_FoyerAileTrapeze.Name = "Txt_FoyerAileTrapeze"
        Me.Txt_FoyerAileTrapeze.ReadOnly = True
        Me.Txt_FoyerAileTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_FoyerAileTrapeze.TabIndex = 208
        Me.Txt_FoyerAileTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_AllongementTrapeze_Tableau
        '
        Me.Txt_AllongementTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_AllongementTrapeze_Tableau.ForeColor = System.Drawing.Color.Black
        Me.Txt_AllongementTrapeze_Tableau.Location = New System.Drawing.Point(93, 104)
        Me.Txt_AllongementTrapeze_Tableau.Name = "Txt_AllongementTrapeze_Tableau"
        Me.Txt_AllongementTrapeze_Tableau.ReadOnly = True
        Me.Txt_AllongementTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_AllongementTrapeze_Tableau.TabIndex = 169
        Me.Txt_AllongementTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeEmplantureTrapeze
        '
        Me.Txt_CordeEmplantureTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeEmplantureTrapeze.Location = New System.Drawing.Point(7, 26)
        Me.Txt_CordeEmplantureTrapeze.Name = "Txt_CordeEmplantureTrapeze"
        Me.Txt_CordeEmplantureTrapeze.ReadOnly = True
        Me.Txt_CordeEmplantureTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeEmplantureTrapeze.TabIndex = 155
        Me.Txt_CordeEmplantureTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeSaumonTrapeze_Tableau
        '
        Me.Txt_CordeSaumonTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeSaumonTrapeze_Tableau.Location = New System.Drawing.Point(93, 52)
        Me.Txt_CordeSaumonTrapeze_Tableau.Name = "Txt_CordeSaumonTrapeze_Tableau"
        Me.Txt_CordeSaumonTrapeze_Tableau.ReadOnly = True
        Me.Txt_CordeSaumonTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeSaumonTrapeze_Tableau.TabIndex = 168
        Me.Txt_CordeSaumonTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_VitesseHorizontaleTrapeze
        '
        Me.Txt_VitesseHorizontaleTrapeze.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseHorizontaleTrapeze.Location = New System.Drawing.Point(7, 456)
        Me.Txt_VitesseHorizontaleTrapeze.Name = "Txt_VitesseHorizontaleTrapeze"
        Me.Txt_VitesseHorizontaleTrapeze.ReadOnly = True
        Me.Txt_VitesseHorizontaleTrapeze.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseHorizontaleTrapeze.TabIndex = 214
        Me.Txt_VitesseHorizontaleTrapeze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_CordeMoyenneTrapeze_Tableau
        '
        Me.Txt_CordeMoyenneTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_CordeMoyenneTrapeze_Tableau.Location = New System.Drawing.Point(93, 78)
        Me.Txt_CordeMoyenneTrapeze_Tableau.Name = "Txt_CordeMoyenneTrapeze_Tableau"
        Me.Txt_CordeMoyenneTrapeze_Tableau.ReadOnly = True
        Me.Txt_CordeMoyenneTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_CordeMoyenneTrapeze_Tableau.TabIndex = 167
        Me.Txt_CordeMoyenneTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_VitesseHorizontaleTrapeze_Tableau
        '
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.Location = New System.Drawing.Point(93, 456)
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.Name = "Txt_VitesseHorizontaleTrapeze_Tableau"
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.ReadOnly = True
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.TabIndex = 216
        Me.Txt_VitesseHorizontaleTrapeze_Tableau.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_TauxChute
        '
        Me.Lbl_TauxChute.Location = New System.Drawing.Point(488, 824)
        Me.Lbl_TauxChute.Name = "Lbl_TauxChute"
        Me.Lbl_TauxChute.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_TauxChute.TabIndex = 218
        Me.Lbl_TauxChute.Text = "Taux de chute (m/s)"
        Me.Lbl_TauxChute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CxInduitElliptique
        '
        Me.Lbl_CxInduitElliptique.Location = New System.Drawing.Point(488, 603)
        Me.Lbl_CxInduitElliptique.Name = "Lbl_CxInduitElliptique"
        Me.Lbl_CxInduitElliptique.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CxInduitElliptique.TabIndex = 96
        Me.Lbl_CxInduitElliptique.Text = "Cx induit"
        Me.Lbl_CxInduitElliptique.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_AngleInduit
        '
        Me.Lbl_AngleInduit.Location = New System.Drawing.Point(488, 629)
        Me.Lbl_AngleInduit.Name = "Lbl_AngleInduit"
        Me.Lbl_AngleInduit.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_AngleInduit.TabIndex = 178
        Me.Lbl_AngleInduit.Text = "Angle induit"
        Me.Lbl_AngleInduit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_CordeEmplantureElliptique
        '
        Me.Lbl_CordeEmplantureElliptique.Location = New System.Drawing.Point(488, 369)
        Me.Lbl_CordeEmplantureElliptique.Name = "Lbl_CordeEmplantureElliptique"
        Me.Lbl_CordeEmplantureElliptique.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_CordeEmplantureElliptique.TabIndex = 110
        Me.Lbl_CordeEmplantureElliptique.Text = "Corde à l'emplanture (mm)"
        Me.Lbl_CordeEmplantureElliptique.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Masse
        '
        Me.Lbl_Masse.AutoSize = True
        Me.Lbl_Masse.Location = New System.Drawing.Point(341, 36)
        Me.Lbl_Masse.Name = "Lbl_Masse"
        Me.Lbl_Masse.Size = New System.Drawing.Size(99, 13)
        Me.Lbl_Masse.TabIndex = 106
        Me.Lbl_Masse.Text = "Masse maximum (g)"
        '
        'Txt_Masse
        '
        Me.Txt_Masse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Masse.Location = New System.Drawing.Point(474, 32)
        Me.Txt_Masse.Name = "Txt_Masse"
        Me.Txt_Masse.ReadOnly = True
        Me.Txt_Masse.Size = New System.Drawing.Size(73, 20)
        Me.Txt_Masse.TabIndex = 105
        Me.Txt_Masse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_SurfaceRappel
        '
        Me.Lbl_SurfaceRappel.Location = New System.Drawing.Point(488, 473)
        Me.Lbl_SurfaceRappel.Name = "Lbl_SurfaceRappel"
        Me.Lbl_SurfaceRappel.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_SurfaceRappel.TabIndex = 98
        Me.Lbl_SurfaceRappel.Text = "Surface (dm²)"
        Me.Lbl_SurfaceRappel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_VitesseEnPalier
        '
        Me.Txt_VitesseEnPalier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseEnPalier.Location = New System.Drawing.Point(473, 6)
        Me.Txt_VitesseEnPalier.Name = "Txt_VitesseEnPalier"
        Me.Txt_VitesseEnPalier.ReadOnly = True
        Me.Txt_VitesseEnPalier.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseEnPalier.TabIndex = 93
        Me.Txt_VitesseEnPalier.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Finesse
        '
        Me.Lbl_Finesse.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Lbl_Finesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Finesse.Location = New System.Drawing.Point(488, 773)
        Me.Lbl_Finesse.Name = "Lbl_Finesse"
        Me.Lbl_Finesse.Size = New System.Drawing.Size(143, 13)
        Me.Lbl_Finesse.TabIndex = 92
        Me.Lbl_Finesse.Text = "Finesse"
        Me.Lbl_Finesse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_VitesseKmH
        '
        Me.Txt_VitesseKmH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_VitesseKmH.Location = New System.Drawing.Point(552, 6)
        Me.Txt_VitesseKmH.Name = "Txt_VitesseKmH"
        Me.Txt_VitesseKmH.ReadOnly = True
        Me.Txt_VitesseKmH.Size = New System.Drawing.Size(73, 20)
        Me.Txt_VitesseKmH.TabIndex = 124
        Me.Txt_VitesseKmH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage_Tableau
        '
        Me.TabPage_Tableau.BackColor = System.Drawing.Color.Transparent
        Me.TabPage_Tableau.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Tableau.Name = "TabPage_Tableau"
        Me.TabPage_Tableau.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Tableau.Size = New System.Drawing.Size(1147, 1058)
        Me.TabPage_Tableau.TabIndex = 1
        Me.TabPage_Tableau.Text = "Tableau"
        Me.TabPage_Tableau.UseVisualStyleBackColor = True
        '
        'Txt_Oswald
        '
        Me.Txt_Oswald.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Oswald.Location = New System.Drawing.Point(574, 8)
        Me.Txt_Oswald.Name = "Txt_Oswald"
        Me.Txt_Oswald.ReadOnly = True
        Me.Txt_Oswald.Size = New System.Drawing.Size(69, 20)
        Me.Txt_Oswald.TabIndex = 243
        Me.Txt_Oswald.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_StopXFoil
        '
        Me.Btn_StopXFoil.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_StopXFoil.Location = New System.Drawing.Point(1033, 152)
        Me.Btn_StopXFoil.Name = "Btn_StopXFoil"
        Me.Btn_StopXFoil.Size = New System.Drawing.Size(105, 21)
        Me.Btn_StopXFoil.TabIndex = 232
        Me.Btn_StopXFoil.Text = "Arrêter XFoil"
        Me.Btn_StopXFoil.UseVisualStyleBackColor = True
        Me.Btn_StopXFoil.Visible = False
        '
        'Lbl_Panel
        '
        Me.Lbl_Panel.AutoSize = True
        Me.Lbl_Panel.Location = New System.Drawing.Point(330, 64)
        Me.Lbl_Panel.Name = "Lbl_Panel"
        Me.Lbl_Panel.Size = New System.Drawing.Size(39, 13)
        Me.Lbl_Panel.TabIndex = 195
        Me.Lbl_Panel.Text = "Points:"
        '
        'PictureBox_Profil
        '
        Me.PictureBox_Profil.BackColor = System.Drawing.Color.Black
        Me.PictureBox_Profil.Location = New System.Drawing.Point(8, 34)
        Me.PictureBox_Profil.Name = "PictureBox_Profil"
        Me.PictureBox_Profil.Size = New System.Drawing.Size(446, 104)
        Me.PictureBox_Profil.TabIndex = 202
        Me.PictureBox_Profil.TabStop = False
        '
        'Lbl_NCrit
        '
        Me.Lbl_NCrit.AutoSize = True
        Me.Lbl_NCrit.Location = New System.Drawing.Point(170, 66)
        Me.Lbl_NCrit.Name = "Lbl_NCrit"
        Me.Lbl_NCrit.Size = New System.Drawing.Size(33, 13)
        Me.Lbl_NCrit.TabIndex = 154
        Me.Lbl_NCrit.Text = "NCrit:"
        '
        'Lbl_CoefRe
        '
        Me.Lbl_CoefRe.AutoSize = True
        Me.Lbl_CoefRe.Location = New System.Drawing.Point(4, 64)
        Me.Lbl_CoefRe.Name = "Lbl_CoefRe"
        Me.Lbl_CoefRe.Size = New System.Drawing.Size(49, 13)
        Me.Lbl_CoefRe.TabIndex = 81
        Me.Lbl_CoefRe.Text = "Coef Re:"
        '
        'Lbl_NomProfil
        '
        Me.Lbl_NomProfil.AutoSize = True
        Me.Lbl_NomProfil.Location = New System.Drawing.Point(492, 9)
        Me.Lbl_NomProfil.Name = "Lbl_NomProfil"
        Me.Lbl_NomProfil.Size = New System.Drawing.Size(85, 13)
        Me.Lbl_NomProfil.TabIndex = 79
        Me.Lbl_NomProfil.Text = "Fichier en cours:"
        '
        'Btn_ChoixProfil
        '
        Me.Btn_ChoixProfil.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_ChoixProfil.Location = New System.Drawing.Point(8, 5)
        Me.Btn_ChoixProfil.Name = "Btn_ChoixProfil"
        Me.Btn_ChoixProfil.Size = New System.Drawing.Size(100, 23)
        Me.Btn_ChoixProfil.TabIndex = 0
        Me.Btn_ChoixProfil.Text = "Choisir un profil"
        Me.Btn_ChoixProfil.UseVisualStyleBackColor = False
        '
        'Lbl_NomProfilDansFichier
        '
        Me.Lbl_NomProfilDansFichier.AutoSize = True
        Me.Lbl_NomProfilDansFichier.Location = New System.Drawing.Point(114, 10)
        Me.Lbl_NomProfilDansFichier.Name = "Lbl_NomProfilDansFichier"
        Me.Lbl_NomProfilDansFichier.Size = New System.Drawing.Size(77, 13)
        Me.Lbl_NomProfilDansFichier.TabIndex = 129
        Me.Lbl_NomProfilDansFichier.Text = "Profil en cours:"
        '
        'Lbl_NomModele
        '
        Me.Lbl_NomModele.AutoSize = True
        Me.Lbl_NomModele.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_NomModele.Name = "Lbl_NomModele"
        Me.Lbl_NomModele.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_NomModele.TabIndex = 131
        Me.Lbl_NomModele.Text = "Nom du modèle:"
        '
        'Panel_Environnement
        '
        Me.Panel_Environnement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Environnement.Controls.Add(Me.Txt_Date_Env)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Date_Env)
        Me.Panel_Environnement.Controls.Add(Me.NUD_Humidite)
        Me.Panel_Environnement.Controls.Add(Me.Txt_Panels)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Humidite)
        Me.Panel_Environnement.Controls.Add(Me.NUD_Pression)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Panel)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Pression)
        Me.Panel_Environnement.Controls.Add(Me.NUD_Temperature)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Temperature)
        Me.Panel_Environnement.Controls.Add(Me.NUD_Altitude)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Altitude)
        Me.Panel_Environnement.Controls.Add(Me.Txt_NCrit)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_Pesanteur)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_NCrit)
        Me.Panel_Environnement.Controls.Add(Me.Txt_Pesanteur)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_DensiteAir)
        Me.Panel_Environnement.Controls.Add(Me.Txt_DensiteAir)
        Me.Panel_Environnement.Controls.Add(Me.Txt_CoefRe)
        Me.Panel_Environnement.Controls.Add(Me.Lbl_CoefRe)
        Me.Panel_Environnement.Location = New System.Drawing.Point(670, 32)
        Me.Panel_Environnement.Name = "Panel_Environnement"
        Me.Panel_Environnement.Size = New System.Drawing.Size(468, 115)
        Me.Panel_Environnement.TabIndex = 235
        '
        'Lbl_Date_Env
        '
        Me.Lbl_Date_Env.AutoSize = True
        Me.Lbl_Date_Env.Location = New System.Drawing.Point(8, 92)
        Me.Lbl_Date_Env.Name = "Lbl_Date_Env"
        Me.Lbl_Date_Env.Size = New System.Drawing.Size(220, 13)
        Me.Lbl_Date_Env.TabIndex = 244
        Me.Lbl_Date_Env.Text = "Date et heure des données d'environnement:"
        '
        'Lbl_Humidite
        '
        Me.Lbl_Humidite.AutoSize = True
        Me.ErrorProvider1.SetIconAlignment(Me.Lbl_Humidite, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Lbl_Humidite.Location = New System.Drawing.Point(318, 37)
        Me.Lbl_Humidite.Name = "Lbl_Humidite"
        Me.Lbl_Humidite.Size = New System.Drawing.Size(51, 13)
        Me.Lbl_Humidite.TabIndex = 241
        Me.Lbl_Humidite.Text = "Humidité:"
        Me.Lbl_Humidite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Pression
        '
        Me.Lbl_Pression.AutoSize = True
        Me.Lbl_Pression.Location = New System.Drawing.Point(153, 38)
        Me.Lbl_Pression.Name = "Lbl_Pression"
        Me.Lbl_Pression.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_Pression.TabIndex = 239
        Me.Lbl_Pression.Text = "Pression:"
        Me.Lbl_Pression.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Temperature
        '
        Me.Lbl_Temperature.AutoSize = True
        Me.ErrorProvider1.SetIconAlignment(Me.Lbl_Temperature, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.Lbl_Temperature.Location = New System.Drawing.Point(299, 11)
        Me.Lbl_Temperature.Name = "Lbl_Temperature"
        Me.Lbl_Temperature.Size = New System.Drawing.Size(70, 13)
        Me.Lbl_Temperature.TabIndex = 237
        Me.Lbl_Temperature.Text = "Température:"
        Me.Lbl_Temperature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Altitude
        '
        Me.Lbl_Altitude.AutoSize = True
        Me.Lbl_Altitude.Location = New System.Drawing.Point(158, 11)
        Me.Lbl_Altitude.Name = "Lbl_Altitude"
        Me.Lbl_Altitude.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Altitude.TabIndex = 212
        Me.Lbl_Altitude.Text = "Altitude:"
        Me.Lbl_Altitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Boite_EnregistreAvion
        '
        Me.Boite_EnregistreAvion.DefaultExt = "cxp"
        Me.Boite_EnregistreAvion.Filter = "Avions|*.cxp"
        Me.Boite_EnregistreAvion.RestoreDirectory = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkRate = 150
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Panel_Profil
        '
        Me.Panel_Profil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Profil.Controls.Add(Me.Lbl_Oswald)
        Me.Panel_Profil.Controls.Add(Me.Txt_Oswald)
        Me.Panel_Profil.Controls.Add(Me.Lbl_PositionEpaisseur)
        Me.Panel_Profil.Controls.Add(Me.Lbl_Epaisseur)
        Me.Panel_Profil.Controls.Add(Me.Txt_Epaisseur)
        Me.Panel_Profil.Controls.Add(Me.Txt_PositionEpaisseur)
        Me.Panel_Profil.Controls.Add(Me.Lbl_Cambrure)
        Me.Panel_Profil.Controls.Add(Me.PictureBox_Profil)
        Me.Panel_Profil.Controls.Add(Me.Txt_Cambrure)
        Me.Panel_Profil.Controls.Add(Me.Lbl_NomProfilDansFichier)
        Me.Panel_Profil.Controls.Add(Me.Txt_NomProfil)
        Me.Panel_Profil.Controls.Add(Me.Lbl_PositionCambrure)
        Me.Panel_Profil.Controls.Add(Me.Txt_PositionCambrure)
        Me.Panel_Profil.Controls.Add(Me.Btn_ChoixProfil)
        Me.Panel_Profil.Location = New System.Drawing.Point(8, 32)
        Me.Panel_Profil.Name = "Panel_Profil"
        Me.Panel_Profil.Size = New System.Drawing.Size(656, 146)
        Me.Panel_Profil.TabIndex = 236
        '
        'Lbl_Oswald
        '
        Me.Lbl_Oswald.AutoSize = True
        Me.Lbl_Oswald.Location = New System.Drawing.Point(474, 11)
        Me.Lbl_Oswald.Name = "Lbl_Oswald"
        Me.Lbl_Oswald.Size = New System.Drawing.Size(92, 13)
        Me.Lbl_Oswald.TabIndex = 244
        Me.Lbl_Oswald.Text = "Facteur d'Oswald:"
        Me.Lbl_Oswald.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_PositionEpaisseur
        '
        Me.Lbl_PositionEpaisseur.AutoSize = True
        Me.Lbl_PositionEpaisseur.Location = New System.Drawing.Point(473, 115)
        Me.Lbl_PositionEpaisseur.Name = "Lbl_PositionEpaisseur"
        Me.Lbl_PositionEpaisseur.Size = New System.Drawing.Size(95, 13)
        Me.Lbl_PositionEpaisseur.TabIndex = 217
        Me.Lbl_PositionEpaisseur.Text = "Position épaisseur:"
        Me.Lbl_PositionEpaisseur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Epaisseur
        '
        Me.Lbl_Epaisseur.AutoSize = True
        Me.Lbl_Epaisseur.Location = New System.Drawing.Point(473, 89)
        Me.Lbl_Epaisseur.Name = "Lbl_Epaisseur"
        Me.Lbl_Epaisseur.Size = New System.Drawing.Size(56, 13)
        Me.Lbl_Epaisseur.TabIndex = 215
        Me.Lbl_Epaisseur.Text = "Epaisseur:"
        Me.Lbl_Epaisseur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Cambrure
        '
        Me.Lbl_Cambrure.AutoSize = True
        Me.Lbl_Cambrure.Location = New System.Drawing.Point(473, 37)
        Me.Lbl_Cambrure.Name = "Lbl_Cambrure"
        Me.Lbl_Cambrure.Size = New System.Drawing.Size(55, 13)
        Me.Lbl_Cambrure.TabIndex = 211
        Me.Lbl_Cambrure.Text = "Cambrure:"
        Me.Lbl_Cambrure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_PositionCambrure
        '
        Me.Lbl_PositionCambrure.AutoSize = True
        Me.Lbl_PositionCambrure.Location = New System.Drawing.Point(473, 63)
        Me.Lbl_PositionCambrure.Name = "Lbl_PositionCambrure"
        Me.Lbl_PositionCambrure.Size = New System.Drawing.Size(94, 13)
        Me.Lbl_PositionCambrure.TabIndex = 213
        Me.Lbl_PositionCambrure.Text = "Position cambrure:"
        Me.Lbl_PositionCambrure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Message_Xfoil
        '
        Me.Lbl_Message_Xfoil.BackColor = System.Drawing.Color.DarkGray
        Me.Lbl_Message_Xfoil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Message_Xfoil.ForeColor = System.Drawing.Color.DimGray
        Me.Lbl_Message_Xfoil.Location = New System.Drawing.Point(670, 179)
        Me.Lbl_Message_Xfoil.Margin = New System.Windows.Forms.Padding(3)
        Me.Lbl_Message_Xfoil.Name = "Lbl_Message_Xfoil"
        Me.Lbl_Message_Xfoil.Size = New System.Drawing.Size(467, 22)
        Me.Lbl_Message_Xfoil.TabIndex = 237
        Me.Lbl_Message_Xfoil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Message_Xfoil.Visible = False
        '
        'FormAvion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Btn_StopXFoil
        Me.ClientSize = New System.Drawing.Size(1255, 752)
        Me.Controls.Add(Me.Lbl_Message_Xfoil)
        Me.Controls.Add(Me.Lbl_ProcessXfoil)
        Me.Controls.Add(Me.ProgressBar_Xfoil)
        Me.Controls.Add(Me.Btn_StopXFoil)
        Me.Controls.Add(Me.Panel_Profil)
        Me.Controls.Add(Me.Img_LedModifAvion)
        Me.Controls.Add(Me.Panel_Environnement)
        Me.Controls.Add(Me.Txt_NomModele)
        Me.Controls.Add(Me.Lbl_NomModele)
        Me.Controls.Add(Me.Txt_NomFichierAvion)
        Me.Controls.Add(Me.Lbl_NomProfil)
        Me.Controls.Add(Me.Tab_Principal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormAvion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.NUD_SelectionUneAile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Effilement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Effilement_Tableau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_LedModifAvion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Altitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Temperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Pression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Humidite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Principal.ResumeLayout(False)
        Me.TabPage_DefinitionAile.ResumeLayout(False)
        Me.TabPage_DefinitionAile.PerformLayout()
        Me.GrpBox_BoutonsChoixTypeCalcul.ResumeLayout(False)
        Me.GrpBox_BoutonsChoixTypeCalcul.PerformLayout()
        CType(Me.PictureBox_RepartitionPortance_Tableau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Elliptiques.ResumeLayout(False)
        Me.Panel_Elliptiques.PerformLayout()
        CType(Me.PictureBox_PolairesElliptique_Tableau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PolairesElliptique, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBox_BoutonsOptimisationAile.ResumeLayout(False)
        Me.GrpBox_BoutonsOptimisationAile.PerformLayout()
        CType(Me.PictureBox_RepartitionPortance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_AilesElliptiques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_RepartitionCz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_RepartitionCz_Tableau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ChoixUtilisateur.ResumeLayout(False)
        Me.Panel_ChoixUtilisateur.PerformLayout()
        CType(Me.PictureBox_AilesTrapezes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PolairesTrapeze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PolairesTrapeze_Tableau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Trapezes.ResumeLayout(False)
        Me.Panel_Trapezes.PerformLayout()
        CType(Me.PictureBox_Profil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Environnement.ResumeLayout(False)
        Me.Panel_Environnement.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Profil.ResumeLayout(False)
        Me.Panel_Profil.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
