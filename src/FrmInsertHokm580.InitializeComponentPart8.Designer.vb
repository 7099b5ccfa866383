Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        '
        'TbpVige_Calculated
        '
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_By_KhGang_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Software_Calculated)
        Me.TbpVige_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated)
        Me.TbpVige_Calculated.Key = "TbpVige"
        Me.TbpVige_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpVige_Calculated.Name = "TbpVige_Calculated"
        Me.TbpVige_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpVige_Calculated.TabStop = True
        Me.TbpVige_Calculated.Text = "فوق العاده ویژه"
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Location = New System.Drawing.Point(235, 205)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calcu" & _
    "lated"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.TabIndex = 84
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه " & _
    "فوق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_By_KhGang_Calculated
        '
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Location = New System.Drawing.Point(621, 181)
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Name = "Ckb_Form580_Vige_By_KhGang_Calculated"
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Size = New System.Drawing.Size(312, 17)
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.TabIndex = 81
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.Text = "خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه لحاظ گردد"
        Me.Ckb_Form580_Vige_By_KhGang_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Location = New System.Drawing.Point(553, 157)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Name = "Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Size = New System.Drawing.Size(380, 17)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.TabIndex = 81
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.Text = "فوق العاده ویژه سال 1400 با درصد فوق العاده ویژه احکام سال 1399 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated
        '
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Location = New System.Drawing.Point(600, 133)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Name = "Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated"
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Size = New System.Drawing.Size(333, 17)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.TabIndex = 80
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.Text = "فوق العاده ویژه در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Checked = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Location = New System.Drawing.Point(617, 18)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Name = "Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Size = New System.Drawing.Size(316, 17)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.TabIndex = 58
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.Text = "فوق العاده ویژه بر حسب ضریب سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated
        '
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Location = New System.Drawing.Point(529, 64)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Name = "Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.TabIndex = 76
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.Text = "نمایش هشدار مقادیر فوق العاده ویژه در زمان عدم محاسبه مجدد آن توسط نرم افزار"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Location = New System.Drawing.Point(483, 87)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Size = New System.Drawing.Size(450, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.TabIndex = 59
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گر" & _
    "دد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Software_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Location = New System.Drawing.Point(664, 41)
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Name = "Ckb_Form580_Vige_Calc_By_Software_Calculated"
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Size = New System.Drawing.Size(269, 17)
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.TabIndex = 8
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.Text = "فوق العاده ویژه بر حسب تنظیمات مجدد محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_Software_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated
        '
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Location = New System.Drawing.Point(653, 110)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Size = New System.Drawing.Size(280, 17)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.TabIndex = 9
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Calculated.UseVisualStyleBackColor = True
        '
        'TbpTarmim_Calculated
        '
        Me.TbpTarmim_Calculated.Controls.Add(Me.Label46)
        Me.TbpTarmim_Calculated.Controls.Add(Me.Txt_Form580_Tarmim_From_Date_Calculated)
        Me.TbpTarmim_Calculated.Controls.Add(Me.Label47)
        Me.TbpTarmim_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated)
        Me.TbpTarmim_Calculated.Controls.Add(Me.Ckb_Tarmim_Calculated)
        Me.TbpTarmim_Calculated.Key = "TbpTarmim"
        Me.TbpTarmim_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpTarmim_Calculated.Name = "TbpTarmim_Calculated"
        Me.TbpTarmim_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TbpTarmim_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpTarmim_Calculated.TabStop = True
        Me.TbpTarmim_Calculated.Text = "ترمیم حقوق"
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(597, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(128, 13)
        Me.Label46.TabIndex = 96
        Me.Label46.Text = "در فرم ها نمایش داده شود"
        '
        'Txt_Form580_Tarmim_From_Date_Calculated
        '
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Enabled = False
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Location = New System.Drawing.Point(738, 43)
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Mask = "1000/00/00"
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Name = "Txt_Form580_Tarmim_From_Date_Calculated"
        Me.Txt_Form580_Tarmim_From_Date_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Tarmim_From_Date_Calculated.TabIndex = 95
        Me.Txt_Form580_Tarmim_From_Date_Calculated.Text = "4010701"
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(817, 46)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 13)
        Me.Label47.TabIndex = 94
        Me.Label47.Text = "ترمیم حقوق از تاریخ "
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Location = New System.Drawing.Point(204, 70)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabna" & _
    "Hokm97_And_1797_ByScoreTarmim_Other_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.TabIndex = 87
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه تفا" & _
    "وت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Tarmim_Calculated
        '
        Me.Ckb_Tarmim_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tarmim_Calculated.AutoSize = True
        Me.Ckb_Tarmim_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tarmim_Calculated.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Calculated.Enabled = False
        Me.Ckb_Tarmim_Calculated.Location = New System.Drawing.Point(521, 20)
        Me.Ckb_Tarmim_Calculated.Name = "Ckb_Tarmim_Calculated"
        Me.Ckb_Tarmim_Calculated.Size = New System.Drawing.Size(412, 17)
        Me.Ckb_Tarmim_Calculated.TabIndex = 9
        Me.Ckb_Tarmim_Calculated.Text = "ترمیم حقوق  از مهر تا پایان اسفند سال 1401 نیز در محاسبه میانگین حقوق لحاظ گرد" & _
    "د"
        Me.Ckb_Tarmim_Calculated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Calculated.UseVisualStyleBackColor = False
        '
        'TbpTadil_Calculated
        '
        Me.TbpTadil_Calculated.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.CkbCalc_Tadil_LastZaribYear_Calculated)
        Me.TbpTadil_Calculated.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated)
        Me.TbpTadil_Calculated.Key = "TbpTadil"
        Me.TbpTadil_Calculated.Location = New System.Drawing.Point(1, 291)
        Me.TbpTadil_Calculated.Name = "TbpTadil_Calculated"
        Me.TbpTadil_Calculated.Size = New System.Drawing.Size(944, 251)
        Me.TbpTadil_Calculated.TabStop = True
        Me.TbpTadil_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Location = New System.Drawing.Point(3, 398)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Size = New System.Drawing.Size(930, 33)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.TabIndex = 92
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Text = resources.GetString("Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.Text")
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Location = New System.Drawing.Point(179, 375)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Size = New System.Drawing.Size(754, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.TabIndex = 91
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  ، در صورت محاسبه بر حسب فرم" & _
    "ول تصویب نامه هیئت وزیران ، درمحاسبه امتیاز، 0.5  امتیاز ارفاق لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Location = New System.Drawing.Point(269, 352)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Size = New System.Drawing.Size(664, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.TabIndex = 90
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس نظر صندوق بازنشستگی " & _
    "کشوری با کسر پنج هزار ریال در محاسبات لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Location = New System.Drawing.Point(294, 329)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Size = New System.Drawing.Size(639, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.TabIndex = 88
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، در سال های بعد از 1397 بر ح" & _
    "سب امتیاز استخراجی این بند از حکم 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Location = New System.Drawing.Point(372, 306)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.TabIndex = 87
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1401 و بعد از آن نیز" & _
    " با همان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Location = New System.Drawing.Point(204, 260)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabna" & _
    "Hokm97_And_1797_ByScoreTarmim_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه تفا" & _
    "وت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Location = New System.Drawing.Point(372, 283)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.TabIndex = 85
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1400 و بعد از آن نیز" & _
    " با همان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.Location = New System.Drawing.Point(3, 224)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabna" & _
    "Hokm97_And_1797_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.Size = New System.Drawing.Size(930, 30)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.TabIndex = 84
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Location = New System.Drawing.Point(330, 200)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Size = New System.Drawing.Size(603, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.TabIndex = 80
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 در حکم مبنا نیز با تنظیمات فو" & _
    "ق مجدد محاسبه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Location = New System.Drawing.Point(478, 176)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Size = New System.Drawing.Size(455, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.TabIndex = 75
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس حکم 1397/01/02 محاسب" & _
    "ه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Location = New System.Drawing.Point(263, 153)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Size = New System.Drawing.Size(670, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.TabIndex = 74
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغل" & _
    " نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Location = New System.Drawing.Point(487, 61)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Size = New System.Drawing.Size(446, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.TabIndex = 65
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" & _
    "حاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Location = New System.Drawing.Point(510, 38)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Size = New System.Drawing.Size(423, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.TabIndex = 10
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 مجدد توسط نرم افزار محاسبه ش" & _
    "ود"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Location = New System.Drawing.Point(431, 130)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Size = New System.Drawing.Size(502, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.TabIndex = 71
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.Text = "حداکثر مقدار تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97،برابر با مبلغ من" & _
    "درج در آخرین حکم باشد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Location = New System.Drawing.Point(239, 84)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Size = New System.Drawing.Size(694, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.TabIndex = 72
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  بر حسب تفاوت جزء (1) بند ا" & _
    "لف تبصره 12 قانون بودجه سال 97 مندرج در فرم 580 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Calculated.UseVisualStyleBackColor = False
        '
        'CkbCalc_Tadil_LastZaribYear_Calculated
        '
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.AutoSize = True
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Checked = True
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Enabled = False
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Location = New System.Drawing.Point(457, 15)
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Name = "CkbCalc_Tadil_LastZaribYear_Calculated"
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Size = New System.Drawing.Size(476, 17)
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.TabIndex = 66
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.TabStop = False
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر حسب سال بازنشستگی در احکام" & _
    " لحاظ گردد"
        Me.CkbCalc_Tadil_LastZaribYear_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Location = New System.Drawing.Point(330, 107)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Size = New System.Drawing.Size(603, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.TabIndex = 69
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  توسط نرم افزار بر حسب تفاوت" & _
    " تعدیل اولین حکم سال 1397 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Calculated.UseVisualStyleBackColor = True
        '
        'TbpBandYe_Calculated
        '
        Me.TbpBandYe_Calculated.Controls.Add(Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated)
        Me.TbpBandYe_Calculated.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated)
        Me.TbpBandYe_Calculated.Key = "TbpBandYe"
        Me.TbpBandYe_Calculated.Location = New System.Drawing.Point(1, 57)
        Me.TbpBandYe_Calculated.Name = "TbpBandYe_Calculated"
        Me.TbpBandYe_Calculated.Size = New System.Drawing.Size(944, 485)
        Me.TbpBandYe_Calculated.TabStop = True
        Me.TbpBandYe_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 "
        '
        '_Form580_TafavotBandYe98_Only_For_Khadamat_Calculated
        '
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.AutoSize = True
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.BackColor = System.Drawing.Color.Transparent
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.Enabled = False
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.Location = New System.Drawing.Point(442, 425)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.Name = "_Form580_TafavotBandYe98_Only_For_Khadamat_Calculated"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.Size = New System.Drawing.Size(491, 18)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.TabIndex = 100
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، فقط برای نیروهای رسته خدمات در فر" & _
    "م نمایش داده شود"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Calculated.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        '
        'Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated
        '
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Location = New System.Drawing.Point(16, 389)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Size = New System.Drawing.Size(917, 30)
    End Sub
End Class
