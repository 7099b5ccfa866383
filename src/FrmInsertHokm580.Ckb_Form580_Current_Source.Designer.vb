Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tarmim_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTadil_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current As System.Windows.Forms.CheckBox
    Friend WithEvents CkbCalc_Tadil_LastZaribYear_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpBandYe_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Exist_In_Form_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Software_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_J_1_B_Alef_T_12_1401_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpRotbeBandi_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpSayer_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Lbl_Source As System.Windows.Forms.Label
    Friend WithEvents TbForm580_Source As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpShoghl_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source As System.Windows.Forms.CheckBox
End Class
