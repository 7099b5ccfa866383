Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Cmb_Form580_Vige_RoundType.Size = New System.Drawing.Size(857, 21)
        Me.Cmb_Form580_Vige_RoundType.TabIndex = 89
        Me.Cmb_Form580_Vige_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Location = New System.Drawing.Point(185, 230)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Size = New System.Drawing.Size(693, 18)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.TabIndex = 83
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه" & _
    " فوق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.AutoSize = True
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.Location = New System.Drawing.Point(426, 254)
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.Name = "Ckb_Form580_Vige_For_Education_By_Max_Score"
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.Size = New System.Drawing.Size(452, 18)
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.TabIndex = 82
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.Text = "فوق العاده ویژه نیروهای آموزشی مدارس با حداکثر درصد مجاز محاسبه و در فرم 580 لح" & _
    "اظ گردد."
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_For_Education_By_Max_Score.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_By_KhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_By_KhGang.AutoSize = True
        Me.Ckb_Form580_Vige_By_KhGang.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_By_KhGang.Location = New System.Drawing.Point(571, 206)
        Me.Ckb_Form580_Vige_By_KhGang.Name = "Ckb_Form580_Vige_By_KhGang"
        Me.Ckb_Form580_Vige_By_KhGang.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_By_KhGang.Size = New System.Drawing.Size(307, 18)
        Me.Ckb_Form580_Vige_By_KhGang.TabIndex = 82
        Me.Ckb_Form580_Vige_By_KhGang.Text = "خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه لحاظ گردد"
        Me.Ckb_Form580_Vige_By_KhGang.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_By_KhGang.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Location = New System.Drawing.Point(441, 182)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Name = "Ckb_Form580_Vige_Calc_1400_By_Zarib_1399"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Size = New System.Drawing.Size(437, 18)
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.TabIndex = 78
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.Text = "فوق العاده ویژه سال های بعد از سال 1399 نیز با درصد فوق العاده ویژه سال 1399 لح" & _
    "اظ گردد"
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.AutoSize = True
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Enabled = False
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Location = New System.Drawing.Point(550, 158)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Name = "Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option"
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Size = New System.Drawing.Size(328, 18)
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.TabIndex = 78
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Text = "فوق العاده ویژه در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Checked = True
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Location = New System.Drawing.Point(567, 14)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Name = "Ckb_Form580_Vige_Calc_By_LastZaribYear"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Size = New System.Drawing.Size(311, 18)
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.TabIndex = 58
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.Text = "فوق العاده ویژه بر حسب ضریب سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_LastZaribYear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.Location = New System.Drawing.Point(479, 62)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.Name = "Ckb_Form580_Vige_NoCalc_Show_Alert"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.Size = New System.Drawing.Size(399, 18)
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.TabIndex = 76
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.Text = "نمایش هشدار مقادیر فوق العاده ویژه در زمان عدم محاسبه مجدد آن توسط نرم افزار"
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_NoCalc_Show_Alert.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Location = New System.Drawing.Point(433, 86)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Size = New System.Drawing.Size(445, 18)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.TabIndex = 59
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گ" & _
    "ردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_By_Software.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Software.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Software.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Software.Location = New System.Drawing.Point(614, 38)
        Me.Ckb_Form580_Vige_Calc_By_Software.Name = "Ckb_Form580_Vige_Calc_By_Software"
        Me.Ckb_Form580_Vige_Calc_By_Software.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Software.Size = New System.Drawing.Size(264, 18)
        Me.Ckb_Form580_Vige_Calc_By_Software.TabIndex = 8
        Me.Ckb_Form580_Vige_Calc_By_Software.Text = "فوق العاده ویژه بر حسب تنظیمات مجدد محاسبه گردد"
        Me.Ckb_Form580_Vige_Calc_By_Software.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Software.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Location = New System.Drawing.Point(603, 134)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Size = New System.Drawing.Size(275, 18)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.TabIndex = 9
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.TbpTarmim.AutoScroll = True
        Me.TbpTarmim.Controls.Add(Me.Label25)
        Me.TbpTarmim.Controls.Add(Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other)
        Me.TbpTarmim.Controls.Add(Me.Label26)
        Me.TbpTarmim.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other)
        Me.TbpTarmim.Controls.Add(Me.Label23)
        Me.TbpTarmim.Controls.Add(Me.Txt_Form580_Tarmim_From_Date)
        Me.TbpTarmim.Controls.Add(Me.Label24)
        Me.TbpTarmim.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other)
        Me.TbpTarmim.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other)
        Me.TbpTarmim.Controls.Add(Me.Ckb_Form580_Tarmim)
        Me.TbpTarmim.Key = "TbpTarmim"
        Me.TbpTarmim.Location = New System.Drawing.Point(1, 57)
        Me.TbpTarmim.Name = "TbpTarmim"
        Me.TbpTarmim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpTarmim.Size = New System.Drawing.Size(888, 509)
        Me.TbpTarmim.TabStop = True
        Me.TbpTarmim.Text = "ترمیم حقوق"
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(523, 137)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 21)
        Me.Label25.TabIndex = 97
        Me.Label25.Text = "لحاظ گردد"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Enabled = False
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Location = New System.Drawing.Point(575, 137)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Mask = "1000/00/00"
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Name = "Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other"
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.TabIndex = 96
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date_Other.Text = "4990101"
        'Label26
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(656, 137)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label26.Size = New System.Drawing.Size(222, 21)
        Me.Label26.TabIndex = 95
        Me.Label26.Text = "ترمیم حقوق در محاسبه فوق العاده ویژه از تاریخ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Ckb_Form580_Vige_Calc_By_Tarmim_Other
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Location = New System.Drawing.Point(585, 113)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Name = "Ckb_Form580_Vige_Calc_By_Tarmim_Other"
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Size = New System.Drawing.Size(293, 18)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.TabIndex = 94
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.Text = "ترمیم حقوق در محاسبه فوق العاده ویژه فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Tarmim_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Label23
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(571, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 21)
        Me.Label23.TabIndex = 93
        Me.Label23.Text = "در فرم ها نمایش داده شود"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Txt_Form580_Tarmim_From_Date
        Me.Txt_Form580_Tarmim_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Tarmim_From_Date.Enabled = False
        Me.Txt_Form580_Tarmim_From_Date.Location = New System.Drawing.Point(705, 38)
        Me.Txt_Form580_Tarmim_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_Tarmim_From_Date.Name = "Txt_Form580_Tarmim_From_Date"
        Me.Txt_Form580_Tarmim_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Tarmim_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Tarmim_From_Date.TabIndex = 92
        Me.Txt_Form580_Tarmim_From_Date.Text = "4010701"
        'Label24
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(777, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label24.Size = New System.Drawing.Size(101, 21)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "ترمیم حقوق از تاریخ "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Location = New System.Drawing.Point(335, 89)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Size = New System.Drawing.Size(543, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.TabIndex = 86
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.TabStop = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.Text = "ترمیم حقوق ، در بازه زمانی مهر تا اسفند 1401 در محاسبه تفاوت تطبيق موضوع جزء " & _
    "1 بندالف تبصره 12 لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Location = New System.Drawing.Point(157, 65)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" & _
    "km97_And_1797_ByScoreTarmim_Other"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Size = New System.Drawing.Size(721, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه ت" & _
    "فاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tarmim
        Me.Ckb_Form580_Tarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tarmim.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tarmim.Location = New System.Drawing.Point(719, 14)
        Me.Ckb_Form580_Tarmim.Name = "Ckb_Form580_Tarmim"
        Me.Ckb_Form580_Tarmim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tarmim.Size = New System.Drawing.Size(159, 18)
        Me.Ckb_Form580_Tarmim.TabIndex = 8
        Me.Ckb_Form580_Tarmim.Text = "ترمیم حقوق در فرم لحاظ گردد"
        Me.Ckb_Form580_Tarmim.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'TbpTadil
        Me.TbpTadil.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm)
        Me.TbpTadil.Controls.Add(Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit)
        Me.TbpTadil.Controls.Add(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType)
        Me.TbpTadil.Controls.Add(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit)
        Me.TbpTadil.Controls.Add(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType)
        Me.TbpTadil.Controls.Add(Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType)
        Me.TbpTadil.Controls.Add(Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh)
        Me.TbpTadil.Controls.Add(Me.Ckb_Tadil_Calc_By_Software)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97)
        Me.TbpTadil.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797)
        Me.TbpTadil.Key = "TbpTadil"
        Me.TbpTadil.Location = New System.Drawing.Point(1, 345)
        Me.TbpTadil.Name = "TbpTadil"
        Me.TbpTadil.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpTadil.Size = New System.Drawing.Size(888, 185)
        Me.TbpTadil.TabStop = True
        Me.TbpTadil.Text = "تفاوت جزء (1) بند الف تبصره 12 ق.ب 97"
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Location = New System.Drawing.Point(445, 110)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Size = New System.Drawing.Size(433, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.TabIndex = 94
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.Text = "با همان ضریب اعمال شده توسط وزارت آموزش و پرورش در احکام سالیانه در نظر گرفته " & _
    "شود"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Enabled = False
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Location = New System.Drawing.Point(352, 497)
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Maximum = 9
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.MaxLength = 1
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Minimum = 2
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Name = "Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit"
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Size = New System.Drawing.Size(43, 21)
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.TabIndex = 93
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Value = 2
        Me.Num_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        'Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.AutoSize = True
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Enabled = False
        Me.Err.SetIconAlignment(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Location = New System.Drawing.Point(621, 478)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Name = "Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Size = New System.Drawing.Size(195, 13)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.TabIndex = 92
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Text = "نحوه اعمال حاصل اعشاری ضریب تعدیل :"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.AutoSize = True
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Enabled = False
        Me.Err.SetIconAlignment(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Location = New System.Drawing.Point(401, 502)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Name = "Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Size = New System.Drawing.Size(477, 13)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.TabIndex = 92
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.Text = "تعداد رقم اعشار مجاز در جدول تعیین ضریب تعدیل تفاوت جزء (1) بند الف تبصره 12 قا" & _
    "نون بودجه سال 97 :"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Round_Digit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.AutoSize = True
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Enabled = False
        Me.Err.SetIconAlignment(Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Location = New System.Drawing.Point(618, 451)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Name = "Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Size = New System.Drawing.Size(260, 13)
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.TabIndex = 92
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Text = "نحوه اعمال مجموع حقوق در جدول تعیین ضریب مربوطه:"
        Me.Lbl_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Enabled = False
        Me.Err.SetIconAlignment(Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Location = New System.Drawing.Point(6, 473)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Name = "Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType"
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.Size = New System.Drawing.Size(609, 21)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.TabIndex = 89
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Enabled = False
        Me.Err.SetIconAlignment(Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Location = New System.Drawing.Point(6, 446)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Name = "Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType"
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.Size = New System.Drawing.Size(609, 21)
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.TabIndex = 90
        Me.Cmb_Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tadil_Or_BandAlef_Subract_5000
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Location = New System.Drawing.Point(207, 422)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Name = "Ckb_Form580_Tadil_Or_BandAlef_Subract_5000"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Size = New System.Drawing.Size(671, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.TabIndex = 87
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، بر اساس نظر صندوق بازنشستگ" & _
    "ی کشوری با کسر پنج هزار ریال در محاسبات لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Subract_5000.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tadil_Or_BandAlef_Max_Fi
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Location = New System.Drawing.Point(31, 398)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Name = "Ckb_Form580_Tadil_Or_BandAlef_Max_Fi"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Size = New System.Drawing.Size(847, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.Text = "در صورت محاسبه بر حسب فرمول تصویب نامه هیئت وزیران ،از بین مقدار مندرج در حکم و" & _
    " مقدار محاسبه شده توسط نرم افزار ، هر کدام که از مقدار ها بیشتر بود  در فرم 580" & _
    " لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Max_Fi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Location = New System.Drawing.Point(374, 374)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Name = "Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Size = New System.Drawing.Size(504, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.TabIndex = 86
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.Text = "در صورت محاسبه بر حسب فرمول تصویب نامه هیئت وزیران ، در محاسبه امتیاز، 0.5  امت" & _
    "یاز ارفاق لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Plus_Score_0_5.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
    End Sub
End Class
