Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'Ckb_ViewDataHokm 
        Me.Ckb_ViewDataHokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Hoghogh 
        Me.Ckb_Form580_Hoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hoghogh.AutoSize = True
        Me.Ckb_Form580_Hoghogh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hoghogh.Location = New System.Drawing.Point(574, 38)
        Me.Ckb_Form580_Hoghogh.Name = "Ckb_Form580_Hoghogh"
        Me.Ckb_Form580_Hoghogh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hoghogh.Size = New System.Drawing.Size(304, 18)
        Me.Ckb_Form580_Hoghogh.TabIndex = 1
        Me.Ckb_Form580_Hoghogh.Text = "نمایش حقوق بر اساس ماده 104 قانون مدیریت خدمات كشوری"
        Me.Ckb_Form580_Hoghogh.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Hoghogh.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_Hoghogh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_AutomaticSanavat 
        Me.Ckb_Form580_AutomaticSanavat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_AutomaticSanavat.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_AutomaticSanavat.Location = New System.Drawing.Point(589, 62)
        Me.Ckb_Form580_AutomaticSanavat.Name = "Ckb_Form580_AutomaticSanavat"
        Me.Ckb_Form580_AutomaticSanavat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_AutomaticSanavat.Size = New System.Drawing.Size(289, 18)
        Me.Ckb_Form580_AutomaticSanavat.TabIndex = 2
        Me.Ckb_Form580_AutomaticSanavat.Text = "سنوات در فرم شماره دو به صورت سیستمی محاسبه شود"
        Me.Ckb_Form580_AutomaticSanavat.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_AutomaticSanavat.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_AutomaticSanavat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Show_Sn_Dt_Form 
        Me.Ckb_Form580_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Show_Sn_Dt_Form.Location = New System.Drawing.Point(643, 86)
        Me.Ckb_Form580_Show_Sn_Dt_Form.Name = "Ckb_Form580_Show_Sn_Dt_Form"
        Me.Ckb_Form580_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_Form580_Show_Sn_Dt_Form.TabIndex = 3
        Me.Ckb_Form580_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم 580"
        Me.Ckb_Form580_Show_Sn_Dt_Form.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36 
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Location = New System.Drawing.Point(500, 134)
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Name = "Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36"
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Size = New System.Drawing.Size(378, 18)
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.TabIndex = 5
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.Text = "محاسبه سنوات فرم 580 بر حسب سنوات واریز کسور بیمه بازنشستگی باشد."
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_PrintOKForm580 
        Me.Ckb_PrintOKForm580.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_PrintOKForm580.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_PrintOKForm580.Location = New System.Drawing.Point(711, 110)
        Me.Ckb_PrintOKForm580.Name = "Ckb_PrintOKForm580"
        Me.Ckb_PrintOKForm580.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_PrintOKForm580.Size = New System.Drawing.Size(167, 18)
        Me.Ckb_PrintOKForm580.TabIndex = 5
        Me.Ckb_PrintOKForm580.Text = "چاپ فرم 580 در زمان تایید نهایی"
        Me.Ckb_PrintOKForm580.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_PrintOKForm580.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_PrintOKForm580.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_FogholadeIsargari51_Delete 
        Me.Ckb_Form580_FogholadeIsargari51_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeIsargari51_Delete.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeIsargari51_Delete.Location = New System.Drawing.Point(455, 206)
        Me.Ckb_Form580_FogholadeIsargari51_Delete.Name = "Ckb_Form580_FogholadeIsargari51_Delete"
        Me.Ckb_Form580_FogholadeIsargari51_Delete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeIsargari51_Delete.Size = New System.Drawing.Size(423, 18)
        Me.Ckb_Form580_FogholadeIsargari51_Delete.TabIndex = 13
        Me.Ckb_Form580_FogholadeIsargari51_Delete.Text = "حذف فوق العاده ایثارگری ماده 51 قانون ایثارگران از آیتم های مشمول کسور بازنشستگ" & _
            "ی"
        Me.Ckb_Form580_FogholadeIsargari51_Delete.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_FogholadeIsargari51_Delete.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_FogholadeIsargari51_Delete.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_FogholadeModiriat_Defined 
        Me.Ckb_Form580_FogholadeModiriat_Defined.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeModiriat_Defined.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeModiriat_Defined.Location = New System.Drawing.Point(380, 182)
        Me.Ckb_Form580_FogholadeModiriat_Defined.Name = "Ckb_Form580_FogholadeModiriat_Defined"
        Me.Ckb_Form580_FogholadeModiriat_Defined.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeModiriat_Defined.Size = New System.Drawing.Size(498, 18)
        Me.Ckb_Form580_FogholadeModiriat_Defined.TabIndex = 4
        Me.Ckb_Form580_FogholadeModiriat_Defined.Text = "محاسبه مجدد امتیاز فوق العاده مدیریت بر حسب مقادیر فرم تعیین فوق العاده مدیریت پس" & _
            "ت ها"
        Me.Ckb_Form580_FogholadeModiriat_Defined.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_FogholadeModiriat_Defined.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_FogholadeSakhtiKar_Defined 
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.Location = New System.Drawing.Point(380, 158)
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.Name = "Ckb_Form580_FogholadeSakhtiKar_Defined"
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.Size = New System.Drawing.Size(498, 18)
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.TabIndex = 4
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.Text = "محاسبه مجدد امتیاز فوق العاده سختی کار بر حسب مقادیر فرم تعیین فوق العاده سختی ک" & _
            "ار پست ها"
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_FogholadeSakhtiKar_Defined.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'TbpShoghl 
        Me.TbpShoghl.AutoScroll = True
        Me.TbpShoghl.Controls.Add(Me.Lbl_Form580_Shoghl_Score_RoundType)
        Me.TbpShoghl.Controls.Add(Me.Lbl_Form580_Shoghl_RoundType)
        Me.TbpShoghl.Controls.Add(Me.Cmb_Form580_Shoghl_Score_RoundType)
        Me.TbpShoghl.Controls.Add(Me.Cmb_Form580_Shoghl_RoundType)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1)
        Me.TbpShoghl.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige)
        Me.TbpShoghl.Key = "TbpShoghl"
        Me.TbpShoghl.Location = New System.Drawing.Point(1, 57)
        Me.TbpShoghl.Name = "TbpShoghl"
        Me.TbpShoghl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpShoghl.Size = New System.Drawing.Size(888, 527)
        Me.TbpShoghl.TabStop = True
        Me.TbpShoghl.Text = "حق شغل"
        'Lbl_Form580_Shoghl_Score_RoundType 
        Me.Lbl_Form580_Shoghl_Score_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Shoghl_Score_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Shoghl_Score_RoundType.Location = New System.Drawing.Point(647, 275)
        Me.Lbl_Form580_Shoghl_Score_RoundType.Name = "Lbl_Form580_Shoghl_Score_RoundType"
        Me.Lbl_Form580_Shoghl_Score_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Shoghl_Score_RoundType.Size = New System.Drawing.Size(231, 21)
        Me.Lbl_Form580_Shoghl_Score_RoundType.TabIndex = 88
        Me.Lbl_Form580_Shoghl_Score_RoundType.Text = "نحوه اعمال امتیاز اعشاری حق شغل در فرم 580:"
        Me.Lbl_Form580_Shoghl_Score_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Lbl_Form580_Shoghl_RoundType 
        Me.Lbl_Form580_Shoghl_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Shoghl_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Shoghl_RoundType.Location = New System.Drawing.Point(644, 227)
        Me.Lbl_Form580_Shoghl_RoundType.Name = "Lbl_Form580_Shoghl_RoundType"
        Me.Lbl_Form580_Shoghl_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Shoghl_RoundType.Size = New System.Drawing.Size(234, 21)
        Me.Lbl_Form580_Shoghl_RoundType.TabIndex = 88
        Me.Lbl_Form580_Shoghl_RoundType.Text = "نحوه اعمال حاصل اعشاری حق شغل در فرم 580:"
        Me.Lbl_Form580_Shoghl_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Cmb_Form580_Shoghl_Score_RoundType 
        Me.Cmb_Form580_Shoghl_Score_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Shoghl_Score_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_Shoghl_Score_RoundType.Location = New System.Drawing.Point(23, 299)
        Me.Cmb_Form580_Shoghl_Score_RoundType.Name = "Cmb_Form580_Shoghl_Score_RoundType"
        Me.Cmb_Form580_Shoghl_Score_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Shoghl_Score_RoundType.Size = New System.Drawing.Size(857, 21)
        Me.Cmb_Form580_Shoghl_Score_RoundType.TabIndex = 87
        Me.Cmb_Form580_Shoghl_Score_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Cmb_Form580_Shoghl_RoundType 
        Me.Cmb_Form580_Shoghl_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Shoghl_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_Shoghl_RoundType.Location = New System.Drawing.Point(23, 251)
        Me.Cmb_Form580_Shoghl_RoundType.Name = "Cmb_Form580_Shoghl_RoundType"
        Me.Cmb_Form580_Shoghl_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Shoghl_RoundType.Size = New System.Drawing.Size(857, 21)
        Me.Cmb_Form580_Shoghl_RoundType.TabIndex = 87
        Me.Cmb_Form580_Shoghl_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Location = New System.Drawing.Point(523, 206)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Name = "Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Size = New System.Drawing.Size(355, 18)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.TabIndex = 81
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.Text = "حق شغل نیروهای رسته خدمات مدارس با ضریب یک و یک دهم لحاظ گردد"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other 
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Location = New System.Drawing.Point(305, 182)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Size = New System.Drawing.Size(573, 18)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.TabIndex = 80
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک " & _
            "و یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option 
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Enabled = False
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Location = New System.Drawing.Point(574, 158)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Name = "Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option"
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Size = New System.Drawing.Size(304, 18)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.TabIndex = 79
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.Text = "حق شغل در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other 
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Location = New System.Drawing.Point(186, 134)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Size = New System.Drawing.Size(692, 18)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.TabIndex = 62
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیروه" & _
            "ای مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other 
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Location = New System.Drawing.Point(346, 110)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Size = New System.Drawing.Size(532, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.TabIndex = 62
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق ش" & _
            "غل ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other 
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Location = New System.Drawing.Point(213, 86)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Size = New System.Drawing.Size(665, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.TabIndex = 61
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق ش" & _
            "غل نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Other 
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Location = New System.Drawing.Point(433, 62)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Other"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Size = New System.Drawing.Size(445, 18)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.TabIndex = 61
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گر" & _
            "دد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1 
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Location = New System.Drawing.Point(655, 14)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Name = "Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1"
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Size = New System.Drawing.Size(223, 18)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.TabIndex = 60
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Text = "حق شغل همه نیروها با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige 
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Location = New System.Drawing.Point(443, 38)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Size = New System.Drawing.Size(435, 18)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.TabIndex = 6
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Text = "حق شغل نیروهای مشمول بخشنامه 230 برخوردار از فوق العاده ویژه با ضریب یک لحاظ گ" & _
            "ردد"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'TbpTatbigh 
        Me.TbpTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpTatbigh.AutoScroll = True
        Me.TbpTatbigh.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other)
        Me.TbpTatbigh.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other)
        Me.TbpTatbigh.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88)
        Me.TbpTatbigh.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item)
        Me.TbpTatbigh.Key = "TbpTatbigh"
        Me.TbpTatbigh.Location = New System.Drawing.Point(1, 561)
        Me.TbpTatbigh.Name = "TbpTatbigh"
        Me.TbpTatbigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpTatbigh.Size = New System.Drawing.Size(888, 527)
        Me.TbpTatbigh.TabStop = True
        Me.TbpTatbigh.Text = "تفاوت تطبیق"
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other 
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Location = New System.Drawing.Point(437, 86)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Size = New System.Drawing.Size(441, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" & _
            "حاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other 
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Location = New System.Drawing.Point(603, 62)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Size = New System.Drawing.Size(275, 18)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.TabIndex = 55
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_TafavotTatbigh_By_FirstHokm88 
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Location = New System.Drawing.Point(601, 14)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Name = "Ckb_Form580_TafavotTatbigh_By_FirstHokm88"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Size = New System.Drawing.Size(277, 18)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.TabIndex = 7
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.Text = "تطبیق سال 1388 را در محاسبه میانگین حقوق لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Ckb_Form580_TafavotTatbigh_Sum_All_Item 
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.Location = New System.Drawing.Point(412, 38)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.Name = "Ckb_Form580_TafavotTatbigh_Sum_All_Item"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.Size = New System.Drawing.Size(466, 18)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.TabIndex = 54
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.TabStop = False
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.Text = "تفاوت تطبیق ایثارگران و تفاوت تطبیق مدیریت در میانگین حقوق دو سال آخر بازنشستگی" & _
            " لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'TbpVige 
        Me.TbpVige.AutoScroll = True
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_230Edari_By_School)
        Me.TbpVige.Controls.Add(Me.Label27)
        Me.TbpVige.Controls.Add(Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date)
        Me.TbpVige.Controls.Add(Me.Label28)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Tarmim)
        Me.TbpVige.Controls.Add(Me.Lbl_Form580_Vige_RoundType)
        Me.TbpVige.Controls.Add(Me.Cmb_Form580_Vige_RoundType)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_For_Education_By_Max_Score)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_By_KhGang)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_LastZaribYear)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_NoCalc_Show_Alert)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Software)
        Me.TbpVige.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh)
        Me.TbpVige.Key = "TbpVige"
        Me.TbpVige.Location = New System.Drawing.Point(1, 57)
        Me.TbpVige.Name = "TbpVige"
        Me.TbpVige.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpVige.Size = New System.Drawing.Size(888, 509)
        Me.TbpVige.TabStop = True
        Me.TbpVige.Text = "فوق العاده ویژه"
        'Ckb_Form580_Vige_Calc_230Edari_By_School 
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Enabled = False
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Location = New System.Drawing.Point(322, 110)
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Name = "Ckb_Form580_Vige_Calc_230Edari_By_School"
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Size = New System.Drawing.Size(556, 18)
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.TabIndex = 101
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.Text = "فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، بر حسب درصد فوق العاده ویژه نیروهای" & _
            " شاغل در مدرسه لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_230Edari_By_School.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Label27 
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(558, 301)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 21)
        Me.Label27.TabIndex = 100
        Me.Label27.Text = "لحاظ گردد"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Txt_Form580_Vige_Calc_By_Tarmim_From_Date 
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Enabled = False
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Location = New System.Drawing.Point(614, 302)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Name = "Txt_Form580_Vige_Calc_By_Tarmim_From_Date"
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.TabIndex = 99
        Me.Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text = "4990101"
        'Label28 
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(692, 301)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New System.Drawing.Size(189, 21)
        Me.Label28.TabIndex = 98
        Me.Label28.Text = "فوق العاده ویژه با احتساب ترمیم از تاریخ"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Ckb_Form580_Vige_Calc_By_Tarmim 
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Location = New System.Drawing.Point(575, 278)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Name = "Ckb_Form580_Vige_Calc_By_Tarmim"
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Size = New System.Drawing.Size(303, 18)
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.TabIndex = 91
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.Text = "فوق العاده ویژه با احتساب ترمیم حقوق در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Tarmim.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Lbl_Form580_Vige_RoundType 
        Me.Lbl_Form580_Vige_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Vige_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Vige_RoundType.Location = New System.Drawing.Point(623, 329)
        Me.Lbl_Form580_Vige_RoundType.Name = "Lbl_Form580_Vige_RoundType"
        Me.Lbl_Form580_Vige_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Vige_RoundType.Size = New System.Drawing.Size(258, 21)
        Me.Lbl_Form580_Vige_RoundType.TabIndex = 90
        Me.Lbl_Form580_Vige_RoundType.Text = "نحوه اعمال حاصل اعشاری فوق العاده ویژه در فرم 580:"
        Me.Lbl_Form580_Vige_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Cmb_Form580_Vige_RoundType 
        Me.Cmb_Form580_Vige_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Vige_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_Vige_RoundType.Location = New System.Drawing.Point(23, 353)
        Me.Cmb_Form580_Vige_RoundType.Name = "Cmb_Form580_Vige_RoundType"
        Me.Cmb_Form580_Vige_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes

    End Sub

End Class
