Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
		'
		'Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source
		'
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Enabled = False
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Location = New System.Drawing.Point(617, 64)
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source"
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Size = New System.Drawing.Size(313, 17)
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.TabIndex = 89
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.TabStop = False
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Text = "فوق العاده حمایت قضائی ، مجدد توسط نرم افزار محاسبه گردد."
		Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.UseVisualStyleBackColor = True
		'
		'TbpSayer_Source
		'
		Me.TbpSayer_Source.Controls.Add(Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source)
		Me.TbpSayer_Source.Controls.Add(Me.Ckb_Form580_FogholadeIsargari51_Delete_Source)
		Me.TbpSayer_Source.Controls.Add(Me.Ckb_Tadil_Calc_Only_By_97_Source)
		Me.TbpSayer_Source.Controls.Add(Me.Ckb_Tadil_Calc_multiplied_by_100_Source)
		Me.TbpSayer_Source.Controls.Add(Me.CkbExcute_First_Tadil_All_Hokm_97_Source)
		Me.TbpSayer_Source.Controls.Add(Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source)
		Me.TbpSayer_Source.Key = "TbpSayer"
		Me.TbpSayer_Source.Location = New System.Drawing.Point(1, 57)
		Me.TbpSayer_Source.Name = "TbpSayer_Source"
		Me.TbpSayer_Source.Size = New System.Drawing.Size(942, 485)
		Me.TbpSayer_Source.TabStop = True
		Me.TbpSayer_Source.Text = "سایر"
		'
		'Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source
		'
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.AutoSize = True
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Enabled = False
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Location = New System.Drawing.Point(574, 174)
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Name = "Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source"
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Size = New System.Drawing.Size(357, 17)
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.TabIndex = 86
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.Text = "حداقل دریافتی بر حسب حداقل دریافتی  سال بازنشستگی محاسبه گردد"
		Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year_Source.UseVisualStyleBackColor = False
		'
		'Ckb_Form580_FogholadeIsargari51_Delete_Source
		'
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.AutoSize = True
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Enabled = False
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Location = New System.Drawing.Point(503, 151)
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Name = "Ckb_Form580_FogholadeIsargari51_Delete_Source"
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Size = New System.Drawing.Size(428, 17)
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.TabIndex = 83
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.Text = "حذف فوق العاده ایثارگری ماده 51 قانون ایثارگران از آیتم های مشمول کسور بازنشستگی"
		Me.Ckb_Form580_FogholadeIsargari51_Delete_Source.UseVisualStyleBackColor = False
		'
		'Ckb_Tadil_Calc_Only_By_97_Source
		'
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Tadil_Calc_Only_By_97_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Enabled = False
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Location = New System.Drawing.Point(50, 113)
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Name = "Ckb_Tadil_Calc_Only_By_97_Source"
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Size = New System.Drawing.Size(881, 32)
		Me.Ckb_Tadil_Calc_Only_By_97_Source.TabIndex = 80
		Me.Ckb_Tadil_Calc_Only_By_97_Source.Text = resources.GetString("Ckb_Tadil_Calc_Only_By_97_Source.Text")
		Me.Ckb_Tadil_Calc_Only_By_97_Source.UseVisualStyleBackColor = False
		'
		'Ckb_Tadil_Calc_multiplied_by_100_Source
		'
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.AutoSize = True
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Enabled = False
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Location = New System.Drawing.Point(304, 45)
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Name = "Ckb_Tadil_Calc_multiplied_by_100_Source"
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Size = New System.Drawing.Size(627, 17)
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.TabIndex = 82
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، بر حسب ضرب امتیازات مشمول ک" & _
    "سور بازنشستگی در عدد 100 محاسبه گردد."
		Me.Ckb_Tadil_Calc_multiplied_by_100_Source.UseVisualStyleBackColor = False
		'
		'CkbExcute_First_Tadil_All_Hokm_97_Source
		'
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.AutoSize = True
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.BackColor = System.Drawing.Color.Transparent
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Enabled = False
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Location = New System.Drawing.Point(428, 22)
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Name = "CkbExcute_First_Tadil_All_Hokm_97_Source"
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Size = New System.Drawing.Size(503, 17)
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.TabIndex = 68
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.TabStop = False
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 اولین حکم هر سال در همه احکام " & _
    "آن سال لحاظ گردد."
		Me.CkbExcute_First_Tadil_All_Hokm_97_Source.UseVisualStyleBackColor = False
		'
		'Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source
		'
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Enabled = False
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Location = New System.Drawing.Point(65, 68)
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Name = "Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source"
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Size = New System.Drawing.Size(866, 39)
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.TabIndex = 81
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.TabStop = False
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Text = resources.GetString("Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.Text")
		Me.Ckb_Tadil97_Minimum_Calc_multiplied_by_100_Source.UseVisualStyleBackColor = True
		'
		'TbpFogholadeKhas_Source
		'
		Me.TbpFogholadeKhas_Source.Controls.Add(Me.Label82)
		Me.TbpFogholadeKhas_Source.Controls.Add(Me.Txt_Form580_FogholadeKhas_From_Date_Source)
		Me.TbpFogholadeKhas_Source.Controls.Add(Me.Label83)
		Me.TbpFogholadeKhas_Source.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Show_Source)
		Me.TbpFogholadeKhas_Source.Controls.Add(Me.Ckb_Form580_FogholadeKhas_Calc_Source)
		Me.TbpFogholadeKhas_Source.Location = New System.Drawing.Point(1, 57)
		Me.TbpFogholadeKhas_Source.Name = "TbpFogholadeKhas_Source"
		Me.TbpFogholadeKhas_Source.Size = New System.Drawing.Size(942, 485)
		Me.TbpFogholadeKhas_Source.TabStop = True
		Me.TbpFogholadeKhas_Source.Text = "فوق العاده خاص"
		'
		'Label82
		'
		Me.Label82.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label82.AutoSize = True
		Me.Label82.BackColor = System.Drawing.Color.Transparent
		Me.Label82.Location = New System.Drawing.Point(591, 52)
		Me.Label82.Name = "Label82"
		Me.Label82.Size = New System.Drawing.Size(132, 13)
		Me.Label82.TabIndex = 107
		Me.Label82.Text = "در فرم ها نمایش داده شود."
		'
		'Txt_Form580_FogholadeKhas_From_Date_Source
		'
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Enabled = False
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Location = New System.Drawing.Point(729, 49)
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Mask = "1000/00/00"
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Name = "Txt_Form580_FogholadeKhas_From_Date_Source"
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.Size = New System.Drawing.Size(75, 21)
		Me.Txt_Form580_FogholadeKhas_From_Date_Source.TabIndex = 106
		'
		'Label83
		'
		Me.Label83.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label83.AutoSize = True
		Me.Label83.BackColor = System.Drawing.Color.Transparent
		Me.Label83.Enabled = False
		Me.Label83.Location = New System.Drawing.Point(810, 52)
		Me.Label83.Name = "Label83"
		Me.Label83.Size = New System.Drawing.Size(118, 13)
		Me.Label83.TabIndex = 105
		Me.Label83.Text = "فوق العاده خاص از تاریخ "
		'
		'Ckb_Form580_FogholadeKhas_Show_Source
		'
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_FogholadeKhas_Show_Source.AutoSize = True
		Me.Ckb_Form580_FogholadeKhas_Show_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Enabled = False
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Location = New System.Drawing.Point(729, 3)
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Name = "Ckb_Form580_FogholadeKhas_Show_Source"
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Size = New System.Drawing.Size(203, 17)
		Me.Ckb_Form580_FogholadeKhas_Show_Source.TabIndex = 103
		Me.Ckb_Form580_FogholadeKhas_Show_Source.TabStop = False
		Me.Ckb_Form580_FogholadeKhas_Show_Source.Text = "فوق العاده خاص در فرم 580 لحاظ گردد."
		Me.Ckb_Form580_FogholadeKhas_Show_Source.UseVisualStyleBackColor = True
		'
		'Ckb_Form580_FogholadeKhas_Calc_Source
		'
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.AutoSize = True
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Enabled = False
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Location = New System.Drawing.Point(660, 26)
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Name = "Ckb_Form580_FogholadeKhas_Calc_Source"
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Size = New System.Drawing.Size(272, 17)
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.TabIndex = 104
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.TabStop = False
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.Text = "فوق العاده خاص ، مجدد توسط نرم افزار محاسبه گردد."
		Me.Ckb_Form580_FogholadeKhas_Calc_Source.UseVisualStyleBackColor = True
		'
		'TbpFogholadeMashaghelKhadamati_Source
		'
		Me.TbpFogholadeMashaghelKhadamati_Source.Controls.Add(Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source)
		Me.TbpFogholadeMashaghelKhadamati_Source.Controls.Add(Me.Label89)
		Me.TbpFogholadeMashaghelKhadamati_Source.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source)
		Me.TbpFogholadeMashaghelKhadamati_Source.Controls.Add(Me.Label90)
		Me.TbpFogholadeMashaghelKhadamati_Source.Controls.Add(Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source)
		Me.TbpFogholadeMashaghelKhadamati_Source.Location = New System.Drawing.Point(1, 57)
		Me.TbpFogholadeMashaghelKhadamati_Source.Name = "TbpFogholadeMashaghelKhadamati_Source"
		Me.TbpFogholadeMashaghelKhadamati_Source.Size = New System.Drawing.Size(942, 485)
		Me.TbpFogholadeMashaghelKhadamati_Source.TabStop = True
		Me.TbpFogholadeMashaghelKhadamati_Source.Text = "فوق العاده مدرسه یاران"
		'
		'Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source
		'
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Enabled = False
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Location = New System.Drawing.Point(661, 59)
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Mask = "1000/00/00"
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Name = "Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source"
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Size = New System.Drawing.Size(75, 21)
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.TabIndex = 101
		Me.Txt_Form580_FogholadeMashaghelKhadamati_From_Date_Source.Text = "4990101"
		'
		'Label89
		'
		Me.Label89.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label89.AutoSize = True
		Me.Label89.BackColor = System.Drawing.Color.Transparent
		Me.Label89.Location = New System.Drawing.Point(523, 62)
		Me.Label89.Name = "Label89"
		Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label89.Size = New System.Drawing.Size(132, 13)
		Me.Label89.TabIndex = 100
		Me.Label89.Text = "در فرم ها نمایش داده شود."
		'
		'Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source
		'
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.AutoSize = True
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.Location = New System.Drawing.Point(632, 36)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source"
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.Size = New System.Drawing.Size(298, 17)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.TabIndex = 98
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.Text = "فوق العاده مدرسه یاران مجدد توسط نرم افزار محاسبه گردد."
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Calc_Source.UseVisualStyleBackColor = False
		'
		'Label90
		'
		Me.Label90.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label90.AutoSize = True
		Me.Label90.BackColor = System.Drawing.Color.Transparent
		Me.Label90.Location = New System.Drawing.Point(742, 62)
		Me.Label90.Name = "Label90"
		Me.Label90.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label90.Size = New System.Drawing.Size(151, 13)
		Me.Label90.TabIndex = 99
		Me.Label90.Text = "فوق العاده مدرسه یاران از تاریخ "
		'
		'Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source
		'
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.AutoSize = True
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.BackColor = System.Drawing.Color.Transparent
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.Location = New System.Drawing.Point(694, 13)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.Name = "Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source"
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.Size = New System.Drawing.Size(236, 17)
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.TabIndex = 97
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.Text = "فوق العاده مدرسه یاران در فرم 580 لحاظ گردد."
		Me.Ckb_Form580_FogholadeMashaghelKhadamati_Show_Source.UseVisualStyleBackColor = False
		'
		'Btnok
		'
		Me.Btnok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Btnok.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Office2003
		Me.Btnok.Enabled = False
		Me.Btnok.Location = New System.Drawing.Point(160, 649)
		Me.Btnok.Name = "Btnok"
		Me.Btnok.Size = New System.Drawing.Size(76, 23)
		Me.Btnok.TabIndex = 7
		Me.Btnok.Text = "ثبت"
		Me.Btnok.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
		'
		'BtnCancel
		'
		Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Office2003
		Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BtnCancel.Location = New System.Drawing.Point(38, 649)
		Me.BtnCancel.Name = "BtnCancel"
		Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
		Me.BtnCancel.TabIndex = 8
		Me.BtnCancel.Text = "انصراف"
		Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
		'
		'NumDefaultZarib
		'
		Me.NumDefaultZarib.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.NumDefaultZarib.Enabled = False
		Me.NumDefaultZarib.Location = New System.Drawing.Point(114, 4)
		Me.NumDefaultZarib.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
		Me.NumDefaultZarib.Minimum = New Decimal(New Integer() {600, 0, 0, 0})
		Me.NumDefaultZarib.Name = "NumDefaultZarib"
		Me.NumDefaultZarib.ReadOnly = True
		Me.NumDefaultZarib.Size = New System.Drawing.Size(85, 21)
		Me.NumDefaultZarib.TabIndex = 4
		Me.NumDefaultZarib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumDefaultZarib.Value = New Decimal(New Integer() {600, 0, 0, 0})
		'
		'Label41
		'
		Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label41.AutoSize = True
		Me.Label41.BackColor = System.Drawing.Color.Transparent
		Me.Label41.Location = New System.Drawing.Point(205, 9)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(124, 13)
		Me.Label41.TabIndex = 0
		Me.Label41.Text = "ضریب موثر بازنشستگی :"
		'
		'Label29
		'
		Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Location = New System.Drawing.Point(908, 652)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(53, 13)
		Me.Label29.TabIndex = 0
		Me.Label29.Text = "نوع حكم :"
		'
		'CkbTadil_Calc_Only_By_97_Calculated
		'
		Me.CkbTadil_Calc_Only_By_97_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CkbTadil_Calc_Only_By_97_Calculated.BackColor = System.Drawing.Color.Transparent
		Me.CkbTadil_Calc_Only_By_97_Calculated.Enabled = False
		Me.CkbTadil_Calc_Only_By_97_Calculated.Location = New System.Drawing.Point(152, 114)
		Me.CkbTadil_Calc_Only_By_97_Calculated.Name = "CkbTadil_Calc_Only_By_97_Calculated"
		Me.CkbTadil_Calc_Only_By_97_Calculated.Size = New System.Drawing.Size(730, 32)
		Me.CkbTadil_Calc_Only_By_97_Calculated.TabIndex = 80
		Me.CkbTadil_Calc_Only_By_97_Calculated.UseVisualStyleBackColor = False
		'
		'OfficeFormAdorner1
		'
		Me.OfficeFormAdorner1.Form = Me
		Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
		'
		'FrmInsertHokm580
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoScroll = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.CancelButton = Me.BtnCancel
		Me.ClientSize = New System.Drawing.Size(972, 676)
		Me.Controls.Add(Me.grpBack)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmInsertHokm580"
		Me.Text = "اطلاعات حكم"
		CType(Me.NumTabaghe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbigh_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazShoghl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumShoghl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazShaghel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumShaghel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeSakhtiKar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeSakhtiKar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbigh, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeIsargari, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeIsargari, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeModiriat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeModiriat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumJazb, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeShoghlHam, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumHadeaghalDaryafti_ham, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbighSal90_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeModiriat_BandZ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeShoghl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeShoghl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumSal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpBack.ResumeLayout(False)
		Me.grpBack.PerformLayout()
		CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbMain.ResumeLayout(False)
		Me.TbpKhadamat.ResumeLayout(False)
		CType(Me.GrpBackKhadamat, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GrpBackKhadamat.ResumeLayout(False)
		Me.GrpBackKhadamat.PerformLayout()
		CType(Me.NumDarsadZarib, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrpForm580, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GrpForm580.ResumeLayout(False)
		CType(Me.NumFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeKhas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeKhas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeShoghl_BandZ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeModiriat_BandZ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeShoghl_BandZ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeNeshanhaiDolai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTarmim, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTarmim, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeRotbeBandi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeRotbeBandi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeHemayatGhazai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeHemayatGhazai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh_Yearly, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbigh_Yearly, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbighKalanshahr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbighSal90, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTosea, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazOlad, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.numTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazBadiAboHava, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTosea, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbighKalanshahr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbighSal90, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumBadiAboHava, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazIsargari51, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazMSum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazAeleMandi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTadil, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumOlad, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotBandYe98, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumAeleMandi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumMsum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTadil, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumIsargari51, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeVige, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotBandYe98, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeVige, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeNeshanhaiDolai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazKhGang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumKhGang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumGeradeRotbe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GrpHokm.ResumeLayout(False)
		CType(Me.NumFogholadeMashaghelKhadamati_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeKhas_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeKhas_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeShoghl_BandZ_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeTakhassosi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeModiriat_BandZ_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeTakhassosi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTarmim_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTarmim_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeRotbeBandi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeRotbeBandi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeHemayatGhazai_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeHemayatGhazai_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh_Yearly_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbigh_Yearly_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbighKalanshahr_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbighSal90_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazHadeaghalDaryafti_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTosea_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazIsargari51_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazBadiAboHava_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotTatbigh_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTafavotBandYe98_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbighKalanshahr_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazMSum_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazOlad_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotTatbigh_Maghamat_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTosea_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumHadeaghalDaryafti_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumBadiAboHava_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumAeleMandi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumGeradeRotbe_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTabaghe_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazTadil_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumOlad_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumMSum_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTafavotBandYe98_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazAeleMandi_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumTadil_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeVige_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumIsargari51_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeShoghl_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeSakhtiKar_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumKhGang_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholAdeNeshanhaiDolai_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeIsargari_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumShaghel_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeModiriat_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeVige_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumShoghl_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeShoghl_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeSakhtiKar_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazKhGang_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeIsargari_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazShaghel_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazFogholadeModiriat_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumEmtiazShoghl_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbpHamahang.ResumeLayout(False)
		Me.TbpHamahang.PerformLayout()
		CType(Me.NumMabnaHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumMabna, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumFogholadeShoghlHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumHaghMasoliatHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumHaghMasoliat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumAfzayeshSanavati, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumJazbHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumVijehHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumVigeHAm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumSaktiKarHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumSaktiKarHam, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumBarjastegiHesab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumBarjastegi, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbpCalculator_Calculated.ResumeLayout(False)
		Me.TbpCalculator_Calculated.PerformLayout()
		CType(Me.TbForm580_Calculated, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbForm580_Calculated.ResumeLayout(False)
		Me.TbpShoghl_Calculated.ResumeLayout(False)
		Me.TbpShoghl_Calculated.PerformLayout()
		Me.TbpTatbigh_Calculated.ResumeLayout(False)
		Me.TbpTatbigh_Calculated.PerformLayout()
		Me.TbpVige_Calculated.ResumeLayout(False)
		Me.TbpVige_Calculated.PerformLayout()
		Me.TbpTarmim_Calculated.ResumeLayout(False)
		Me.TbpTarmim_Calculated.PerformLayout()
		Me.TbpTadil_Calculated.ResumeLayout(False)
		Me.TbpTadil_Calculated.PerformLayout()
		Me.TbpBandYe_Calculated.ResumeLayout(False)
		Me.TbpBandYe_Calculated.PerformLayout()
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.ResumeLayout(False)
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.PerformLayout()
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.ResumeLayout(False)
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.PerformLayout()
		Me.TbpRotbeBandi_Calculated.ResumeLayout(False)
		Me.TbpRotbeBandi_Calculated.PerformLayout()
		Me.TbpFogholadeTakhassosi_Calculated.ResumeLayout(False)
		Me.TbpFogholadeTakhassosi_Calculated.PerformLayout()
		Me.TbpFogholadeHemayatGhazaei_Calculated.ResumeLayout(False)
		Me.TbpFogholadeHemayatGhazaei_Calculated.PerformLayout()
		Me.TbpSayer_Calculated.ResumeLayout(False)
		Me.TbpSayer_Calculated.PerformLayout()
		Me.TbpFogholadeKhas_Calculated.ResumeLayout(False)
		Me.TbpFogholadeKhas_Calculated.PerformLayout()
		Me.TbpFogholadeMashaghelKhadamati_Calculated.ResumeLayout(False)
		Me.TbpFogholadeMashaghelKhadamati_Calculated.PerformLayout()
		Me.TbpCalculator_Current.ResumeLayout(False)
		Me.TbpCalculator_Current.PerformLayout()
		CType(Me.TbForm580_Current, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbForm580_Current.ResumeLayout(False)
		Me.TbpShoghl_Current.ResumeLayout(False)
		Me.TbpShoghl_Current.PerformLayout()
		Me.TbpTatbigh_Current.ResumeLayout(False)
		Me.TbpTatbigh_Current.PerformLayout()
		Me.TbpVige_Current.ResumeLayout(False)
		Me.TbpVige_Current.PerformLayout()
		Me.TbpTarmim_Current.ResumeLayout(False)
		Me.TbpTarmim_Current.PerformLayout()
		Me.TbpTadil_Current.ResumeLayout(False)
		Me.TbpTadil_Current.PerformLayout()
		Me.TbpBandYe_Current.ResumeLayout(False)
		Me.TbpBandYe_Current.PerformLayout()
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.ResumeLayout(False)
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.PerformLayout()
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.ResumeLayout(False)
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.PerformLayout()
		Me.TbpRotbeBandi_Current.ResumeLayout(False)
		Me.TbpRotbeBandi_Current.PerformLayout()
		Me.TbpFogholadeTakhassosi_Current.ResumeLayout(False)
		Me.TbpFogholadeTakhassosi_Current.PerformLayout()
		Me.TbpFogholadeHemayatGhazaei_Current.ResumeLayout(False)
		Me.TbpFogholadeHemayatGhazaei_Current.PerformLayout()
		Me.TbpSayer_Current.ResumeLayout(False)
		Me.TbpSayer_Current.PerformLayout()
		Me.TbpFogholadeKhas_Current.ResumeLayout(False)
		Me.TbpFogholadeKhas_Current.PerformLayout()
		Me.TbpFogholadeMashaghelKhadamati_Current.ResumeLayout(False)
		Me.TbpFogholadeMashaghelKhadamati_Current.PerformLayout()
		Me.TbpCalculator_Source.ResumeLayout(False)
		Me.TbpCalculator_Source.PerformLayout()
		CType(Me.TbForm580_Source, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TbForm580_Source.ResumeLayout(False)
		Me.TbpShoghl_Source.ResumeLayout(False)
		Me.TbpShoghl_Source.PerformLayout()
		Me.TbpTatbigh_Source.ResumeLayout(False)
		Me.TbpTatbigh_Source.PerformLayout()
		Me.TbpVige_Source.ResumeLayout(False)
		Me.TbpVige_Source.PerformLayout()
		Me.TbpTarmim_Source.ResumeLayout(False)
		Me.TbpTarmim_Source.PerformLayout()
		Me.TbpTadil_Source.ResumeLayout(False)
		Me.TbpTadil_Source.PerformLayout()
		Me.TbpBandYe_Source.ResumeLayout(False)
		Me.TbpBandYe_Source.PerformLayout()
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.ResumeLayout(False)
		Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.PerformLayout()
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.ResumeLayout(False)
		Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.PerformLayout()
		Me.TbpRotbeBandi_Source.ResumeLayout(False)
		Me.TbpRotbeBandi_Source.PerformLayout()
		Me.TbpFogholadeTakhassosi_Source.ResumeLayout(False)
		Me.TbpFogholadeTakhassosi_Source.PerformLayout()
		Me.TbpFogholadeHemayatGhazaei_Source.ResumeLayout(False)
		Me.TbpFogholadeHemayatGhazaei_Source.PerformLayout()
		Me.TbpSayer_Source.ResumeLayout(False)
		Me.TbpSayer_Source.PerformLayout()
		Me.TbpFogholadeKhas_Source.ResumeLayout(False)
		Me.TbpFogholadeKhas_Source.PerformLayout()
		Me.TbpFogholadeMashaghelKhadamati_Source.ResumeLayout(False)
		Me.TbpFogholadeMashaghelKhadamati_Source.PerformLayout()
		CType(Me.NumDefaultZarib, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
