Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        '
        'TbpFogholadeHemayatGhazaei_Current
        '
        Me.TbpFogholadeHemayatGhazaei_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpFogholadeHemayatGhazaei_Current.TabStop = True
        Me.TbpFogholadeHemayatGhazaei_Current.Text = "فوق العاده حمایت قضائی"
        '
        'Label67
        '
        Me.Label67.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Location = New System.Drawing.Point(540, 43)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(132, 13)
        Me.Label67.TabIndex = 92
        Me.Label67.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current
        '
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Enabled = False
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Location = New System.Drawing.Point(675, 40)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Name = "Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current.TabIndex = 91
        '
        'Label68
        '
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Location = New System.Drawing.Point(752, 41)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(159, 13)
        Me.Label68.TabIndex = 90
        Me.Label68.Text = "فوق العاده حمایت قضائی از تاریخ "
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Show_Current
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Location = New System.Drawing.Point(686, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Show_Current"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Size = New System.Drawing.Size(244, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.TabIndex = 88
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.Text = "فوق العاده حمایت قضائی در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Location = New System.Drawing.Point(617, 66)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Size = New System.Drawing.Size(313, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.TabIndex = 89
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.Text = "فوق العاده حمایت قضائی ، مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current.UseVisualStyleBackColor = True
        '
        'TbpSayer_Current
        '
        Me.TbpSayer_Current.Controls.Add(Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current)
        Me.TbpSayer_Current.Controls.Add(Me.Ckb_Tadil_Calc_Only_By_97_Current)
        Me.TbpSayer_Current.Controls.Add(Me.Ckb_Tadil_Calc_multiplied_by_100_Current)
        Me.TbpSayer_Current.Controls.Add(Me.CkbExcute_First_Tadil_All_Hokm_97_Current)
        Me.TbpSayer_Current.Controls.Add(Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current)
        Me.TbpSayer_Current.Controls.Add(Me.Ckb_Form580_FogholadeIsargari51_Delete_Current)
        Me.TbpSayer_Current.Key = "TbpSayer"
        Me.TbpSayer_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpSayer_Current.Name = "TbpSayer_Current"
        Me.TbpSayer_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpSayer_Current.TabStop = True
        Me.TbpSayer_Current.Text = "سایر"
        '
        'Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current
        '
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.AutoSize = True
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Enabled = False
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Location = New System.Drawing.Point(575, 175)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Name = "Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Size = New System.Drawing.Size(357, 17)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.TabIndex = 89
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.Text = "حداقل دریافتی بر حسب حداقل دریافتی  سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Tadil_Calc_Only_By_97_Current
        '
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_Only_By_97_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Enabled = False
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Location = New System.Drawing.Point(55, 109)
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Name = "Ckb_Tadil_Calc_Only_By_97_Current"
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Size = New System.Drawing.Size(877, 32)
        Me.Ckb_Tadil_Calc_Only_By_97_Current.TabIndex = 86
        Me.Ckb_Tadil_Calc_Only_By_97_Current.Text = resources.GetString("Ckb_Tadil_Calc_Only_By_97_Current.Text")
        Me.Ckb_Tadil_Calc_Only_By_97_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Tadil_Calc_multiplied_by_100_Current
        '
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.AutoSize = True
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Enabled = False
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Location = New System.Drawing.Point(305, 47)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Name = "Ckb_Tadil_Calc_multiplied_by_100_Current"
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Size = New System.Drawing.Size(627, 17)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.TabIndex = 88
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، بر حسب ضرب امتیازات مشمول ک" & _
    "سور بازنشستگی در عدد 100 محاسبه گردد."
        Me.Ckb_Tadil_Calc_multiplied_by_100_Current.UseVisualStyleBackColor = True
        '
        'CkbExcute_First_Tadil_All_Hokm_97_Current
        '
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.AutoSize = True
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.BackColor = System.Drawing.Color.Transparent
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Enabled = False
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Location = New System.Drawing.Point(429, 24)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Name = "CkbExcute_First_Tadil_All_Hokm_97_Current"
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Size = New System.Drawing.Size(503, 17)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.TabIndex = 84
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.TabStop = False
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 اولین حکم هر سال در همه احکام آ" & _
    "ن سال لحاظ گردد."
        Me.CkbExcute_First_Tadil_All_Hokm_97_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current
        '
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Enabled = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Location = New System.Drawing.Point(55, 70)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Name = "Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current"
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Size = New System.Drawing.Size(877, 33)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.TabIndex = 87
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.TabStop = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Text = resources.GetString("Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.Text")
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeIsargari51_Delete_Current
        '
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Enabled = False
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Location = New System.Drawing.Point(504, 152)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Name = "Ckb_Form580_FogholadeIsargari51_Delete_Current"
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Size = New System.Drawing.Size(428, 17)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.TabIndex = 83
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.Text = "حذف فوق العاده ایثارگری ماده 51 قانون ایثارگران از آیتم های مشمول کسور بازنشستگ" & _
    "ی"
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Current.UseVisualStyleBackColor = False
        '
        'TbpFogholadeKhas_Current
        '
        Me.TbpFogholadeKhas_Current.Controls.Add(Me.Label80)
        Me.TbpFogholadeKhas_Current.Controls.Add(Me.Txt_Form580_FogholadeKhas_From_Date_Current)
        Me.TbpFogholadeKhas_Current.Controls.Add(Me.Label81)
        Me.TbpFogholadeKhas_Current.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Show_Current)
        Me.TbpFogholadeKhas_Current.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Calc_Current)
        Me.TbpFogholadeKhas_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeKhas_Current.Name = "TbpFogholadeKhas_Current"
        Me.TbpFogholadeKhas_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpFogholadeKhas_Current.TabStop = True
        Me.TbpFogholadeKhas_Current.Text = "فوق العاده خاص"
        '
        'Label80
        '
        Me.Label80.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Location = New System.Drawing.Point(588, 52)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(132, 13)
        Me.Label80.TabIndex = 102
        Me.Label80.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeKhas_From_Date_Current
        '
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Enabled = False
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Location = New System.Drawing.Point(726, 49)
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Name = "Txt_Form580_FogholadeKhas_From_Date_Current"
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeKhas_From_Date_Current.TabIndex = 101
        '
        'Label81
        '
        Me.Label81.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Enabled = False
        Me.Label81.Location = New System.Drawing.Point(807, 52)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(118, 13)
        Me.Label81.TabIndex = 100
        Me.Label81.Text = "فوق العاده خاص از تاریخ "
        '
        'Ckb_Form580_FogholadeKhas_Show_Current
        '
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Show_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Show_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Enabled = False
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Location = New System.Drawing.Point(726, 3)
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Name = "Ckb_Form580_FogholadeKhas_Show_Current"
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Size = New System.Drawing.Size(203, 17)
        Me.Ckb_Form580_FogholadeKhas_Show_Current.TabIndex = 98
        Me.Ckb_Form580_FogholadeKhas_Show_Current.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Show_Current.Text = "فوق العاده خاص در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeKhas_Show_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeKhas_Calc_Current
        '
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Enabled = False
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Location = New System.Drawing.Point(657, 26)
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Name = "Ckb_Form580_FogholadeKhas_Calc_Current"
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Size = New System.Drawing.Size(272, 17)
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.TabIndex = 99
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.Text = "فوق العاده خاص ، مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeKhas_Calc_Current.UseVisualStyleBackColor = True
        '
        'TbpFogholadeMashaghelKhadamati_Current
        '
        Me.TbpFogholadeMashaghelKhadamati_Current.Controls.Add(Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current)
        Me.TbpFogholadeMashaghelKhadamati_Current.Controls.Add(Me.Label87)
        Me.TbpFogholadeMashaghelKhadamati_Current.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current)
        Me.TbpFogholadeMashaghelKhadamati_Current.Controls.Add(Me.Label88)
        Me.TbpFogholadeMashaghelKhadamati_Current.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current)
        Me.TbpFogholadeMashaghelKhadamati_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeMashaghelKhadamati_Current.Name = "TbpFogholadeMashaghelKhadamati_Current"
        Me.TbpFogholadeMashaghelKhadamati_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpFogholadeMashaghelKhadamati_Current.TabStop = True
        Me.TbpFogholadeMashaghelKhadamati_Current.Text = "فوق العاده مدرسه یاران"
        '
        'Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current
        '
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Enabled = False
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Location = New System.Drawing.Point(659, 65)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Name = "Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.TabIndex = 101
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Current.Text = "4990101"
        '
        'Label87
        '
        Me.Label87.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Location = New System.Drawing.Point(521, 68)
        Me.Label87.Name = "Label87"
        Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label87.Size = New System.Drawing.Size(132, 13)
        Me.Label87.TabIndex = 100
        Me.Label87.Text = "در فرم ها نمایش داده شود."
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.Location = New System.Drawing.Point(630, 42)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.Size = New System.Drawing.Size(298, 17)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.TabIndex = 98
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.Text = "فوق العاده مدرسه یاران مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Current.UseVisualStyleBackColor = False
        '
        'Label88
        '
        Me.Label88.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Location = New System.Drawing.Point(740, 68)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label88.Size = New System.Drawing.Size(151, 13)
        Me.Label88.TabIndex = 99
        Me.Label88.Text = "فوق العاده مدرسه یاران از تاریخ "
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.AutoSize = True
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.Location = New System.Drawing.Point(692, 19)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.Size = New System.Drawing.Size(236, 17)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.TabIndex = 97
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.Text = "فوق العاده مدرسه یاران در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Current.UseVisualStyleBackColor = False
        '
        'Lbl_Current
        '
        Me.Lbl_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Current.AutoSize = True
        Me.Lbl_Current.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Current.Location = New System.Drawing.Point(657, 17)
        Me.Lbl_Current.Name = "Lbl_Current"
        Me.Lbl_Current.Size = New System.Drawing.Size(300, 13)
        Me.Lbl_Current.TabIndex = 82
        Me.Lbl_Current.Text = "تنظیمات جاری سیستم که فرم بر حسب آن محاسبه خواهد شد."
        '
        'TbpCalculator_Source
        '
        Me.TbpCalculator_Source.AutoScroll = True
        Me.TbpCalculator_Source.Controls.Add(Me.Lbl_Source)
        Me.TbpCalculator_Source.Controls.Add(Me.TbForm580_Source)
        Me.TbpCalculator_Source.Key = "TbpCalculator_Last_Source "
        Me.TbpCalculator_Source.Location = New System.Drawing.Point(1, 21)
        Me.TbpCalculator_Source.Name = "TbpCalculator_Source"
        Me.TbpCalculator_Source.Size = New System.Drawing.Size(964, 589)
        Me.TbpCalculator_Source.TabStop = True
        Me.TbpCalculator_Source.Text = "تنظیمات محاسباتی فرم مبدا"
        '
        'Lbl_Source
        '
        Me.Lbl_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Source.AutoSize = True
        Me.Lbl_Source.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Source.Location = New System.Drawing.Point(646, 17)
        Me.Lbl_Source.Name = "Lbl_Source"
        Me.Lbl_Source.Size = New System.Drawing.Size(311, 13)
        Me.Lbl_Source.TabIndex = 83
        Me.Lbl_Source.Text = "تنظیماتی که فرم در منطقه مبدا بر اساس آن محاسبه گردیده است."
        '
        'TbForm580_Source
        '
        Me.TbForm580_Source.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbForm580_Source.Location = New System.Drawing.Point(11, 43)
        Me.TbForm580_Source.MultiLine = True
        Me.TbForm580_Source.Name = "TbForm580_Source"
        Me.TbForm580_Source.Size = New System.Drawing.Size(944, 543)
        Me.TbForm580_Source.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TbForm580_Source.TabIndex = 80
        Me.TbForm580_Source.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpShoghl_Source, Me.TbpTatbigh_Source, Me.TbpVige_Source, Me.TbpTarmim_Source, Me.TbpTadil_Source, Me.TbpBandYe_Source, Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source, Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source, Me.TbpRotbeBandi_Source, Me.TbpFogholadeTakhassosi_Source, Me.TbpFogholadeHemayatGhazaei_Source, Me.TbpSayer_Source, Me.TbpFogholadeKhas_Source, Me.TbpFogholadeMashaghelKhadamati_Source})
        Me.TbForm580_Source.VisualStyle = CType(7, Janus.Windows.UI.Tab.TabVisualStyle)
        '
        'TbpShoghl_Source
        '
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Score_RoundType_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source)
        Me.TbpShoghl_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source)
        Me.TbpShoghl_Source.Key = "TbpShoghl"
        Me.TbpShoghl_Source.Location = New System.Drawing.Point(1, 21)
        Me.TbpShoghl_Source.Name = "TbpShoghl_Source"
        Me.TbpShoghl_Source.Size = New System.Drawing.Size(942, 521)
        Me.TbpShoghl_Source.TabStop = True
        Me.TbpShoghl_Source.Text = "حق شغل"
        '
        'Ckb_Form580_Shoghl_Score_RoundType_Source
        '
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.Location = New System.Drawing.Point(541, 230)
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.Name = "Ckb_Form580_Shoghl_Score_RoundType_Source"
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.Size = New System.Drawing.Size(390, 17)
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.TabIndex = 86
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.Text = "امتیاز حق شغل از تاریخ 1398/12/01 در فرم ها به نزدیکترین عدد بزرگتر گرد شود."
        Me.Ckb_Form580_Shoghl_Score_RoundType_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source
        '
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Location = New System.Drawing.Point(571, 207)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Name = "Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Size = New System.Drawing.Size(360, 17)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.TabIndex = 84
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.Text = "حق شغل نیروهای رسته خدمات مدارس با ضریب یک و یک دهم لحاظ گردد"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Location = New System.Drawing.Point(353, 184)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Size = New System.Drawing.Size(578, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.TabIndex = 81
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک" & _
    " و یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source
        '
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Location = New System.Drawing.Point(622, 159)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Name = "Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source"
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Size = New System.Drawing.Size(309, 17)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.TabIndex = 80
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.Text = "حق شغل در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Location = New System.Drawing.Point(234, 136)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Size = New System.Drawing.Size(697, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.TabIndex = 62
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیرو" & _
    "های مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Location = New System.Drawing.Point(394, 112)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Size = New System.Drawing.Size(537, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.TabIndex = 62
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق ش" & _
    "غل ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Location = New System.Drawing.Point(261, 89)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Size = New System.Drawing.Size(670, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.TabIndex = 61
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغ" & _
    "ل نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Location = New System.Drawing.Point(481, 66)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Size = New System.Drawing.Size(450, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.TabIndex = 61
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گ" & _
    "ردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source
        '
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Location = New System.Drawing.Point(703, 20)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Name = "Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source"
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Size = New System.Drawing.Size(228, 17)
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.TabIndex = 60
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.Text = "حق شغل همه نیروها با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Location = New System.Drawing.Point(491, 43)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Size = New System.Drawing.Size(440, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.TabIndex = 6
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.Text = "حق شغل نیروهای مشمول بخشنامه 230 برخوردار از فوق العاده ویژه با ضریب یک لحاظ گ" & _
    "ردد"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Source.UseVisualStyleBackColor = False
        '
        'TbpTatbigh_Source
        '
        Me.TbpTatbigh_Source.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source)
        Me.TbpTatbigh_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source)
        Me.TbpTatbigh_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source)
        Me.TbpTatbigh_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source)
        Me.TbpTatbigh_Source.Key = "TbpTatbigh"
        Me.TbpTatbigh_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpTatbigh_Source.Name = "TbpTatbigh_Source"
        Me.TbpTatbigh_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpTatbigh_Source.TabStop = True
        Me.TbpTatbigh_Source.Text = "تفاوت تطبیق"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Location = New System.Drawing.Point(485, 82)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Size = New System.Drawing.Size(446, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" & _
    "حاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Location = New System.Drawing.Point(651, 59)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Size = New System.Drawing.Size(280, 17)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.TabIndex = 55
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Location = New System.Drawing.Point(649, 13)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Name = "Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Size = New System.Drawing.Size(282, 17)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.TabIndex = 7
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.Text = "تطبیق سال 1388 را در محاسبه میانگین حقوق لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Location = New System.Drawing.Point(460, 36)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Name = "Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Size = New System.Drawing.Size(471, 17)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.TabIndex = 54
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.TabStop = False
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.Text = "تفاوت تطبیق ایثارگران و تفاوت تطبیق مدیریت در میانگین حقوق دو سال آخر بازنشستگ" & _
    "ی لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Source.UseVisualStyleBackColor = False
        '
        'TbpVige_Source
        '
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_By_KhGang_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_LastZaribYear_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_NoCalc_Show_Alert_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Software_Source)
        Me.TbpVige_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Source)
        Me.TbpVige_Source.Key = "TbpVige"
        Me.TbpVige_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpVige_Source.Name = "TbpVige_Source"
        Me.TbpVige_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpVige_Source.TabStop = True
        Me.TbpVige_Source.Text = "فوق العاده ویژه"
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Location = New System.Drawing.Point(233, 205)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.TabIndex = 84
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه ف" & _
    "وق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_By_KhGang_Source
        '
        Me.Ckb_Form580_Vige_By_KhGang_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_By_KhGang_Source.AutoSize = True
        Me.Ckb_Form580_Vige_By_KhGang_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_By_KhGang_Source.Enabled = False
        Me.Ckb_Form580_Vige_By_KhGang_Source.Location = New System.Drawing.Point(619, 181)
        Me.Ckb_Form580_Vige_By_KhGang_Source.Name = "Ckb_Form580_Vige_By_KhGang_Source"
    End Sub

End Class
