Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokm580))
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.TabIndex = 99
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Text = resources.GetString("Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.Text")
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Location = New System.Drawing.Point(391, 343)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Size = New System.Drawing.Size(542, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.TabIndex = 98
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ، مبلغ سایر نیز در آی" &
    "تم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Location = New System.Drawing.Point(321, 366)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshas" &
    "tegi_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Size = New System.Drawing.Size(612, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.TabIndex = 97
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه  بر حسب فرمول 18 درصد" &
    " موثر بر آخرین حکم سال 1397 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Location = New System.Drawing.Point(327, 320)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Size = New System.Drawing.Size(606, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.TabIndex = 95
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده بدی آب و " &
    "هوا نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Location = New System.Drawing.Point(273, 297)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Size = New System.Drawing.Size(660, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.TabIndex = 96
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده مناطق کم " &
    "تر توسعه یافته نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Location = New System.Drawing.Point(364, 274)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Size = New System.Drawing.Size(569, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.TabIndex = 93
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه اولاد نیز" &
    " در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Location = New System.Drawing.Point(332, 251)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Size = New System.Drawing.Size(601, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.TabIndex = 94
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه عائله مند" &
    "ی نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Location = New System.Drawing.Point(529, 228)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.TabIndex = 91
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،با احتساب تطبیق حکم محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Location = New System.Drawing.Point(490, 205)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Name = "Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Size = New System.Drawing.Size(443, 17)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.TabIndex = 90
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،حداکثر برابر با مبلغ مندرج در آخرین" &
    " حکم باشد."
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Location = New System.Drawing.Point(437, 182)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Size = New System.Drawing.Size(496, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.TabIndex = 89
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.TabStop = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ، بر حسب امتیاز استخراجی این بند ا" &
    "ز حکم 98 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Calculated.UseVisualStyleBackColor = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Location = New System.Drawing.Point(397, 159)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.TabIndex = 88
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با همان" &
    " ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Location = New System.Drawing.Point(398, 112)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Size = New System.Drawing.Size(535, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  بر حسب آخرین حکم 1397 و اولین حکم " &
    "1398 مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Location = New System.Drawing.Point(397, 136)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.TabIndex = 86
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1400 و بعد از آن نیز با همان" &
    " ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Location = New System.Drawing.Point(486, 65)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Size = New System.Drawing.Size(447, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.TabIndex = 81
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 بر اساس مبلغ حکم 1397/01/02 محاسبه " &
    "گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Location = New System.Drawing.Point(412, 89)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Size = New System.Drawing.Size(521, 17)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.TabIndex = 80
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  در حکم مبنای محاسبه نیز با تنظیمات " &
    "فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Location = New System.Drawing.Point(396, 41)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Size = New System.Drawing.Size(537, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.TabIndex = 63
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق ش" &
    "غل ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Location = New System.Drawing.Point(538, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Size = New System.Drawing.Size(395, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.TabIndex = 11
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Calculated.UseVisualStyleBackColor = false
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Controls.Add(Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Enabled = false
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Key = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Name = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.TabStop = true
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.AutoSize = true
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Enabled = false
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Location = New System.Drawing.Point(199, 65)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Name = "Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Size = New System.Drawing.Size(728, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.TabIndex = 80
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.Text = "در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 فقط حق" &
    "وق ثابت( حق شغل ، فوق العاده مدیریت و حق شاغل)  لحاظ گردد"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.AutoSize = true
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Enabled = false
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Location = New System.Drawing.Point(230, 89)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Size = New System.Drawing.Size(697, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.TabIndex = 79
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیروه" &
    "ای مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.AutoSize = true
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Enabled = false
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Location = New System.Drawing.Point(503, 19)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Name = "Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated"
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Size = New System.Drawing.Size(424, 17)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.TabIndex = 73
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 در فرم لحاظ گردد" &
    "."
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.AutoSize = true
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Enabled = false
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Location = New System.Drawing.Point(412, 42)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Name = "Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Size = New System.Drawing.Size(515, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.TabIndex = 74
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 ، مجدد توسط نرم " &
    "افزار محاسبه شود."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Calculated.UseVisualStyleBackColor = false
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Controls.Add(Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Key = "TbpTatbigh_J_1_B_Alef_T_12_1401"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Name = "TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.TabStop = true
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره 12"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Location = New System.Drawing.Point(176, 112)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOla" &
    "d_By_14010101_Calculated"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Size = New System.Drawing.Size(753, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.TabIndex = 9
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره 12 ، مبالغ کمک هزینه عائله مندی و اولاد در" &
    " بازه زمانی مهر تا اسفند 1401 بر حسب مبالغ فروردین در محاسبه لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Location = New System.Drawing.Point(462, 89)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Size = New System.Drawing.Size(467, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 بر حسب ضریب سال صدور فرم580  در فرم لحا" &
    "ظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.AutoSize = true
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Enabled = false
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Location = New System.Drawing.Point(71, 66)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Name = "Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_C" &
    "alculated"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Size = New System.Drawing.Size(858, 17)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.TabIndex = 5
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.Text = "تفاوت جزء(1) بند الف تبصره 12 قانون بوجه سال 1397 و تفاوت بند(ی) تبصره 12 قانون" &
    " بودجه سال 1398 در تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 140" &
    "1  تجمیع شود"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Location = New System.Drawing.Point(438, 43)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Size = New System.Drawing.Size(491, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.TabIndex = 4
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 مجدد توسط نرم افزا" &
    "ر محاسبه گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.AutoSize = true
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Enabled = false
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Location = New System.Drawing.Point(521, 20)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Size = New System.Drawing.Size(408, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.TabIndex = 3
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 در فرم لحاظ گردد." &
    ""
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Calculated.UseVisualStyleBackColor = false
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_RoundType_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_14000701_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_Calc_Calculated)
        Me.TbpRotbeBandi_Calculated.Controls.Add(Me.Ckb_Form580_RotbeBandi_Show_Calculated)
        Me.TbpRotbeBandi_Calculated.Key = "TbpRotbeBandi"
        Me.TbpRotbeBandi_Calculated.Location = New System.Drawing.Point(1, 39)
        Me.TbpRotbeBandi_Calculated.Name = "TbpRotbeBandi_Calculated"
        Me.TbpRotbeBandi_Calculated.Size = New System.Drawing.Size(944, 503)
        Me.TbpRotbeBandi_Calculated.TabStop = true
        Me.TbpRotbeBandi_Calculated.Text = "فوق العاده رتبه بندی"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Location = New System.Drawing.Point(305, 153)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Size = New System.Drawing.Size(627, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.TabIndex = 93
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع انتها" &
    "ی شهریور ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Location = New System.Drawing.Point(322, 176)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Size = New System.Drawing.Size(610, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.TabIndex = 94
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع ابتد" &
    "ای مهر ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Location = New System.Drawing.Point(448, 199)
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Name = "Ckb_Form580_RotbeBandi_RoundType_Calculated"
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Size = New System.Drawing.Size(484, 17)
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.TabIndex = 95
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.Text = "در محاسبات فوق العاده رتبه بندی فرم 580 ، مبالغ حاصل اعشاری رو به نزدیکترین عدد" &
    " بزرگتر گرد شود"
        Me.Ckb_Form580_RotbeBandi_RoundType_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Location = New System.Drawing.Point(623, 132)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Name = "Ckb_Form580_RotbeBandi_From_14010101_Calculated"
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Size = New System.Drawing.Size(309, 17)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.TabIndex = 92
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.Text = "فوق العاده رتبه بندی از ابتدای سال 1401 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_From_14010101_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Location = New System.Drawing.Point(603, 109)
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Name = "Ckb_Form580_RotbeBandi_14000701_Calculated"
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Size = New System.Drawing.Size(329, 17)
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.TabIndex = 91
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.TabStop = false
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.Text = "فوق العاده رتبه بندی از ابتدای مهر سال 1400 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_14000701_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.AutoSize = true
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Enabled = false
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Location = New System.Drawing.Point(234, 86)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.TabIndex = 90
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.TabStop = false
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه فو" &
    "ق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.AutoSize = true
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Enabled = false
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Location = New System.Drawing.Point(354, 64)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Size = New System.Drawing.Size(578, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.TabIndex = 89
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک و" &
    " یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Location = New System.Drawing.Point(500, 41)
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Name = "Ckb_Form580_RotbeBandi_Calc_Calculated"
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Size = New System.Drawing.Size(432, 17)
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.TabIndex = 88
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.Text = "فوق العاده رتبه بندی بر حسب مبالغ مندج در فرم 580 مجدد توسط نرم افزار محاسبه گر" &
    "دد."
        Me.Ckb_Form580_RotbeBandi_Calc_Calculated.UseVisualStyleBackColor = false
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.AutoSize = true
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Enabled = false
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Location = New System.Drawing.Point(730, 18)
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Name = "Ckb_Form580_RotbeBandi_Show_Calculated"
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Size = New System.Drawing.Size(202, 17)
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.TabIndex = 87
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.Text = "فوق العاده رتبه بندی در فرم لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_Show_Calculated.UseVisualStyleBackColor = false
        Me.TbpFogholadeTakhassosi_Calculated.Controls.Add(Me.Label48)
        Me.TbpFogholadeTakhassosi_Calculated.Controls.Add(Me.Txt_Form580_FogholadeTakhassosi_From_Date_Calculated)
        Me.TbpFogholadeTakhassosi_Calculated.Controls.Add(Me.Label49)
        Me.TbpFogholadeTakhassosi_Calculated.Controls.Add(Me.Ckb_FogholadeTakhassosi_Calculated)
        Me.TbpFogholadeTakhassosi_Calculated.Key = "TbpFogholadeTakhassosi_Calculated"
        Me.TbpFogholadeTakhassosi_Calculated.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeTakhassosi_Calculated.Name = "TbpFogholadeTakhassosi_Calculated"
        Me.TbpFogholadeTakhassosi_Calculated.Size = New System.Drawing.Size(944, 485)
        Me.TbpFogholadeTakhassosi_Calculated.TabStop = true
        Me.TbpFogholadeTakhassosi_Calculated.Text = "فوق العاده تخصصی"
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = true
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(584, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(132, 13)
        Me.Label48.TabIndex = 93

    End Sub

End Class
