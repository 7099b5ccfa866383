Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllOption))
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Size = New System.Drawing.Size(262, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.TabIndex = 7
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Text = "بر حسب ضریب سال صدور فرم580 در فرم لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12
        '
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Enabled = False
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Location = New System.Drawing.Point(18, 62)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Name = "Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Size = New System.Drawing.Size(860, 30)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.TabIndex = 6
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.Text = "تفاوت جزء(1) بند الف تبصره 12 قانون بوجه سال 1397 و تفاوت بند(ی) تبصره 12 قانون" & _
            " بودجه سال 1398 در تفاوت تطبيق موضوع جزء 1  بندالف تبصره12 ق.ب سالانه (تفاوت با" & _
            " حداقل حقوق سالانه) تجمیع شود"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Location = New System.Drawing.Point(692, 38)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Size = New System.Drawing.Size(186, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.TabIndex = 2
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.Text = " مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Location = New System.Drawing.Point(377, 14)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Size = New System.Drawing.Size(501, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.TabIndex = 1
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.Text = "تفاوت تطبيق موضوع جزء 1  بندالف تبصره12 ق.ب سالانه (تفاوت با حداقل حقوق سالانه)" & _
            " در فرم لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        '
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.AutoScroll = True
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Controls.Add(Me.Ckb_Form580_Hokm_1400_Exist_In_Form)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Software)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Key = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(1, 57)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(888, 527)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabStop = True
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 ق.ب 1400"
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Location = New System.Drawing.Point(151, 62)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Name = "Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Size = New System.Drawing.Size(727, 18)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.TabIndex = 80
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.Text = "در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 فقط حق" & _
            "وق ثابت( حق شغل ، فوق العاده مدیریت و حق شاغل)  لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Location = New System.Drawing.Point(186, 86)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Size = New System.Drawing.Size(692, 18)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.TabIndex = 79
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیروهای" & _
            " مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_Hokm_1400_Exist_In_Form
        '
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.Location = New System.Drawing.Point(459, 14)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.Name = "Ckb_Form580_Hokm_1400_Exist_In_Form"
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.Size = New System.Drawing.Size(419, 18)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.TabIndex = 73
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 در فرم لحاظ گردد" & _
            "."
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Software
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Location = New System.Drawing.Point(368, 38)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Name = "Ckb_Form580_Hokm_1400_Calc_By_Software"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Size = New System.Drawing.Size(510, 18)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.TabIndex = 74
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 ، مجدد توسط نرم " & _
            "افزار محاسبه شود."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TbpFogholadeKhas
        '
        Me.TbpFogholadeKhas.AutoScroll = True
        Me.TbpFogholadeKhas.Controls.Add(Me.Txt_Form580_FogholadeKhas_From_Date)
        Me.TbpFogholadeKhas.Controls.Add(Me.Label33)
        Me.TbpFogholadeKhas.Controls.Add(Me.Label34)
        Me.TbpFogholadeKhas.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Calc)
        Me.TbpFogholadeKhas.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Show)
        Me.TbpFogholadeKhas.Key = "TbpFogholadeKhas"
        Me.TbpFogholadeKhas.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeKhas.Name = "TbpFogholadeKhas"
        Me.TbpFogholadeKhas.Size = New System.Drawing.Size(888, 509)
        Me.TbpFogholadeKhas.TabStop = True
        Me.TbpFogholadeKhas.Text = "فوق العاده خاص"
        '
        'Txt_Form580_FogholadeKhas_From_Date
        '
        Me.Txt_Form580_FogholadeKhas_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeKhas_From_Date.Enabled = False
        Me.Txt_Form580_FogholadeKhas_From_Date.Location = New System.Drawing.Point(686, 61)
        Me.Txt_Form580_FogholadeKhas_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeKhas_From_Date.Name = "Txt_Form580_FogholadeKhas_From_Date"
        Me.Txt_Form580_FogholadeKhas_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeKhas_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeKhas_From_Date.TabIndex = 93
        Me.Txt_Form580_FogholadeKhas_From_Date.Text = "4050101"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(548, 63)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(132, 21)
        Me.Label33.TabIndex = 92
        Me.Label33.Text = "در فرم ها نمایش داده شود."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(760, 61)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label34.Size = New System.Drawing.Size(118, 21)
        Me.Label34.TabIndex = 91
        Me.Label34.Text = "فوق العاده خاص از تاریخ "
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_FogholadeKhas_Calc
        '
        Me.Ckb_Form580_FogholadeKhas_Calc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Calc.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Calc.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Calc.Checked = True
        Me.Ckb_Form580_FogholadeKhas_Calc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_FogholadeKhas_Calc.Enabled = False
        Me.Ckb_Form580_FogholadeKhas_Calc.Location = New System.Drawing.Point(618, 37)
        Me.Ckb_Form580_FogholadeKhas_Calc.Name = "Ckb_Form580_FogholadeKhas_Calc"
        Me.Ckb_Form580_FogholadeKhas_Calc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeKhas_Calc.Size = New System.Drawing.Size(260, 18)
        Me.Ckb_Form580_FogholadeKhas_Calc.TabIndex = 69
        Me.Ckb_Form580_FogholadeKhas_Calc.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Calc.Text = "فوق العاده خاص  مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Form580_FogholadeKhas_Calc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Form580_FogholadeKhas_Show
        '
        Me.Ckb_Form580_FogholadeKhas_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Show.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Show.Checked = True
        Me.Ckb_Form580_FogholadeKhas_Show.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_FogholadeKhas_Show.Location = New System.Drawing.Point(680, 13)
        Me.Ckb_Form580_FogholadeKhas_Show.Name = "Ckb_Form580_FogholadeKhas_Show"
        Me.Ckb_Form580_FogholadeKhas_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeKhas_Show.Size = New System.Drawing.Size(198, 18)
        Me.Ckb_Form580_FogholadeKhas_Show.TabIndex = 69
        Me.Ckb_Form580_FogholadeKhas_Show.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Show.Text = "فوق العاده خاص در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeKhas_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TbpFogholadeMashaghelKhadamati
        '
        Me.TbpFogholadeMashaghelKhadamati.AutoScroll = True
        Me.TbpFogholadeMashaghelKhadamati.Controls.Add(Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date)
        Me.TbpFogholadeMashaghelKhadamati.Controls.Add(Me.Label35)
        Me.TbpFogholadeMashaghelKhadamati.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc)
        Me.TbpFogholadeMashaghelKhadamati.Controls.Add(Me.Label36)
        Me.TbpFogholadeMashaghelKhadamati.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show)
        Me.TbpFogholadeMashaghelKhadamati.Key = "TbpFogholadeMashaghelKhadamati"
        Me.TbpFogholadeMashaghelKhadamati.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeMashaghelKhadamati.Name = "TbpFogholadeMashaghelKhadamati"
        Me.TbpFogholadeMashaghelKhadamati.Size = New System.Drawing.Size(888, 509)
        Me.TbpFogholadeMashaghelKhadamati.TabStop = True
        Me.TbpFogholadeMashaghelKhadamati.Text = "فوق العاده مدرسه یاران"
        '
        'Txt_Form580_FogholadeMashaghelKhadamati_From_Date
        '
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Enabled = False
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Location = New System.Drawing.Point(646, 62)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Name = "Txt_Form580_FogholadeMashaghelKhadamati_From_Date"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.TabIndex = 96
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Text = "4040101"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(508, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label35.Size = New System.Drawing.Size(132, 21)
        Me.Label35.TabIndex = 95
        Me.Label35.Text = "در فرم ها نمایش داده شود."
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Calc
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Enabled = False
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Location = New System.Drawing.Point(585, 38)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Calc"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Size = New System.Drawing.Size(293, 18)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.TabIndex = 7
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.Text = "فوق العاده مدرسه یاران مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(727, 62)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label36.Size = New System.Drawing.Size(151, 21)
        Me.Label36.TabIndex = 94
        Me.Label36.Text = "فوق العاده مدرسه یاران از تاریخ "
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Show
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.Location = New System.Drawing.Point(647, 14)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Show"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.Size = New System.Drawing.Size(231, 18)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.TabIndex = 6
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.Text = "فوق العاده مدرسه یاران در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TbpSayer
        '
        Me.TbpSayer.AutoScroll = True
        Me.TbpSayer.Controls.Add(Me.Ckb_Tadil_Calc_multiplied_by_100)
        Me.TbpSayer.Controls.Add(Me.CkbExcute_First_Tadil_All_Hokm_97)
        Me.TbpSayer.Controls.Add(Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100)
        Me.TbpSayer.Key = "TbpSayer"
        Me.TbpSayer.Location = New System.Drawing.Point(1, 57)
        Me.TbpSayer.Name = "TbpSayer"
        Me.TbpSayer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpSayer.Size = New System.Drawing.Size(888, 527)
        Me.TbpSayer.TabStop = True
        Me.TbpSayer.Text = "سایر"
        '
        'Ckb_Tadil_Calc_multiplied_by_100
        '
        Me.Ckb_Tadil_Calc_multiplied_by_100.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_multiplied_by_100.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil_Calc_multiplied_by_100.Enabled = False
        Me.Ckb_Tadil_Calc_multiplied_by_100.Location = New System.Drawing.Point(256, 38)
        Me.Ckb_Tadil_Calc_multiplied_by_100.Name = "Ckb_Tadil_Calc_multiplied_by_100"
        Me.Ckb_Tadil_Calc_multiplied_by_100.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Tadil_Calc_multiplied_by_100.Size = New System.Drawing.Size(622, 18)
        Me.Ckb_Tadil_Calc_multiplied_by_100.TabIndex = 82
        Me.Ckb_Tadil_Calc_multiplied_by_100.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، بر حسب ضرب امتیازات مشمول " & _
            "کسور بازنشستگی در عدد 100 محاسبه گردد."
        Me.Ckb_Tadil_Calc_multiplied_by_100.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Tadil_Calc_multiplied_by_100.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CkbExcute_First_Tadil_All_Hokm_97
        '
        Me.CkbExcute_First_Tadil_All_Hokm_97.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbExcute_First_Tadil_All_Hokm_97.BackColor = System.Drawing.Color.Transparent
        Me.CkbExcute_First_Tadil_All_Hokm_97.Enabled = False
        Me.CkbExcute_First_Tadil_All_Hokm_97.Location = New System.Drawing.Point(380, 14)
        Me.CkbExcute_First_Tadil_All_Hokm_97.Name = "CkbExcute_First_Tadil_All_Hokm_97"
        Me.CkbExcute_First_Tadil_All_Hokm_97.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CkbExcute_First_Tadil_All_Hokm_97.Size = New System.Drawing.Size(498, 18)
        Me.CkbExcute_First_Tadil_All_Hokm_97.TabIndex = 68
        Me.CkbExcute_First_Tadil_All_Hokm_97.TabStop = False
        Me.CkbExcute_First_Tadil_All_Hokm_97.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 اولین حکم هر سال در همه احکام " & _
            "آن سال لحاظ گردد."
        Me.CkbExcute_First_Tadil_All_Hokm_97.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.CkbExcute_First_Tadil_All_Hokm_97.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_Tadil97_Minimum_Calc_multiplied_by_100
        '
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Enabled = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Location = New System.Drawing.Point(18, 62)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Name = "Ckb_Tadil97_Minimum_Calc_multiplied_by_100"
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Size = New System.Drawing.Size(860, 33)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.TabIndex = 81
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.TabStop = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Text = resources.GetString("Ckb_Tadil97_Minimum_Calc_multiplied_by_100.Text")
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TbpBedehiOKosor
        '
        Me.TbpBedehiOKosor.Controls.Add(Me.SplitContainer1)
        Me.TbpBedehiOKosor.Key = "TbpBedehiOKosor"
        Me.TbpBedehiOKosor.Location = New System.Drawing.Point(1, 39)
        Me.TbpBedehiOKosor.Name = "TbpBedehiOKosor"
        Me.TbpBedehiOKosor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpBedehiOKosor.Size = New System.Drawing.Size(890, 567)
        Me.TbpBedehiOKosor.TabStop = True
        Me.TbpBedehiOKosor.Text = "بدهی  كسور بازنشستگی"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GrdInfo_BedehiKosor_CodePardakht)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(890, 567)
        Me.SplitContainer1.SplitterDistance = 489
        Me.SplitContainer1.TabIndex = 90
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_Print_Pish)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_TopSnDtDarbirKhane)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_Print_OK)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_Simple)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_IsConnectPajohesh)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ckb_BedehiKosor_Show_Sn_Dt_Form)
        Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer2.Size = New System.Drawing.Size(489, 567)
        Me.SplitContainer2.SplitterDistance = 344
        Me.SplitContainer2.TabIndex = 0
        '
        'Ckb_BedehiKosor_Print_Pish
        '
        Me.Ckb_BedehiKosor_Print_Pish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_Print_Pish.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_Print_Pish.Enabled = False
        Me.Ckb_BedehiKosor_Print_Pish.Location = New System.Drawing.Point(184, 14)
        Me.Ckb_BedehiKosor_Print_Pish.Name = "Ckb_BedehiKosor_Print_Pish"
        Me.Ckb_BedehiKosor_Print_Pish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_Print_Pish.Size = New System.Drawing.Size(302, 18)
        Me.Ckb_BedehiKosor_Print_Pish.TabIndex = 0
        Me.Ckb_BedehiKosor_Print_Pish.Text = "نمایش پنجره چاپ فرم پیش نویس در زمان صدور پیش نویس"
        Me.Ckb_BedehiKosor_Print_Pish.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(19, 297)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New System.Drawing.Size(470, 21)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "مبلغ مورد نظر جهت محاسبه بدهی کسور سنوات ارفاقی رزمندگان"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_BedehiKosor_TopSnDtDarbirKhane
        '
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.Location = New System.Drawing.Point(158, 156)
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.Name = "Ckb_BedehiKosor_TopSnDtDarbirKhane"
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.Size = New System.Drawing.Size(328, 18)
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.TabIndex = 0
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.Text = "نمایش شماره و تاریخ صدور فرم قسمت تحتانی فرم در بخش فوقانی"
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_BedehiKosor_TopSnDtDarbirKhane.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan
        '
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.Location = New System.Drawing.Point(19, 321)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.Name = "Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan"
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.ReadOnly = True
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.Size = New System.Drawing.Size(467, 21)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.TabIndex = 87
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Razmandegan.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh
        '
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Location = New System.Drawing.Point(47, 110)
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Name = "Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh"
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Size = New System.Drawing.Size(439, 40)
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.TabIndex = 0
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.Text = "در صورتی که مجموع آیتم های مشمول کسور بازنشستگی از حداقل حقوق سال اجرای حکم ک" & _
            "متر باشد ، حداقل  دریافتی آن سال به عنوان مبنای محاسبه بدهی کسور بازنشستگی لحا" & _
            "ظ گردد"
        Me.Ckb_BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(116, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label12.Size = New System.Drawing.Size(373, 21)
        Me.Label12.TabIndex = 88
        Me.Label12.Text = "مبلغ مورد نظر جهت محاسبه بدهی کسور سنوات ارفاقی استثنائی"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_BedehiKosor_Print_OK
        '
        Me.Ckb_BedehiKosor_Print_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_Print_OK.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_Print_OK.Location = New System.Drawing.Point(224, 38)
        Me.Ckb_BedehiKosor_Print_OK.Name = "Ckb_BedehiKosor_Print_OK"
        Me.Ckb_BedehiKosor_Print_OK.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_Print_OK.Size = New System.Drawing.Size(262, 18)
        Me.Ckb_BedehiKosor_Print_OK.TabIndex = 1
        Me.Ckb_BedehiKosor_Print_OK.Text = "نمایش پنجره چاپ فرم بدهی كسور در زمان تایید پیش نویس"
        Me.Ckb_BedehiKosor_Print_OK.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_BedehiKosor_Print_OK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii
        '
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.Location = New System.Drawing.Point(19, 273)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.Name = "Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii"
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.ReadOnly = True
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.Size = New System.Drawing.Size(467, 21)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.TabIndex = 87
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Estesnaii.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Ckb_BedehiKosor_Simple
        '
        Me.Ckb_BedehiKosor_Simple.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_Simple.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_Simple.Checked = True
        Me.Ckb_BedehiKosor_Simple.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_BedehiKosor_Simple.Enabled = False
        Me.Ckb_BedehiKosor_Simple.Location = New System.Drawing.Point(242, 62)
        Me.Ckb_BedehiKosor_Simple.Name = "Ckb_BedehiKosor_Simple"
        Me.Ckb_BedehiKosor_Simple.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_Simple.Size = New System.Drawing.Size(244, 18)
        Me.Ckb_BedehiKosor_Simple.TabIndex = 2
        Me.Ckb_BedehiKosor_Simple.Text = "وارد كردن اطلاعات حكم به صورت ساده انجام گیرد"
        Me.Ckb_BedehiKosor_Simple.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_BedehiKosor_Simple.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(85, 201)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label11.Size = New System.Drawing.Size(404, 21)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "مبلغ مورد نظر جهت محاسبه بدهی کسور سنوات ارفاقی جانبازان و فرزندان شاهد"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_BedehiKosor_IsConnectPajohesh
        '
        Me.Ckb_BedehiKosor_IsConnectPajohesh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_IsConnectPajohesh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_IsConnectPajohesh.Location = New System.Drawing.Point(144, 86)
        Me.Ckb_BedehiKosor_IsConnectPajohesh.Name = "Ckb_BedehiKosor_IsConnectPajohesh"
        Me.Ckb_BedehiKosor_IsConnectPajohesh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_IsConnectPajohesh.Size = New System.Drawing.Size(342, 18)
        Me.Ckb_BedehiKosor_IsConnectPajohesh.TabIndex = 3
        Me.Ckb_BedehiKosor_IsConnectPajohesh.Text = "حکم متناسب با بدهی کسور صادره را از سیستم پرسنلی دریافت نماید"
        Me.Ckb_BedehiKosor_IsConnectPajohesh.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_BedehiKosor_IsConnectPajohesh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan
        '
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.Location = New System.Drawing.Point(19, 225)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.Name = "Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan"
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    End Sub

End Class
