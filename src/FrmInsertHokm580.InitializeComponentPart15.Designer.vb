Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()


        '
        'Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده مناطق کم" & _
    " تر توسعه یافته نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Olad_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Location = New System.Drawing.Point(362, 273)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_Olad_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Size = New System.Drawing.Size(569, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.TabIndex = 94
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه اولاد نیز" & _
    " در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Location = New System.Drawing.Point(330, 250)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Size = New System.Drawing.Size(601, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.TabIndex = 95
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه عائله من" & _
    "دی نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Location = New System.Drawing.Point(527, 227)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Size = New System.Drawing.Size(404, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.TabIndex = 92
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،با احتساب تطبیق حکم محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Location = New System.Drawing.Point(488, 204)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Name = "Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source"
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Size = New System.Drawing.Size(443, 17)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.TabIndex = 88
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،حداکثر برابر با مبلغ مندرج در آخرین" & _
    " حکم باشد."
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Location = New System.Drawing.Point(435, 181)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Size = New System.Drawing.Size(496, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.TabIndex = 91
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ، بر حسب امتیاز استخراجی این بند از" & _
    " حکم 98 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Location = New System.Drawing.Point(395, 158)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.TabIndex = 90
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با ه" & _
    "مان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Location = New System.Drawing.Point(396, 112)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Size = New System.Drawing.Size(535, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  بر حسب آخرین حکم 1397 و اولین حکم" & _
    " 1398 مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Location = New System.Drawing.Point(395, 135)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Size = New System.Drawing.Size(536, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.TabIndex = 86
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با ه" & _
    "مان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Location = New System.Drawing.Point(484, 65)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Size = New System.Drawing.Size(447, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.TabIndex = 81
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 بر اساس مبلغ حکم 1397/01/02 محاسبه" & _
    " گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Location = New System.Drawing.Point(410, 89)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Name = "Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source"
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Size = New System.Drawing.Size(521, 17)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.TabIndex = 80
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  در حکم مبنای محاسبه نیز با تنظیمات" & _
    " فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Location = New System.Drawing.Point(394, 41)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Size = New System.Drawing.Size(537, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.TabIndex = 63
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق " & _
    "شغل ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Location = New System.Drawing.Point(536, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Size = New System.Drawing.Size(395, 17)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.TabIndex = 11
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software_Source.UseVisualStyleBackColor = False
        '
        'TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source
        '
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Controls.Add(Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Controls.Add(Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Enabled = False
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Key = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Name = "TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source"
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.TabStop = True
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400"
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Location = New System.Drawing.Point(197, 65)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Name = "Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Size = New System.Drawing.Size(728, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.TabIndex = 80
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.Text = "در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 فقط " & _
    "حقوق ثابت( حق شغل ، فوق العاده مدیریت و حق شاغل)  لحاظ گردد"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Sabet_Hoghogh_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Location = New System.Drawing.Point(228, 89)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Size = New System.Drawing.Size(697, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.TabIndex = 79
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.Text = " در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیروه" & _
    "ای مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Exist_In_Form_Source
        '
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Location = New System.Drawing.Point(501, 19)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Name = "Ckb_Form580_Hokm_1400_Exist_In_Form_Source"
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Size = New System.Drawing.Size(424, 17)
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.TabIndex = 73
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 در فرم لحاظ گرد" & _
    "د."
        Me.Ckb_Form580_Hokm_1400_Exist_In_Form_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Software_Source
        '
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.AutoSize = True
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Enabled = False
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Location = New System.Drawing.Point(410, 42)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Name = "Ckb_Form580_Hokm_1400_Calc_By_Software_Source"
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Size = New System.Drawing.Size(515, 17)
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.TabIndex = 74
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.Text = "کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 ، مجدد توسط نرم" & _
    " افزار محاسبه شود."
        Me.Ckb_Form580_Hokm_1400_Calc_By_Software_Source.UseVisualStyleBackColor = False
        '
        'TbpTatbigh_J_1_B_Alef_T_12_1401_Source
        '
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Controls.Add(Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Key = "TbpTatbigh_J_1_B_Alef_T_12_1401"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Name = "TbpTatbigh_J_1_B_Alef_T_12_1401_Source"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.TabStop = True
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401_Source.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12"
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Location = New System.Drawing.Point(174, 112)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOl" & _
    "ad_By_14010101_Source"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Size = New System.Drawing.Size(753, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.TabIndex = 9
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره 12 ، مبالغ کمک هزینه عائله مندی و اولاد د" & _
    "ر بازه زمانی مهر تا اسفند 1401 بر حسب مبالغ فروردین در محاسبه لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Location = New System.Drawing.Point(460, 89)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Size = New System.Drawing.Size(467, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 بر حسب ضریب سال صدور فرم580  در فرم لح" & _
    "اظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source
        '
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.AutoSize = True
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Enabled = False
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Location = New System.Drawing.Point(69, 66)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Name = "Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Size = New System.Drawing.Size(858, 17)
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.TabIndex = 5
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.Text = "تفاوت جزء(1) بند الف تبصره 12 قانون بوجه سال 1397 و تفاوت بند(ی) تبصره 12 قانو" & _
    "ن بودجه سال 1398 در تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 14" & _
    "01  تجمیع شود"
        Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Location = New System.Drawing.Point(436, 43)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Size = New System.Drawing.Size(491, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.TabIndex = 4
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 مجدد توسط نرم افزا" & _
    "ر محاسبه گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Location = New System.Drawing.Point(519, 20)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Size = New System.Drawing.Size(408, 17)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.TabIndex = 3
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.Text = "تفاوت تطبيق موضوع جزء 1 بندالف تبصره12 قانون بودجه سال 1401 در فرم لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show_Source.UseVisualStyleBackColor = False
        '
        'TbpRotbeBandi_Source
        '
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_RoundType_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_From_14010101_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_14000701_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_Calc_Source)
        Me.TbpRotbeBandi_Source.Controls.Add(Me.Ckb_Form580_RotbeBandi_Show_Source)
        Me.TbpRotbeBandi_Source.Key = "TbpRotbeBandi"
        Me.TbpRotbeBandi_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpRotbeBandi_Source.Name = "TbpRotbeBandi_Source"
        Me.TbpRotbeBandi_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpRotbeBandi_Source.TabStop = True
        Me.TbpRotbeBandi_Source.Text = "فوق العاده رتبه بندی"
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Location = New System.Drawing.Point(302, 154)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Size = New System.Drawing.Size(627, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.TabIndex = 93
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع انته" & _
    "ای شهریور ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Location = New System.Drawing.Point(319, 177)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Size = New System.Drawing.Size(610, 17)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.TabIndex = 94
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع ابتد" & _
    "ای مهر ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_RoundType_Source
        '
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Location = New System.Drawing.Point(445, 200)
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Name = "Ckb_Form580_RotbeBandi_RoundType_Source"
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Size = New System.Drawing.Size(484, 17)
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.TabIndex = 95
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.Text = "در محاسبات فوق العاده رتبه بندی فرم 580 ، مبالغ حاصل اعشاری رو به نزدیکترین عدد" & _
    " بزرگتر گرد شود"
        Me.Ckb_Form580_RotbeBandi_RoundType_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_From_14010101_Source
        '
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Location = New System.Drawing.Point(620, 133)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Name = "Ckb_Form580_RotbeBandi_From_14010101_Source"
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Size = New System.Drawing.Size(309, 17)
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.TabIndex = 92
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.Text = "فوق العاده رتبه بندی از ابتدای سال 1401 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_From_14010101_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_14000701_Source
        '
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14000701_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_14000701_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Location = New System.Drawing.Point(600, 110)
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Name = "Ckb_Form580_RotbeBandi_14000701_Source"
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Size = New System.Drawing.Size(329, 17)
        Me.Ckb_Form580_RotbeBandi_14000701_Source.TabIndex = 91
        Me.Ckb_Form580_RotbeBandi_14000701_Source.TabStop = False
        Me.Ckb_Form580_RotbeBandi_14000701_Source.Text = "فوق العاده رتبه بندی از ابتدای مهر سال 1400 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_14000701_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.AutoSize = True
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Enabled = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Location = New System.Drawing.Point(231, 87)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Size = New System.Drawing.Size(698, 17)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.TabIndex = 90
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه " & _
    "فوق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.AutoSize = True
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Enabled = False
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Location = New System.Drawing.Point(351, 64)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Size = New System.Drawing.Size(578, 17)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.TabIndex = 89
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک" & _
    " و یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi_Other_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_Calc_Source
        '
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Calc_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_Calc_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Location = New System.Drawing.Point(497, 41)
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Name = "Ckb_Form580_RotbeBandi_Calc_Source"
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Size = New System.Drawing.Size(432, 17)
        Me.Ckb_Form580_RotbeBandi_Calc_Source.TabIndex = 88
        Me.Ckb_Form580_RotbeBandi_Calc_Source.Text = "فوق العاده رتبه بندی بر حسب مبالغ مندج در فرم 580 مجدد توسط نرم افزار محاسبه گر" & _
    "دد."
        Me.Ckb_Form580_RotbeBandi_Calc_Source.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_RotbeBandi_Show_Source
        '
        Me.Ckb_Form580_RotbeBandi_Show_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Show_Source.AutoSize = True
        Me.Ckb_Form580_RotbeBandi_Show_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Show_Source.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Show_Source.Location = New System.Drawing.Point(727, 18)
        Me.Ckb_Form580_RotbeBandi_Show_Source.Name = "Ckb_Form580_RotbeBandi_Show_Source"
        Me.Ckb_Form580_RotbeBandi_Show_Source.Size = New System.Drawing.Size(202, 17)
        Me.Ckb_Form580_RotbeBandi_Show_Source.TabIndex = 87
        Me.Ckb_Form580_RotbeBandi_Show_Source.Text = "فوق العاده رتبه بندی در فرم لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_Show_Source.UseVisualStyleBackColor = False
        '
        'TbpFogholadeTakhassosi_Source
        '
        Me.TbpFogholadeTakhassosi_Source.Controls.Add(Me.Label71)
        Me.TbpFogholadeTakhassosi_Source.Controls.Add(Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source)
        Me.TbpFogholadeTakhassosi_Source.Controls.Add(Me.Label72)
        Me.TbpFogholadeTakhassosi_Source.Controls.Add(Me.Ckb_FogholadeTakhassosi_Source)
        Me.TbpFogholadeTakhassosi_Source.Key = "TbpFogholadeTakhassosi_Source"
        Me.TbpFogholadeTakhassosi_Source.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeTakhassosi_Source.Name = "TbpFogholadeTakhassosi_Source"
        Me.TbpFogholadeTakhassosi_Source.Size = New System.Drawing.Size(942, 485)
        Me.TbpFogholadeTakhassosi_Source.TabStop = True
        Me.TbpFogholadeTakhassosi_Source.Text = "فوق العاده تخصصی"
        '
        'Label71
        '
        Me.Label71.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Location = New System.Drawing.Point(584, 39)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(132, 13)
        Me.Label71.TabIndex = 93
        Me.Label71.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeTakhassosi_From_Date_Source
        '
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Enabled = False
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Location = New System.Drawing.Point(722, 36)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Name = "Txt_Form580_FogholadeTakhassosi_From_Date_Source"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date_Source.TabIndex = 92
        '
        'Label72
        '
        Me.Label72.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Location = New System.Drawing.Point(803, 39)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(134, 13)
        Me.Label72.TabIndex = 91
        Me.Label72.Text = "فوق العاده تخصصی از تاریخ "
        '
        'Ckb_FogholadeTakhassosi_Source
        '
        Me.Ckb_FogholadeTakhassosi_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_FogholadeTakhassosi_Source.AutoSize = True
        Me.Ckb_FogholadeTakhassosi_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_FogholadeTakhassosi_Source.Enabled = False
        Me.Ckb_FogholadeTakhassosi_Source.Location = New System.Drawing.Point(600, 13)
        Me.Ckb_FogholadeTakhassosi_Source.Name = "Ckb_FogholadeTakhassosi_Source"
        Me.Ckb_FogholadeTakhassosi_Source.Size = New System.Drawing.Size(339, 17)
        Me.Ckb_FogholadeTakhassosi_Source.TabIndex = 2
        Me.Ckb_FogholadeTakhassosi_Source.Text = "فوق العاده تخصصی از ابتدای سال 1403 در میانگین حقوق لحاظ گردد."
        Me.Ckb_FogholadeTakhassosi_Source.UseVisualStyleBackColor = False
        '
        'TbpFogholadeHemayatGhazaei_Source
        '
        Me.TbpFogholadeHemayatGhazaei_Source.Controls.Add(Me.Label75)
        Me.TbpFogholadeHemayatGhazaei_Source.Controls.Add(Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source)
        Me.TbpFogholadeHemayatGhazaei_Source.Controls.Add(Me.Label77)
        Me.TbpFogholadeHemayatGhazaei_Source.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source)
        Me.TbpFogholadeHemayatGhazaei_Source.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source)
        Me.TbpFogholadeHemayatGhazaei_Source.Key = "TbpFogholadeHemayatGhazaei_Source"
        Me.TbpFogholadeHemayatGhazaei_Source.Location = New System.Drawing.Point(1, 39)
        Me.TbpFogholadeHemayatGhazaei_Source.Name = "TbpFogholadeHemayatGhazaei_Source"
        Me.TbpFogholadeHemayatGhazaei_Source.Size = New System.Drawing.Size(942, 503)
        Me.TbpFogholadeHemayatGhazaei_Source.TabStop = True
        Me.TbpFogholadeHemayatGhazaei_Source.Text = "فوق العاده حمایت قضائی"
        '
        'Label75
        '
        Me.Label75.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Location = New System.Drawing.Point(540, 41)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(132, 13)
        Me.Label75.TabIndex = 92
        Me.Label75.Text = "در فرم ها نمایش داده شود."
        '
        'Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source
        '
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Enabled = False
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Location = New System.Drawing.Point(675, 38)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Name = "Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date_Source.TabIndex = 91
        '
        'Label77
        '
        Me.Label77.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Location = New System.Drawing.Point(752, 39)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(159, 13)
        Me.Label77.TabIndex = 90
        Me.Label77.Text = "فوق العاده حمایت قضائی از تاریخ "
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Show_Source
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.AutoSize = True
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Location = New System.Drawing.Point(686, 15)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Show_Source"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Size = New System.Drawing.Size(244, 17)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.TabIndex = 88
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.Text = "فوق العاده حمایت قضائی در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show_Source.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc_Source.AutoSize = True

    End Sub

End Class
