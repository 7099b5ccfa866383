Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents GrdInfo_NoskheForm580 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfo_NoskheBedehi As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfoMasolOkBedehiOKosor As Janus.Windows.GridEX.GridEX
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_1400_By_Zarib_1399 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_By_KhGang As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Replace_Rotbe_GradeRotbe As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpTatbigh_J_1_B_Alef_T_12_1401 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpRotbeBandi As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_RotbeBandi_Show As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_RotbeBandi_Calc As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_View_Only_Fi_NotNull As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Ckb_Form580_RotbeBandi_14000701 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TbpTarmim As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tarmim As Janus.Windows.EditControls.UICheckBox

End Class
