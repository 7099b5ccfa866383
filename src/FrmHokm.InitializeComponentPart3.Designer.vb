Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.NumTafavotTatbighSal90Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighSal90Old.DecimalDigits = 0
        Me.NumTafavotTatbighSal90Old.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumTafavotTatbighSal90Old.Location = New System.Drawing.Point(6, 669)
        Me.NumTafavotTatbighSal90Old.MaxLength = 12
        Me.NumTafavotTatbighSal90Old.Name = "NumTafavotTatbighSal90Old"
        Me.NumTafavotTatbighSal90Old.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighSal90Old.TabIndex = 72
        Me.NumTafavotTatbighSal90Old.Text = "0"
        Me.NumTafavotTatbighSal90Old.Value = 0
        Me.NumTafavotTatbighSal90Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumTafavotTatbighSal90Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumToseaOld
        '
        Me.NumToseaOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumToseaOld.DecimalDigits = 0
        Me.NumToseaOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumToseaOld.Location = New System.Drawing.Point(6, 561)
        Me.NumToseaOld.MaxLength = 12
        Me.NumToseaOld.Name = "NumToseaOld"
        Me.NumToseaOld.Size = New System.Drawing.Size(140, 21)
        Me.NumToseaOld.TabIndex = 72
        Me.NumToseaOld.Text = "0"
        Me.NumToseaOld.Value = 0
        Me.NumToseaOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumToseaOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumBadiAboHavaOld
        '
        Me.NumBadiAboHavaOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBadiAboHavaOld.DecimalDigits = 0
        Me.NumBadiAboHavaOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumBadiAboHavaOld.Location = New System.Drawing.Point(6, 534)
        Me.NumBadiAboHavaOld.MaxLength = 12
        Me.NumBadiAboHavaOld.Name = "NumBadiAboHavaOld"
        Me.NumBadiAboHavaOld.Size = New System.Drawing.Size(140, 21)
        Me.NumBadiAboHavaOld.TabIndex = 72
        Me.NumBadiAboHavaOld.Text = "0"
        Me.NumBadiAboHavaOld.Value = 0
        Me.NumBadiAboHavaOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumBadiAboHavaOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumHadeaghalDaryaftiOld
        '
        Me.NumHadeaghalDaryaftiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHadeaghalDaryaftiOld.DecimalDigits = 0
        Me.NumHadeaghalDaryaftiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumHadeaghalDaryaftiOld.Location = New System.Drawing.Point(7, 453)
        Me.NumHadeaghalDaryaftiOld.MaxLength = 12
        Me.NumHadeaghalDaryaftiOld.Name = "NumHadeaghalDaryaftiOld"
        Me.NumHadeaghalDaryaftiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumHadeaghalDaryaftiOld.TabIndex = 72
        Me.NumHadeaghalDaryaftiOld.Text = "0"
        Me.NumHadeaghalDaryaftiOld.Value = 0
        Me.NumHadeaghalDaryaftiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumHadeaghalDaryaftiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old
        '
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.DecimalDigits = 0
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Location = New System.Drawing.Point(7, 426)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.MaxLength = 12
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Name = "NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Size = New System.Drawing.Size(140, 21)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.TabIndex = 72
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Text = "0"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Value = 0
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumIsargari51Old
        '
        Me.NumIsargari51Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargari51Old.DecimalDigits = 0
        Me.NumIsargari51Old.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumIsargari51Old.Location = New System.Drawing.Point(7, 345)
        Me.NumIsargari51Old.MaxLength = 12
        Me.NumIsargari51Old.Name = "NumIsargari51Old"
        Me.NumIsargari51Old.Size = New System.Drawing.Size(140, 21)
        Me.NumIsargari51Old.TabIndex = 72
        Me.NumIsargari51Old.Text = "0"
        Me.NumIsargari51Old.Value = 0
        Me.NumIsargari51Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumIsargari51Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTatbighOld
        '
        Me.NumTatbighOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTatbighOld.DecimalDigits = 0
        Me.NumTatbighOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumTatbighOld.Location = New System.Drawing.Point(6, 101)
        Me.NumTatbighOld.MaxLength = 12
        Me.NumTatbighOld.Name = "NumTatbighOld"
        Me.NumTatbighOld.Size = New System.Drawing.Size(140, 21)
        Me.NumTatbighOld.TabIndex = 72
        Me.NumTatbighOld.Text = "0"
        Me.NumTatbighOld.Value = 0
        Me.NumTatbighOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumTatbighOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumScore_RotbeBandiOld
        '
        Me.NumScore_RotbeBandiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumScore_RotbeBandiOld.DecimalDigits = 1
        Me.NumScore_RotbeBandiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumScore_RotbeBandiOld.Location = New System.Drawing.Point(157, 318)
        Me.NumScore_RotbeBandiOld.MaxLength = 12
        Me.NumScore_RotbeBandiOld.Name = "NumScore_RotbeBandiOld"
        Me.NumScore_RotbeBandiOld.Size = New System.Drawing.Size(110, 21)
        Me.NumScore_RotbeBandiOld.TabIndex = 72
        Me.NumScore_RotbeBandiOld.Text = "0.0"
        Me.NumScore_RotbeBandiOld.Value = 0
        Me.NumScore_RotbeBandiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumScore_RotbeBandiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazAeleMandiOld
        '
        Me.NumEmtiazAeleMandiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazAeleMandiOld.DecimalDigits = 1
        Me.NumEmtiazAeleMandiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazAeleMandiOld.Location = New System.Drawing.Point(156, 480)
        Me.NumEmtiazAeleMandiOld.MaxLength = 12
        Me.NumEmtiazAeleMandiOld.Name = "NumEmtiazAeleMandiOld"
        Me.NumEmtiazAeleMandiOld.Size = New System.Drawing.Size(142, 21)
        Me.NumEmtiazAeleMandiOld.TabIndex = 72
        Me.NumEmtiazAeleMandiOld.Text = "0.0"
        Me.NumEmtiazAeleMandiOld.Value = 0
        Me.NumEmtiazAeleMandiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazAeleMandiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumScore_VigeOld
        '
        Me.NumScore_VigeOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumScore_VigeOld.DecimalDigits = 1
        Me.NumScore_VigeOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumScore_VigeOld.Location = New System.Drawing.Point(156, 264)
        Me.NumScore_VigeOld.MaxLength = 12
        Me.NumScore_VigeOld.Name = "NumScore_VigeOld"
        Me.NumScore_VigeOld.Size = New System.Drawing.Size(110, 21)
        Me.NumScore_VigeOld.TabIndex = 72
        Me.NumScore_VigeOld.Text = "0.0"
        Me.NumScore_VigeOld.Value = 0
        Me.NumScore_VigeOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumScore_VigeOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazOladOld
        '
        Me.NumEmtiazOladOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazOladOld.DecimalDigits = 0
        Me.NumEmtiazOladOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazOladOld.Location = New System.Drawing.Point(157, 507)
        Me.NumEmtiazOladOld.MaxLength = 16
        Me.NumEmtiazOladOld.Name = "NumEmtiazOladOld"
        Me.NumEmtiazOladOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazOladOld.TabIndex = 72
        Me.NumEmtiazOladOld.Text = "0"
        Me.NumEmtiazOladOld.Value = 0
        Me.NumEmtiazOladOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazOladOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTadilOld
        '
        Me.NumEmtiazTadilOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTadilOld.DecimalDigits = 11
        Me.NumEmtiazTadilOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazTadilOld.Location = New System.Drawing.Point(157, 399)
        Me.NumEmtiazTadilOld.MaxLength = 16
        Me.NumEmtiazTadilOld.Name = "NumEmtiazTadilOld"
        Me.NumEmtiazTadilOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTadilOld.TabIndex = 72
        Me.NumEmtiazTadilOld.Text = "0.00000000000"
        Me.NumEmtiazTadilOld.Value = 0
        Me.NumEmtiazTadilOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazTadilOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTafavotBandYe98Old
        '
        Me.NumEmtiazTafavotBandYe98Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotBandYe98Old.DecimalDigits = 11
        Me.NumEmtiazTafavotBandYe98Old.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazTafavotBandYe98Old.Location = New System.Drawing.Point(157, 372)
        Me.NumEmtiazTafavotBandYe98Old.MaxLength = 16
        Me.NumEmtiazTafavotBandYe98Old.Name = "NumEmtiazTafavotBandYe98Old"
        Me.NumEmtiazTafavotBandYe98Old.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotBandYe98Old.TabIndex = 72
        Me.NumEmtiazTafavotBandYe98Old.Text = "0.00000000000"
        Me.NumEmtiazTafavotBandYe98Old.Value = 0
        Me.NumEmtiazTafavotBandYe98Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazTafavotBandYe98Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazFogholadeHemayatGhazaiOld
        '
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeHemayatGhazaiOld.DecimalDigits = 3
        Me.NumEmtiazFogholadeHemayatGhazaiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Location = New System.Drawing.Point(157, 642)
        Me.NumEmtiazFogholadeHemayatGhazaiOld.MaxLength = 12
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Name = "NumEmtiazFogholadeHemayatGhazaiOld"
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeHemayatGhazaiOld.TabIndex = 72
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Text = "0.000"
        Me.NumEmtiazFogholadeHemayatGhazaiOld.Value = 0
        Me.NumEmtiazFogholadeHemayatGhazaiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazFogholadeHemayatGhazaiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTarmimOld
        '
        Me.NumEmtiazTarmimOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTarmimOld.DecimalDigits = 3
        Me.NumEmtiazTarmimOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazTarmimOld.Location = New System.Drawing.Point(157, 615)
        Me.NumEmtiazTarmimOld.MaxLength = 12
        Me.NumEmtiazTarmimOld.Name = "NumEmtiazTarmimOld"
        Me.NumEmtiazTarmimOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTarmimOld.TabIndex = 72
        Me.NumEmtiazTarmimOld.Text = "0.000"
        Me.NumEmtiazTarmimOld.Value = 0
        Me.NumEmtiazTarmimOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazTarmimOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazFogholAdeShoghlKHOld
        '
        Me.NumEmtiazFogholAdeShoghlKHOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghlKHOld.DecimalDigits = 3
        Me.NumEmtiazFogholAdeShoghlKHOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazFogholAdeShoghlKHOld.Location = New System.Drawing.Point(157, 291)
        Me.NumEmtiazFogholAdeShoghlKHOld.MaxLength = 12
        Me.NumEmtiazFogholAdeShoghlKHOld.Name = "NumEmtiazFogholAdeShoghlKHOld"
        Me.NumEmtiazFogholAdeShoghlKHOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeShoghlKHOld.TabIndex = 72
        Me.NumEmtiazFogholAdeShoghlKHOld.Text = "0.000"
        Me.NumEmtiazFogholAdeShoghlKHOld.Value = 0
        Me.NumEmtiazFogholAdeShoghlKHOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazFogholAdeShoghlKHOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazSaKhtiKarOld
        '
        Me.NumEmtiazSaKhtiKarOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazSaKhtiKarOld.DecimalDigits = 3
        Me.NumEmtiazSaKhtiKarOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazSaKhtiKarOld.Location = New System.Drawing.Point(156, 237)
        Me.NumEmtiazSaKhtiKarOld.MaxLength = 12
        Me.NumEmtiazSaKhtiKarOld.Name = "NumEmtiazSaKhtiKarOld"
        Me.NumEmtiazSaKhtiKarOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazSaKhtiKarOld.TabIndex = 72
        Me.NumEmtiazSaKhtiKarOld.Text = "0.000"
        Me.NumEmtiazSaKhtiKarOld.Value = 0
        Me.NumEmtiazSaKhtiKarOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazSaKhtiKarOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazKhGangOld
        '
        Me.NumEmtiazKhGangOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKhGangOld.DecimalDigits = 3
        Me.NumEmtiazKhGangOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazKhGangOld.Location = New System.Drawing.Point(157, 210)
        Me.NumEmtiazKhGangOld.MaxLength = 12
        Me.NumEmtiazKhGangOld.Name = "NumEmtiazKhGangOld"
        Me.NumEmtiazKhGangOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKhGangOld.TabIndex = 72
        Me.NumEmtiazKhGangOld.Text = "0.000"
        Me.NumEmtiazKhGangOld.Value = 0
        Me.NumEmtiazKhGangOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazKhGangOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazNeshanDolatiOld
        '
        Me.NumEmtiazNeshanDolatiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazNeshanDolatiOld.DecimalDigits = 3
        Me.NumEmtiazNeshanDolatiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazNeshanDolatiOld.Location = New System.Drawing.Point(157, 183)
        Me.NumEmtiazNeshanDolatiOld.MaxLength = 12
        Me.NumEmtiazNeshanDolatiOld.Name = "NumEmtiazNeshanDolatiOld"
        Me.NumEmtiazNeshanDolatiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazNeshanDolatiOld.TabIndex = 72
        Me.NumEmtiazNeshanDolatiOld.Text = "0.000"
        Me.NumEmtiazNeshanDolatiOld.Value = 0
        Me.NumEmtiazNeshanDolatiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazNeshanDolatiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazIsargariOld
        '
        Me.NumEmtiazIsargariOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargariOld.DecimalDigits = 3
        Me.NumEmtiazIsargariOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazIsargariOld.Location = New System.Drawing.Point(157, 129)
        Me.NumEmtiazIsargariOld.MaxLength = 12
        Me.NumEmtiazIsargariOld.Name = "NumEmtiazIsargariOld"
        Me.NumEmtiazIsargariOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazIsargariOld.TabIndex = 72
        Me.NumEmtiazIsargariOld.Text = "0.000"
        Me.NumEmtiazIsargariOld.Value = 0
        Me.NumEmtiazIsargariOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazIsargariOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazHaghShaghelOld
        '
        Me.NumEmtiazHaghShaghelOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHaghShaghelOld.DecimalDigits = 3
        Me.NumEmtiazHaghShaghelOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazHaghShaghelOld.Location = New System.Drawing.Point(157, 74)
        Me.NumEmtiazHaghShaghelOld.MaxLength = 12
        Me.NumEmtiazHaghShaghelOld.Name = "NumEmtiazHaghShaghelOld"
        Me.NumEmtiazHaghShaghelOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHaghShaghelOld.TabIndex = 72
        Me.NumEmtiazHaghShaghelOld.Text = "0.000"
        Me.NumEmtiazHaghShaghelOld.Value = 0
        Me.NumEmtiazHaghShaghelOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazHaghShaghelOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEMtiazModiriatOld
        '
        Me.NumEMtiazModiriatOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEMtiazModiriatOld.DecimalDigits = 3
        Me.NumEMtiazModiriatOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEMtiazModiriatOld.Location = New System.Drawing.Point(157, 47)
        Me.NumEMtiazModiriatOld.MaxLength = 12
        Me.NumEMtiazModiriatOld.Name = "NumEMtiazModiriatOld"
        Me.NumEMtiazModiriatOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEMtiazModiriatOld.TabIndex = 72
        Me.NumEMtiazModiriatOld.Text = "0.000"
        Me.NumEMtiazModiriatOld.Value = 0
        Me.NumEMtiazModiriatOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEMtiazModiriatOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazHaghShoghlOld
        '
        Me.NumEmtiazHaghShoghlOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHaghShoghlOld.DecimalDigits = 3
        Me.NumEmtiazHaghShoghlOld.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumEmtiazHaghShoghlOld.Enabled = False
        Me.NumEmtiazHaghShoghlOld.Location = New System.Drawing.Point(157, 20)
        Me.NumEmtiazHaghShoghlOld.MaxLength = 12
        Me.NumEmtiazHaghShoghlOld.Name = "NumEmtiazHaghShoghlOld"
        Me.NumEmtiazHaghShoghlOld.ReadOnly = True
        Me.NumEmtiazHaghShoghlOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHaghShoghlOld.TabIndex = 72
        Me.NumEmtiazHaghShoghlOld.Text = "0.000"
        Me.NumEmtiazHaghShoghlOld.Value = 0
        Me.NumEmtiazHaghShoghlOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumEmtiazHaghShoghlOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(283, 318)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(26, 18)
        Me.Label158.TabIndex = 56
        Me.Label158.Text = "%"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(282, 264)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(26, 18)
        Me.Label159.TabIndex = 39
        Me.Label159.Text = "%"
        '
        'LblEmtiazShoghl
        '
        Me.LblEmtiazShoghl.AutoSize = True
        Me.LblEmtiazShoghl.BackColor = System.Drawing.Color.Transparent
        Me.LblEmtiazShoghl.Location = New System.Drawing.Point(669, 33)
        Me.LblEmtiazShoghl.Name = "LblEmtiazShoghl"
        Me.LblEmtiazShoghl.Size = New System.Drawing.Size(52, 13)
        Me.LblEmtiazShoghl.TabIndex = 50
        Me.LblEmtiazShoghl.Text = "حق شغل"
        '
        'GrpHokmNew
        '
        Me.GrpHokmNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHokmNew.BackColor = System.Drawing.SystemColors.Control
        Me.GrpHokmNew.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpHokmNew.Controls.Add(Me.NumVigeNew)
        Me.GrpHokmNew.Controls.Add(Me.NumFogholadeRotbeBandiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumOladNew)
        Me.GrpHokmNew.Controls.Add(Me.NumAeleMandiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumFogholadeHemayatGhazaiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTarmimNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTadilKhNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTafavotBandYe98New)
        Me.GrpHokmNew.Controls.Add(Me.NumFogholAdeShoghlKhNew)
        Me.GrpHokmNew.Controls.Add(Me.NumSaKhtiKarKhNew)
        Me.GrpHokmNew.Controls.Add(Me.NumKhGangNew)
        Me.GrpHokmNew.Controls.Add(Me.NumNeshanDolatiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumIsargariNew)
        Me.GrpHokmNew.Controls.Add(Me.NumHaghShaghelNew)
        Me.GrpHokmNew.Controls.Add(Me.NumModiriatNew)
        Me.GrpHokmNew.Controls.Add(Me.NumHaghShoghlNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTafavotTatbighKalanshahrNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTafavotTatbighSal90New)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTafavotTatbigh_MaghamatNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazToseaNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazBadiAboHavaNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazHadeaghalDaryaftiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazIsargari51New)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTatbighNew)
        Me.GrpHokmNew.Controls.Add(Me.NumMabeoTefavoteT2BandZM87IsaragranNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTafavotTatbigh_MaghamatNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTafavotTatbighKalanshahrNew)
        Me.GrpHokmNew.Controls.Add(Me.NumTafavotTatbighSal90New)
        Me.GrpHokmNew.Controls.Add(Me.NumToseaNew)
        Me.GrpHokmNew.Controls.Add(Me.NumBadiAboHavaNew)
        Me.GrpHokmNew.Controls.Add(Me.NumHadeaghalDaryaftiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New)
        Me.GrpHokmNew.Controls.Add(Me.NumIsargari51New)
        Me.GrpHokmNew.Controls.Add(Me.NumTatbighNew)
        Me.GrpHokmNew.Controls.Add(Me.NumScore_RotbeBandiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazAeleMandiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumScore_VigeNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazOladNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTadilNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTafavotBandYe98New)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazFogholadeHemayatGhazaiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazTarmimNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazFogholAdeShoghlKhNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazSaKhtiKarNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazKhGangNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazNeshanDolatiNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazIsargariNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazHaghShaghelNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEMtiazModiriatNew)
        Me.GrpHokmNew.Controls.Add(Me.NumEmtiazHaghShoghlNew)
        Me.GrpHokmNew.Controls.Add(Me.Label166)
        Me.GrpHokmNew.Controls.Add(Me.Label167)
        Me.GrpHokmNew.FrameStyle = Janus.Windows.EditControls.FrameStyle.NoBorders
        Me.GrpHokmNew.Location = New System.Drawing.Point(330, 8)
        Me.GrpHokmNew.Name = "GrpHokmNew"
        Me.GrpHokmNew.Size = New System.Drawing.Size(315, 719)
        Me.GrpHokmNew.TabIndex = 54
        Me.GrpHokmNew.Text = "حکم جدید"
        Me.GrpHokmNew.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumVigeNew
        '
        Me.NumVigeNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumVigeNew.DecimalDigits = 0
        Me.NumVigeNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumVigeNew.Enabled = False
        Me.NumVigeNew.Location = New System.Drawing.Point(8, 264)
        Me.NumVigeNew.MaxLength = 12
        Me.NumVigeNew.Name = "NumVigeNew"
        Me.NumVigeNew.ReadOnly = True
        Me.NumVigeNew.Size = New System.Drawing.Size(140, 21)
        Me.NumVigeNew.TabIndex = 72
        Me.NumVigeNew.Text = "0"
        Me.NumVigeNew.Value = 0
        Me.NumVigeNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumVigeNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholadeRotbeBandiNew
        '
        Me.NumFogholadeRotbeBandiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeRotbeBandiNew.DecimalDigits = 0
        Me.NumFogholadeRotbeBandiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumFogholadeRotbeBandiNew.Enabled = False
        Me.NumFogholadeRotbeBandiNew.Location = New System.Drawing.Point(8, 318)
        Me.NumFogholadeRotbeBandiNew.MaxLength = 12
        Me.NumFogholadeRotbeBandiNew.Name = "NumFogholadeRotbeBandiNew"
        Me.NumFogholadeRotbeBandiNew.ReadOnly = True
        Me.NumFogholadeRotbeBandiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeRotbeBandiNew.TabIndex = 72
        Me.NumFogholadeRotbeBandiNew.Text = "0"
        Me.NumFogholadeRotbeBandiNew.Value = 0
        Me.NumFogholadeRotbeBandiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumFogholadeRotbeBandiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumOladNew
        '
        Me.NumOladNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOladNew.DecimalDigits = 0
        Me.NumOladNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumOladNew.Enabled = False
        Me.NumOladNew.Location = New System.Drawing.Point(10, 507)
        Me.NumOladNew.MaxLength = 12
        Me.NumOladNew.Name = "NumOladNew"
        Me.NumOladNew.ReadOnly = True
        Me.NumOladNew.Size = New System.Drawing.Size(140, 21)
        Me.NumOladNew.TabIndex = 72
        Me.NumOladNew.Text = "0"
        Me.NumOladNew.Value = 0
        Me.NumOladNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumOladNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumAeleMandiNew
        '
        Me.NumAeleMandiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAeleMandiNew.DecimalDigits = 0
        Me.NumAeleMandiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumAeleMandiNew.Enabled = False
        Me.NumAeleMandiNew.Location = New System.Drawing.Point(10, 480)
        Me.NumAeleMandiNew.MaxLength = 12
        Me.NumAeleMandiNew.Name = "NumAeleMandiNew"
        Me.NumAeleMandiNew.ReadOnly = True
        Me.NumAeleMandiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumAeleMandiNew.TabIndex = 72
        Me.NumAeleMandiNew.Text = "0"
        Me.NumAeleMandiNew.Value = 0
        Me.NumAeleMandiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumAeleMandiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholadeHemayatGhazaiNew
        '
        Me.NumFogholadeHemayatGhazaiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeHemayatGhazaiNew.DecimalDigits = 0
        Me.NumFogholadeHemayatGhazaiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumFogholadeHemayatGhazaiNew.Enabled = False
        Me.NumFogholadeHemayatGhazaiNew.Location = New System.Drawing.Point(11, 642)
        Me.NumFogholadeHemayatGhazaiNew.MaxLength = 12
        Me.NumFogholadeHemayatGhazaiNew.Name = "NumFogholadeHemayatGhazaiNew"
        Me.NumFogholadeHemayatGhazaiNew.ReadOnly = True
        Me.NumFogholadeHemayatGhazaiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeHemayatGhazaiNew.TabIndex = 72
        Me.NumFogholadeHemayatGhazaiNew.Text = "0"
        Me.NumFogholadeHemayatGhazaiNew.Value = 0
        Me.NumFogholadeHemayatGhazaiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumFogholadeHemayatGhazaiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTarmimNew
        '
        Me.NumTarmimNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTarmimNew.DecimalDigits = 0
        Me.NumTarmimNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumTarmimNew.Enabled = False
        Me.NumTarmimNew.Location = New System.Drawing.Point(10, 615)
        Me.NumTarmimNew.MaxLength = 12
        Me.NumTarmimNew.Name = "NumTarmimNew"
        Me.NumTarmimNew.ReadOnly = True
        Me.NumTarmimNew.Size = New System.Drawing.Size(140, 21)
        Me.NumTarmimNew.TabIndex = 72
        Me.NumTarmimNew.Text = "0"
        Me.NumTarmimNew.Value = 0
        Me.NumTarmimNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumTarmimNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTadilKhNew
        '
        Me.NumTadilKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTadilKhNew.DecimalDigits = 0
        Me.NumTadilKhNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumTadilKhNew.Enabled = False
        Me.NumTadilKhNew.Location = New System.Drawing.Point(8, 399)
        Me.NumTadilKhNew.MaxLength = 12
        Me.NumTadilKhNew.Name = "NumTadilKhNew"
        Me.NumTadilKhNew.ReadOnly = True
        Me.NumTadilKhNew.Size = New System.Drawing.Size(140, 21)
        Me.NumTadilKhNew.TabIndex = 72
        Me.NumTadilKhNew.Text = "0"
        Me.NumTadilKhNew.Value = 0
        Me.NumTadilKhNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumTadilKhNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTafavotBandYe98New
        '
        Me.NumTafavotBandYe98New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotBandYe98New.DecimalDigits = 0
        Me.NumTafavotBandYe98New.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumTafavotBandYe98New.Enabled = False
        Me.NumTafavotBandYe98New.Location = New System.Drawing.Point(8, 372)
        Me.NumTafavotBandYe98New.MaxLength = 12
        Me.NumTafavotBandYe98New.Name = "NumTafavotBandYe98New"
        Me.NumTafavotBandYe98New.ReadOnly = True
        Me.NumTafavotBandYe98New.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotBandYe98New.TabIndex = 72
        Me.NumTafavotBandYe98New.Text = "0"
        Me.NumTafavotBandYe98New.Value = 0
        Me.NumTafavotBandYe98New.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumTafavotBandYe98New.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholAdeShoghlKhNew
        '
        Me.NumFogholAdeShoghlKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghlKhNew.DecimalDigits = 0
        Me.NumFogholAdeShoghlKhNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumFogholAdeShoghlKhNew.Enabled = False
        Me.NumFogholAdeShoghlKhNew.Location = New System.Drawing.Point(8, 290)
        Me.NumFogholAdeShoghlKhNew.MaxLength = 12
        Me.NumFogholAdeShoghlKhNew.Name = "NumFogholAdeShoghlKhNew"
        Me.NumFogholAdeShoghlKhNew.ReadOnly = True
        Me.NumFogholAdeShoghlKhNew.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghlKhNew.TabIndex = 72
        Me.NumFogholAdeShoghlKhNew.Text = "0"
        Me.NumFogholAdeShoghlKhNew.Value = 0
        Me.NumFogholAdeShoghlKhNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumFogholAdeShoghlKhNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSaKhtiKarKhNew
        '
        Me.NumSaKhtiKarKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSaKhtiKarKhNew.DecimalDigits = 0
        Me.NumSaKhtiKarKhNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumSaKhtiKarKhNew.Enabled = False
        Me.NumSaKhtiKarKhNew.Location = New System.Drawing.Point(8, 237)
        Me.NumSaKhtiKarKhNew.MaxLength = 12
        Me.NumSaKhtiKarKhNew.Name = "NumSaKhtiKarKhNew"
        Me.NumSaKhtiKarKhNew.ReadOnly = True
        Me.NumSaKhtiKarKhNew.Size = New System.Drawing.Size(140, 21)
        Me.NumSaKhtiKarKhNew.TabIndex = 72
        Me.NumSaKhtiKarKhNew.Text = "0"
        Me.NumSaKhtiKarKhNew.Value = 0
        Me.NumSaKhtiKarKhNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumSaKhtiKarKhNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumKhGangNew
        '
        Me.NumKhGangNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKhGangNew.DecimalDigits = 0
        Me.NumKhGangNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumKhGangNew.Enabled = False
        Me.NumKhGangNew.Location = New System.Drawing.Point(8, 210)
        Me.NumKhGangNew.MaxLength = 12
        Me.NumKhGangNew.Name = "NumKhGangNew"
        Me.NumKhGangNew.ReadOnly = True
        Me.NumKhGangNew.Size = New System.Drawing.Size(140, 21)
        Me.NumKhGangNew.TabIndex = 72
        Me.NumKhGangNew.Text = "0"
        Me.NumKhGangNew.Value = 0
        Me.NumKhGangNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumKhGangNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumNeshanDolatiNew
        '
        Me.NumNeshanDolatiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumNeshanDolatiNew.DecimalDigits = 0
        Me.NumNeshanDolatiNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumNeshanDolatiNew.Enabled = False
        Me.NumNeshanDolatiNew.Location = New System.Drawing.Point(8, 183)
        Me.NumNeshanDolatiNew.MaxLength = 12
        Me.NumNeshanDolatiNew.Name = "NumNeshanDolatiNew"
        Me.NumNeshanDolatiNew.ReadOnly = True
        Me.NumNeshanDolatiNew.Size = New System.Drawing.Size(140, 21)
        Me.NumNeshanDolatiNew.TabIndex = 72
        Me.NumNeshanDolatiNew.Text = "0"
        Me.NumNeshanDolatiNew.Value = 0
        Me.NumNeshanDolatiNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumNeshanDolatiNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumIsargariNew
        '
        Me.NumIsargariNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargariNew.DecimalDigits = 0
        Me.NumIsargariNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumIsargariNew.Enabled = False
        Me.NumIsargariNew.Location = New System.Drawing.Point(8, 129)
        Me.NumIsargariNew.MaxLength = 12
        Me.NumIsargariNew.Name = "NumIsargariNew"
        Me.NumIsargariNew.ReadOnly = True
        Me.NumIsargariNew.Size = New System.Drawing.Size(140, 21)
        Me.NumIsargariNew.TabIndex = 72
        Me.NumIsargariNew.Text = "0"
        Me.NumIsargariNew.Value = 0
        Me.NumIsargariNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumIsargariNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumHaghShaghelNew
        '
        Me.NumHaghShaghelNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHaghShaghelNew.DecimalDigits = 0
        Me.NumHaghShaghelNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumHaghShaghelNew.Enabled = False
        Me.NumHaghShaghelNew.Location = New System.Drawing.Point(8, 74)
        Me.NumHaghShaghelNew.MaxLength = 12
        Me.NumHaghShaghelNew.Name = "NumHaghShaghelNew"
        Me.NumHaghShaghelNew.ReadOnly = True
        Me.NumHaghShaghelNew.Size = New System.Drawing.Size(140, 21)
        Me.NumHaghShaghelNew.TabIndex = 72
        Me.NumHaghShaghelNew.Text = "0"
        Me.NumHaghShaghelNew.Value = 0
        Me.NumHaghShaghelNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumHaghShaghelNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumModiriatNew
        '
        Me.NumModiriatNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumModiriatNew.DecimalDigits = 0
        Me.NumModiriatNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumModiriatNew.Enabled = False
        Me.NumModiriatNew.Location = New System.Drawing.Point(8, 47)
        Me.NumModiriatNew.MaxLength = 12
        Me.NumModiriatNew.Name = "NumModiriatNew"
        Me.NumModiriatNew.ReadOnly = True
        Me.NumModiriatNew.Size = New System.Drawing.Size(140, 21)
        Me.NumModiriatNew.TabIndex = 72
        Me.NumModiriatNew.Text = "0"
        Me.NumModiriatNew.Value = 0
        Me.NumModiriatNew.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumModiriatNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumHaghShoghlNew
        '
        Me.NumHaghShoghlNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHaghShoghlNew.DecimalDigits = 0
        Me.NumHaghShoghlNew.EditMode = Janus.Windows.GridEX.NumericEditMode.DecimalMode
        Me.NumHaghShoghlNew.Enabled = False
    End Sub
End Class
