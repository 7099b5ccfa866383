Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'NumHaghShoghlNew
        '
        Me.NumHaghShoghlNew.Location = New System.Drawing.Point(8, 20)
        Me.NumHaghShoghlNew.MaxLength = 12
        Me.NumHaghShoghlNew.Name = "NumHaghShoghlNew"
        Me.NumHaghShoghlNew.ReadOnly = True
        Me.NumHaghShoghlNew.Size = New System.Drawing.Size(140, 21)
        Me.NumHaghShoghlNew.TabIndex = 72
        Me.NumHaghShoghlNew.Text = "0"
        Me.NumHaghShoghlNew.Value = 0
        Me.NumHaghShoghlNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumHaghShoghlNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTafavotTatbighKalanshahrNew
        '
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighKalanshahrNew.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbighKalanshahrNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Enabled = False
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Location = New System.Drawing.Point(158, 694)
        Me.NumEmtiazTafavotTatbighKalanshahrNew.MaxLength = 12
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Name = "NumEmtiazTafavotTatbighKalanshahrNew"
        Me.NumEmtiazTafavotTatbighKalanshahrNew.ReadOnly = True
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighKalanshahrNew.TabIndex = 72
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Text = "0"
        Me.NumEmtiazTafavotTatbighKalanshahrNew.Value = 0
        Me.NumEmtiazTafavotTatbighKalanshahrNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTafavotTatbighKalanshahrNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTafavotTatbighSal90New
        '
        Me.NumEmtiazTafavotTatbighSal90New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighSal90New.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbighSal90New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbighSal90New.Enabled = False
        Me.NumEmtiazTafavotTatbighSal90New.Location = New System.Drawing.Point(158, 669)
        Me.NumEmtiazTafavotTatbighSal90New.MaxLength = 12
        Me.NumEmtiazTafavotTatbighSal90New.Name = "NumEmtiazTafavotTatbighSal90New"
        Me.NumEmtiazTafavotTatbighSal90New.ReadOnly = True
        Me.NumEmtiazTafavotTatbighSal90New.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighSal90New.TabIndex = 72
        Me.NumEmtiazTafavotTatbighSal90New.Text = "0"
        Me.NumEmtiazTafavotTatbighSal90New.Value = 0
        Me.NumEmtiazTafavotTatbighSal90New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTafavotTatbighSal90New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTafavotTatbigh_MaghamatNew
        '
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Enabled = False
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Location = New System.Drawing.Point(157, 588)
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.MaxLength = 12
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Name = "NumEmtiazTafavotTatbigh_MaghamatNew"
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.TabIndex = 72
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Text = "0"
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.Value = 0
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTafavotTatbigh_MaghamatNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazToseaNew
        '
        Me.NumEmtiazToseaNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazToseaNew.DecimalDigits = 0
        Me.NumEmtiazToseaNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazToseaNew.Enabled = False
        Me.NumEmtiazToseaNew.Location = New System.Drawing.Point(158, 561)
        Me.NumEmtiazToseaNew.MaxLength = 12
        Me.NumEmtiazToseaNew.Name = "NumEmtiazToseaNew"
        Me.NumEmtiazToseaNew.ReadOnly = True
        Me.NumEmtiazToseaNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazToseaNew.TabIndex = 72
        Me.NumEmtiazToseaNew.Text = "0"
        Me.NumEmtiazToseaNew.Value = 0
        Me.NumEmtiazToseaNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazToseaNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazBadiAboHavaNew
        '
        Me.NumEmtiazBadiAboHavaNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazBadiAboHavaNew.DecimalDigits = 0
        Me.NumEmtiazBadiAboHavaNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazBadiAboHavaNew.Enabled = False
        Me.NumEmtiazBadiAboHavaNew.Location = New System.Drawing.Point(157, 534)
        Me.NumEmtiazBadiAboHavaNew.MaxLength = 12
        Me.NumEmtiazBadiAboHavaNew.Name = "NumEmtiazBadiAboHavaNew"
        Me.NumEmtiazBadiAboHavaNew.ReadOnly = True
        Me.NumEmtiazBadiAboHavaNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazBadiAboHavaNew.TabIndex = 72
        Me.NumEmtiazBadiAboHavaNew.Text = "0"
        Me.NumEmtiazBadiAboHavaNew.Value = 0
        Me.NumEmtiazBadiAboHavaNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazBadiAboHavaNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazHadeaghalDaryaftiNew
        '
        Me.NumEmtiazHadeaghalDaryaftiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHadeaghalDaryaftiNew.DecimalDigits = 0
        Me.NumEmtiazHadeaghalDaryaftiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazHadeaghalDaryaftiNew.Enabled = False
        Me.NumEmtiazHadeaghalDaryaftiNew.Location = New System.Drawing.Point(157, 453)
        Me.NumEmtiazHadeaghalDaryaftiNew.MaxLength = 12
        Me.NumEmtiazHadeaghalDaryaftiNew.Name = "NumEmtiazHadeaghalDaryaftiNew"
        Me.NumEmtiazHadeaghalDaryaftiNew.ReadOnly = True
        Me.NumEmtiazHadeaghalDaryaftiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHadeaghalDaryaftiNew.TabIndex = 72
        Me.NumEmtiazHadeaghalDaryaftiNew.Text = "0"
        Me.NumEmtiazHadeaghalDaryaftiNew.Value = 0
        Me.NumEmtiazHadeaghalDaryaftiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazHadeaghalDaryaftiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New
        '
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.DecimalDigits = 0
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Enabled = False
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Location = New System.Drawing.Point(157, 426)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.MaxLength = 12
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Name = "NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.ReadOnly = True
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.TabIndex = 72
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Text = "0"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Value = 0
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazIsargari51New
        '
        Me.NumEmtiazIsargari51New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargari51New.DecimalDigits = 0
        Me.NumEmtiazIsargari51New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazIsargari51New.Enabled = False
        Me.NumEmtiazIsargari51New.Location = New System.Drawing.Point(157, 345)
        Me.NumEmtiazIsargari51New.MaxLength = 12
        Me.NumEmtiazIsargari51New.Name = "NumEmtiazIsargari51New"
        Me.NumEmtiazIsargari51New.ReadOnly = True
        Me.NumEmtiazIsargari51New.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazIsargari51New.TabIndex = 72
        Me.NumEmtiazIsargari51New.Text = "0"
        Me.NumEmtiazIsargari51New.Value = 0
        Me.NumEmtiazIsargari51New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazIsargari51New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew
        '
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.DecimalDigits = 0
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Enabled = False
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Location = New System.Drawing.Point(158, 156)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.MaxLength = 12
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Name = "NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew"
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.ReadOnly = True
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.TabIndex = 72
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Text = "0"
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Value = 0
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTatbighNew
        '
        Me.NumEmtiazTatbighNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTatbighNew.DecimalDigits = 0
        Me.NumEmtiazTatbighNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTatbighNew.Enabled = False
        Me.NumEmtiazTatbighNew.Location = New System.Drawing.Point(158, 101)
        Me.NumEmtiazTatbighNew.MaxLength = 12
        Me.NumEmtiazTatbighNew.Name = "NumEmtiazTatbighNew"
        Me.NumEmtiazTatbighNew.ReadOnly = True
        Me.NumEmtiazTatbighNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTatbighNew.TabIndex = 72
        Me.NumEmtiazTatbighNew.Text = "0"
        Me.NumEmtiazTatbighNew.Value = 0
        Me.NumEmtiazTatbighNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTatbighNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMabeoTefavoteT2BandZM87IsaragranNew
        '
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.DecimalDigits = 0
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Location = New System.Drawing.Point(8, 156)
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.MaxLength = 12
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Name = "NumMabeoTefavoteT2BandZM87IsaragranNew"
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Size = New System.Drawing.Size(140, 21)
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.TabIndex = 72
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Text = "0"
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.Value = 0
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumTafavotTatbigh_MaghamatNew
        '
        Me.NumTafavotTatbigh_MaghamatNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh_MaghamatNew.DecimalDigits = 0
        Me.NumTafavotTatbigh_MaghamatNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotTatbigh_MaghamatNew.Location = New System.Drawing.Point(11, 588)
        Me.NumTafavotTatbigh_MaghamatNew.MaxLength = 12
        Me.NumTafavotTatbigh_MaghamatNew.Name = "NumTafavotTatbigh_MaghamatNew"
        Me.NumTafavotTatbigh_MaghamatNew.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh_MaghamatNew.TabIndex = 72
        Me.NumTafavotTatbigh_MaghamatNew.Text = "0"
        Me.NumTafavotTatbigh_MaghamatNew.Value = 0
        Me.NumTafavotTatbigh_MaghamatNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumTafavotTatbigh_MaghamatNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumTafavotTatbighKalanshahrNew
        '
        Me.NumTafavotTatbighKalanshahrNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighKalanshahrNew.DecimalDigits = 0
        Me.NumTafavotTatbighKalanshahrNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotTatbighKalanshahrNew.Location = New System.Drawing.Point(11, 694)
        Me.NumTafavotTatbighKalanshahrNew.MaxLength = 12
        Me.NumTafavotTatbighKalanshahrNew.Name = "NumTafavotTatbighKalanshahrNew"
        Me.NumTafavotTatbighKalanshahrNew.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighKalanshahrNew.TabIndex = 72
        Me.NumTafavotTatbighKalanshahrNew.Text = "0"
        Me.NumTafavotTatbighKalanshahrNew.Value = 0
        Me.NumTafavotTatbighKalanshahrNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumTafavotTatbighKalanshahrNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumTafavotTatbighSal90New
        '
        Me.NumTafavotTatbighSal90New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighSal90New.DecimalDigits = 0
        Me.NumTafavotTatbighSal90New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotTatbighSal90New.Location = New System.Drawing.Point(11, 669)
        Me.NumTafavotTatbighSal90New.MaxLength = 12
        Me.NumTafavotTatbighSal90New.Name = "NumTafavotTatbighSal90New"
        Me.NumTafavotTatbighSal90New.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighSal90New.TabIndex = 72
        Me.NumTafavotTatbighSal90New.Text = "0"
        Me.NumTafavotTatbighSal90New.Value = 0
        Me.NumTafavotTatbighSal90New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumTafavotTatbighSal90New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumToseaNew
        '
        Me.NumToseaNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumToseaNew.DecimalDigits = 0
        Me.NumToseaNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumToseaNew.Location = New System.Drawing.Point(11, 561)
        Me.NumToseaNew.MaxLength = 12
        Me.NumToseaNew.Name = "NumToseaNew"
        Me.NumToseaNew.Size = New System.Drawing.Size(140, 21)
        Me.NumToseaNew.TabIndex = 72
        Me.NumToseaNew.Text = "0"
        Me.NumToseaNew.Value = 0
        Me.NumToseaNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumToseaNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumBadiAboHavaNew
        '
        Me.NumBadiAboHavaNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBadiAboHavaNew.DecimalDigits = 0
        Me.NumBadiAboHavaNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumBadiAboHavaNew.Location = New System.Drawing.Point(10, 534)
        Me.NumBadiAboHavaNew.MaxLength = 12
        Me.NumBadiAboHavaNew.Name = "NumBadiAboHavaNew"
        Me.NumBadiAboHavaNew.Size = New System.Drawing.Size(140, 21)
        Me.NumBadiAboHavaNew.TabIndex = 72
        Me.NumBadiAboHavaNew.Text = "0"
        Me.NumBadiAboHavaNew.Value = 0
        Me.NumBadiAboHavaNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumBadiAboHavaNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumHadeaghalDaryaftiNew
        '
        Me.NumHadeaghalDaryaftiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHadeaghalDaryaftiNew.DecimalDigits = 0
        Me.NumHadeaghalDaryaftiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumHadeaghalDaryaftiNew.Location = New System.Drawing.Point(10, 453)
        Me.NumHadeaghalDaryaftiNew.MaxLength = 12
        Me.NumHadeaghalDaryaftiNew.Name = "NumHadeaghalDaryaftiNew"
        Me.NumHadeaghalDaryaftiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumHadeaghalDaryaftiNew.TabIndex = 72
        Me.NumHadeaghalDaryaftiNew.Text = "0"
        Me.NumHadeaghalDaryaftiNew.Value = 0
        Me.NumHadeaghalDaryaftiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumHadeaghalDaryaftiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New
        '
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.DecimalDigits = 0
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Location = New System.Drawing.Point(8, 426)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.MaxLength = 12
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Name = "NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Size = New System.Drawing.Size(140, 21)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.TabIndex = 72
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Text = "0"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Value = 0
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumIsargari51New
        '
        Me.NumIsargari51New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargari51New.DecimalDigits = 0
        Me.NumIsargari51New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumIsargari51New.Location = New System.Drawing.Point(8, 345)
        Me.NumIsargari51New.MaxLength = 12
        Me.NumIsargari51New.Name = "NumIsargari51New"
        Me.NumIsargari51New.Size = New System.Drawing.Size(140, 21)
        Me.NumIsargari51New.TabIndex = 72
        Me.NumIsargari51New.Text = "0"
        Me.NumIsargari51New.Value = 0
        Me.NumIsargari51New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumIsargari51New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumTatbighNew
        '
        Me.NumTatbighNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTatbighNew.DecimalDigits = 0
        Me.NumTatbighNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTatbighNew.Location = New System.Drawing.Point(8, 101)
        Me.NumTatbighNew.MaxLength = 12
        Me.NumTatbighNew.Name = "NumTatbighNew"
        Me.NumTatbighNew.Size = New System.Drawing.Size(140, 21)
        Me.NumTatbighNew.TabIndex = 72
        Me.NumTatbighNew.Text = "0"
        Me.NumTatbighNew.Value = 0
        Me.NumTatbighNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumTatbighNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumScore_RotbeBandiNew
        '
        Me.NumScore_RotbeBandiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumScore_RotbeBandiNew.DecimalDigits = 1
        Me.NumScore_RotbeBandiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumScore_RotbeBandiNew.Location = New System.Drawing.Point(157, 318)
        Me.NumScore_RotbeBandiNew.MaxLength = 12
        Me.NumScore_RotbeBandiNew.Name = "NumScore_RotbeBandiNew"
        Me.NumScore_RotbeBandiNew.Size = New System.Drawing.Size(110, 21)
        Me.NumScore_RotbeBandiNew.TabIndex = 72
        Me.NumScore_RotbeBandiNew.Text = "0.0"
        Me.NumScore_RotbeBandiNew.Value = 0
        Me.NumScore_RotbeBandiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumScore_RotbeBandiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazAeleMandiNew
        '
        Me.NumEmtiazAeleMandiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazAeleMandiNew.DecimalDigits = 1
        Me.NumEmtiazAeleMandiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazAeleMandiNew.Location = New System.Drawing.Point(156, 480)
        Me.NumEmtiazAeleMandiNew.MaxLength = 14
        Me.NumEmtiazAeleMandiNew.Name = "NumEmtiazAeleMandiNew"
        Me.NumEmtiazAeleMandiNew.Size = New System.Drawing.Size(142, 21)
        Me.NumEmtiazAeleMandiNew.TabIndex = 72
        Me.NumEmtiazAeleMandiNew.Text = "0.0"
        Me.NumEmtiazAeleMandiNew.Value = 0
        Me.NumEmtiazAeleMandiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazAeleMandiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumScore_VigeNew
        '
        Me.NumScore_VigeNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumScore_VigeNew.DecimalDigits = 1
        Me.NumScore_VigeNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumScore_VigeNew.Location = New System.Drawing.Point(158, 264)
        Me.NumScore_VigeNew.MaxLength = 12
        Me.NumScore_VigeNew.Name = "NumScore_VigeNew"
        Me.NumScore_VigeNew.Size = New System.Drawing.Size(110, 21)
        Me.NumScore_VigeNew.TabIndex = 72
        Me.NumScore_VigeNew.Text = "0.0"
        Me.NumScore_VigeNew.Value = 0
        Me.NumScore_VigeNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumScore_VigeNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazOladNew
        '
        Me.NumEmtiazOladNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazOladNew.DecimalDigits = 0
        Me.NumEmtiazOladNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazOladNew.Location = New System.Drawing.Point(158, 507)
        Me.NumEmtiazOladNew.MaxLength = 16
        Me.NumEmtiazOladNew.Name = "NumEmtiazOladNew"
        Me.NumEmtiazOladNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazOladNew.TabIndex = 72
        Me.NumEmtiazOladNew.Text = "0"
        Me.NumEmtiazOladNew.Value = 0
        Me.NumEmtiazOladNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazOladNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTadilNew
        '
        Me.NumEmtiazTadilNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTadilNew.DecimalDigits = 11
        Me.NumEmtiazTadilNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTadilNew.Location = New System.Drawing.Point(158, 399)
        Me.NumEmtiazTadilNew.MaxLength = 16
        Me.NumEmtiazTadilNew.Name = "NumEmtiazTadilNew"
        Me.NumEmtiazTadilNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTadilNew.TabIndex = 72
        Me.NumEmtiazTadilNew.Text = "0.00000000000"
        Me.NumEmtiazTadilNew.Value = 0
        Me.NumEmtiazTadilNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTadilNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTafavotBandYe98New
        '
        Me.NumEmtiazTafavotBandYe98New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotBandYe98New.DecimalDigits = 11
        Me.NumEmtiazTafavotBandYe98New.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotBandYe98New.Location = New System.Drawing.Point(158, 372)
        Me.NumEmtiazTafavotBandYe98New.MaxLength = 16
        Me.NumEmtiazTafavotBandYe98New.Name = "NumEmtiazTafavotBandYe98New"
        Me.NumEmtiazTafavotBandYe98New.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotBandYe98New.TabIndex = 72
        Me.NumEmtiazTafavotBandYe98New.Text = "0.00000000000"
        Me.NumEmtiazTafavotBandYe98New.Value = 0
        Me.NumEmtiazTafavotBandYe98New.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTafavotBandYe98New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazFogholadeHemayatGhazaiNew
        '
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeHemayatGhazaiNew.DecimalDigits = 3
        Me.NumEmtiazFogholadeHemayatGhazaiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Location = New System.Drawing.Point(157, 642)
        Me.NumEmtiazFogholadeHemayatGhazaiNew.MaxLength = 12
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Name = "NumEmtiazFogholadeHemayatGhazaiNew"
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeHemayatGhazaiNew.TabIndex = 72
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Text = "0.000"
        Me.NumEmtiazFogholadeHemayatGhazaiNew.Value = 0
        Me.NumEmtiazFogholadeHemayatGhazaiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazFogholadeHemayatGhazaiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazTarmimNew
        '
        Me.NumEmtiazTarmimNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTarmimNew.DecimalDigits = 3
        Me.NumEmtiazTarmimNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTarmimNew.Location = New System.Drawing.Point(157, 615)
        Me.NumEmtiazTarmimNew.MaxLength = 12
        Me.NumEmtiazTarmimNew.Name = "NumEmtiazTarmimNew"
        Me.NumEmtiazTarmimNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTarmimNew.TabIndex = 72
        Me.NumEmtiazTarmimNew.Text = "0.000"
        Me.NumEmtiazTarmimNew.Value = 0
        Me.NumEmtiazTarmimNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazTarmimNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazFogholAdeShoghlKhNew
        '
        Me.NumEmtiazFogholAdeShoghlKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghlKhNew.DecimalDigits = 3
        Me.NumEmtiazFogholAdeShoghlKhNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazFogholAdeShoghlKhNew.Location = New System.Drawing.Point(158, 291)
        Me.NumEmtiazFogholAdeShoghlKhNew.MaxLength = 12
        Me.NumEmtiazFogholAdeShoghlKhNew.Name = "NumEmtiazFogholAdeShoghlKhNew"
        Me.NumEmtiazFogholAdeShoghlKhNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeShoghlKhNew.TabIndex = 72
        Me.NumEmtiazFogholAdeShoghlKhNew.Text = "0.000"
        Me.NumEmtiazFogholAdeShoghlKhNew.Value = 0
        Me.NumEmtiazFogholAdeShoghlKhNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazFogholAdeShoghlKhNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazSaKhtiKarNew
        '
        Me.NumEmtiazSaKhtiKarNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazSaKhtiKarNew.DecimalDigits = 3
        Me.NumEmtiazSaKhtiKarNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazSaKhtiKarNew.Location = New System.Drawing.Point(158, 237)
        Me.NumEmtiazSaKhtiKarNew.MaxLength = 12
        Me.NumEmtiazSaKhtiKarNew.Name = "NumEmtiazSaKhtiKarNew"
        Me.NumEmtiazSaKhtiKarNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazSaKhtiKarNew.TabIndex = 72
        Me.NumEmtiazSaKhtiKarNew.Text = "0.000"
        Me.NumEmtiazSaKhtiKarNew.Value = 0
        Me.NumEmtiazSaKhtiKarNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazSaKhtiKarNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazKhGangNew
        '
        Me.NumEmtiazKhGangNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKhGangNew.DecimalDigits = 3
        Me.NumEmtiazKhGangNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazKhGangNew.Location = New System.Drawing.Point(157, 210)
        Me.NumEmtiazKhGangNew.MaxLength = 12
        Me.NumEmtiazKhGangNew.Name = "NumEmtiazKhGangNew"
        Me.NumEmtiazKhGangNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKhGangNew.TabIndex = 72
        Me.NumEmtiazKhGangNew.Text = "0.000"
        Me.NumEmtiazKhGangNew.Value = 0
        Me.NumEmtiazKhGangNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazKhGangNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazNeshanDolatiNew
        '
        Me.NumEmtiazNeshanDolatiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazNeshanDolatiNew.DecimalDigits = 3
        Me.NumEmtiazNeshanDolatiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazNeshanDolatiNew.Location = New System.Drawing.Point(158, 183)
        Me.NumEmtiazNeshanDolatiNew.MaxLength = 12
        Me.NumEmtiazNeshanDolatiNew.Name = "NumEmtiazNeshanDolatiNew"
        Me.NumEmtiazNeshanDolatiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazNeshanDolatiNew.TabIndex = 72
        Me.NumEmtiazNeshanDolatiNew.Text = "0.000"
        Me.NumEmtiazNeshanDolatiNew.Value = 0
        Me.NumEmtiazNeshanDolatiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazNeshanDolatiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazIsargariNew
        '
        Me.NumEmtiazIsargariNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargariNew.DecimalDigits = 3
        Me.NumEmtiazIsargariNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazIsargariNew.Location = New System.Drawing.Point(158, 129)
        Me.NumEmtiazIsargariNew.MaxLength = 12
        Me.NumEmtiazIsargariNew.Name = "NumEmtiazIsargariNew"
        Me.NumEmtiazIsargariNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazIsargariNew.TabIndex = 72
        Me.NumEmtiazIsargariNew.Text = "0.000"
        Me.NumEmtiazIsargariNew.Value = 0
        Me.NumEmtiazIsargariNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazIsargariNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazHaghShaghelNew
        '
        Me.NumEmtiazHaghShaghelNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHaghShaghelNew.DecimalDigits = 3
        Me.NumEmtiazHaghShaghelNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazHaghShaghelNew.Location = New System.Drawing.Point(158, 74)
        Me.NumEmtiazHaghShaghelNew.MaxLength = 12
        Me.NumEmtiazHaghShaghelNew.Name = "NumEmtiazHaghShaghelNew"
        Me.NumEmtiazHaghShaghelNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHaghShaghelNew.TabIndex = 72
        Me.NumEmtiazHaghShaghelNew.Text = "0.000"
        Me.NumEmtiazHaghShaghelNew.Value = 0
        Me.NumEmtiazHaghShaghelNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazHaghShaghelNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEMtiazModiriatNew
        '
        Me.NumEMtiazModiriatNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEMtiazModiriatNew.DecimalDigits = 3
        Me.NumEMtiazModiriatNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEMtiazModiriatNew.Location = New System.Drawing.Point(158, 47)
        Me.NumEMtiazModiriatNew.MaxLength = 12
        Me.NumEMtiazModiriatNew.Name = "NumEMtiazModiriatNew"
        Me.NumEMtiazModiriatNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEMtiazModiriatNew.TabIndex = 72
        Me.NumEMtiazModiriatNew.Text = "0.000"
        Me.NumEMtiazModiriatNew.Value = 0
        Me.NumEMtiazModiriatNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEMtiazModiriatNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumEmtiazHaghShoghlNew
        '
        Me.NumEmtiazHaghShoghlNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHaghShoghlNew.DecimalDigits = 3
        Me.NumEmtiazHaghShoghlNew.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazHaghShoghlNew.Enabled = False
        Me.NumEmtiazHaghShoghlNew.Location = New System.Drawing.Point(158, 20)
        Me.NumEmtiazHaghShoghlNew.MaxLength = 12
        Me.NumEmtiazHaghShoghlNew.Name = "NumEmtiazHaghShoghlNew"
        Me.NumEmtiazHaghShoghlNew.ReadOnly = True
        Me.NumEmtiazHaghShoghlNew.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHaghShoghlNew.TabIndex = 72
        Me.NumEmtiazHaghShoghlNew.Text = "0.000"
        Me.NumEmtiazHaghShoghlNew.Value = 0
        Me.NumEmtiazHaghShoghlNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        Me.NumEmtiazHaghShoghlNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(274, 318)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(26, 18)
        Me.Label166.TabIndex = 54
        Me.Label166.Text = "%"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(274, 264)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(26, 18)
        Me.Label167.TabIndex = 51
        Me.Label167.Text = "%"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.BackColor = System.Drawing.Color.Transparent
        Me.Label187.Location = New System.Drawing.Point(669, 251)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(106, 13)
        Me.Label187.TabIndex = 61
        Me.Label187.Text = "فوق العاده سختی کار"
        '
        'Lbl_TafavotTatbigh_J_1_B_Alef_T_12New
        '
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.AutoSize = True
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.Location = New System.Drawing.Point(670, 629)
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.Name = "Lbl_TafavotTatbigh_J_1_B_Alef_T_12New"
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.Size = New System.Drawing.Size(64, 13)
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.TabIndex = 71
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.Text = "ترمیم حقوق"
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.Location = New System.Drawing.Point(669, 113)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(65, 13)
        Me.Label185.TabIndex = 60
        Me.Label185.Text = "تفاوت تطبیق"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Location = New System.Drawing.Point(670, 546)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(68, 13)
        Me.Label153.TabIndex = 68
        Me.Label153.Text = "بدی آب و هوا"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.Location = New System.Drawing.Point(669, 222)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(123, 13)
        Me.Label184.TabIndex = 64
        Me.Label184.Text = "خدمت در مناطق جنگ زده"
        '
        'LblTafavotTatbighKalanshahrOld
        '
        Me.LblTafavotTatbighKalanshahrOld.AutoSize = True
        Me.LblTafavotTatbighKalanshahrOld.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbighKalanshahrOld.Location = New System.Drawing.Point(670, 706)
        Me.LblTafavotTatbighKalanshahrOld.Name = "LblTafavotTatbighKalanshahrOld"
        Me.LblTafavotTatbighKalanshahrOld.Size = New System.Drawing.Size(118, 13)
        Me.LblTafavotTatbighKalanshahrOld.TabIndex = 48
        Me.LblTafavotTatbighKalanshahrOld.Text = "تفاوت تطبیق کلانشهرها"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Location = New System.Drawing.Point(669, 276)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(76, 13)
        Me.Label183.TabIndex = 62
        Me.Label183.Text = "فوق العاده ويژه"
        '
        'LblSayer
        '
        Me.LblSayer.AutoSize = True
        Me.LblSayer.BackColor = System.Drawing.Color.Transparent
        Me.LblSayer.Location = New System.Drawing.Point(671, 679)
        Me.LblSayer.Name = "LblSayer"
        Me.LblSayer.Size = New System.Drawing.Size(104, 13)
        Me.LblSayer.TabIndex = 51
        Me.LblSayer.Text = "تفاوت تطبیق سال 90"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.Location = New System.Drawing.Point(669, 195)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(114, 13)
        Me.Label182.TabIndex = 58
        Me.Label182.Text = "فوق العاده نشان دولتی"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Location = New System.Drawing.Point(669, 519)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(82, 13)
        Me.Label156.TabIndex = 42
        Me.Label156.Text = "کمک هزینه اولاد"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Location = New System.Drawing.Point(669, 59)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(91, 13)
        Me.Label154.TabIndex = 53
        Me.Label154.Text = "فوق العاده مدیریت"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Transparent
        Me.Label181.Location = New System.Drawing.Point(669, 303)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(83, 13)
        Me.Label181.TabIndex = 57
        Me.Label181.Text = "فوق العاده شغل"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Location = New System.Drawing.Point(669, 602)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(101, 13)
        Me.Label177.TabIndex = 45
        Me.Label177.Text = "تفاوت تطبیق مقامات"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Location = New System.Drawing.Point(669, 385)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(170, 13)
        Me.Label155.TabIndex = 52
        Me.Label155.Text = "تفاوت بند ی تبصره 12 ق ب سال 98"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.Location = New System.Drawing.Point(670, 575)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(173, 13)
        Me.Label178.TabIndex = 47
        Me.Label178.Text = "فوق العاده مناطق کمتر توسعه یافته "
        '
        'LblFogholadeRotbeBandi
        '
        Me.LblFogholadeRotbeBandi.AutoSize = True
    End Sub

End Class
