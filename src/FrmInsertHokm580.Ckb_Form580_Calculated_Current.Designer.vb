Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents TbpRotbeBandi_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpSayer_Calculated As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CkbTadil_Calc_Only_By_97_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_multiplied_by_100 As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_FogholadeIsargari51_Delete_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Current As System.Windows.Forms.Label
    Friend WithEvents TbForm580_Current As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpShoghl_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_shoghl_Calc_By_1_All_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpVige_Current As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_By_KhGang_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_LastZaribYear_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_NoCalc_Show_Alert_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Shoghl_1_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_Software_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTarmim_Current As Janus.Windows.UI.Tab.UITabPage
End Class
