Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllOption))
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Location = New System.Drawing.Point(154, 278)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Size = New System.Drawing.Size(724, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.TabIndex = 85
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.Text = "ترمیم حقوق در مجموع امتیازات مشمول کسور بازنشستگی ردیف حکم جاری جهت محاسبه ت" & _
    "فاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.BackColor = System.Drawing.Color.Transparent
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Location = New System.Drawing.Point(317, 158)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Size = New System.Drawing.Size(561, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.TabIndex = 84
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.Text = "از سال 1401 و بعد از آن نیز با همان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.BackColor = System.Drawing.Color.Transparent
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Location = New System.Drawing.Point(317, 134)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Size = New System.Drawing.Size(561, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.TabIndex = 84
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.Text = "از سال 1400 و بعد از آن نیز با همان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Location = New System.Drawing.Point(622, 230)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Name = "Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Size = New System.Drawing.Size(256, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.TabIndex = 76
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.Text = "در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Location = New System.Drawing.Point(643, 326)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.TabIndex = 75
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.Text = "بر اساس مبلغ حکم 1397/01/02 محاسبه گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Location = New System.Drawing.Point(208, 182)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Size = New System.Drawing.Size(670, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.TabIndex = 74
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.Text = "حق شغل نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Location = New System.Drawing.Point(432, 350)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Size = New System.Drawing.Size(446, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.TabIndex = 65
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.Text = "در محاسبه تفاوت تطبیق نیز لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Tadil_Calc_By_Software
        '
        Me.Ckb_Tadil_Calc_By_Software.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Tadil_Calc_By_Software.BackColor = System.Drawing.Color.Transparent
        Me.Err.SetIconAlignment(Me.Ckb_Tadil_Calc_By_Software, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Tadil_Calc_By_Software.Location = New System.Drawing.Point(460, 38)
        Me.Ckb_Tadil_Calc_By_Software.Name = "Ckb_Tadil_Calc_By_Software"
        Me.Ckb_Tadil_Calc_By_Software.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Tadil_Calc_By_Software.Size = New System.Drawing.Size(418, 18)
        Me.Ckb_Tadil_Calc_By_Software.TabIndex = 10
        Me.Ckb_Tadil_Calc_By_Software.Text = "مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Tadil_Calc_By_Software.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.BackColor = System.Drawing.Color.Transparent
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Location = New System.Drawing.Point(376, 86)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Name = "Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear"
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Size = New System.Drawing.Size(502, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.TabIndex = 71
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.Text = "حداکثر مقدار برابر با مبلغ مندرج در آخرین حکم باشد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.BackColor = System.Drawing.Color.Transparent
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Location = New System.Drawing.Point(418, 206)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Size = New System.Drawing.Size(460, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.TabIndex = 72
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.Text = "بر حسب مبلغ موجود در فرم 580  لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Checked = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Location = New System.Drawing.Point(239, 62)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Size = New System.Drawing.Size(639, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.Text = " در سال های بعد از 1397 بر حسب امتیاز استخراجی این بند از حکم 97 لحاظ گردد."
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Score97.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Checked = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Location = New System.Drawing.Point(615, 14)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Size = New System.Drawing.Size(263, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.TabIndex = 66
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.TabStop = False
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.Text = "بر حسب ضریب سال بازنشستگی در احکام لحاظ گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Location = New System.Drawing.Point(333, 302)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Size = New System.Drawing.Size(545, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.TabIndex = 69
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.Text = "توسط نرم افزار بر حسب اولین حکم سال 1397 محاسبه گردد"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797
        '
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.AutoSize = True
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Enabled = False
        Me.Err.SetIconAlignment(Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Location = New System.Drawing.Point(241, 254)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHo" &
    "km97_And_1797"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Size = New System.Drawing.Size(637, 18)
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.TabIndex = 83
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.Text = "با حاصلضرب امتیازهای مشمول کسور بازنشستگی حکم جاری در اختلاف ضریب آخرین حکم " &
    "سال 97 با ضریب پایه 1797 در فرم لحاظ شود"
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Empty
        Me.Ckb_Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'TbpBandYe
        '
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Show)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Max_Fi)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Olad)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1)
        Me.TbpBandYe.Controls.Add(Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software)
        Me.TbpBandYe.Key = "TbpBandYe"
        Me.TbpBandYe.Location = New System.Drawing.Point(1, 57)
        Me.TbpBandYe.Name = "TbpBandYe"
        Me.TbpBandYe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpBandYe.Size = New System.Drawing.Size(888, 527)
        Me.TbpBandYe.TabStop = True
        Me.TbpBandYe.Text = "تفاوت بند (ی) تبصره 12 ق.ب 98"
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Location = New System.Drawing.Point(228, 158)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Size = New System.Drawing.Size(650, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.TabIndex = 88
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ، با همان ضریب اعمال شده توسط وزار" & _
    "ت آموزش و پرورش در احکام سالیانه در نظر گرفته شود"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Show
        '
        Me.Ckb_Form580_TafavotBandYe98_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Show.Location = New System.Drawing.Point(525, 14)
        Me.Ckb_Form580_TafavotBandYe98_Show.Name = "Ckb_Form580_TafavotBandYe98_Show"
        Me.Ckb_Form580_TafavotBandYe98_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Show.Size = New System.Drawing.Size(353, 18)
        Me.Ckb_Form580_TafavotBandYe98_Show.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Show.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Show.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98، در فرم ها نمایش داده شود"
        Me.Ckb_Form580_TafavotBandYe98_Show.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Show.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Max_Fi
        '
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Location = New System.Drawing.Point(40, 446)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Name = "Ckb_Form580_TafavotBandYe98_Max_Fi"
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Size = New System.Drawing.Size(838, 30)
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.Text = resources.GetString("Ckb_Form580_TafavotBandYe98_Max_Fi.Text")
        Me.Ckb_Form580_TafavotBandYe98_Max_Fi.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Sayer
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Location = New System.Drawing.Point(341, 398)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Name = "Ckb_Form580_TafavotBandYe98_Calc_Sayer"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Size = New System.Drawing.Size(537, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ، مبلغ سایر نیز در آی" & _
    "تم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_Sayer.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Location = New System.Drawing.Point(277, 374)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Name = "Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava"
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Size = New System.Drawing.Size(601, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده بدی آب و " & _
    "هوا نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_BadiAbohava.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Location = New System.Drawing.Point(223, 350)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Name = "Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Size = New System.Drawing.Size(655, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،فوق العاده مناطق کم" & _
    " تر توسعه یافته نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_ToseaYafteh.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Olad
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Location = New System.Drawing.Point(314, 326)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Name = "Ckb_Form580_TafavotBandYe98_Calc_Olad"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Size = New System.Drawing.Size(564, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه اولاد نیز " & _
    "در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_Olad.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_Aelemandi
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Location = New System.Drawing.Point(282, 302)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Name = "Ckb_Form580_TafavotBandYe98_Calc_Aelemandi"
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Size = New System.Drawing.Size(596, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه ،کمک هزینه عائله مند" & _
    "ی نیز در آیتم های موثر در نظر گرفته شود."
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_Aelemandi.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.AutoSize = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Location = New System.Drawing.Point(119, 86)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshas" & _
    "tegi"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Size = New System.Drawing.Size(759, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،در زمان محاسبه  بر حسب فرمول 18 درص" & _
    "د موثر بر آخرین حکم سال 1397 و ضریب آخرین سال بازنشستگی لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Location = New System.Drawing.Point(479, 278)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Size = New System.Drawing.Size(399, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،با احتساب تطبیق حکم محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_TafavotTatbigh.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear
        '
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Location = New System.Drawing.Point(440, 134)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Name = "Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear"
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Size = New System.Drawing.Size(438, 18)
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.TabIndex = 87
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98،حداکثر برابر با مبلغ مندرج در آخری" & _
    "ن حکم باشد."
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_MaxValue_Equal_LastYear.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Score98
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Checked = True
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Location = New System.Drawing.Point(387, 110)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Score98"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Size = New System.Drawing.Size(491, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.TabIndex = 86
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.TabStop = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ، بر حسب امتیاز استخراجی این بند ا" & _
    "ز حکم 98 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Score98.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Location = New System.Drawing.Point(347, 206)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Name = "Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401"
    End Sub
End Class
