Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Software_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current)
        Me.TbpVige_Current.Key = "TbpVige"
        Me.TbpVige_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpVige_Current.Name = "TbpVige_Current"
        Me.TbpVige_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpVige_Current.TabStop = True
        Me.TbpVige_Current.Text = "فوق العاده ویژه"
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Location = New System.Drawing.Point(233, 205)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.TabIndex = 84
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه " & _
            "فوق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_By_KhGang_Current
        '
        Me.Ckb_Form580_Vige_By_KhGang_Current.AutoSize = True
        Me.Ckb_Form580_Vige_By_KhGang_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_By_KhGang_Current.Enabled = False
        Me.Ckb_Form580_Vige_By_KhGang_Current.Location = New System.Drawing.Point(567, 181)
        Me.Ckb_Form580_Vige_By_KhGang_Current.Name = "Ckb_Form580_Vige_By_KhGang_Current"
        Me.Ckb_Form580_Vige_By_KhGang_Current.Size = New System.Drawing.Size(312, 17)
        Me.Ckb_Form580_Vige_By_KhGang_Current.TabIndex = 81
        Me.Ckb_Form580_Vige_By_KhGang_Current.Text = "خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه لحاظ گردد"
        Me.Ckb_Form580_Vige_By_KhGang_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current
        '
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.Location = New System.Drawing.Point(499, 157)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.Name = "Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.Size = New System.Drawing.Size(380, 17)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.TabIndex = 81
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.Text = "فوق العاده ویژه سال 1400 با درصد فوق العاده ویژه احکام سال 1399 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current
        '
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.Enabled = False
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.Location = New System.Drawing.Point(546, 133)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.Name = "Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current"
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.Size = New System.Drawing.Size(333, 17)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.TabIndex = 80
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.Text = "فوق العاده ویژه در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_LastZaribYear_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Checked = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Location = New System.Drawing.Point(615, 18)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Name = "Ckb_Form580_Vige_Calc_By_LastZaribYear_Current"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Size = New System.Drawing.Size(316, 17)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.TabIndex = 58
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.Text = "فوق العاده ویژه بر حسب ضریب سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_NoCalc_Show_Alert_Current
        '
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.AutoSize = True
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Enabled = False
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Location = New System.Drawing.Point(527, 64)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Name = "Ckb_Form580_Vige_NoCalc_Show_Alert_Current"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.TabIndex = 76
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.Text = "نمایش هشدار مقادیر فوق العاده ویژه در زمان عدم محاسبه مجدد آن توسط نرم افزار"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Location = New System.Drawing.Point(481, 87)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Current"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Size = New System.Drawing.Size(450, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.TabIndex = 59
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گ" & _
            "ردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Software_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Location = New System.Drawing.Point(662, 41)
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Name = "Ckb_Form580_Vige_Calc_By_Software_Current"
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Size = New System.Drawing.Size(269, 17)
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.TabIndex = 8
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.Text = "فوق العاده ویژه بر حسب تنظیمات مجدد محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_Software_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Location = New System.Drawing.Point(651, 110)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Size = New System.Drawing.Size(280, 17)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.TabIndex = 9
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Current.UseVisualStyleBackColor = True
        '
        'TbpTarmim_Current
        '
        Me.TbpTarmim_Current.Controls.Add(Me.Label63)
        Me.TbpTarmim_Current.Controls.Add(Me.Txt_Form580_Tarmim_From_Date_Current)
        Me.TbpTarmim_Current.Controls.Add(Me.Label64)
        Me.TbpTarmim_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current)
        Me.TbpTarmim_Current.Controls.Add(Me.Ckb_Tarmim_Current)
        Me.TbpTarmim_Current.Key = "TbpTarmim"
        Me.TbpTarmim_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpTarmim_Current.Name = "TbpTarmim_Current"
        Me.TbpTarmim_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TbpTarmim_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpTarmim_Current.TabStop = True
        Me.TbpTarmim_Current.Text = "ترمیم حقوق"
        '
        'Label63
        '
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Location = New System.Drawing.Point(594, 46)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(128, 13)
        Me.Label63.TabIndex = 96
        Me.Label63.Text = "در فرم ها نمایش داده شود"
        '
        'Txt_Form580_Tarmim_From_Date_Current
        '
        Me.Txt_Form580_Tarmim_From_Date_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Tarmim_From_Date_Current.Enabled = False
        Me.Txt_Form580_Tarmim_From_Date_Current.Location = New System.Drawing.Point(735, 43)
        Me.Txt_Form580_Tarmim_From_Date_Current.Mask = "1000/00/00"
        Me.Txt_Form580_Tarmim_From_Date_Current.Name = "Txt_Form580_Tarmim_From_Date_Current"
        Me.Txt_Form580_Tarmim_From_Date_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Tarmim_From_Date_Current.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Tarmim_From_Date_Current.TabIndex = 95
        Me.Txt_Form580_Tarmim_From_Date_Current.Text = "4010701"
        '
        'Label64
        '
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(814, 46)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(101, 13)
        Me.Label64.TabIndex = 94
        Me.Label64.Text = "ترمیم حقوق از تاریخ "
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Location = New System.Drawing.Point(202, 70)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_ByScoreTarmim_Other_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.TabIndex = 87
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه تف" & _
            "اوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Tarmim_Current
        '
        Me.Ckb_Tarmim_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tarmim_Current.AutoSize = True
        Me.Ckb_Tarmim_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tarmim_Current.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Current.Enabled = False
        Me.Ckb_Tarmim_Current.Location = New System.Drawing.Point(519, 20)
        Me.Ckb_Tarmim_Current.Name = "Ckb_Tarmim_Current"
        Me.Ckb_Tarmim_Current.Size = New System.Drawing.Size(412, 17)
        Me.Ckb_Tarmim_Current.TabIndex = 9
        Me.Ckb_Tarmim_Current.Text = "ترمیم حقوق  از مهر تا پایان اسفند سال 1401 نیز در محاسبه میانگین حقوق لحاظ گردد"
        Me.Ckb_Tarmim_Current.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ckb_Tarmim_Current.UseVisualStyleBackColor = False
        '
        'TbpTadil_Current
        '
        Me.TbpTadil_Current.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current)
        Me.TbpTadil_Current.Controls.Add(Me.CkbCalc_Tadil_LastZaribYear_Current)
        Me.TbpTadil_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current)
        Me.TbpTadil_Current.Key = "TbpTadil"
        Me.TbpTadil_Current.Location = New System.Drawing.Point(1, 219)
        Me.TbpTadil_Current.Name = "TbpTadil_Current"
        Me.TbpTadil_Current.Size = New System.Drawing.Size(942, 323)
        Me.TbpTadil_Current.TabStop = True
        Me.TbpTadil_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Location = New System.Drawing.Point(3, 398)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Size = New System.Drawing.Size(928, 30)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.TabIndex = 93
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Text = resources.GetString("Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.Text")
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Location = New System.Drawing.Point(177, 375)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Size = New System.Drawing.Size(754, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.TabIndex = 92
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  ، در صورت محاسبه بر حسب فرم" & _
            "ول تصویب نامه هیئت وزیران ، درمحاسبه امتیاز، 0.5  امتیاز ارفاق لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Location = New System.Drawing.Point(267, 352)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Size = New System.Drawing.Size(664, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.TabIndex = 91
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس نظر صندوق بازنشستگی" & _
            " کشوری با کسر پنج هزار ریال در محاسبات لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Location = New System.Drawing.Point(292, 329)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Size = New System.Drawing.Size(639, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.TabIndex = 89
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، در سال های بعد از 1397 بر ح" & _
            "سب امتیاز استخراجی این بند از حکم 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Location = New System.Drawing.Point(370, 306)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.TabIndex = 88
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1401 و بعد از آن ن" & _
            "یز با همان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Location = New System.Drawing.Point(202, 260)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_ByScoreTarmim_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Size = New System.Drawing.Size(729, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه ت" & _
            "فاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Location = New System.Drawing.Point(370, 283)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Size = New System.Drawing.Size(561, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.TabIndex = 85
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، از سال 1400 و بعد از آن ن" & _
            "یز با همان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.Location = New System.Drawing.Point(3, 224)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
            "km97_And_1797_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.Size = New System.Drawing.Size(928, 30)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.TabIndex = 84
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Location = New System.Drawing.Point(437, 200)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Size = New System.Drawing.Size(494, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.TabIndex = 80
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 در حکم مبنا نیز با تنظیمات ف" & _
            "وق مجدد محاسبه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Location = New System.Drawing.Point(476, 176)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Size = New System.Drawing.Size(455, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.TabIndex = 75
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر اساس حکم 1397/01/02 محاسب" & _
            "ه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Location = New System.Drawing.Point(261, 153)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Size = New System.Drawing.Size(670, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.TabIndex = 74
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغل" & _
            " نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Location = New System.Drawing.Point(485, 61)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Size = New System.Drawing.Size(446, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.TabIndex = 65
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" & _
            "حاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Location = New System.Drawing.Point(508, 38)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Size = New System.Drawing.Size(423, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.TabIndex = 10
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 مجدد توسط نرم افزار محاسبه ش" & _
            "ود"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Software_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Location = New System.Drawing.Point(429, 130)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Size = New System.Drawing.Size(502, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.TabIndex = 71
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.Text = "حداکثر مقدار تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97،برابر با مبلغ من" & _
            "درج در آخرین حکم باشد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Location = New System.Drawing.Point(237, 84)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Size = New System.Drawing.Size(694, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.TabIndex = 72
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  بر حسب تفاوت جزء (1) بند " & _
            "الف تبصره 12 قانون بودجه سال 97 مندرج در فرم 580 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form_Current.UseVisualStyleBackColor = False
        '
        'CkbCalc_Tadil_LastZaribYear_Current
        '
        Me.CkbCalc_Tadil_LastZaribYear_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbCalc_Tadil_LastZaribYear_Current.AutoSize = True
        Me.CkbCalc_Tadil_LastZaribYear_Current.BackColor = System.Drawing.Color.Transparent
        Me.CkbCalc_Tadil_LastZaribYear_Current.Checked = True
        Me.CkbCalc_Tadil_LastZaribYear_Current.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbCalc_Tadil_LastZaribYear_Current.Enabled = False
        Me.CkbCalc_Tadil_LastZaribYear_Current.Location = New System.Drawing.Point(455, 15)
        Me.CkbCalc_Tadil_LastZaribYear_Current.Name = "CkbCalc_Tadil_LastZaribYear_Current"
        Me.CkbCalc_Tadil_LastZaribYear_Current.Size = New System.Drawing.Size(476, 17)
        Me.CkbCalc_Tadil_LastZaribYear_Current.TabIndex = 66
        Me.CkbCalc_Tadil_LastZaribYear_Current.TabStop = False
        Me.CkbCalc_Tadil_LastZaribYear_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 بر حسب سال بازنشستگی در احکا" & _
            "م لحاظ گردد"
        Me.CkbCalc_Tadil_LastZaribYear_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Location = New System.Drawing.Point(328, 107)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Size = New System.Drawing.Size(603, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.TabIndex = 69
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.Text = " تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97  توسط نرم افزار بر حسب تفاو" & _
            "ت تعدیل اولین حکم سال 1397 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97_Current.UseVisualStyleBackColor = True
        '
        'TbpBandYe_Current
        '
        Me.TbpBandYe_Current.Controls.Add(Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current)
        Me.TbpBandYe_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current)
        Me.TbpBandYe_Current.Key = "TbpBandYe"
        Me.TbpBandYe_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpBandYe_Current.Name = "TbpBandYe_Current"
        Me.TbpBandYe_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpBandYe_Current.TabStop = True
        Me.TbpBandYe_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 "
        '
        '_Form580_TafavotBandYe98_Only_For_Khadamat_Current
        '
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.AutoSize = True
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.BackColor = System.Drawing.Color.Transparent
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.Enabled = False
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.Location = New System.Drawing.Point(441, 424)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.Name = "_Form580_TafavotBandYe98_Only_For_Khadamat_Current"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.Size = New System.Drawing.Size(491, 18)
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.TabIndex = 101
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، فقط برای نیروهای رسته خدمات در فرم" & _
            " نمایش داده شود"
        Me._Form580_TafavotBandYe98_Only_For_Khadamat_Current.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        '
        'Ckb_Form580_TafavotBandYe98_Max_Fi_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Location = New System.Drawing.Point(3, 388)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Name = "Ckb_Form580_TafavotBandYe98_Max_Fi_Current"
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Size = New System.Drawing.Size(929, 30)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.TabIndex = 100
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Text = resources.GetString("Ckb_Form580_TafavotBandYe98_Max_Fi_Current.Text")
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Location = New System.Drawing.Point(390, 342)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Size = New System.Drawing.Size(542, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.TabIndex = 99
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ، مبلغ سایر نیز در آی" & _
            "تم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Location = New System.Drawing.Point(320, 365)
    End Sub
End Class
