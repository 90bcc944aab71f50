Partial Class FormAvion
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_ProcessXfoil As System.Windows.Forms.Label
    Friend WithEvents Txt_Cm0Elliptique As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cm0Profil As System.Windows.Forms.Label
    Friend WithEvents Btn_StopXFoil As System.Windows.Forms.Button
    Friend WithEvents PictureBox_AilesTrapezes As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RepartitionCz_Tableau As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_CalculRepartitionsCz As System.Windows.Forms.Button
    Friend WithEvents PictureBox_RepartitionCz As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RepartitionPortance_Tableau As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RepartitionPortance As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_Pesanteur As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CoefRe As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CoefRe As System.Windows.Forms.Label
    Friend WithEvents Txt_NCrit As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_NCrit As System.Windows.Forms.Label
    Friend WithEvents Lbl_DensiteAir As System.Windows.Forms.Label
    Friend WithEvents Lbl_Pesanteur As System.Windows.Forms.Label
    Friend WithEvents Txt_DensiteAir As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Panel As System.Windows.Forms.Label
    Friend WithEvents Txt_Panels As System.Windows.Forms.TextBox
    Friend WithEvents Panel_ChoixUtilisateur As System.Windows.Forms.Panel
    Friend WithEvents Panel_Environnement As System.Windows.Forms.Panel
    Friend WithEvents Txt_Effilement_Tableau As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar_Effilement_Tableau As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_ControleCzoptmoinsun As System.Windows.Forms.Label
    Friend WithEvents Lbl_ControleCzopt As System.Windows.Forms.Label
    Friend WithEvents Lbl_ControleCzoptplusun As System.Windows.Forms.Label
    Friend WithEvents Boite_EnregistreAvion As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Img_LedModifAvion As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents NUD_Altitude As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Altitude As System.Windows.Forms.Label
    Friend WithEvents NUD_Temperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Temperature As System.Windows.Forms.Label
    Friend WithEvents NUD_Pression As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Pression As System.Windows.Forms.Label
    Friend WithEvents NUD_Humidite As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Humidite As System.Windows.Forms.Label
    Friend WithEvents Txt_Date_Env As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Date_Env As System.Windows.Forms.Label
    Friend WithEvents Panel_Profil As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Cambrure As System.Windows.Forms.Label
    Friend WithEvents Txt_Cambrure As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PositionCambrure As System.Windows.Forms.Label
    Friend WithEvents Txt_PositionCambrure As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PositionEpaisseur As System.Windows.Forms.Label
    Friend WithEvents Txt_PositionEpaisseur As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Epaisseur As System.Windows.Forms.Label
    Friend WithEvents Txt_Epaisseur As System.Windows.Forms.TextBox
    Friend WithEvents RBt_ChoixCalculCzManuel As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_ReCordeEmplantureElliptique As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ReCordeEmplantureElliptique_Tableau As System.Windows.Forms.TextBox
    Friend WithEvents RBt_ChoixCalculToutManuel As System.Windows.Forms.RadioButton

End Class
