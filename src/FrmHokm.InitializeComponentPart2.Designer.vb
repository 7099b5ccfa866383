Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(1149, 609)
        Me.UiGroupBox1.TabIndex = 16
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 583)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 18
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnBefore
        '
        Me.BtnBefore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBefore.Location = New System.Drawing.Point(117, 583)
        Me.BtnBefore.Name = "BtnBefore"
        Me.BtnBefore.Size = New System.Drawing.Size(75, 23)
        Me.BtnBefore.TabIndex = 18
        Me.BtnBefore.Text = "مرحله قبل"
        Me.BtnBefore.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(215, 583)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 18
        Me.BtnOk.Text = "مرحله بعد"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'tbMain
        '
        Me.tbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbMain.Location = New System.Drawing.Point(3, 67)
        Me.tbMain.MultiLine = True
        Me.tbMain.Name = "tbMain"
        Me.tbMain.Size = New System.Drawing.Size(1134, 507)
        Me.tbMain.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.LabelAndImage
        Me.tbMain.TabIndex = 16
        Me.tbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpScoreKhadamat, Me.TbpInfoKhadamat, Me.TbpInfoHamahang, Me.TbpScoreHamahang, Me.TbpViewHokm})
        Me.tbMain.TabStripAlignment = Janus.Windows.UI.Tab.TabStripAlignment.Far
        Me.tbMain.TextOrientation = Janus.Windows.UI.Tab.TextOrientation.Rotate90
        Me.tbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.OneNote2003
        '
        'TbpScoreKhadamat
        '
        Me.TbpScoreKhadamat.AutoScroll = True
        Me.TbpScoreKhadamat.Controls.Add(Me.UiGroupBox2)
        Me.TbpScoreKhadamat.Controls.Add(Me.Label170)
        Me.TbpScoreKhadamat.Controls.Add(Me.Label171)
        Me.TbpScoreKhadamat.Controls.Add(Me.Label164)
        Me.TbpScoreKhadamat.Controls.Add(Me.Label163)
        Me.TbpScoreKhadamat.Key = "TbpScoreKhadamat"
        Me.TbpScoreKhadamat.Location = New System.Drawing.Point(1, 1)
        Me.TbpScoreKhadamat.Name = "TbpScoreKhadamat"
        Me.TbpScoreKhadamat.Size = New System.Drawing.Size(1092, 505)
        Me.TbpScoreKhadamat.TabStop = True
        Me.TbpScoreKhadamat.Text = "بندهای مدیریت خدمات کشوری"
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.AutoScroll = True
        Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox2.Controls.Add(Me.Label151)
        Me.UiGroupBox2.Controls.Add(Me.GrpHokmOld)
        Me.UiGroupBox2.Controls.Add(Me.LblEmtiazShoghl)
        Me.UiGroupBox2.Controls.Add(Me.GrpHokmNew)
        Me.UiGroupBox2.Controls.Add(Me.Label187)
        Me.UiGroupBox2.Controls.Add(Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New)
        Me.UiGroupBox2.Controls.Add(Me.Label185)
        Me.UiGroupBox2.Controls.Add(Me.Label153)
        Me.UiGroupBox2.Controls.Add(Me.Label184)
        Me.UiGroupBox2.Controls.Add(Me.LblTafavotTatbighKalanshahrOld)
        Me.UiGroupBox2.Controls.Add(Me.Label183)
        Me.UiGroupBox2.Controls.Add(Me.LblSayer)
        Me.UiGroupBox2.Controls.Add(Me.Label182)
        Me.UiGroupBox2.Controls.Add(Me.Label156)
        Me.UiGroupBox2.Controls.Add(Me.Label154)
        Me.UiGroupBox2.Controls.Add(Me.Label181)
        Me.UiGroupBox2.Controls.Add(Me.Label177)
        Me.UiGroupBox2.Controls.Add(Me.Label155)
        Me.UiGroupBox2.Controls.Add(Me.Label178)
        Me.UiGroupBox2.Controls.Add(Me.LblFogholadeRotbeBandi)
        Me.UiGroupBox2.Controls.Add(Me.Label180)
        Me.UiGroupBox2.Controls.Add(Me.Label157)
        Me.UiGroupBox2.Controls.Add(Me.Label179)
        Me.UiGroupBox2.Controls.Add(Me.Label176)
        Me.UiGroupBox2.Controls.Add(Me.Label165)
        Me.UiGroupBox2.Controls.Add(Me.Label175)
        Me.UiGroupBox2.Controls.Add(Me.LblTadil)
        Me.UiGroupBox2.Controls.Add(Me.Label174)
        Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(1092, 505)
        Me.UiGroupBox2.TabIndex = 17
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Location = New System.Drawing.Point(670, 653)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(122, 13)
        Me.Label151.TabIndex = 70
        Me.Label151.Text = "فوق العاده حمایت قضایی"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpHokmOld
        '
        Me.GrpHokmOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHokmOld.BackColor = System.Drawing.SystemColors.Control
        Me.GrpHokmOld.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Transparent
        Me.GrpHokmOld.Controls.Add(Me.NumVigeOld)
        Me.GrpHokmOld.Controls.Add(Me.NumFogholadeRotbeBandiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumOladOld)
        Me.GrpHokmOld.Controls.Add(Me.NumAeleMandiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumFogholadeHemayatGhazaiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTarmimOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTadilKhOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTafavotBandYe98Old)
        Me.GrpHokmOld.Controls.Add(Me.NumFogholAdeShoghlKhOld)
        Me.GrpHokmOld.Controls.Add(Me.NumSaKhtiKarKhOld)
        Me.GrpHokmOld.Controls.Add(Me.NumKhGangOld)
        Me.GrpHokmOld.Controls.Add(Me.NumNeshanDolatiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumIsargariOld)
        Me.GrpHokmOld.Controls.Add(Me.NumHaghShaghelOld)
        Me.GrpHokmOld.Controls.Add(Me.NumModiriatOld)
        Me.GrpHokmOld.Controls.Add(Me.NumHaghShoghlOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTafavotTatbighKalanshahrOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTafavotTatbighSal90Old)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTafavotTatbigh_MaghamatOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazToseaOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazBadiAboHavaOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazHadeaghalDaryaftiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazIsargari51Old)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTatbighOld)
        Me.GrpHokmOld.Controls.Add(Me.NumMabeoTefavoteT2BandZM87IsaragranOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTafavotTatbigh_MaghamatOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTafavotTatbighKalanshahrOld)
        Me.GrpHokmOld.Controls.Add(Me.NumTafavotTatbighSal90Old)
        Me.GrpHokmOld.Controls.Add(Me.NumToseaOld)
        Me.GrpHokmOld.Controls.Add(Me.NumBadiAboHavaOld)
        Me.GrpHokmOld.Controls.Add(Me.NumHadeaghalDaryaftiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old)
        Me.GrpHokmOld.Controls.Add(Me.NumIsargari51Old)
        Me.GrpHokmOld.Controls.Add(Me.NumTatbighOld)
        Me.GrpHokmOld.Controls.Add(Me.NumScore_RotbeBandiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazAeleMandiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumScore_VigeOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazOladOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTadilOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTafavotBandYe98Old)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazFogholadeHemayatGhazaiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazTarmimOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazFogholAdeShoghlKHOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazSaKhtiKarOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazKhGangOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazNeshanDolatiOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazIsargariOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazHaghShaghelOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEMtiazModiriatOld)
        Me.GrpHokmOld.Controls.Add(Me.NumEmtiazHaghShoghlOld)
        Me.GrpHokmOld.Controls.Add(Me.Label158)
        Me.GrpHokmOld.Controls.Add(Me.Label159)
        Me.GrpHokmOld.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.GrpHokmOld.Location = New System.Drawing.Point(13, 8)
        Me.GrpHokmOld.Name = "GrpHokmOld"
        Me.GrpHokmOld.Size = New System.Drawing.Size(315, 719)
        Me.GrpHokmOld.TabIndex = 55
        Me.GrpHokmOld.Text = "حکم قبل"
        Me.GrpHokmOld.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumVigeOld
        '
        Me.NumVigeOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumVigeOld.DecimalDigits = 0
        Me.NumVigeOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumVigeOld.Enabled = False
        Me.NumVigeOld.Location = New System.Drawing.Point(7, 264)
        Me.NumVigeOld.MaxLength = 12
        Me.NumVigeOld.Name = "NumVigeOld"
        Me.NumVigeOld.ReadOnly = True
        Me.NumVigeOld.Size = New System.Drawing.Size(140, 21)
        Me.NumVigeOld.TabIndex = 72
        Me.NumVigeOld.Text = "0"
        Me.NumVigeOld.Value = 0
        Me.NumVigeOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumVigeOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholadeRotbeBandiOld
        '
        Me.NumFogholadeRotbeBandiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeRotbeBandiOld.DecimalDigits = 0
        Me.NumFogholadeRotbeBandiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumFogholadeRotbeBandiOld.Enabled = False
        Me.NumFogholadeRotbeBandiOld.Location = New System.Drawing.Point(6, 318)
        Me.NumFogholadeRotbeBandiOld.MaxLength = 12
        Me.NumFogholadeRotbeBandiOld.Name = "NumFogholadeRotbeBandiOld"
        Me.NumFogholadeRotbeBandiOld.ReadOnly = True
        Me.NumFogholadeRotbeBandiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeRotbeBandiOld.TabIndex = 72
        Me.NumFogholadeRotbeBandiOld.Text = "0"
        Me.NumFogholadeRotbeBandiOld.Value = 0
        Me.NumFogholadeRotbeBandiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumFogholadeRotbeBandiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumOladOld
        '
        Me.NumOladOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOladOld.DecimalDigits = 0
        Me.NumOladOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumOladOld.Enabled = False
        Me.NumOladOld.Location = New System.Drawing.Point(6, 507)
        Me.NumOladOld.MaxLength = 12
        Me.NumOladOld.Name = "NumOladOld"
        Me.NumOladOld.ReadOnly = True
        Me.NumOladOld.Size = New System.Drawing.Size(140, 21)
        Me.NumOladOld.TabIndex = 72
        Me.NumOladOld.Text = "0"
        Me.NumOladOld.Value = 0
        Me.NumOladOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumOladOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumAeleMandiOld
        '
        Me.NumAeleMandiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAeleMandiOld.DecimalDigits = 0
        Me.NumAeleMandiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumAeleMandiOld.Enabled = False
        Me.NumAeleMandiOld.Location = New System.Drawing.Point(6, 480)
        Me.NumAeleMandiOld.MaxLength = 12
        Me.NumAeleMandiOld.Name = "NumAeleMandiOld"
        Me.NumAeleMandiOld.ReadOnly = True
        Me.NumAeleMandiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumAeleMandiOld.TabIndex = 72
        Me.NumAeleMandiOld.Text = "0"
        Me.NumAeleMandiOld.Value = 0
        Me.NumAeleMandiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumAeleMandiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholadeHemayatGhazaiOld
        '
        Me.NumFogholadeHemayatGhazaiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeHemayatGhazaiOld.DecimalDigits = 0
        Me.NumFogholadeHemayatGhazaiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumFogholadeHemayatGhazaiOld.Enabled = False
        Me.NumFogholadeHemayatGhazaiOld.Location = New System.Drawing.Point(6, 642)
        Me.NumFogholadeHemayatGhazaiOld.MaxLength = 12
        Me.NumFogholadeHemayatGhazaiOld.Name = "NumFogholadeHemayatGhazaiOld"
        Me.NumFogholadeHemayatGhazaiOld.ReadOnly = True
        Me.NumFogholadeHemayatGhazaiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeHemayatGhazaiOld.TabIndex = 72
        Me.NumFogholadeHemayatGhazaiOld.Text = "0"
        Me.NumFogholadeHemayatGhazaiOld.Value = 0
        Me.NumFogholadeHemayatGhazaiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumFogholadeHemayatGhazaiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTarmimOld
        '
        Me.NumTarmimOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTarmimOld.DecimalDigits = 0
        Me.NumTarmimOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTarmimOld.Enabled = False
        Me.NumTarmimOld.Location = New System.Drawing.Point(6, 615)
        Me.NumTarmimOld.MaxLength = 12
        Me.NumTarmimOld.Name = "NumTarmimOld"
        Me.NumTarmimOld.ReadOnly = True
        Me.NumTarmimOld.Size = New System.Drawing.Size(140, 21)
        Me.NumTarmimOld.TabIndex = 72
        Me.NumTarmimOld.Text = "0"
        Me.NumTarmimOld.Value = 0
        Me.NumTarmimOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumTarmimOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTadilKhOld
        '
        Me.NumTadilKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTadilKhOld.DecimalDigits = 0
        Me.NumTadilKhOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTadilKhOld.Enabled = False
        Me.NumTadilKhOld.Location = New System.Drawing.Point(6, 399)
        Me.NumTadilKhOld.MaxLength = 12
        Me.NumTadilKhOld.Name = "NumTadilKhOld"
        Me.NumTadilKhOld.ReadOnly = True
        Me.NumTadilKhOld.Size = New System.Drawing.Size(140, 21)
        Me.NumTadilKhOld.TabIndex = 72
        Me.NumTadilKhOld.Text = "0"
        Me.NumTadilKhOld.Value = 0
        Me.NumTadilKhOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumTadilKhOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTafavotBandYe98Old
        '
        Me.NumTafavotBandYe98Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotBandYe98Old.DecimalDigits = 0
        Me.NumTafavotBandYe98Old.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotBandYe98Old.Enabled = False
        Me.NumTafavotBandYe98Old.Location = New System.Drawing.Point(6, 372)
        Me.NumTafavotBandYe98Old.MaxLength = 12
        Me.NumTafavotBandYe98Old.Name = "NumTafavotBandYe98Old"
        Me.NumTafavotBandYe98Old.ReadOnly = True
        Me.NumTafavotBandYe98Old.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotBandYe98Old.TabIndex = 72
        Me.NumTafavotBandYe98Old.Text = "0"
        Me.NumTafavotBandYe98Old.Value = 0
        Me.NumTafavotBandYe98Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumTafavotBandYe98Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumFogholAdeShoghlKhOld
        '
        Me.NumFogholAdeShoghlKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghlKhOld.DecimalDigits = 0
        Me.NumFogholAdeShoghlKhOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumFogholAdeShoghlKhOld.Enabled = False
        Me.NumFogholAdeShoghlKhOld.Location = New System.Drawing.Point(6, 291)
        Me.NumFogholAdeShoghlKhOld.MaxLength = 12
        Me.NumFogholAdeShoghlKhOld.Name = "NumFogholAdeShoghlKhOld"
        Me.NumFogholAdeShoghlKhOld.ReadOnly = True
        Me.NumFogholAdeShoghlKhOld.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghlKhOld.TabIndex = 72
        Me.NumFogholAdeShoghlKhOld.Text = "0"
        Me.NumFogholAdeShoghlKhOld.Value = 0
        Me.NumFogholAdeShoghlKhOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumFogholAdeShoghlKhOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSaKhtiKarKhOld
        '
        Me.NumSaKhtiKarKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSaKhtiKarKhOld.DecimalDigits = 0
        Me.NumSaKhtiKarKhOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumSaKhtiKarKhOld.Enabled = False
        Me.NumSaKhtiKarKhOld.Location = New System.Drawing.Point(6, 237)
        Me.NumSaKhtiKarKhOld.MaxLength = 12
        Me.NumSaKhtiKarKhOld.Name = "NumSaKhtiKarKhOld"
        Me.NumSaKhtiKarKhOld.ReadOnly = True
        Me.NumSaKhtiKarKhOld.Size = New System.Drawing.Size(140, 21)
        Me.NumSaKhtiKarKhOld.TabIndex = 72
        Me.NumSaKhtiKarKhOld.Text = "0"
        Me.NumSaKhtiKarKhOld.Value = 0
        Me.NumSaKhtiKarKhOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumSaKhtiKarKhOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumKhGangOld
        '
        Me.NumKhGangOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKhGangOld.DecimalDigits = 0
        Me.NumKhGangOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumKhGangOld.Enabled = False
        Me.NumKhGangOld.Location = New System.Drawing.Point(6, 210)
        Me.NumKhGangOld.MaxLength = 12
        Me.NumKhGangOld.Name = "NumKhGangOld"
        Me.NumKhGangOld.ReadOnly = True
        Me.NumKhGangOld.Size = New System.Drawing.Size(140, 21)
        Me.NumKhGangOld.TabIndex = 72
        Me.NumKhGangOld.Text = "0"
        Me.NumKhGangOld.Value = 0
        Me.NumKhGangOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumKhGangOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumNeshanDolatiOld
        '
        Me.NumNeshanDolatiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumNeshanDolatiOld.DecimalDigits = 0
        Me.NumNeshanDolatiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumNeshanDolatiOld.Enabled = False
        Me.NumNeshanDolatiOld.Location = New System.Drawing.Point(6, 183)
        Me.NumNeshanDolatiOld.MaxLength = 12
        Me.NumNeshanDolatiOld.Name = "NumNeshanDolatiOld"
        Me.NumNeshanDolatiOld.ReadOnly = True
        Me.NumNeshanDolatiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumNeshanDolatiOld.TabIndex = 72
        Me.NumNeshanDolatiOld.Text = "0"
        Me.NumNeshanDolatiOld.Value = 0
        Me.NumNeshanDolatiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumNeshanDolatiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumIsargariOld
        '
        Me.NumIsargariOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargariOld.DecimalDigits = 0
        Me.NumIsargariOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumIsargariOld.Enabled = False
        Me.NumIsargariOld.Location = New System.Drawing.Point(6, 129)
        Me.NumIsargariOld.MaxLength = 12
        Me.NumIsargariOld.Name = "NumIsargariOld"
        Me.NumIsargariOld.ReadOnly = True
        Me.NumIsargariOld.Size = New System.Drawing.Size(140, 21)
        Me.NumIsargariOld.TabIndex = 72
        Me.NumIsargariOld.Text = "0"
        Me.NumIsargariOld.Value = 0
        Me.NumIsargariOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumIsargariOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumHaghShaghelOld
        '
        Me.NumHaghShaghelOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHaghShaghelOld.DecimalDigits = 0
        Me.NumHaghShaghelOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumHaghShaghelOld.Enabled = False
        Me.NumHaghShaghelOld.Location = New System.Drawing.Point(6, 74)
        Me.NumHaghShaghelOld.MaxLength = 12
        Me.NumHaghShaghelOld.Name = "NumHaghShaghelOld"
        Me.NumHaghShaghelOld.ReadOnly = True
        Me.NumHaghShaghelOld.Size = New System.Drawing.Size(140, 21)
        Me.NumHaghShaghelOld.TabIndex = 72
        Me.NumHaghShaghelOld.Text = "0"
        Me.NumHaghShaghelOld.Value = 0
        Me.NumHaghShaghelOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumHaghShaghelOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumModiriatOld
        '
        Me.NumModiriatOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumModiriatOld.DecimalDigits = 0
        Me.NumModiriatOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumModiriatOld.Enabled = False
        Me.NumModiriatOld.Location = New System.Drawing.Point(6, 47)
        Me.NumModiriatOld.MaxLength = 12
        Me.NumModiriatOld.Name = "NumModiriatOld"
        Me.NumModiriatOld.ReadOnly = True
        Me.NumModiriatOld.Size = New System.Drawing.Size(140, 21)
        Me.NumModiriatOld.TabIndex = 72
        Me.NumModiriatOld.Text = "0"
        Me.NumModiriatOld.Value = 0
        Me.NumModiriatOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumModiriatOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumHaghShoghlOld
        '
        Me.NumHaghShoghlOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHaghShoghlOld.DecimalDigits = 0
        Me.NumHaghShoghlOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumHaghShoghlOld.Enabled = False
        Me.NumHaghShoghlOld.Location = New System.Drawing.Point(7, 20)
        Me.NumHaghShoghlOld.MaxLength = 12
        Me.NumHaghShoghlOld.Name = "NumHaghShoghlOld"
        Me.NumHaghShoghlOld.ReadOnly = True
        Me.NumHaghShoghlOld.Size = New System.Drawing.Size(140, 21)
        Me.NumHaghShoghlOld.TabIndex = 72
        Me.NumHaghShoghlOld.Text = "0"
        Me.NumHaghShoghlOld.Value = 0
        Me.NumHaghShoghlOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumHaghShoghlOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTafavotTatbighKalanshahrOld
        '
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighKalanshahrOld.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbighKalanshahrOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Enabled = False
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Location = New System.Drawing.Point(156, 694)
        Me.NumEmtiazTafavotTatbighKalanshahrOld.MaxLength = 12
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Name = "NumEmtiazTafavotTatbighKalanshahrOld"
        Me.NumEmtiazTafavotTatbighKalanshahrOld.ReadOnly = True
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighKalanshahrOld.TabIndex = 72
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Text = "0"
        Me.NumEmtiazTafavotTatbighKalanshahrOld.Value = 0
        Me.NumEmtiazTafavotTatbighKalanshahrOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazTafavotTatbighKalanshahrOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTafavotTatbighSal90Old
        '
        Me.NumEmtiazTafavotTatbighSal90Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighSal90Old.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbighSal90Old.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbighSal90Old.Enabled = False
        Me.NumEmtiazTafavotTatbighSal90Old.Location = New System.Drawing.Point(157, 669)
        Me.NumEmtiazTafavotTatbighSal90Old.MaxLength = 12
        Me.NumEmtiazTafavotTatbighSal90Old.Name = "NumEmtiazTafavotTatbighSal90Old"
        Me.NumEmtiazTafavotTatbighSal90Old.ReadOnly = True
        Me.NumEmtiazTafavotTatbighSal90Old.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighSal90Old.TabIndex = 72
        Me.NumEmtiazTafavotTatbighSal90Old.Text = "0"
        Me.NumEmtiazTafavotTatbighSal90Old.Value = 0
        Me.NumEmtiazTafavotTatbighSal90Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazTafavotTatbighSal90Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTafavotTatbigh_MaghamatOld
        '
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.DecimalDigits = 0
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Enabled = False
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Location = New System.Drawing.Point(157, 588)
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.MaxLength = 12
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Name = "NumEmtiazTafavotTatbigh_MaghamatOld"
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.TabIndex = 72
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Text = "0"
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.Value = 0
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazTafavotTatbigh_MaghamatOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazToseaOld
        '
        Me.NumEmtiazToseaOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazToseaOld.DecimalDigits = 0
        Me.NumEmtiazToseaOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazToseaOld.Enabled = False
        Me.NumEmtiazToseaOld.Location = New System.Drawing.Point(157, 561)
        Me.NumEmtiazToseaOld.MaxLength = 12
        Me.NumEmtiazToseaOld.Name = "NumEmtiazToseaOld"
        Me.NumEmtiazToseaOld.ReadOnly = True
        Me.NumEmtiazToseaOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazToseaOld.TabIndex = 72
        Me.NumEmtiazToseaOld.Text = "0"
        Me.NumEmtiazToseaOld.Value = 0
        Me.NumEmtiazToseaOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazToseaOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazBadiAboHavaOld
        '
        Me.NumEmtiazBadiAboHavaOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazBadiAboHavaOld.DecimalDigits = 0
        Me.NumEmtiazBadiAboHavaOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazBadiAboHavaOld.Enabled = False
        Me.NumEmtiazBadiAboHavaOld.Location = New System.Drawing.Point(157, 534)
        Me.NumEmtiazBadiAboHavaOld.MaxLength = 12
        Me.NumEmtiazBadiAboHavaOld.Name = "NumEmtiazBadiAboHavaOld"
        Me.NumEmtiazBadiAboHavaOld.ReadOnly = True
        Me.NumEmtiazBadiAboHavaOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazBadiAboHavaOld.TabIndex = 72
        Me.NumEmtiazBadiAboHavaOld.Text = "0"
        Me.NumEmtiazBadiAboHavaOld.Value = 0
        Me.NumEmtiazBadiAboHavaOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazBadiAboHavaOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazHadeaghalDaryaftiOld
        '
        Me.NumEmtiazHadeaghalDaryaftiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHadeaghalDaryaftiOld.DecimalDigits = 0
        Me.NumEmtiazHadeaghalDaryaftiOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazHadeaghalDaryaftiOld.Enabled = False
        Me.NumEmtiazHadeaghalDaryaftiOld.Location = New System.Drawing.Point(157, 453)
        Me.NumEmtiazHadeaghalDaryaftiOld.MaxLength = 12
        Me.NumEmtiazHadeaghalDaryaftiOld.Name = "NumEmtiazHadeaghalDaryaftiOld"
        Me.NumEmtiazHadeaghalDaryaftiOld.ReadOnly = True
        Me.NumEmtiazHadeaghalDaryaftiOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHadeaghalDaryaftiOld.TabIndex = 72
        Me.NumEmtiazHadeaghalDaryaftiOld.Text = "0"
        Me.NumEmtiazHadeaghalDaryaftiOld.Value = 0
        Me.NumEmtiazHadeaghalDaryaftiOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazHadeaghalDaryaftiOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old
        '
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.DecimalDigits = 0
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Enabled = False
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Location = New System.Drawing.Point(157, 426)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.MaxLength = 12
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Name = "NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.ReadOnly = True
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.TabIndex = 72
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Text = "0"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Value = 0
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazIsargari51Old
        '
        Me.NumEmtiazIsargari51Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargari51Old.DecimalDigits = 0
        Me.NumEmtiazIsargari51Old.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazIsargari51Old.Enabled = False
        Me.NumEmtiazIsargari51Old.Location = New System.Drawing.Point(156, 345)
        Me.NumEmtiazIsargari51Old.MaxLength = 12
        Me.NumEmtiazIsargari51Old.Name = "NumEmtiazIsargari51Old"
        Me.NumEmtiazIsargari51Old.ReadOnly = True
        Me.NumEmtiazIsargari51Old.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazIsargari51Old.TabIndex = 72
        Me.NumEmtiazIsargari51Old.Text = "0"
        Me.NumEmtiazIsargari51Old.Value = 0
        Me.NumEmtiazIsargari51Old.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazIsargari51Old.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld
        '
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.DecimalDigits = 0
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Enabled = False
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Location = New System.Drawing.Point(157, 156)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.MaxLength = 12
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Name = "NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld"
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.ReadOnly = True
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.TabIndex = 72
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Text = "0"
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Value = 0
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEmtiazTatbighOld
        '
        Me.NumEmtiazTatbighOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTatbighOld.DecimalDigits = 0
        Me.NumEmtiazTatbighOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumEmtiazTatbighOld.Enabled = False
        Me.NumEmtiazTatbighOld.Location = New System.Drawing.Point(157, 101)
        Me.NumEmtiazTatbighOld.MaxLength = 12
        Me.NumEmtiazTatbighOld.Name = "NumEmtiazTatbighOld"
        Me.NumEmtiazTatbighOld.ReadOnly = True
        Me.NumEmtiazTatbighOld.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTatbighOld.TabIndex = 72
        Me.NumEmtiazTatbighOld.Text = "0"
        Me.NumEmtiazTatbighOld.Value = 0
        Me.NumEmtiazTatbighOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumEmtiazTatbighOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMabeoTefavoteT2BandZM87IsaragranOld
        '
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.DecimalDigits = 0
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Location = New System.Drawing.Point(6, 156)
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.MaxLength = 12
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Name = "NumMabeoTefavoteT2BandZM87IsaragranOld"
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Size = New System.Drawing.Size(140, 21)
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.TabIndex = 72
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Text = "0"
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.Value = 0
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTafavotTatbigh_MaghamatOld
        '
        Me.NumTafavotTatbigh_MaghamatOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh_MaghamatOld.DecimalDigits = 0
        Me.NumTafavotTatbigh_MaghamatOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotTatbigh_MaghamatOld.Location = New System.Drawing.Point(6, 588)
        Me.NumTafavotTatbigh_MaghamatOld.MaxLength = 12
        Me.NumTafavotTatbigh_MaghamatOld.Name = "NumTafavotTatbigh_MaghamatOld"
        Me.NumTafavotTatbigh_MaghamatOld.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh_MaghamatOld.TabIndex = 72
        Me.NumTafavotTatbigh_MaghamatOld.Text = "0"
        Me.NumTafavotTatbigh_MaghamatOld.Value = 0
        Me.NumTafavotTatbigh_MaghamatOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumTafavotTatbigh_MaghamatOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTafavotTatbighKalanshahrOld
        '
        Me.NumTafavotTatbighKalanshahrOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighKalanshahrOld.DecimalDigits = 0
        Me.NumTafavotTatbighKalanshahrOld.EditMode = Janus.Windows.GridEX.NumericEditMode.Value
        Me.NumTafavotTatbighKalanshahrOld.Location = New System.Drawing.Point(6, 694)
        Me.NumTafavotTatbighKalanshahrOld.MaxLength = 12
        Me.NumTafavotTatbighKalanshahrOld.Name = "NumTafavotTatbighKalanshahrOld"
        Me.NumTafavotTatbighKalanshahrOld.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighKalanshahrOld.TabIndex = 72
        Me.NumTafavotTatbighKalanshahrOld.Text = "0"
        Me.NumTafavotTatbighKalanshahrOld.Value = 0
        Me.NumTafavotTatbighKalanshahrOld.ValueType = Janus.Windows.GridEX.NumericEditValueType.Integer
        Me.NumTafavotTatbighKalanshahrOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    End Sub

End Class
