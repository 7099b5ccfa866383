Imports System.Windows.Forms

Imports System.Math
Imports Janus.Windows.GridEX
Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        '
        'Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Size = New System.Drawing.Size(531, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.TabIndex = 85
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1401 و بعد از آن نیز با هم" & _
            "ان ضریب سال 1401 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Location = New System.Drawing.Point(347, 182)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Name = "Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400"
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Size = New System.Drawing.Size(531, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.TabIndex = 85
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  ،  از سال 1400 و بعد از آن نیز با هم" & _
            "ان ضریب سال 1400 لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Location = New System.Drawing.Point(436, 254)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Name = "Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102"
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Size = New System.Drawing.Size(442, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.TabIndex = 78
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 بر اساس مبلغ حکم 1397/01/02 محاسبه " & _
            "گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_by_Only_13970102.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Location = New System.Drawing.Point(348, 62)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Size = New System.Drawing.Size(530, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.TabIndex = 77
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  بر حسب آخرین حکم 1397 و اولین حکم 1" & _
            "398 مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option
        '
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Location = New System.Drawing.Point(362, 230)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Name = "Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option"
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Size = New System.Drawing.Size(516, 18)
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.TabIndex = 77
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  در حکم مبنای محاسبه نیز با تنظیمات" & _
            " فوق مجدد محاسبه گردد."
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Only_For_Khadamat
        '
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Location = New System.Drawing.Point(387, 482)
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Name = "Ckb_Form580_TafavotBandYe98_Only_For_Khadamat"
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Size = New System.Drawing.Size(491, 18)
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.TabIndex = 63
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، فقط برای نیروهای رسته خدمات در فرم نمای" & _
            "ش داده شود"
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Only_For_Khadamat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Location = New System.Drawing.Point(346, 422)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Size = New System.Drawing.Size(532, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.TabIndex = 63
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق شغل " & _
            "ضریب یک لحاظ گردد."
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Software
        '
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Enabled = False
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Location = New System.Drawing.Point(488, 38)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Software"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Size = New System.Drawing.Size(390, 18)
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.TabIndex = 11
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98  مجدد توسط نرم افزار محاسبه شود"
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_TafavotBandYe98_Calc_By_Software.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbpRotbeBandi
        '
        Me.TbpRotbeBandi.Controls.Add(Me.Lbl_Form580_RotbeBandi_RoundType)
        Me.TbpRotbeBandi.Controls.Add(Me.Cmb_Form580_RotbeBandi_RoundType)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_From_14010101)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_14000701)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_Calc)
        Me.TbpRotbeBandi.Controls.Add(Me.Ckb_Form580_RotbeBandi_Show)
        Me.TbpRotbeBandi.Key = "TbpRotbeandi"
        Me.TbpRotbeBandi.Location = New System.Drawing.Point(1, 57)
        Me.TbpRotbeBandi.Name = "TbpRotbeBandi"
        Me.TbpRotbeBandi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpRotbeBandi.Size = New System.Drawing.Size(888, 527)
        Me.TbpRotbeBandi.TabStop = True
        Me.TbpRotbeBandi.Text = "فوق العاده رتبه بندی"
        '
        'Lbl_Form580_RotbeBandi_RoundType
        '
        Me.Lbl_Form580_RotbeBandi_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_RotbeBandi_RoundType.AutoSize = True
        Me.Lbl_Form580_RotbeBandi_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_RotbeBandi_RoundType.Location = New System.Drawing.Point(651, 232)
        Me.Lbl_Form580_RotbeBandi_RoundType.Name = "Lbl_Form580_RotbeBandi_RoundType"
        Me.Lbl_Form580_RotbeBandi_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_RotbeBandi_RoundType.Size = New System.Drawing.Size(230, 13)
        Me.Lbl_Form580_RotbeBandi_RoundType.TabIndex = 92
        Me.Lbl_Form580_RotbeBandi_RoundType.Text = "نحوه اعمال حاصل اعشاری فوق العاده رتبه بندی:"
        Me.Lbl_Form580_RotbeBandi_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb_Form580_RotbeBandi_RoundType
        '
        Me.Cmb_Form580_RotbeBandi_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_RotbeBandi_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.Cmb_Form580_RotbeBandi_RoundType.Location = New System.Drawing.Point(10, 227)
        Me.Cmb_Form580_RotbeBandi_RoundType.Name = "Cmb_Form580_RotbeBandi_RoundType"
        Me.Cmb_Form580_RotbeBandi_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_RotbeBandi_RoundType.Size = New System.Drawing.Size(638, 21)
        Me.Cmb_Form580_RotbeBandi_RoundType.TabIndex = 91
        Me.Cmb_Form580_RotbeBandi_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Location = New System.Drawing.Point(256, 173)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Size = New System.Drawing.Size(622, 18)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.TabIndex = 86
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع انتها" & _
            "ی شهریور ماه 1400 در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000631.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701
        '
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Location = New System.Drawing.Point(276, 200)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Name = "Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701"
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Size = New System.Drawing.Size(602, 18)
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.TabIndex = 86
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.Text = "با توجه به اعمال رتبه بندی از ابتدای سال 1401 ، یک ردیف حکم با تاریخ شروع ابتدا" & _
            "ی مهر ماه 1400در فرم 580 وجود داشته باشد."
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_14010101_View_Hokm_14000701.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_From_14010101
        '
        Me.Ckb_Form580_RotbeBandi_From_14010101.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_From_14010101.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_From_14010101.Enabled = False
        Me.Ckb_Form580_RotbeBandi_From_14010101.Location = New System.Drawing.Point(574, 146)
        Me.Ckb_Form580_RotbeBandi_From_14010101.Name = "Ckb_Form580_RotbeBandi_From_14010101"
        Me.Ckb_Form580_RotbeBandi_From_14010101.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_From_14010101.Size = New System.Drawing.Size(304, 18)
        Me.Ckb_Form580_RotbeBandi_From_14010101.TabIndex = 85
        Me.Ckb_Form580_RotbeBandi_From_14010101.Text = "فوق العاده رتبه بندی از ابتدای سال 1401 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_From_14010101.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_From_14010101.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_14000701
        '
        Me.Ckb_Form580_RotbeBandi_14000701.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_14000701.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_14000701.Enabled = False
        Me.Ckb_Form580_RotbeBandi_14000701.Location = New System.Drawing.Point(554, 119)
        Me.Ckb_Form580_RotbeBandi_14000701.Name = "Ckb_Form580_RotbeBandi_14000701"
        Me.Ckb_Form580_RotbeBandi_14000701.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_14000701.Size = New System.Drawing.Size(324, 18)
        Me.Ckb_Form580_RotbeBandi_14000701.TabIndex = 84
        Me.Ckb_Form580_RotbeBandi_14000701.TabStop = False
        Me.Ckb_Form580_RotbeBandi_14000701.Text = "فوق العاده رتبه بندی از ابتدای مهر سال 1400 در فرم ها لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_14000701.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_14000701.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other
        '
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Location = New System.Drawing.Point(185, 92)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Size = New System.Drawing.Size(693, 18)
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.TabIndex = 84
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.TabStop = False
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی در محاسبه فو" & _
            "ق العاده ویژه با ضریب یک و یک دهم در فرم 580 لحاظ گردد"
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi
        '
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Location = New System.Drawing.Point(305, 68)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi"
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Size = New System.Drawing.Size(573, 18)
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.TabIndex = 5
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک و" & _
            " یک دهم در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_Calc
        '
        Me.Ckb_Form580_RotbeBandi_Calc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Calc.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Calc.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Calc.Location = New System.Drawing.Point(451, 41)
        Me.Ckb_Form580_RotbeBandi_Calc.Name = "Ckb_Form580_RotbeBandi_Calc"
        Me.Ckb_Form580_RotbeBandi_Calc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_Calc.Size = New System.Drawing.Size(427, 21)
        Me.Ckb_Form580_RotbeBandi_Calc.TabIndex = 3
        Me.Ckb_Form580_RotbeBandi_Calc.Text = "فوق العاده رتبه بندی بر حسب مبالغ مندج در فرم 580 مجدد توسط نرم افزار محاسبه گرد" & _
            "د."
        Me.Ckb_Form580_RotbeBandi_Calc.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_Calc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_RotbeBandi_Show
        '
        Me.Ckb_Form580_RotbeBandi_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_RotbeBandi_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_RotbeBandi_Show.Enabled = False
        Me.Ckb_Form580_RotbeBandi_Show.Location = New System.Drawing.Point(681, 14)
        Me.Ckb_Form580_RotbeBandi_Show.Name = "Ckb_Form580_RotbeBandi_Show"
        Me.Ckb_Form580_RotbeBandi_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_RotbeBandi_Show.Size = New System.Drawing.Size(197, 21)
        Me.Ckb_Form580_RotbeBandi_Show.TabIndex = 2
        Me.Ckb_Form580_RotbeBandi_Show.Text = "فوق العاده رتبه بندی در فرم لحاظ گردد."
        Me.Ckb_Form580_RotbeBandi_Show.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_RotbeBandi_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbpFogholadeTakhassosi
        '
        Me.TbpFogholadeTakhassosi.AutoScroll = True
        Me.TbpFogholadeTakhassosi.Controls.Add(Me.Label21)
        Me.TbpFogholadeTakhassosi.Controls.Add(Me.Txt_Form580_FogholadeTakhassosi_From_Date)
        Me.TbpFogholadeTakhassosi.Controls.Add(Me.Label22)
        Me.TbpFogholadeTakhassosi.Controls.Add(Me.Ckb_Form580_FogholadeTakhassosi_Show)
        Me.TbpFogholadeTakhassosi.Key = "TbpFogholadeTakhassosi"
        Me.TbpFogholadeTakhassosi.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeTakhassosi.Name = "TbpFogholadeTakhassosi"
        Me.TbpFogholadeTakhassosi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpFogholadeTakhassosi.Size = New System.Drawing.Size(888, 527)
        Me.TbpFogholadeTakhassosi.TabStop = True
        Me.TbpFogholadeTakhassosi.Text = "فوق العاده تخصصی"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(528, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label21.Size = New System.Drawing.Size(132, 21)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "در فرم ها نمایش داده شود."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Form580_FogholadeTakhassosi_From_Date
        '
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Enabled = False
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Location = New System.Drawing.Point(666, 43)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Name = "Txt_Form580_FogholadeTakhassosi_From_Date"
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.TabIndex = 89
        Me.Txt_Form580_FogholadeTakhassosi_From_Date.Text = "4990101"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(747, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label22.Size = New System.Drawing.Size(134, 21)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "فوق العاده تخصصی از تاریخ "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_FogholadeTakhassosi_Show
        '
        Me.Ckb_Form580_FogholadeTakhassosi_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeTakhassosi_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeTakhassosi_Show.Location = New System.Drawing.Point(664, 19)
        Me.Ckb_Form580_FogholadeTakhassosi_Show.Name = "Ckb_Form580_FogholadeTakhassosi_Show"
        Me.Ckb_Form580_FogholadeTakhassosi_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeTakhassosi_Show.Size = New System.Drawing.Size(214, 18)
        Me.Ckb_Form580_FogholadeTakhassosi_Show.TabIndex = 1
        Me.Ckb_Form580_FogholadeTakhassosi_Show.Text = "فوق العاده تخصصی در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeTakhassosi_Show.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_FogholadeTakhassosi_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbpFogholadeHemayatGhazaei
        '
        Me.TbpFogholadeHemayatGhazaei.AutoScroll = True
        Me.TbpFogholadeHemayatGhazaei.Controls.Add(Me.Label20)
        Me.TbpFogholadeHemayatGhazaei.Controls.Add(Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date)
        Me.TbpFogholadeHemayatGhazaei.Controls.Add(Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date)
        Me.TbpFogholadeHemayatGhazaei.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Show)
        Me.TbpFogholadeHemayatGhazaei.Controls.Add(Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc)
        Me.TbpFogholadeHemayatGhazaei.Key = "TbpFogholadeHemayatGhazaei"
        Me.TbpFogholadeHemayatGhazaei.Location = New System.Drawing.Point(1, 57)
        Me.TbpFogholadeHemayatGhazaei.Name = "TbpFogholadeHemayatGhazaei"
        Me.TbpFogholadeHemayatGhazaei.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpFogholadeHemayatGhazaei.Size = New System.Drawing.Size(888, 527)
        Me.TbpFogholadeHemayatGhazaei.TabStop = True
        Me.TbpFogholadeHemayatGhazaei.Text = "فوق العاده حمایت قضائی"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(501, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(132, 21)
        Me.Label20.TabIndex = 87
        Me.Label20.Text = "در فرم ها نمایش داده شود."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Form580_FogholadeHemayatGhazaei_From_Date
        '
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Enabled = False
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Location = New System.Drawing.Point(639, 35)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Mask = "1000/00/00"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Name = "Txt_Form580_FogholadeHemayatGhazaei_From_Date"
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Size = New System.Drawing.Size(75, 21)
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.TabIndex = 86
        Me.Txt_Form580_FogholadeHemayatGhazaei_From_Date.Text = "4990101"
        '
        'Lbl_Form580_FogholadeHemayatGhazaei_From_Date
        '
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Location = New System.Drawing.Point(719, 35)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Name = "Lbl_Form580_FogholadeHemayatGhazaei_From_Date"
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Size = New System.Drawing.Size(159, 21)
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.TabIndex = 85
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.Text = "فوق العاده حمایت قضائی از تاریخ "
        Me.Lbl_Form580_FogholadeHemayatGhazaei_From_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Show
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.Location = New System.Drawing.Point(639, 14)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Show"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.Size = New System.Drawing.Size(239, 18)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.TabIndex = 83
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.Text = "فوق العاده حمایت قضائی در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Show.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_FogholadeHemayatGhazaei_Calc
        '
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Enabled = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Location = New System.Drawing.Point(570, 62)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Name = "Ckb_Form580_FogholadeHemayatGhazaei_Calc"
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Size = New System.Drawing.Size(308, 18)
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.TabIndex = 84
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.TabStop = False
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.Text = "فوق العاده حمایت قضائی ، مجدد توسط نرم افزار محاسبه گردد."
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_FogholadeHemayatGhazaei_Calc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbpTatbigh_J_1_B_Alef_T_12_1401
        '
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.AutoScroll = True
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Controls.Add(Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Key = "TbpTatbigh_J_1_B_Alef_T_12_1401"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Location = New System.Drawing.Point(1, 57)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Name = "TbpTatbigh_J_1_B_Alef_T_12_1401"
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Size = New System.Drawing.Size(888, 509)
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.TabStop = True
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.Text = "تفاوت تطبيق موضوع جزء 1  بندالف تبصره12 ق.ب سالانه از سال 1401 (تفاوت با حداقل حق" & _
            "وق سالانه)"
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Location = New System.Drawing.Point(545, 146)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Size = New System.Drawing.Size(333, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.Text = "  در بازه زمانی مهر تا اسفند 1401 با احتساب ترمیم حقوق لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Location = New System.Drawing.Point(444, 170)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Size = New System.Drawing.Size(434, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.Text = "بدون تناسب بندی مزایای مشمول و غیر مشمول کسور بازنشستگی در محاسبه لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Location = New System.Drawing.Point(334, 122)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Name = "Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad" & _
            "_By_14010101"
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Size = New System.Drawing.Size(544, 18)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.TabIndex = 8
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.Text = " مبالغ کمک هزینه عائله مندی و اولاد در بازه زمانی مهر تا اسفند 1401 بر حسب مبال" & _
            "غ فروردین در محاسبه لحاظ گردد."
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib
        '
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.AutoSize = True
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Enabled = False
        Me.Ckb_Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib.Location = New System.Drawing.Point(616, 98)
      End Sub

    End Class
