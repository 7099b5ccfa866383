Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Friend WithEvents TbpBandYe_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Exist_In_Form_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Hokm_1400_Calc_By_Software_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpTatbigh_J_1_B_Alef_T_12_1401_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source As System.Windows.Forms.CheckBox
    Friend WithEvents TbpRotbeBandi_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpSayer_Source As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Ckb_Tadil_Calc_Only_By_97_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_multiplied_by_100_Source As System.Windows.Forms.CheckBox
    Friend WithEvents CkbExcute_First_Tadil_All_Hokm_97_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_FogholadeIsargari51_Delete_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_Only_By_97_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_multiplied_by_100_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents CkbExcute_First_Tadil_All_Hokm_97_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_Only_By_97_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil_Calc_multiplied_by_100_Current As System.Windows.Forms.CheckBox
    Friend WithEvents CkbExcute_First_Tadil_All_Hokm_97_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_FogholadeIsargari51_Delete_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current As System.Windows.Forms.CheckBox

End Class
