Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        Me.Label48.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeTakhassosi_From_Date_Calculated
        '
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Enabled = False
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Location = New System.Drawing.Point(722, 40)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Name = "Txt_Form580_FogholadeTakhassosi_From_Date_Calculated"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated.TabIndex = 92
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(803, 43)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(134, 13)
        Me.Label49.TabIndex = 91
        Me.Label49.Text = "فوق العاده تخصصی از تاریخ "
        '
        'Ckb_FogholadeTakhassosi_Calculated
        '
        Me.Ckb_FogholadeTakhassosi_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_FogholadeTakhassosi_Calculated.AutoSize = True
        Me.Ckb_FogholadeTakhassosi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_FogholadeTakhassosi_Calculated.Enabled = False
        Me.Ckb_FogholadeTakhassosi_Calculated.Location = New System.Drawing.Point(602, 17)
        Me.Ckb_FogholadeTakhassosi_Calculated.Name = "Ckb_FogholadeTakhassosi_Calculated"
        Me.Ckb_FogholadeTakhassosi_Calculated.Size = New System.Drawing.Size(339, 17)
        Me.Ckb_FogholadeTakhassosi_Calculated.TabIndex = 2
        Me.Ckb_FogholadeTakhassosi_Calculated.Text = "فوق العاده تخصصی از ابتدای سال 1403 در میانگین حقوق لحاظ گردد."
        Me.Ckb_FogholadeTakhassosi_Calculated.UseVisualStyleBackColor = False
        '
        'TbpFogholadeHemayatGhazaei_Calculated
        '
        Me.TbpFogholadeHemayatGhazaei_Calculated.Controls.Add(Me.Label59)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Controls.Add(Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Controls.Add(Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Key = "TbpFogholadeHemayatGhazaei_Calculated"
        Me.TbpFogholadeHemayatGhazaei_Calculated.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeHemayatGhazaei_Calculated.Name = "TbpFogholadeHemayatGhazaei_Calculated"
        Me.TbpFogholadeHemayatGhazaei_Calculated.Size = New System.Drawing.Size(944, 485)
        Me.TbpFogholadeHemayatGhazaei_Calculated.TabStop = True
        Me.TbpFogholadeHemayatGhazaei_Calculated.Text = "فوق العاده حمایت قضائی"
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(546, 61)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(132, 13)
        Me.Label59.TabIndex = 92
        Me.Label59.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated
        '
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Enabled = False
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Location = New System.Drawing.Point(684, 58)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Name = "Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Calculated.TabIndex = 91
        '
        'Lbl_Form580_FogholadeHemayatGhazaei_From_Date
        '
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.AutoSize = True
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Enabled = False
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Location = New System.Drawing.Point(765, 61)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Name = "Lbl_Form580_FogholadeHemayatGhazaei_From_Date"
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Size = New System.Drawing.Size(159, 13)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.TabIndex = 90
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Text = "فوق العاده حمایت قضائی از تاریخ "
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Location = New System.Drawing.Point(697, 12)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Size = New System.Drawing.Size(244, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.TabIndex = 88
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.Text = "فوق العاده حمایت قضائی در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Location = New System.Drawing.Point(628, 35)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Size = New System.Drawing.Size(313, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.TabIndex = 89
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.Text = "فوق العاده حمایت قضائی ، مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Calculated.UseVisualStyleBackColor = True
        '
        'TbpSayer_Calculated
        '
        Me.TbpSayer_Calculated.Controls.Add(Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated)
        Me.TbpSayer_Calculated.Controls.Add(Me.Ckb_Tadil_Calc_Only_By_97_Calculated)
        Me.TbpSayer_Calculated.Controls.Add(Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated)
        Me.TbpSayer_Calculated.Controls.Add(Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated)
        Me.TbpSayer_Calculated.Controls.Add(Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated)
        Me.TbpSayer_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated)
        Me.TbpSayer_Calculated.Key = "TbpSayer"
        Me.TbpSayer_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpSayer_Calculated.Name = "TbpSayer_Calculated"
        Me.TbpSayer_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpSayer_Calculated.TabStop = True
        Me.TbpSayer_Calculated.Text = "سایر"
        '
        'Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated
        '
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.AutoSize = True
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Enabled = False
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Location = New System.Drawing.Point(577, 152)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Name = "Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Size = New System.Drawing.Size(357, 17)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.TabIndex = 88
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.Text = "حداقل دریافتی بر حسب حداقل دریافتی  سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Tadil_Calc_Only_By_97_Calculated
        '
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Enabled = False
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Location = New System.Drawing.Point(55, 95)
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Name = "Ckb_Tadil_Calc_Only_By_97_Calculated"
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Size = New System.Drawing.Size(879, 32)
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.TabIndex = 86
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.Text = resources.GetString("Ckb_Tadil_Calc_Only_By_97_Calculated.Text")
        Me.Ckb_Tadil_Calc_Only_By_97_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Tadil_Calc_multiplied_by_100_Calculated
        '
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.AutoSize = True
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Enabled = False
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Location = New System.Drawing.Point(307, 36)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Name = "Ckb_Tadil_Calc_multiplied_by_100_Calculated"
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Size = New System.Drawing.Size(627, 17)
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.TabIndex = 82
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، بر حسب ضرب امتیازات مشمول کس" & _
    "ور بازنشستگی در عدد 100 محاسبه گردد."
        Me.Ckb_Tadil_Calc_multiplied_by_100_Calculated.UseVisualStyleBackColor = False
        '
        'CkbExcute_First_Tadil_All_Hokm_97_Calculated
        '
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.AutoSize = True
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Enabled = False
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Location = New System.Drawing.Point(431, 10)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Name = "CkbExcute_First_Tadil_All_Hokm_97_Calculated"
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Size = New System.Drawing.Size(503, 17)
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.TabIndex = 84
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.TabStop = False
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 اولین حکم هر سال در همه احکام " & _
    "آن سال لحاظ گردد."
        Me.CkbExcute_First_Tadil_All_Hokm_97_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated
        '
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Enabled = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Location = New System.Drawing.Point(55, 56)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Name = "Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated"
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Size = New System.Drawing.Size(879, 33)
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.TabIndex = 87
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.TabStop = False
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Text = resources.GetString("Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.Text")
        Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeIsargari51_Delete_Calculated
        '
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Enabled = False
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Location = New System.Drawing.Point(506, 129)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Name = "Ckb_Form580_FogholadeIsargari51_Delete_Calculated"
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Size = New System.Drawing.Size(428, 17)
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.TabIndex = 83
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.Text = "حذف فوق العاده ایثارگری ماده 51 قانون ایثارگران از آیتم های مشمول کسور بازنشستگ" & _
    "ی"
        Me.Ckb_Form580_FogholadeIsargari51_Delete_Calculated.UseVisualStyleBackColor = False
        '
        'TbpFogholadeKhas_Calculated
        '
        Me.TbpFogholadeKhas_Calculated.Controls.Add(Me.Label78)
        Me.TbpFogholadeKhas_Calculated.Controls.Add(Me.Txt_Form580_FogholadeKhas_From_Date_Calculated)
        Me.TbpFogholadeKhas_Calculated.Controls.Add(Me.Label79)
        Me.TbpFogholadeKhas_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Show_Calculated)
        Me.TbpFogholadeKhas_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Calc_Calculated)
        Me.TbpFogholadeKhas_Calculated.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeKhas_Calculated.Name = "TbpFogholadeKhas_Calculated"
        Me.TbpFogholadeKhas_Calculated.Size = New System.Drawing.Size(944, 485)
        Me.TbpFogholadeKhas_Calculated.TabStop = True
        Me.TbpFogholadeKhas_Calculated.Text = "فوق العاده خاص"
        '
        'Label78
        '
        Me.Label78.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Location = New System.Drawing.Point(600, 52)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(132, 13)
        Me.Label78.TabIndex = 97
        Me.Label78.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeKhas_From_Date_Calculated
        '
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Enabled = False
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Location = New System.Drawing.Point(738, 49)
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Name = "Txt_Form580_FogholadeKhas_From_Date_Calculated"
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeKhas_From_Date_Calculated.TabIndex = 96
        '
        'Label79
        '
        Me.Label79.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Enabled = False
        Me.Label79.Location = New System.Drawing.Point(819, 52)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(118, 13)
        Me.Label79.TabIndex = 95
        Me.Label79.Text = "فوق العاده خاص از تاریخ "
        '
        'Ckb_Form580_FogholadeKhas_Show_Calculated
        '
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Enabled = False
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Location = New System.Drawing.Point(738, 3)
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Name = "Ckb_Form580_FogholadeKhas_Show_Calculated"
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Size = New System.Drawing.Size(203, 17)
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.TabIndex = 93
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.Text = "فوق العاده خاص در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeKhas_Show_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeKhas_Calc_Calculated
        '
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Enabled = False
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Location = New System.Drawing.Point(669, 26)
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Name = "Ckb_Form580_FogholadeKhas_Calc_Calculated"
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Size = New System.Drawing.Size(272, 17)
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.TabIndex = 94
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.TabStop = False
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.Text = "فوق العاده خاص ، مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeKhas_Calc_Calculated.UseVisualStyleBackColor = True
        '
        'TbpFogholadeMashaghelKhadamati_Calculated
        '
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Controls.Add(Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Controls.Add(Me.Label85)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Controls.Add(Me.Label86)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Name = "TbpFogholadeMashaghelKhadamati_Calculated"
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Size = New System.Drawing.Size(944, 485)
        Me.TbpFogholadeMashaghelKhadamati_Calculated.TabStop = True
        Me.TbpFogholadeMashaghelKhadamati_Calculated.Text = "فوق العاده مدرسه یاران"
        '
        'Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated
        '
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Enabled = False
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Location = New System.Drawing.Point(670, 64)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Name = "Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated"
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.TabIndex = 101
        Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Calculated.Text = "4990101"
        '
        'Label85
        '
        Me.Label85.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(532, 67)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label85.Size = New System.Drawing.Size(132, 13)
        Me.Label85.TabIndex = 100
        Me.Label85.Text = "در فرم ها نمایش داده شود."
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.Location = New System.Drawing.Point(641, 41)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.Size = New System.Drawing.Size(298, 17)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.TabIndex = 98
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.Text = "فوق العاده مدرسه یاران مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Calculated.UseVisualStyleBackColor = False
        '
        'Label86
        '
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Location = New System.Drawing.Point(751, 67)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label86.Size = New System.Drawing.Size(151, 13)
        Me.Label86.TabIndex = 99
        Me.Label86.Text = "فوق العاده مدرسه یاران از تاریخ "
        '
        'Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated
        '
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.AutoSize = True
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.Location = New System.Drawing.Point(703, 18)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated"
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.Size = New System.Drawing.Size(236, 17)
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.TabIndex = 97
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.Text = "فوق العاده مدرسه یاران در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Calculated.UseVisualStyleBackColor = False
        '
        'TbpCalculator_Current
        '
        Me.TbpCalculator_Current.AutoScroll = True
        Me.TbpCalculator_Current.Controls.Add(Me.TbForm580_Current)
        Me.TbpCalculator_Current.Controls.Add(Me.Lbl_Current)
        Me.TbpCalculator_Current.Key = "TbpCalculator_Current"
        Me.TbpCalculator_Current.Location = New System.Drawing.Point(1, 21)
        Me.TbpCalculator_Current.Name = "TbpCalculator_Current"
        Me.TbpCalculator_Current.Size = New System.Drawing.Size(964, 589)
        Me.TbpCalculator_Current.TabStop = True
        Me.TbpCalculator_Current.Text = "تنظیمات جاری سیستم "
        '
        'TbForm580_Current
        '
        Me.TbForm580_Current.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbForm580_Current.Location = New System.Drawing.Point(11, 43)
        Me.TbForm580_Current.MultiLine = True
        Me.TbForm580_Current.Name = "TbForm580_Current"
        Me.TbForm580_Current.Size = New System.Drawing.Size(944, 543)
        Me.TbForm580_Current.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TbForm580_Current.TabIndex = 83
        Me.TbForm580_Current.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpShoghl_Current, Me.TbpTatbigh_Current, Me.TbpVige_Current, Me.TbpTarmim_Current, Me.TbpTadil_Current, Me.TbpBandYe_Current, Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current, Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current, Me.TbpRotbeBandi_Current, Me.TbpFogholadeTakhassosi_Current, Me.TbpFogholadeHemayatGhazaei_Current, Me.TbpSayer_Current, Me.TbpFogholadeKhas_Current, Me.TbpFogholadeMashaghelKhadamati_Current})
        Me.TbForm580_Current.VisualStyle = CType(7, Janus.Windows.UI.Tab.TabVisualStyle)
        '
        'TbpShoghl_Current
        '
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Score_RoundType_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_shoghl_Calc_By_1_All_Current)
        Me.TbpShoghl_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current)
        Me.TbpShoghl_Current.Key = "TbpShoghl"
        Me.TbpShoghl_Current.Location = New System.Drawing.Point(1, 21)
        Me.TbpShoghl_Current.Name = "TbpShoghl_Current"
        Me.TbpShoghl_Current.Size = New System.Drawing.Size(942, 521)
        Me.TbpShoghl_Current.TabStop = True
        Me.TbpShoghl_Current.Text = "حق شغل"
        '
        'Ckb_Form580_Shoghl_Score_RoundType_Current
        '
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.Location = New System.Drawing.Point(542, 230)
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.Name = "Ckb_Form580_Shoghl_Score_RoundType_Current"
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.Size = New System.Drawing.Size(390, 17)
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.TabIndex = 85
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.Text = "امتیاز حق شغل از تاریخ 1398/12/01 در فرم ها به نزدیکترین عدد بزرگتر گرد شود."
        Me.Ckb_Form580_Shoghl_Score_RoundType_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current
        '
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Location = New System.Drawing.Point(572, 207)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Name = "Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Size = New System.Drawing.Size(360, 17)
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.TabIndex = 83
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.Text = "حق شغل نیروهای رسته خدمات مدارس با ضریب یک و یک دهم لحاظ گردد"
        Me.Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Location = New System.Drawing.Point(354, 184)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Size = New System.Drawing.Size(578, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.TabIndex = 81
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک" & _
    " و یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current
        '
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Location = New System.Drawing.Point(623, 160)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Name = "Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current"
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Size = New System.Drawing.Size(309, 17)
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.TabIndex = 80
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.Text = "حق شغل در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Location = New System.Drawing.Point(235, 136)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Size = New System.Drawing.Size(697, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.TabIndex = 62
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیرو" & _
    "های مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Location = New System.Drawing.Point(395, 112)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Size = New System.Drawing.Size(537, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.TabIndex = 62
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق ش" & _
    "غل ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Location = New System.Drawing.Point(262, 89)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Size = New System.Drawing.Size(670, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.TabIndex = 61
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغل" & _
    " نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Location = New System.Drawing.Point(482, 66)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Size = New System.Drawing.Size(450, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.TabIndex = 61
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.Text = "در محاسبه فوق العاده ویژه نیروهای مشمول بخشنامه 230 ، حق شغل با ضریب یک لحاظ گر" & _
    "دد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_shoghl_Calc_By_1_All_Current
        '
        Me.Ckb_shoghl_Calc_By_1_All_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_shoghl_Calc_By_1_All_Current.AutoSize = True
        Me.Ckb_shoghl_Calc_By_1_All_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_shoghl_Calc_By_1_All_Current.Enabled = False
        Me.Ckb_shoghl_Calc_By_1_All_Current.Location = New System.Drawing.Point(704, 20)
        Me.Ckb_shoghl_Calc_By_1_All_Current.Name = "Ckb_shoghl_Calc_By_1_All_Current"
        Me.Ckb_shoghl_Calc_By_1_All_Current.Size = New System.Drawing.Size(228, 17)
        Me.Ckb_shoghl_Calc_By_1_All_Current.TabIndex = 60
        Me.Ckb_shoghl_Calc_By_1_All_Current.Text = "حق شغل همه نیروها با ضریب یک لحاظ گردد"
        Me.Ckb_shoghl_Calc_By_1_All_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Location = New System.Drawing.Point(492, 43)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Size = New System.Drawing.Size(440, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.TabIndex = 6
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.Text = "حق شغل نیروهای مشمول بخشنامه 230 برخوردار از فوق العاده ویژه با ضریب یک لحاظ گر" & _
    "دد"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Current.UseVisualStyleBackColor = False
        '
        'TbpTatbigh_Current
        '
        Me.TbpTatbigh_Current.Controls.Add(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current)
        Me.TbpTatbigh_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current)
        Me.TbpTatbigh_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current)
        Me.TbpTatbigh_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current)
        Me.TbpTatbigh_Current.Key = "TbpTatbigh"
        Me.TbpTatbigh_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpTatbigh_Current.Name = "TbpTatbigh_Current"
        Me.TbpTatbigh_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpTatbigh_Current.TabStop = True
        Me.TbpTatbigh_Current.Text = "تفاوت تطبیق"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Enabled = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Location = New System.Drawing.Point(485, 82)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Size = New System.Drawing.Size(446, 17)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" & _
    "حاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Location = New System.Drawing.Point(651, 59)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current"
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Size = New System.Drawing.Size(280, 17)
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.TabIndex = 55
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Location = New System.Drawing.Point(649, 13)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Name = "Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Size = New System.Drawing.Size(282, 17)
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.TabIndex = 7
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.Text = "تطبیق سال 1388 را در محاسبه میانگین حقوق لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Location = New System.Drawing.Point(460, 36)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Name = "Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Size = New System.Drawing.Size(471, 17)
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.TabIndex = 54
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.TabStop = False
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.Text = "تفاوت تطبیق ایثارگران و تفاوت تطبیق مدیریت در میانگین حقوق دو سال آخر بازنشستگ" & _
    "ی لحاظ گردد"
        Me.Ckb_Form580_TafavotTatbigh_Sum_All_Item_Current.UseVisualStyleBackColor = False
        '
        'TbpVige_Current
        '
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_By_KhGang_Current)
        Me.TbpVige_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_1400_By_Zarib_1399_Current)
    End Sub

End Class
