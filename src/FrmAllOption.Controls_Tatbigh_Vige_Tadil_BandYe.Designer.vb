Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpTatbigh As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_By_FirstHokm88 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_Sum_All_Item As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpVige As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Vige_Calc_By_LastZaribYear As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_NoCalc_Show_Alert As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Software As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpTadil As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents CkbExcute_First_Tadil_All_Hokm_97 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Tadil_Calc_By_Software As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpBandYe As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Software As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Hokm_1400_Exist_In_Form As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Software As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpSayer As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Tadil_Calc_multiplied_by_100 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Tadil97_Minimum_Calc_multiplied_by_100 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents CmmMain As Janus.Windows.UI.CommandBars.UICommandManager
End Class
