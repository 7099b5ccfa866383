Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpVige_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_By_KhGang_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_LastZaribYear_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_NoCalc_Show_Alert_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Software_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTarmim_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tarmim_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTadil_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source As System.Windows.Forms.CheckBox
End Class
