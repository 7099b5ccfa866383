Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumDarsadShakhtiKar = New System.Windows.Forms.NumericUpDown()
        Me.NumDarsadBadiAboHava = New System.Windows.Forms.NumericUpDown()
        Me.NumDarsadMahromiatAzTashilat = New System.Windows.Forms.NumericUpDown()
        Me.NumDarsadRosta = New System.Windows.Forms.NumericUpDown()
        Me.NumDarsadNavarMarzi = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumDarsadBarjastegi = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumDarsadManateghMahrom = New System.Windows.Forms.NumericUpDown()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpMain = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_View_History = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_Default_Year = New Janus.Windows.EditControls.UIComboBox()
        Me.LblDefault_Year = New System.Windows.Forms.Label()
        Me.Ckb_AddMonthLastDaysOnMonths = New Janus.Windows.EditControls.UICheckBox()
        Me.CkbConnectPrs = New Janus.Windows.EditControls.UICheckBox()
        Me.Btn_Set_Location_BackUp = New Janus.Windows.EditControls.UIButton()
        Me.Btn_Set_Location_Report_Prs = New Janus.Windows.EditControls.UIButton()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Num_StartSn = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Txt_PasvandSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_PishvandSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Num_EndSn = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GrpConnectPrs = New Janus.Windows.EditControls.UIGroupBox()
        Me.CkbIntegratedSecurity = New Janus.Windows.EditControls.UICheckBox()
        Me.Txt_Password = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.BtnCheck = New Janus.Windows.EditControls.UIButton()
        Me.Txt_UserName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Txt_ServerName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Set_Location_BackUp = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt_Set_Location_Report_Prs = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Lbl_Set_Location_Report_Prs = New System.Windows.Forms.Label()
        Me.TbpDarsad = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TbpForm580 = New Janus.Windows.UI.Tab.UITabPage()
        Me.TbForm580 = New Janus.Windows.UI.Tab.UITab()
        Me.TbpMainForm580 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Lbl_Form580_FogholAdeIsargari_RoundType = New System.Windows.Forms.Label()
        Me.Lbl_Form580_Average_Hoghogh_RoundType = New System.Windows.Forms.Label()
        Me.Lbl_Form580_Shaghel_RoundType = New System.Windows.Forms.Label()
        Me.Lbl_Form580_FogholAdeModiriat_RoundType = New System.Windows.Forms.Label()
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Calc_All_By_Amozeshi = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_Form580_FogholAdeIsargari_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_View_Only_Fi_NotNull = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_Form580_Average_Hoghogh_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Form580_Shaghel_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Form580_FogholAdeModiriat_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.GrdInfo_NoskheForm580 = New Janus.Windows.GridEX.GridEX()
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_ViewDataHokm = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Hoghogh = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_AutomaticSanavat = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_PrintOKForm580 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_FogholadeIsargari51_Delete = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_FogholadeModiriat_Defined = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpShoghl = New Janus.Windows.UI.Tab.UITabPage()
        Me.Lbl_Form580_Shoghl_Score_RoundType = New System.Windows.Forms.Label()
        Me.Lbl_Form580_Shoghl_RoundType = New System.Windows.Forms.Label()
        Me.Cmb_Form580_Shoghl_Score_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Form580_Shoghl_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpTatbigh = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpVige = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School = New Janus.Windows.EditControls.UICheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_Vige_Calc_By_Tarmim = New Janus.Windows.EditControls.UICheckBox()
        Me.Lbl_Form580_Vige_RoundType = New System.Windows.Forms.Label()
        Me.Cmb_Form580_Vige_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_By_KhGang = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_Software = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpTarmim = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other = New System.Windows.Forms.MaskedTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_Form580_Tarmim_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tarmim = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpTadil = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm = New Janus.Windows.EditControls.UICheckBox()
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType = New System.Windows.Forms.Label()
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit = New System.Windows.Forms.Label()
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType = New System.Windows.Forms.Label()
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Tadil_Calc_By_Software = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpBandYe = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpRotbeBandi = New Janus.Windows.UI.Tab.UITabPage()
        Me.Lbl_Form580_RotbeBandi_RoundType = New System.Windows.Forms.Label()
        Me.Cmb_Form580_RotbeBandi_RoundType = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_RotbeBandi_From_14010101 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_RotbeBandi_14000701 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_RotbeBandi_Calc = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_RotbeBandi_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFogholadeTakhassosi = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_Form580_FogholadeTakhassosi_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeTakhassosi_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFogholadeHemayatGhazaei = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFogholadeKhas = New Janus.Windows.UI.Tab.UITabPage()
        Me.Txt_Form580_FogholadeKhas_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeKhas_Calc = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form580_FogholadeKhas_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFogholadeMashaghelKhadamati = New Janus.Windows.UI.Tab.UITabPage()
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc = New Janus.Windows.EditControls.UICheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpSayer = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Tadil_Calc_multiplied_by_100 = New Janus.Windows.EditControls.UICheckBox()
        Me.CkbExcute_First_Tadil_All_Hokm_97 = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100 = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpBedehiOKosor = New Janus.Windows.UI.Tab.UITabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Ckb_BedehiKosor_Print_Pish = New Janus.Windows.EditControls.UICheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh = New Janus.Windows.EditControls.UICheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Ckb_BedehiKosor_Print_OK = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_BedehiKosor_Simple = New Janus.Windows.EditControls.UICheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Ckb_BedehiKosor_IsConnectPajohesh = New Janus.Windows.EditControls.UICheckBox()
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan = New Janus.Windows.EditControls.UIComboBox()
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GrdInfoMasolOkBedehiOKosor = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_NoskheBedehi = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_BedehiKosor_CodePardakht = New Janus.Windows.GridEX.GridEX()
        Me.TbpCalrorio = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_View_FormRegisterCalrorio_By_Ok = New Janus.Windows.EditControls.UICheckBox()
        Me.GrpSayer = New Janus.Windows.EditControls.UIGroupBox()
        Me.Cmb_Calrorio_CodePardakht_Sayer4 = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Calrorio_CodePardakht_Sayer3 = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Calrorio_CodePardakht_Sayer2 = New Janus.Windows.EditControls.UIComboBox()
        Me.Cmb_Calrorio_CodePardakht_Sayer1 = New Janus.Windows.EditControls.UIComboBox()
        Me.Lbl_Calrorio_CodePardakht_Sayer4 = New System.Windows.Forms.Label()
        Me.Lbl_Calrorio_CodePardakht_Sayer3 = New System.Windows.Forms.Label()
        Me.Lbl_Calrorio_CodePardakht_Sayer2 = New System.Windows.Forms.Label()
        Me.Lbl_Calrorio_CodePardakht_Sayer1 = New System.Windows.Forms.Label()
        Me.GrpConnectCalrorio = New Janus.Windows.EditControls.UIGroupBox()
        Me.Txt_Calrorio_FamilyRegisterInfo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Txt_Calrorio_NameRegisterInfo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Txt_Calrorio_Password = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Lbl_Calrorio_FamilyRegisterInfo = New System.Windows.Forms.Label()
        Me.Txt_Calrorio_UserName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Lbl_Calrorio_NameRegisterInfo = New System.Windows.Forms.Label()
        Me.Lbl_Calrorio_Password = New System.Windows.Forms.Label()
        Me.Lbl_Calrorio_UserName = New System.Windows.Forms.Label()
        Me.Ckb_Calrorio_IsConnect = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFormFiveOne = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form_Five_One_Print_Ok = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_Form_Five_One_Print_Pish = New Janus.Windows.EditControls.UICheckBox()
        Me.GrdInfo_Noskheform_Five_One = New Janus.Windows.GridEX.GridEX()
        Me.TbpMoafiatAzBedediKosor = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_MoafiatAzKosor_Print_OK = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_MoafiatAzKosor_Print_Pish = New Janus.Windows.EditControls.UICheckBox()
        Me.GrdInfo_NoskheMoafiatAzKosor = New Janus.Windows.GridEX.GridEX()
        Me.TbpFormPadash = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.SplPadashMain = New System.Windows.Forms.SplitContainer()
        Me.SptPadashZakhire = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_NoskhePadashPaianKhedmat = New Janus.Windows.GridEX.GridEX()
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpHazineSafar = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.SpltHazineSafar = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_HazineSafar_CodePardakht = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_NoskheHazineSafar = New Janus.Windows.GridEX.GridEX()
        Me.Ckb_HazineSafar_Print_OK = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_HazineSafar_Print_Pish = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpFormAzKaroftadegi = New Janus.Windows.UI.Tab.UITabPage()
        Me.SpltcFirstFormAzkarOftadegi = New System.Windows.Forms.SplitContainer()
        Me.SpltcSecondFormAzkarOftadegi = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_NazarShora = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_NazarMahalKhedmat = New Janus.Windows.GridEX.GridEX()
        Me.SpltcThirdFormAzkarOftadegi = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_TypeBimari = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfo_NoskheFormAzKarOftadegi = New Janus.Windows.GridEX.GridEX()
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form = New Janus.Windows.EditControls.UICheckBox()
        Me.Ckb_FormAzKarOftadegi_Print_OK = New Janus.Windows.EditControls.UICheckBox()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.OafMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.CmmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.Cntmnu = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew2 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit2 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete2 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UiCommand1 = New Janus.Windows.UI.CommandBars.UICommand("1")
        CType(Me.NumDarsadShakhtiKar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadBadiAboHava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadMahromiatAzTashilat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadRosta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadNavarMarzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadBarjastegi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadManateghMahrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpMain.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConnectPrs.SuspendLayout()
        Me.TbpDarsad.SuspendLayout()
        Me.TbpForm580.SuspendLayout()
        CType(Me.TbForm580, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580.SuspendLayout()
        Me.TbpMainForm580.SuspendLayout()
        CType(Me.GrdInfo_NoskheForm580, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpShoghl.SuspendLayout()
        Me.TbpTatbigh.SuspendLayout()
        Me.TbpVige.SuspendLayout()
        Me.TbpTarmim.SuspendLayout()
        Me.TbpTadil.SuspendLayout()
        Me.TbpBandYe.SuspendLayout()
        Me.TbpRotbeBandi.SuspendLayout()
        Me.TbpFogholadeTakhassosi.SuspendLayout()
        Me.TbpFogholadeHemayatGhazaei.SuspendLayout()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.SuspendLayout()
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.SuspendLayout()
        Me.TbpFogholadeKhas.SuspendLayout()
        Me.TbpFogholadeMashaghelKhadamati.SuspendLayout()
        Me.TbpSayer.SuspendLayout()
        Me.TbpBedehiOKosor.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.GrdInfoMasolOkBedehiOKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_NoskheBedehi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_BedehiKosor_CodePardakht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpCalrorio.SuspendLayout()
        CType(Me.GrpSayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSayer.SuspendLayout()
        CType(Me.GrpConnectCalrorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConnectCalrorio.SuspendLayout()
        Me.TbpFormFiveOne.SuspendLayout()
        CType(Me.GrdInfo_Noskheform_Five_One, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpMoafiatAzBedediKosor.SuspendLayout()
        CType(Me.GrdInfo_NoskheMoafiatAzKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormPadash.SuspendLayout()
        Me.SplPadashMain.Panel1.SuspendLayout()
        Me.SplPadashMain.Panel2.SuspendLayout()
        Me.SplPadashMain.SuspendLayout()
        Me.SptPadashZakhire.Panel1.SuspendLayout()
        Me.SptPadashZakhire.Panel2.SuspendLayout()
        Me.SptPadashZakhire.SuspendLayout()
        CType(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_NoskhePadashPaianKhedmat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpHazineSafar.SuspendLayout()
        Me.SpltHazineSafar.Panel1.SuspendLayout()
        Me.SpltHazineSafar.Panel2.SuspendLayout()
        Me.SpltHazineSafar.SuspendLayout()
        CType(Me.GrdInfo_HazineSafar_CodePardakht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_NoskheHazineSafar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormAzKaroftadegi.SuspendLayout()
        Me.SpltcFirstFormAzkarOftadegi.Panel1.SuspendLayout()
        Me.SpltcFirstFormAzkarOftadegi.Panel2.SuspendLayout()
        Me.SpltcFirstFormAzkarOftadegi.SuspendLayout()
        Me.SpltcSecondFormAzkarOftadegi.Panel1.SuspendLayout()
        Me.SpltcSecondFormAzkarOftadegi.Panel2.SuspendLayout()
        Me.SpltcSecondFormAzkarOftadegi.SuspendLayout()
        CType(Me.GrdInfo_NazarShora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_NazarMahalKhedmat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpltcThirdFormAzkarOftadegi.Panel1.SuspendLayout()
        Me.SpltcThirdFormAzkarOftadegi.Panel2.SuspendLayout()
        Me.SpltcThirdFormAzkarOftadegi.SuspendLayout()
        CType(Me.GrdInfo_TypeBimari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo_NoskheFormAzKarOftadegi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.OafMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cntmnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(706, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "درصد فوق العاده سختی كار :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(705, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "درصد بدی آب و هوا :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(706, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "درصد محرومیت از تسهیلات :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(706, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "درصد محرومیت روستا :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(705, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "درصد نوار مرزی :"
        '
        'NumDarsadShakhtiKar
        '
        Me.NumDarsadShakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadShakhtiKar.Location = New System.Drawing.Point(630, 14)
        Me.NumDarsadShakhtiKar.Name = "NumDarsadShakhtiKar"
        Me.NumDarsadShakhtiKar.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadShakhtiKar.TabIndex = 0
        '
        'NumDarsadBadiAboHava
        '
        Me.NumDarsadBadiAboHava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadBadiAboHava.Location = New System.Drawing.Point(630, 41)
        Me.NumDarsadBadiAboHava.Name = "NumDarsadBadiAboHava"
        Me.NumDarsadBadiAboHava.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadBadiAboHava.TabIndex = 1
        '
        'NumDarsadMahromiatAzTashilat
        '
        Me.NumDarsadMahromiatAzTashilat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadMahromiatAzTashilat.Location = New System.Drawing.Point(630, 68)
        Me.NumDarsadMahromiatAzTashilat.Name = "NumDarsadMahromiatAzTashilat"
        Me.NumDarsadMahromiatAzTashilat.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadMahromiatAzTashilat.TabIndex = 2
        '
        'NumDarsadRosta
        '
        Me.NumDarsadRosta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadRosta.Location = New System.Drawing.Point(630, 95)
        Me.NumDarsadRosta.Name = "NumDarsadRosta"
        Me.NumDarsadRosta.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadRosta.TabIndex = 3
        '
        'NumDarsadNavarMarzi
        '
        Me.NumDarsadNavarMarzi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadNavarMarzi.Location = New System.Drawing.Point(630, 122)
        Me.NumDarsadNavarMarzi.Name = "NumDarsadNavarMarzi"
        Me.NumDarsadNavarMarzi.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadNavarMarzi.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(705, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "درصد فوق العاده برجستگی :"
        '
        'NumDarsadBarjastegi
        '
        Me.NumDarsadBarjastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadBarjastegi.Location = New System.Drawing.Point(630, 149)
        Me.NumDarsadBarjastegi.Name = "NumDarsadBarjastegi"
        Me.NumDarsadBarjastegi.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadBarjastegi.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "درصد جذب مناطق محروم :"
        '
        'NumDarsadManateghMahrom
        '
        Me.NumDarsadManateghMahrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarsadManateghMahrom.Location = New System.Drawing.Point(630, 176)
        Me.NumDarsadManateghMahrom.Name = "NumDarsadManateghMahrom"
        Me.NumDarsadManateghMahrom.Size = New System.Drawing.Size(43, 21)
        Me.NumDarsadManateghMahrom.TabIndex = 6
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(0, 0)
        Me.TbMain.MultiLine = True
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(892, 607)
        Me.TbMain.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TbMain.TabIndex = 4
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpMain, Me.TbpDarsad, Me.TbpForm580, Me.TbpBedehiOKosor, Me.TbpCalrorio, Me.TbpFormFiveOne, Me.TbpMoafiatAzBedediKosor, Me.TbpFormPadash, Me.TbpHazineSafar, Me.TbpFormAzKaroftadegi})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'TbpMain
        '
        Me.TbpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpMain.AutoScroll = True
        Me.TbpMain.Controls.Add(Me.Ckb_View_History)
        Me.TbpMain.Controls.Add(Me.Cmb_Default_Year)
        Me.TbpMain.Controls.Add(Me.LblDefault_Year)
        Me.TbpMain.Controls.Add(Me.Ckb_AddMonthLastDaysOnMonths)
        Me.TbpMain.Controls.Add(Me.CkbConnectPrs)
        Me.TbpMain.Controls.Add(Me.Btn_Set_Location_BackUp)
        Me.TbpMain.Controls.Add(Me.Btn_Set_Location_Report_Prs)
        Me.TbpMain.Controls.Add(Me.UiGroupBox1)
        Me.TbpMain.Controls.Add(Me.GrpConnectPrs)
        Me.TbpMain.Controls.Add(Me.Txt_Set_Location_BackUp)
        Me.TbpMain.Controls.Add(Me.Label19)
        Me.TbpMain.Controls.Add(Me.Txt_Set_Location_Report_Prs)
        Me.TbpMain.Controls.Add(Me.Lbl_Set_Location_Report_Prs)
        Me.TbpMain.Key = "TbpMain"
        Me.TbpMain.Location = New System.Drawing.Point(1, 39)
        Me.TbpMain.Name = "TbpMain"
        Me.TbpMain.Size = New System.Drawing.Size(890, 567)
        Me.TbpMain.TabStop = True
        Me.TbpMain.Text = "تنظیمات كلی"
        '
        'Ckb_View_History
        '
        Me.Ckb_View_History.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_View_History.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_View_History.Location = New System.Drawing.Point(529, 265)
        Me.Ckb_View_History.Name = "Ckb_View_History"
        Me.Ckb_View_History.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_View_History.Size = New System.Drawing.Size(350, 18)
        Me.Ckb_View_History.TabIndex = 86
        Me.Ckb_View_History.Text = "در زمان صدور پیش نویس ، تاریخچه فرم های صادره قبل نمایش داده شود."
        Me.Ckb_View_History.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_View_History.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Cmb_Default_Year
        '
        Me.Cmb_Default_Year.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Default_Year.Location = New System.Drawing.Point(525, 347)
        Me.Cmb_Default_Year.Name = "Cmb_Default_Year"
        Me.Cmb_Default_Year.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Default_Year.Size = New System.Drawing.Size(129, 21)
        Me.Cmb_Default_Year.TabIndex = 85
        Me.Cmb_Default_Year.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDefault_Year
        '
        Me.LblDefault_Year.AutoSize = True
        Me.LblDefault_Year.BackColor = System.Drawing.Color.Transparent
        Me.LblDefault_Year.Location = New System.Drawing.Point(660, 352)
        Me.LblDefault_Year.Name = "LblDefault_Year"
        Me.LblDefault_Year.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblDefault_Year.Size = New System.Drawing.Size(85, 13)
        Me.LblDefault_Year.TabIndex = 84
        Me.LblDefault_Year.Text = "سال پیش فرض :"
        '
        'Ckb_AddMonthLastDaysOnMonths
        '
        Me.Ckb_AddMonthLastDaysOnMonths.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_AddMonthLastDaysOnMonths.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_AddMonthLastDaysOnMonths.Location = New System.Drawing.Point(117, 238)
        Me.Ckb_AddMonthLastDaysOnMonths.Name = "Ckb_AddMonthLastDaysOnMonths"
        Me.Ckb_AddMonthLastDaysOnMonths.Size = New System.Drawing.Size(762, 21)
        Me.Ckb_AddMonthLastDaysOnMonths.TabIndex = 3
        Me.Ckb_AddMonthLastDaysOnMonths.Text = "در زمان محاسبه فاصله بین دو تاریخ ، در صورتی که روز پایانی 30 یا 31 ماه یکی از م" & _
            "اه های فروردین تا بهمن و  یا 29 ماه اسفند باشد ، ماه انتها کامل لحاظ گردد."
        Me.Ckb_AddMonthLastDaysOnMonths.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_AddMonthLastDaysOnMonths.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CkbConnectPrs
        '
        Me.CkbConnectPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbConnectPrs.BackColor = System.Drawing.Color.Transparent
        Me.CkbConnectPrs.Enabled = False
        Me.CkbConnectPrs.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CkbConnectPrs.Location = New System.Drawing.Point(602, 14)
        Me.CkbConnectPrs.Name = "CkbConnectPrs"
        Me.CkbConnectPrs.Size = New System.Drawing.Size(277, 21)
        Me.CkbConnectPrs.TabIndex = 0
        Me.CkbConnectPrs.Text = "ارتباط با پایگاه داده سیستم پرسنلی پژوهش صورت گیرد "
        Me.CkbConnectPrs.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.CkbConnectPrs.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Btn_Set_Location_BackUp
        '
        Me.Btn_Set_Location_BackUp.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.Btn_Set_Location_BackUp.Location = New System.Drawing.Point(8, 320)
        Me.Btn_Set_Location_BackUp.Name = "Btn_Set_Location_BackUp"
        Me.Btn_Set_Location_BackUp.Size = New System.Drawing.Size(25, 21)
        Me.Btn_Set_Location_BackUp.TabIndex = 7
        Me.Btn_Set_Location_BackUp.Text = "بررسی اتصال"
        Me.Btn_Set_Location_BackUp.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Btn_Set_Location_Report_Prs
        '
        Me.Btn_Set_Location_Report_Prs.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.Btn_Set_Location_Report_Prs.Location = New System.Drawing.Point(8, 293)
        Me.Btn_Set_Location_Report_Prs.Name = "Btn_Set_Location_Report_Prs"
        Me.Btn_Set_Location_Report_Prs.Size = New System.Drawing.Size(25, 21)
        Me.Btn_Set_Location_Report_Prs.TabIndex = 7
        Me.Btn_Set_Location_Report_Prs.Text = "بررسی اتصال"
        Me.Btn_Set_Location_Report_Prs.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.Num_StartSn)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
        Call Me.InitializeComponentPart7()
        Call Me.InitializeComponentPart8()
        Call Me.InitializeComponentPart9()
    End Sub

End Class
