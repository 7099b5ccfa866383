Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        Me.Ckb_Form580_Vige_By_KhGang_Source.Size = New System.Drawing.Size(312, 17)
        Me.Ckb_Form580_Vige_By_KhGang_Source.TabIndex = 81
        Me.Ckb_Form580_Vige_By_KhGang_Source.Text = "خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه لحاظ گردد"
        Me.Ckb_Form580_Vige_By_KhGang_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source
        '
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Location = New System.Drawing.Point(551, 157)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Name = "Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Size = New System.Drawing.Size(380, 17)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.TabIndex = 81
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.Text = "فوق العاده ویژه سال 1400 با درصد فوق العاده ویژه احکام سال 1399 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source
        '
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Enabled = False
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Location = New System.Drawing.Point(598, 133)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Name = "Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source"
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Size = New System.Drawing.Size(333, 17)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.TabIndex = 80
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.Text = "فوق العاده ویژه در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_LastZaribYear_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Checked = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Location = New System.Drawing.Point(615, 18)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Name = "Ckb_Form580_Vige_Calc_By_LastZaribYear_Source"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Size = New System.Drawing.Size(316, 17)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.TabIndex = 58
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.Text = "فوق العاده ویژه بر حسب ضریب سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_NoCalc_Show_Alert_Source
        '
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.AutoSize = True
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Enabled = False
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Location = New System.Drawing.Point(527, 64)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Name = "Ckb_Form580_Vige_NoCalc_Show_Alert_Source"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.TabIndex = 76
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.Text = "نمایش هشدار مقادیر فوق العاده ویژه در زمان عدم محاسبه مجدد آن توسط نرم افزار"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Location = New System.Drawing.Point(481, 87)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Source"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Size = New System.Drawing.Size(450, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.TabIndex = 59
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گر" & _
            "دد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Software_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Location = New System.Drawing.Point(662, 41)
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Name = "Ckb_Form580_Vige_Calc_By_Software_Source"
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Size = New System.Drawing.Size(269, 17)
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.TabIndex = 8
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.Text = "فوق العاده ویژه بر حسب تنظیمات مجدد محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_Software_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Location = New System.Drawing.Point(651, 110)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Size = New System.Drawing.Size(280, 17)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.TabIndex = 9
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source.UseVisualStyleBackColor = True
        '
        'TbpTarmim_Source
        '
        Me.TbpTarmim_Source.Controls.Add(Me.Label69)
        Me.TbpTarmim_Source.Controls.Add(Me.Txt_Form580_Tarmim_From_Date_Source)
        Me.TbpTarmim_Source.Controls.Add(Me.Label70)
        Me.TbpTarmim_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source)
        Me.TbpTarmim_Source.Controls.Add(Me.Ckb_Tarmim_Source)
        Me.TbpTarmim_Source.Key = "TbpTarmim"
        Me.TbpTarmim_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpTarmim_Source.Name = "TbpTarmim_Source"
        Me.TbpTarmim_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TbpTarmim_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpTarmim_Source.TabStop = True
        Me.TbpTarmim_Source.Text = "ترمیم حقوق"
        '
        'Label69
        '
        Me.Label69.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(595, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(128, 13)
        Me.Label69.TabIndex = 96
        Me.Label69.Text = "در فرم ها نمایش داده شود"
        '
        'Txt_Form580_Tarmim_From_Date_Source
        '
        Me.Txt_Form580_Tarmim_From_Date_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Tarmim_From_Date_Source.Enabled = False
        Me.Txt_Form580_Tarmim_From_Date_Source.Location = New System.Drawing.Point(736, 43)
        Me.Txt_Form580_Tarmim_From_Date_Source.Mask = "1000/00/00"
        Me.Txt_Form580_Tarmim_From_Date_Source.Name = "Txt_Form580_Tarmim_From_Date_Source"
        Me.Txt_Form580_Tarmim_From_Date_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Tarmim_From_Date_Source.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Tarmim_From_Date_Source.TabIndex = 95
        Me.Txt_Form580_Tarmim_From_Date_Source.Text = "4010701"
        '
        'Label70
        '
        Me.Label70.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Location = New System.Drawing.Point(815, 46)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(101, 13)
        Me.Label70.TabIndex = 94
        Me.Label70.Text = "ترمیم حقوق از تاریخ "
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Location = New System.Drawing.Point(202, 70)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_ByScoreTarmim_Other_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.TabIndex = 87
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.Text = _
            "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه تفاوت جز" & _
            "ء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Tarmim_Source
        '
        Me.Ckb_Tarmim_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tarmim_Source.AutoSize = True
        Me.Ckb_Tarmim_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tarmim_Source.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Source.Enabled = False
        Me.Ckb_Tarmim_Source.Location = New System.Drawing.Point(519, 20)
        Me.Ckb_Tarmim_Source.Name = "Ckb_Tarmim_Source"
        Me.Ckb_Tarmim_Source.Size = New System.Drawing.Size(412, 17)
        Me.Ckb_Tarmim_Source.TabIndex = 9
        Me.Ckb_Tarmim_Source.Text = "ترمیم حقوق  از مهر تا پایان اسفند سال 1401 نیز در محاسبه میانگین حقوق لحاظ گردد" & _
            ""
        Me.Ckb_Tarmim_Source.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Source.UseVisualStyleBackColor = False
        '
        'TbpTadil_Source
        '
        Me.TbpTadil_Source.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear)
        Me.TbpTadil_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source)
        Me.TbpTadil_Source.Key = "TbpTadil"
        Me.TbpTadil_Source.Location = New System.Drawing.Point(1, 237)
        Me.TbpTadil_Source.Name = "TbpTadil_Source"
        Me.TbpTadil_Source.Size = New System.Drawing.Size(942, 305)
        Me.TbpTadil_Source.TabStop = True
        Me.TbpTadil_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Location = New System.Drawing.Point(3, 398)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Size = New System.Drawing.Size(928, 32)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.TabIndex = 94
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Text = resources.GetString("Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.Text")
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Location = New System.Drawing.Point(177, 375)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Size = New System.Drawing.Size(754, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.TabIndex = 93
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.Text = _
            "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  ، در صورت محاسبه بر حسب فرما" & _
            "ول تصویب نامه هیئت وزیران ، درمحاسبه امتیاز، 0.5  امتیاز ارفاق لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Location = New System.Drawing.Point(267, 352)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Size = New System.Drawing.Size(664, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.TabIndex = 92
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.Text = _
            "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس نظر صندوق بازنشستگی ک" & _
            "شوری با کسر پنج هزار ریال در محاسبات لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Location = New System.Drawing.Point(292, 329)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Size = New System.Drawing.Size(639, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.TabIndex = 90
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.Text = _
            "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، در سال های بعد از 1397 بر حس" & _
            "ب امتیاز استخراجی این بند از حکم 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Location = New System.Drawing.Point(370, 306)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.TabIndex = 89
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.Text = _
            "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1401 و بعد از آن نیز " & _
            "با همان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Location = New System.Drawing.Point(202, 260)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_ByScoreTarmim_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.Text = _
            "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه تفاوت جز" & _
            "ء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Location = New System.Drawing.Point(370, 283)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.TabIndex = 85
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.Text = _
            "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1400 و بعد از آن نیز " & _
            "با همان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.Location = New System.Drawing.Point(3, 224)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.Size = New System.Drawing.Size(928, 30)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.TabIndex = 84
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Location = New System.Drawing.Point(437, 200)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Size = New System.Drawing.Size(494, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.TabIndex = 80
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 در حکم مبنا نیز با تنظیمات فوق" & _
            " مجدد محاسبه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Location = New System.Drawing.Point(476, 176)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Size = New System.Drawing.Size(455, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.TabIndex = 75
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس حکم 1397/01/02 محاسبه " & _
            "گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Location = New System.Drawing.Point(261, 153)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Size = New System.Drawing.Size(670, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.TabIndex = 74
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.Text = _
            "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغل " & _
            "نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Location = New System.Drawing.Point(485, 61)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Size = New System.Drawing.Size(446, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.TabIndex = 65
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز لح" & _
            "اظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Location = New System.Drawing.Point(508, 38)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Size = New System.Drawing.Size(423, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.TabIndex = 10
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 مجدد توسط نرم افزار محاسبه شو" & _
            "د"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Location = New System.Drawing.Point(429, 130)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Size = New System.Drawing.Size(502, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.TabIndex = 71
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.Text = "حداکثر مقدار تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97،برابر با مبلغ مند" & _
            "رج در آخرین حکم باشد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Location = New System.Drawing.Point(237, 84)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Size = New System.Drawing.Size(694, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.TabIndex = 72
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  بر حسب تفاوت جزء (1) بند ال" & _
            "ف تبصره 12 قانون بودجه سال 97 مندرج در فرم 580 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Checked = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Location = New System.Drawing.Point(455, 15)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Size = New System.Drawing.Size(476, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر حسب سال بازنشستگی در احکا" & _
            "م لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Location = New System.Drawing.Point(328, 107)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Size = New System.Drawing.Size(603, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.TabIndex = 69
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  توسط نرم افزار بر حسب تفاوت" & _
            " تعدیل اولین حکم سال 1397 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Source.UseVisualStyleBackColor = True
        '
        'TbpBandYe_Source
        '
        Me.TbpBandYe_Source.Controls.Add(Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source)
        Me.TbpBandYe_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source)
        Me.TbpBandYe_Source.Key = "TbpBandYe"
        Me.TbpBandYe_Source.Location = New System.Drawing.Point(1, 57)
        Me.TbpBandYe_Source.Name = "TbpBandYe_Source"
        Me.TbpBandYe_Source.Size = New System.Drawing.Size(942, 485)
        Me.TbpBandYe_Source.TabStop = True
        Me.TbpBandYe_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 "
        '
        '_Form580_TafavotBandYe98_Only_For_Khadamat_Source
        '
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.AutoSize = True
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.BackColor = System.Drawing.Color.Transparent
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.Enabled = False
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.Location = New System.Drawing.Point(440, 424)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.Name = "_Form580_TafavotBandYe98_Only_For_Khadamat_Source"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.Size = New System.Drawing.Size(491, 18)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.TabIndex = 101
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، فقط برای نیروهای رسته خدمات در فرم" & _
            " نمایش داده شود"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Source.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        '
        'Ckb_Form580_TafavotBandYe98_Max_Fi_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Location = New System.Drawing.Point(13, 388)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Name = "Ckb_Form580_TafavotBandYe98_Max_Fi_Source"
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Size = New System.Drawing.Size(918, 30)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.TabIndex = 100
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Text = resources.GetString("Ckb_Form580_TafavotBandYe98_Max_Fi_Source.Text")
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Location = New System.Drawing.Point(389, 342)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Size = New System.Drawing.Size(542, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.TabIndex = 99
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ، مبلغ سایر نیز در آیت" & _
            "م های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Location = New System.Drawing.Point(319, 365)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshas" & _
            "tegi_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Size = New System.Drawing.Size(612, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.TabIndex = 98
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه  بر حسب فرمول 18 درصد" & _
            " موثر بر آخرین حکم سال 1397 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Location = New System.Drawing.Point(325, 319)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Size = New System.Drawing.Size(606, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.TabIndex = 96
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده بدی آب و ه" & _
            "وا نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Location = New System.Drawing.Point(271, 296)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Size = New System.Drawing.Size(660, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.TabIndex = 97
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.TabStop = False
    End Sub

End Class
