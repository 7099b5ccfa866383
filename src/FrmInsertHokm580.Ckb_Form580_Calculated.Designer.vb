Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated As CheckBox
    Friend WithEvents TbpVige_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_By_KhGang_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Software_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTarmim_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tarmim_Calculated As CheckBox
    Friend WithEvents TbpTadil_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated As CheckBox
    Friend WithEvents CkbCalc_Tadil_LastZaribYear_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated As CheckBox
    Friend WithEvents TbpBandYe_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated As CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated As CheckBox
    Friend WithEvents TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated As System.Windows.Forms.CheckBox
End Class
