Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source = New System.Windows.Forms.MaskedTextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Ckb_FogholadeTakhassosi_Source = New System.Windows.Forms.CheckBox()
        Me.TbpFogholadeHemayatGhazaei_Source = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source = New System.Windows.Forms.MaskedTextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source = New System.Windows.Forms.CheckBox()
        Me.TbpSayer_Source = New Janus.Windows.UI.Tab.UITabPage()
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Tadil_Calc_Only_By_97_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Tadil_Calc_multiplied_by_100_Source = New System.Windows.Forms.CheckBox()
        Me.CkbExcute_First_Tadil_All_Hokm_97_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source = New System.Windows.Forms.CheckBox()
        Me.TbpFogholadeKhas_Source = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Txt_Form580_FogholadeKhas_From_Date_Source = New System.Windows.Forms.MaskedTextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeKhas_Show_Source = New System.Windows.Forms.CheckBox()
        Me.Ckb_Form580_FogholadeKhas_Calc_Source = New System.Windows.Forms.CheckBox()
        Me.TbpFogholadeMashaghelKhadamati_Source = New Janus.Windows.UI.Tab.UITabPage()
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source = New System.Windows.Forms.MaskedTextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source = New System.Windows.Forms.CheckBox()
        Me.Btnok = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.NumDefaultZarib = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CkbTadil_Calc_Only_By_97_Calculated = New System.Windows.Forms.CheckBox()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.NumTabaghe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShaghel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShaghel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeSakhtiKar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeSakhtiKar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeIsargari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeIsargari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeModiriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeModiriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeShoghlHam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHadeaghalDaryafti_ham, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbighSal90_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeModiriat_BandZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpKhadamat.SuspendLayout()
        CType(Me.GrpBackKhadamat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBackKhadamat.SuspendLayout()
        CType(Me.NumDarsadZarib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpForm580, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpForm580.SuspendLayout()
        CType(Me.NumFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeKhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeKhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghl_BandZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeModiriat_BandZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeShoghl_BandZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeNeshanhaiDolai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTarmim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTarmim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeRotbeBandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeRotbeBandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeHemayatGhazai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeHemayatGhazai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh_Yearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh_Yearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbighKalanshahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbighSal90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTosea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazOlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazBadiAboHava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTosea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbighKalanshahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbighSal90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBadiAboHava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazIsargari51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazMSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazAeleMandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotBandYe98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAeleMandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMsum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumIsargari51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeVige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotBandYe98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeVige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeNeshanhaiDolai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKhGang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKhGang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGeradeRotbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokm.SuspendLayout()
        CType(Me.NumFogholadeMashaghelKhadamati_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeKhas_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeKhas_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghl_BandZ_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeTakhassosi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeModiriat_BandZ_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeTakhassosi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTarmim_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTarmim_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeRotbeBandi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeRotbeBandi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeHemayatGhazai_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeHemayatGhazai_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh_Yearly_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh_Yearly_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbighKalanshahr_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbighSal90_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazHadeaghalDaryafti_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTosea_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazIsargari51_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazBadiAboHava_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotBandYe98_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbighKalanshahr_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazMSum_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazOlad_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh_Maghamat_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTosea_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHadeaghalDaryafti_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBadiAboHava_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAeleMandi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGeradeRotbe_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTabaghe_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTadil_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOlad_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMSum_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotBandYe98_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazAeleMandi_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTadil_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeVige_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumIsargari51_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghl_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeSakhtiKar_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKhGang_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeNeshanhaiDolai_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeIsargari_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShaghel_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeModiriat_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeVige_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShoghl_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeShoghl_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeSakhtiKar_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKhGang_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeIsargari_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShaghel_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeModiriat_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShoghl_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpHamahang.SuspendLayout()
        CType(Me.NumMabnaHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMabna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeShoghlHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghMasoliatHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghMasoliat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAfzayeshSanavati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazbHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVijehHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVigeHAm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSaktiKarHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSaktiKarHam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBarjastegiHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBarjastegi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpCalculator_Calculated.SuspendLayout()
        CType(Me.TbForm580_Calculated, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580_Calculated.SuspendLayout()
        Me.TbpShoghl_Calculated.SuspendLayout()
        Me.TbpTatbigh_Calculated.SuspendLayout()
        Me.TbpVige_Calculated.SuspendLayout()
        Me.TbpTarmim_Calculated.SuspendLayout()
        Me.TbpTadil_Calculated.SuspendLayout()
        Me.TbpBandYe_Calculated.SuspendLayout()
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.SuspendLayout()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.SuspendLayout()
        Me.TbpRotbeBandi_Calculated.SuspendLayout()
        Me.TbpFogholadeTakhassosi_Calculated.SuspendLayout()
        Me.TbpFogholadeHemayatGhazaei_Calculated.SuspendLayout()
        Me.TbpSayer_Calculated.SuspendLayout()
        Me.TbpFogholadeKhas_Calculated.SuspendLayout()
        Me.TbpFogholadeMashaghelKhadamati_Calculated.SuspendLayout()
        Me.TbpCalculator_Current.SuspendLayout()
        CType(Me.TbForm580_Current, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580_Current.SuspendLayout()
        Me.TbpShoghl_Current.SuspendLayout()
        Me.TbpTatbigh_Current.SuspendLayout()
        Me.TbpVige_Current.SuspendLayout()
        Me.TbpTarmim_Current.SuspendLayout()
        Me.TbpTadil_Current.SuspendLayout()
        Me.TbpBandYe_Current.SuspendLayout()
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.SuspendLayout()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.SuspendLayout()
        Me.TbpRotbeBandi_Current.SuspendLayout()
        Me.TbpFogholadeTakhassosi_Current.SuspendLayout()
        Me.TbpFogholadeHemayatGhazaei_Current.SuspendLayout()
        Me.TbpSayer_Current.SuspendLayout()
        Me.TbpFogholadeKhas_Current.SuspendLayout()
        Me.TbpFogholadeMashaghelKhadamati_Current.SuspendLayout()
        Me.TbpCalculator_Source.SuspendLayout()
        CType(Me.TbForm580_Source, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580_Source.SuspendLayout()
        Me.TbpShoghl_Source.SuspendLayout()
        Me.TbpTatbigh_Source.SuspendLayout()
        Me.TbpVige_Source.SuspendLayout()
        Me.TbpTarmim_Source.SuspendLayout()
        Me.TbpTadil_Source.SuspendLayout()
        Me.TbpBandYe_Source.SuspendLayout()
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.SuspendLayout()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.SuspendLayout()
        Me.TbpRotbeBandi_Source.SuspendLayout()
        Me.TbpFogholadeTakhassosi_Source.SuspendLayout()
        Me.TbpFogholadeHemayatGhazaei_Source.SuspendLayout()
        Me.TbpSayer_Source.SuspendLayout()
        Me.TbpFogholadeKhas_Source.SuspendLayout()
        Me.TbpFogholadeMashaghelKhadamati_Source.SuspendLayout()
        CType(Me.NumDefaultZarib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblDtStart
        '
        Me.LblDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtStart.AutoSize = True
        Me.LblDtStart.BackColor = System.Drawing.Color.Transparent
        Me.LblDtStart.Location = New System.Drawing.Point(867, 10)
        Me.LblDtStart.Name = "LblDtStart"
        Me.LblDtStart.Size = New System.Drawing.Size(66, 13)
        Me.LblDtStart.TabIndex = 0
        Me.LblDtStart.Text = "تاریخ شروع :"
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(675, 10)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(57, 13)
        Me.LblDtEnd.TabIndex = 0
        Me.LblDtEnd.Text = "تاریخ پایان :"
        '
        'LblTabagh
        '
        Me.LblTabagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabagh.BackColor = System.Drawing.Color.Transparent
        Me.LblTabagh.Location = New System.Drawing.Point(53, 47)
        Me.LblTabagh.Name = "LblTabagh"
        Me.LblTabagh.Size = New System.Drawing.Size(65, 21)
        Me.LblTabagh.TabIndex = 0
        Me.LblTabagh.Text = "طبقه شغلی"
        Me.LblTabagh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotbe
        '
        Me.lblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRotbe.AutoSize = True
        Me.lblRotbe.BackColor = System.Drawing.Color.Transparent
        Me.lblRotbe.Location = New System.Drawing.Point(-2245, -242)
        Me.lblRotbe.Name = "lblRotbe"
        Me.lblRotbe.Size = New System.Drawing.Size(59, 13)
        Me.lblRotbe.TabIndex = 0
        Me.lblRotbe.Text = "رتبه شغلی"
        '
        'LblEmtiazShoghl
        '
        Me.LblEmtiazShoghl.BackColor = System.Drawing.Color.Transparent
        Me.LblEmtiazShoghl.Location = New System.Drawing.Point(609, 270)
        Me.LblEmtiazShoghl.Name = "LblEmtiazShoghl"
        Me.LblEmtiazShoghl.Size = New System.Drawing.Size(330, 21)
        Me.LblEmtiazShoghl.TabIndex = 0
        Me.LblEmtiazShoghl.Text = "حق شغل"
        Me.LblEmtiazShoghl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.Enabled = False
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(602, 4)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.RejectInputOnFirstFailure = True
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEnd.TabIndex = 2
        Me.TlT.SetToolTip(Me.TxtDtEnd, "تاریخ را به صورت 1392/01/01 وارد كنید")
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(794, 4)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.RejectInputOnFirstFailure = True
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtStart.TabIndex = 1
        Me.TlT.SetToolTip(Me.TxtDtStart, "تاریخ را به صورت 1392/01/01 وارد كنید")
        '
        'NumTabaghe
        '
        Me.NumTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabaghe.Enabled = False
        Me.NumTabaghe.Location = New System.Drawing.Point(3, 47)
        Me.NumTabaghe.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumTabaghe.Name = "NumTabaghe"
        Me.NumTabaghe.ReadOnly = True
        Me.NumTabaghe.Size = New System.Drawing.Size(50, 21)
        Me.NumTabaghe.TabIndex = 3
        Me.NumTabaghe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumTabaghe, "طبقه شغلی را به صورت عددی بین 1 تا 16 وارد كنید")
        '
        'NumTafavotTatbigh_Hokm
        '
        Me.NumTafavotTatbigh_Hokm.Location = New System.Drawing.Point(3, 255)
        Me.NumTafavotTatbigh_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumTafavotTatbigh_Hokm.Name = "NumTafavotTatbigh_Hokm"
        Me.NumTafavotTatbigh_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh_Hokm.TabIndex = 74
        Me.NumTafavotTatbigh_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRotbe.Enabled = False
        Me.CmbRotbe.FormattingEnabled = True
        Me.CmbRotbe.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        Me.CmbRotbe.Location = New System.Drawing.Point(128, 47)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(165, 21)
        Me.CmbRotbe.TabIndex = 2
        Me.TlT.SetToolTip(Me.CmbRotbe, "یكی از گزینه ها را انتخاب كنید")
        '
        'NumEmtiazShoghl
        '
        Me.NumEmtiazShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShoghl.DecimalPlaces = 3
        Me.NumEmtiazShoghl.Enabled = False
        Me.NumEmtiazShoghl.Location = New System.Drawing.Point(153, 174)
        Me.NumEmtiazShoghl.Maximum = New Decimal(New Integer() {11550, 0, 0, 0})
        Me.NumEmtiazShoghl.Name = "NumEmtiazShoghl"
        Me.NumEmtiazShoghl.ReadOnly = True
        Me.NumEmtiazShoghl.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazShoghl.TabIndex = 7
        Me.NumEmtiazShoghl.TabStop = False
        Me.NumEmtiazShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumShoghl
        '
        Me.NumShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShoghl.Enabled = False
        Me.NumShoghl.Location = New System.Drawing.Point(3, 174)
        Me.NumShoghl.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumShoghl.Name = "NumShoghl"
        Me.NumShoghl.ReadOnly = True
        Me.NumShoghl.Size = New System.Drawing.Size(140, 21)
        Me.NumShoghl.TabIndex = 8
        Me.NumShoghl.TabStop = False
        Me.NumShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShoghl.ThousandsSeparator = True
        '
        'NumEmtiazShaghel
        '
        Me.NumEmtiazShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShaghel.DecimalPlaces = 3
        Me.NumEmtiazShaghel.Enabled = False
        Me.NumEmtiazShaghel.Location = New System.Drawing.Point(153, 228)
        Me.NumEmtiazShaghel.Maximum = New Decimal(New Integer() {86625, 0, 0, 65536})
        Me.NumEmtiazShaghel.Name = "NumEmtiazShaghel"
        Me.NumEmtiazShaghel.ReadOnly = True
        Me.NumEmtiazShaghel.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazShaghel.TabIndex = 11
        Me.NumEmtiazShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumEmtiazShaghel, "امتیاز فوق العاده شاغل را وارد كنید. این عدد تا 75 درصد امتیاز فوق العاده شغل مجا" & _
                "ز است")
        '
        'NumShaghel
        '
        Me.NumShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShaghel.Enabled = False
        Me.NumShaghel.Location = New System.Drawing.Point(3, 228)
        Me.NumShaghel.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumShaghel.Name = "NumShaghel"
        Me.NumShaghel.ReadOnly = True
        Me.NumShaghel.Size = New System.Drawing.Size(140, 21)
        Me.NumShaghel.TabIndex = 12
        Me.NumShaghel.TabStop = False
        Me.NumShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShaghel.ThousandsSeparator = True
        '
        'NumEmtiazFogholadeSakhtiKar
        '
        Me.NumEmtiazFogholadeSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeSakhtiKar.DecimalPlaces = 3
        Me.NumEmtiazFogholadeSakhtiKar.Enabled = False
        Me.NumEmtiazFogholadeSakhtiKar.Location = New System.Drawing.Point(153, 309)
        Me.NumEmtiazFogholadeSakhtiKar.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.NumEmtiazFogholadeSakhtiKar.Name = "NumEmtiazFogholadeSakhtiKar"
        Me.NumEmtiazFogholadeSakhtiKar.ReadOnly = True
        Me.NumEmtiazFogholadeSakhtiKar.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeSakhtiKar.TabIndex = 23
        Me.NumEmtiazFogholadeSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumEmtiazFogholadeSakhtiKar, "امتیاز فوق العاده سختی كار را وارد كنید")
        '
        'NumFogholadeSakhtiKar
        '
        Me.NumFogholadeSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeSakhtiKar.Enabled = False
        Me.NumFogholadeSakhtiKar.Location = New System.Drawing.Point(3, 309)
        Me.NumFogholadeSakhtiKar.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeSakhtiKar.Name = "NumFogholadeSakhtiKar"
        Me.NumFogholadeSakhtiKar.ReadOnly = True
        Me.NumFogholadeSakhtiKar.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeSakhtiKar.TabIndex = 24
        Me.NumFogholadeSakhtiKar.TabStop = False
        Me.NumFogholadeSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeSakhtiKar.ThousandsSeparator = True
        '
        'NumTafavotTatbigh
        '
        Me.NumTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh.Enabled = False
        Me.NumTafavotTatbigh.Location = New System.Drawing.Point(2, 255)
        Me.NumTafavotTatbigh.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumTafavotTatbigh.Name = "NumTafavotTatbigh"
        Me.NumTafavotTatbigh.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh.TabIndex = 14
        Me.NumTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbigh.ThousandsSeparator = True
        Me.TlT.SetToolTip(Me.NumTafavotTatbigh, "مبلغ تفاوت تطبیق را وارد كنید")
        '
        'Err
        '
        Me.Err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'NumEmtiazFogholadeIsargari
        '
        Me.NumEmtiazFogholadeIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeIsargari.DecimalPlaces = 3
        Me.NumEmtiazFogholadeIsargari.Enabled = False
        Me.NumEmtiazFogholadeIsargari.Location = New System.Drawing.Point(153, 282)
        Me.NumEmtiazFogholadeIsargari.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazFogholadeIsargari.Name = "NumEmtiazFogholadeIsargari"
        Me.NumEmtiazFogholadeIsargari.ReadOnly = True
        Me.NumEmtiazFogholadeIsargari.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeIsargari.TabIndex = 15
        Me.NumEmtiazFogholadeIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumEmtiazFogholadeIsargari, "امتیاز فوق العاده ایثارگری را وارد كنید. این امتیاز تا سقف 1550 مجاز می باشد")
        '
        'NumFogholadeIsargari
        '
        Me.NumFogholadeIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeIsargari.Enabled = False
        Me.NumFogholadeIsargari.Location = New System.Drawing.Point(3, 282)
        Me.NumFogholadeIsargari.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholadeIsargari.Name = "NumFogholadeIsargari"
        Me.NumFogholadeIsargari.ReadOnly = True
        Me.NumFogholadeIsargari.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeIsargari.TabIndex = 16
        Me.NumFogholadeIsargari.TabStop = False
        Me.NumFogholadeIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeIsargari.ThousandsSeparator = True
        '
        'NumEmtiazFogholadeModiriat
        '
        Me.NumEmtiazFogholadeModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeModiriat.DecimalPlaces = 3
        Me.NumEmtiazFogholadeModiriat.Enabled = False
        Me.NumEmtiazFogholadeModiriat.Location = New System.Drawing.Point(153, 201)
        Me.NumEmtiazFogholadeModiriat.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeModiriat.Name = "NumEmtiazFogholadeModiriat"
        Me.NumEmtiazFogholadeModiriat.ReadOnly = True
        Me.NumEmtiazFogholadeModiriat.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeModiriat.TabIndex = 9
        Me.NumEmtiazFogholadeModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumEmtiazFogholadeModiriat, "امتیاز فوق العاده مدیریت را وارد كنید")
        '
        'NumFogholadeModiriat
        '
        Me.NumFogholadeModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeModiriat.Enabled = False
        Me.NumFogholadeModiriat.Location = New System.Drawing.Point(3, 201)
        Me.NumFogholadeModiriat.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholadeModiriat.Name = "NumFogholadeModiriat"
        Me.NumFogholadeModiriat.ReadOnly = True
        Me.NumFogholadeModiriat.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeModiriat.TabIndex = 10
        Me.NumFogholadeModiriat.TabStop = False
        Me.NumFogholadeModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeModiriat.ThousandsSeparator = True
        '
        'TlT
        '
        Me.TlT.IsBalloon = True
        Me.TlT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'NumJazb
        '
        Me.NumJazb.Location = New System.Drawing.Point(327, 312)
        Me.NumJazb.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumJazb.Name = "NumJazb"
        Me.NumJazb.Size = New System.Drawing.Size(102, 21)
        Me.NumJazb.TabIndex = 33
        Me.NumJazb.TabStop = False
        Me.NumJazb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumJazb, "امتیاز فوق العاده سختی كار را وارد كنید")
        '
        'NumFogholadeShoghlHam
        '
        Me.NumFogholadeShoghlHam.Location = New System.Drawing.Point(327, 231)
        Me.NumFogholadeShoghlHam.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumFogholadeShoghlHam.Name = "NumFogholadeShoghlHam"
        Me.NumFogholadeShoghlHam.Size = New System.Drawing.Size(102, 21)
        Me.NumFogholadeShoghlHam.TabIndex = 23
        Me.NumFogholadeShoghlHam.TabStop = False
        Me.NumFogholadeShoghlHam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumFogholadeShoghlHam, "امتیاز فوق العاده مدیریت را وارد كنید")
        '
        'NumHadeaghalDaryafti_ham
        '
        Me.NumHadeaghalDaryafti_ham.Location = New System.Drawing.Point(326, 285)
        Me.NumHadeaghalDaryafti_ham.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumHadeaghalDaryafti_ham.Name = "NumHadeaghalDaryafti_ham"
        Me.NumHadeaghalDaryafti_ham.Size = New System.Drawing.Size(104, 21)
        Me.NumHadeaghalDaryafti_ham.TabIndex = 31
        Me.NumHadeaghalDaryafti_ham.TabStop = False
        Me.NumHadeaghalDaryafti_ham.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumHadeaghalDaryafti_ham, "امتیاز فوق العاده شاغل را وارد كنید. این عدد تا 75 درصد امتیاز فوق العاده شغل مجا" & _
                "ز است")
        '
        'cmbTypeHokm
        '
        Me.cmbTypeHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTypeHokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeHokm.Enabled = False
        Me.cmbTypeHokm.FormattingEnabled = True
        Me.cmbTypeHokm.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        Me.cmbTypeHokm.Location = New System.Drawing.Point(615, 649)
        Me.cmbTypeHokm.Name = "cmbTypeHokm"
        Me.cmbTypeHokm.Size = New System.Drawing.Size(292, 21)
        Me.cmbTypeHokm.TabIndex = 6
        Me.TlT.SetToolTip(Me.cmbTypeHokm, "یكی از گزینه ها را انتخاب كنید")
        '
        'CmbCourse
        '
        Me.CmbCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCourse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCourse.Enabled = False
        Me.CmbCourse.FormattingEnabled = True
        Me.CmbCourse.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        Me.CmbCourse.Location = New System.Drawing.Point(3, 20)
        Me.CmbCourse.Name = "CmbCourse"
        Me.CmbCourse.Size = New System.Drawing.Size(83, 21)
        Me.CmbCourse.TabIndex = 1
        Me.TlT.SetToolTip(Me.CmbCourse, "یكی از گزینه ها را انتخاب كنید")
        '
        'NumTafavotTatbighSal90_Hokm
        '
        Me.NumTafavotTatbighSal90_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighSal90_Hokm.Enabled = False
        Me.NumTafavotTatbighSal90_Hokm.Location = New System.Drawing.Point(3, 903)
        Me.NumTafavotTatbighSal90_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumTafavotTatbighSal90_Hokm.Name = "NumTafavotTatbighSal90_Hokm"
        Me.NumTafavotTatbighSal90_Hokm.ReadOnly = True
        Me.NumTafavotTatbighSal90_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighSal90_Hokm.TabIndex = 50
        Me.NumTafavotTatbighSal90_Hokm.TabStop = False
        Me.NumTafavotTatbighSal90_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbighSal90_Hokm.ThousandsSeparator = True
        Me.TlT.SetToolTip(Me.NumTafavotTatbighSal90_Hokm, "مبلغ سایر را وارد كنید")
        '
        'NumEmtiazFogholadeModiriat_BandZ
        '
        Me.NumEmtiazFogholadeModiriat_BandZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeModiriat_BandZ.DecimalPlaces = 3
        Me.NumEmtiazFogholadeModiriat_BandZ.Enabled = False
        Me.NumEmtiazFogholadeModiriat_BandZ.Location = New System.Drawing.Point(151, 957)
        Me.NumEmtiazFogholadeModiriat_BandZ.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeModiriat_BandZ.Name = "NumEmtiazFogholadeModiriat_BandZ"
        Me.NumEmtiazFogholadeModiriat_BandZ.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeModiriat_BandZ.TabIndex = 70
        Me.NumEmtiazFogholadeModiriat_BandZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TlT.SetToolTip(Me.NumEmtiazFogholadeModiriat_BandZ, "امتیاز فوق العاده مدیریت را وارد كنید")
        '
        'LblPost
        '
        Me.LblPost.AutoSize = True
        Me.LblPost.BackColor = System.Drawing.Color.Transparent
        Me.LblPost.Location = New System.Drawing.Point(609, 18)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(163, 13)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = " پست سیستم پرسنلی پژوهش :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(-2245, -269)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " رسته شغلی"
        '
        'CmbRaste
        '
        Me.CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRaste.AutoCompleteCustomSource.AddRange(New String() {"اداری", "آموزشی"})
        Me.CmbRaste.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRaste.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRaste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRaste.Enabled = False
        Me.CmbRaste.FormattingEnabled = True
        Me.CmbRaste.Items.AddRange(New Object() {"اداری", "آموزشی"})
        Me.CmbRaste.Location = New System.Drawing.Point(128, 20)
        Me.CmbRaste.Name = "CmbRaste"
        Me.CmbRaste.Size = New System.Drawing.Size(165, 21)
        Me.CmbRaste.TabIndex = 0
        '
        'NumEmtiazFogholAdeShoghl
        '
        Me.NumEmtiazFogholAdeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghl.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeShoghl.Enabled = False
        Me.NumEmtiazFogholAdeShoghl.Location = New System.Drawing.Point(153, 336)
        Me.NumEmtiazFogholAdeShoghl.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazFogholAdeShoghl.Name = "NumEmtiazFogholAdeShoghl"
        Me.NumEmtiazFogholAdeShoghl.ReadOnly = True
        Me.NumEmtiazFogholAdeShoghl.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeShoghl.TabIndex = 27
        Me.NumEmtiazFogholAdeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholAdeShoghl
        '
        Me.NumFogholAdeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghl.Enabled = False
        Me.NumFogholAdeShoghl.Location = New System.Drawing.Point(3, 336)
        Me.NumFogholAdeShoghl.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholAdeShoghl.Name = "NumFogholAdeShoghl"
        Me.NumFogholAdeShoghl.ReadOnly = True
        Me.NumFogholAdeShoghl.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghl.TabIndex = 28
        Me.NumFogholAdeShoghl.TabStop = False
        Me.NumFogholAdeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeShoghl.ThousandsSeparator = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(473, 10)
        Me.Label4.Name = "Label4"
    End Sub

#End Region
End Class
