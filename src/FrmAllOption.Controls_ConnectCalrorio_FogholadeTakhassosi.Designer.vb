Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Score98 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_RotbeBandi_From_14010101 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents GrpConnectCalrorio As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Ckb_Calrorio_IsConnect As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Txt_Calrorio_NameRegisterInfo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Txt_Calrorio_Password As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Txt_Calrorio_UserName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Lbl_Calrorio_NameRegisterInfo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Calrorio_Password As System.Windows.Forms.Label
    Friend WithEvents Lbl_Calrorio_UserName As System.Windows.Forms.Label
    Friend WithEvents Txt_Calrorio_FamilyRegisterInfo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Lbl_Calrorio_FamilyRegisterInfo As System.Windows.Forms.Label
    Friend WithEvents TbpFogholadeTakhassosi As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_FogholadeTakhassosi_Show As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_HadeaghlDaryafti_By_Last_Year As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Lbl_Form580_FogholAdeModiriat_RoundType As System.Windows.Forms.Label
    Friend WithEvents Lbl_Form580_Average_Hoghogh_RoundType As System.Windows.Forms.Label
    Friend WithEvents Lbl_Form580_Shaghel_RoundType As System.Windows.Forms.Label
    Friend WithEvents Cmb_Form580_Average_Hoghogh_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Cmb_Form580_Shaghel_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Cmb_Form580_FogholAdeModiriat_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Lbl_Form580_Shoghl_RoundType As System.Windows.Forms.Label
    Friend WithEvents Cmb_Form580_Shoghl_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Lbl_Form580_Vige_RoundType As System.Windows.Forms.Label
    Friend WithEvents Cmb_Form580_Vige_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Lbl_Form580_RotbeBandi_RoundType As System.Windows.Forms.Label
    Friend WithEvents Cmb_Form580_RotbeBandi_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Lbl_Form580_Shoghl_Score_RoundType As System.Windows.Forms.Label
    Friend WithEvents Cmb_Form580_Shoghl_Score_RoundType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Ckb_BedehiKosor_TopSnDtDarbirKhane As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5 As Janus.Windows.EditControls.UICheckBox
End Class
