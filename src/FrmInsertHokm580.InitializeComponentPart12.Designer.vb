Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi" & _
    "_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Size = New System.Drawing.Size(612, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.TabIndex = 98
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه  بر حسب فرمول 18 درصد م" & _
    "وثر بر آخرین حکم سال 1397 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Location = New System.Drawing.Point(326, 319)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Size = New System.Drawing.Size(606, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.TabIndex = 96
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده بدی آب و هوا" & _
    " نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Location = New System.Drawing.Point(272, 296)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Size = New System.Drawing.Size(660, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.TabIndex = 97
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده مناطق کم تر ت" & _
    "وسعه یافته نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Olad_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Location = New System.Drawing.Point(363, 273)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_Olad_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Size = New System.Drawing.Size(569, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.TabIndex = 94
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه اولاد نیز در " & _
    "آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Location = New System.Drawing.Point(331, 250)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Size = New System.Drawing.Size(601, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.TabIndex = 95
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه عائله مندی " & _
    "نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Location = New System.Drawing.Point(528, 227)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.TabIndex = 92
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،با احتساب تطبیق حکم محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Location = New System.Drawing.Point(489, 204)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Name = "Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current"
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Size = New System.Drawing.Size(443, 17)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.TabIndex = 91
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،حداکثر برابر با مبلغ مندرج در آخرین حک" & _
    "م باشد."
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Location = New System.Drawing.Point(436, 181)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Size = New System.Drawing.Size(496, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.TabIndex = 90
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ، بر حسب امتیاز استخراجی این بند از ح" & _
    "کم 98 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Current.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Location = New System.Drawing.Point(396, 158)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.TabIndex = 89
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با هما" & _
    "ن ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Location = New System.Drawing.Point(397, 112)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Size = New System.Drawing.Size(535, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  بر حسب آخرین حکم 1397 و اولین حکم 13" & _
    "98 مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Location = New System.Drawing.Point(396, 135)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.TabIndex = 86
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با هما" & _
    "ن ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Location = New System.Drawing.Point(485, 65)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Size = New System.Drawing.Size(447, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.TabIndex = 81
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 بر اساس مبلغ حکم 1397/01/02 محاسبه گر" & _
    "دد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Location = New System.Drawing.Point(411, 89)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Name = "Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current"
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Size = New System.Drawing.Size(521, 17)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.TabIndex = 80
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  در حکم مبنای محاسبه نیز با تنظیمات فو" & _
    "ق مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Location = New System.Drawing.Point(395, 41)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Size = New System.Drawing.Size(537, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.TabIndex = 63
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق شغل" & _
    " ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Location = New System.Drawing.Point(537, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Size = New System.Drawing.Size(395, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.TabIndex = 11
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Current.UseVisualStyleBackColor = False
        '
        'TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current
        '
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Controls.Add(Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Enabled = False
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Key = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Name = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.TabStop = True
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400"
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Location = New System.Drawing.Point(197, 65)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Name = "Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Size = New System.Drawing.Size(728, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.TabIndex = 80
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.Text = "در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 فقط حقو" & _
    "ق ثابت( حق شغل ، فوق العاده مدیریت و حق شاغل)  لحاظ گردد"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Location = New System.Drawing.Point(228, 89)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Size = New System.Drawing.Size(697, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.TabIndex = 79
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیرو" & _
    "های مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Exist_In_Form_Current
        '
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Location = New System.Drawing.Point(501, 19)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Name = "Ckb_Form580_Hokm_1400_Exist_In_Form_Current"
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Size = New System.Drawing.Size(424, 17)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.TabIndex = 73
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 در فرم لحاظ گردد." & _
    ""
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Software_Current
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Location = New System.Drawing.Point(410, 42)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Name = "Ckb_Form580_Hokm_1400_Calc_By_Software_Current"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Size = New System.Drawing.Size(515, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.TabIndex = 74
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 ، مجدد توسط نرم اف" & _
    "زار محاسبه شود."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Current.UseVisualStyleBackColor = False
        '
        'TbpTatbigh_J_1_B_Alef_T_12_1401_Current
        '
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Controls.Add(Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Key = "TbpTatbigh_J_1_B_Alef_T_12_1401"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Name = "TbpTatbigh_J_1_B_Alef_T_12_1401_Current"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Size = New System.Drawing.Size(942, 503)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.TabStop = True
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Current.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12"
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Location = New System.Drawing.Point(174, 112)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad" & _
    "_By_14010101_Current"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Size = New System.Drawing.Size(753, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.TabIndex = 10
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره 12 ، مبالغ کمک هزینه عائله مندی و اولاد در ب" & _
    "ازه زمانی مهر تا اسفند 1401 بر حسب مبالغ فروردین در محاسبه لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Location = New System.Drawing.Point(460, 89)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Size = New System.Drawing.Size(467, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 بر حسب ضریب سال صدور فرم580  در فرم لحاظ " & _
    "گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current
        '
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.AutoSize = True
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Enabled = False
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Location = New System.Drawing.Point(69, 66)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Name = "Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Size = New System.Drawing.Size(858, 17)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.TabIndex = 5
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.Text = "تفاوت جزء(1) بند الف تبصره 12 قانون بوجه سال 1397 و تفاوت بند(ی) تبصره 12 قانون ب" & _
    "ودجه سال 1398 در تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401  تجم" & _
    "یع شود"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Location = New System.Drawing.Point(436, 43)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Size = New System.Drawing.Size(491, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.TabIndex = 4
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 مجدد توسط نرم افزار م" & _
    "حاسبه گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Location = New System.Drawing.Point(519, 20)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Size = New System.Drawing.Size(408, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.TabIndex = 3
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 در فرم لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Current.UseVisualStyleBackColor = False
        '
        'TbpRotbeBandi_Current
        '
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_RoundType_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_From_14010101_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_14000701_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_Calc_Current)
        Me.TbpRotbeBandi_Current.Controls.Add(Me.Ckb_Form580_RotbeBandi_Show_Current)
        Me.TbpRotbeBandi_Current.Key = "TbpRotbeBandi"
        Me.TbpRotbeBandi_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpRotbeBandi_Current.Name = "TbpRotbeBandi_Current"
        Me.TbpRotbeBandi_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpRotbeBandi_Current.TabStop = True
        Me.TbpRotbeBandi_Current.Text = "فوق العاده رتبه بندی"
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Location = New System.Drawing.Point(302, 155)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Size = New System.Drawing.Size(627, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.TabIndex = 93
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع انتها" & _
    "ی شهریور ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Location = New System.Drawing.Point(319, 178)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Size = New System.Drawing.Size(610, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.TabIndex = 94
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع ابتدای" & _
    " مهر ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_RoundType_Current
        '
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Location = New System.Drawing.Point(445, 201)
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Name = "Ckb_Form580_RotbeBandi_RoundType_Current"
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Size = New System.Drawing.Size(484, 17)
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.TabIndex = 95
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.Text = "در محاسبات فوق العاده رتبه بندی فرم 580 ، مبالغ حاصل اعشاری رو به نزدیکترین عدد " & _
    "بزرگتر گرد شود"
        Me.Ckb_Form580_RotbeBandi_RoundType_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_From_14010101_Current
        '
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Location = New System.Drawing.Point(620, 134)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Name = "Ckb_Form580_RotbeBandi_From_14010101_Current"
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Size = New System.Drawing.Size(309, 17)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.TabIndex = 92
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.Text = "فوق العاده رتبه بندی از ابتدای سال 1401 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_From_14010101_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_14000701_Current
        '
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14000701_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14000701_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Location = New System.Drawing.Point(600, 111)
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Name = "Ckb_Form580_RotbeBandi_14000701_Current"
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Size = New System.Drawing.Size(329, 17)
        Me.Ckb_Form580_RotbeBandi_14000701_Current.TabIndex = 91
        Me.Ckb_Form580_RotbeBandi_14000701_Current.TabStop = False
        Me.Ckb_Form580_RotbeBandi_14000701_Current.Text = "فوق العاده رتبه بندی از ابتدای مهر سال 1400 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_14000701_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Location = New System.Drawing.Point(231, 88)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.TabIndex = 90
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه فوق" & _
    " العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Location = New System.Drawing.Point(351, 62)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Size = New System.Drawing.Size(578, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.TabIndex = 89
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک و ی" & _
    "ک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_other_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_Calc_Current
        '
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Calc_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_Calc_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Location = New System.Drawing.Point(497, 39)
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Name = "Ckb_Form580_RotbeBandi_Calc_Current"
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Size = New System.Drawing.Size(432, 17)
        Me.Ckb_Form580_RotbeBandi_Calc_Current.TabIndex = 88
        Me.Ckb_Form580_RotbeBandi_Calc_Current.Text = "فوق العاده رتبه بندی بر حسب مبالغ مندج در فرم 580 مجدد توسط نرم افزار محاسبه گردد" & _
    "."
        Me.Ckb_Form580_RotbeBandi_Calc_Current.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_Show_Current
        '
        Me.Ckb_Form580_RotbeBandi_Show_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Show_Current.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_Show_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Show_Current.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Show_Current.Location = New System.Drawing.Point(727, 16)
        Me.Ckb_Form580_RotbeBandi_Show_Current.Name = "Ckb_Form580_RotbeBandi_Show_Current"
        Me.Ckb_Form580_RotbeBandi_Show_Current.Size = New System.Drawing.Size(202, 17)
        Me.Ckb_Form580_RotbeBandi_Show_Current.TabIndex = 87
        Me.Ckb_Form580_RotbeBandi_Show_Current.Text = "فوق العاده رتبه بندی در فرم لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_Show_Current.UseVisualStyleBackColor = False
        '
        'TbpFogholadeTakhassosi_Current
        '
        Me.TbpFogholadeTakhassosi_Current.Controls.Add(Me.Label65)
        Me.TbpFogholadeTakhassosi_Current.Controls.Add(Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current)
        Me.TbpFogholadeTakhassosi_Current.Controls.Add(Me.Label66)
        Me.TbpFogholadeTakhassosi_Current.Controls.Add(Me.Ckb_FogholadeTakhassosi_Current)
        Me.TbpFogholadeTakhassosi_Current.Key = "TbpFogholadeTakhassosi_Current"
        Me.TbpFogholadeTakhassosi_Current.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeTakhassosi_Current.Name = "TbpFogholadeTakhassosi_Current"
        Me.TbpFogholadeTakhassosi_Current.Size = New System.Drawing.Size(942, 485)
        Me.TbpFogholadeTakhassosi_Current.TabStop = True
        Me.TbpFogholadeTakhassosi_Current.Text = "فوق العاده تخصصی"
        '
        'Label65
        '
        Me.Label65.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Location = New System.Drawing.Point(569, 45)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(132, 13)
        Me.Label65.TabIndex = 93
        Me.Label65.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeTakhassosi_From_Date_Current
        '
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Enabled = False
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Location = New System.Drawing.Point(707, 42)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Name = "Txt_Form580_FogholadeTakhassosi_From_Date_Current"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Current.TabIndex = 92
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Location = New System.Drawing.Point(788, 45)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(134, 13)
        Me.Label66.TabIndex = 91
        Me.Label66.Text = "فوق العاده تخصصی از تاریخ "
        '
        'Ckb_FogholadeTakhassosi_Current
        '
        Me.Ckb_FogholadeTakhassosi_Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_FogholadeTakhassosi_Current.AutoSize = True
        Me.Ckb_FogholadeTakhassosi_Current.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_FogholadeTakhassosi_Current.Enabled = False
        Me.Ckb_FogholadeTakhassosi_Current.Location = New System.Drawing.Point(586, 19)
        Me.Ckb_FogholadeTakhassosi_Current.Name = "Ckb_FogholadeTakhassosi_Current"
        Me.Ckb_FogholadeTakhassosi_Current.Size = New System.Drawing.Size(339, 17)
        Me.Ckb_FogholadeTakhassosi_Current.TabIndex = 2
        Me.Ckb_FogholadeTakhassosi_Current.Text = "فوق العاده تخصصی از ابتدای سال 1403 در میانگین حقوق لحاظ گردد."
        Me.Ckb_FogholadeTakhassosi_Current.UseVisualStyleBackColor = False
        '
        'TbpFogholadeHemayatGhazaei_Current
        '
        Me.TbpFogholadeHemayatGhazaei_Current.Controls.Add(Me.Label67)
        Me.TbpFogholadeHemayatGhazaei_Current.Controls.Add(Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Current)
        Me.TbpFogholadeHemayatGhazaei_Current.Controls.Add(Me.Label68)
        Me.TbpFogholadeHemayatGhazaei_Current.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Current)
        Me.TbpFogholadeHemayatGhazaei_Current.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Current)
        Me.TbpFogholadeHemayatGhazaei_Current.Key = "TbpFogholadeHemayatGhazaei_Current"
        Me.TbpFogholadeHemayatGhazaei_Current.Location = New System.Drawing.Point(1, 39)
        Me.TbpFogholadeHemayatGhazaei_Current.Name = "TbpFogholadeHemayatGhazaei_Current"
    End Sub

End Class
