Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.NumMSum_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumMSum_Hokm.ThousandsSeparator = True
        '
        'NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
        '
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Location = New System.Drawing.Point(3, 1010)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Name = "NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.TabIndex = 36
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ThousandsSeparator = True
        '
        'NumTafavotBandYe98_Hokm
        '
        Me.NumTafavotBandYe98_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotBandYe98_Hokm.Enabled = False
        Me.NumTafavotBandYe98_Hokm.Location = New System.Drawing.Point(3, 444)
        Me.NumTafavotBandYe98_Hokm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumTafavotBandYe98_Hokm.Name = "NumTafavotBandYe98_Hokm"
        Me.NumTafavotBandYe98_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotBandYe98_Hokm.TabIndex = 32
        Me.NumTafavotBandYe98_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotBandYe98_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazAeleMandi_Hokm
        '
        Me.NumEmtiazAeleMandi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazAeleMandi_Hokm.DecimalPlaces = 1
        Me.NumEmtiazAeleMandi_Hokm.Enabled = False
        Me.NumEmtiazAeleMandi_Hokm.Location = New System.Drawing.Point(153, 714)
        Me.NumEmtiazAeleMandi_Hokm.Maximum = New Decimal(New Integer() {18225, 0, 0, 65536})
        Me.NumEmtiazAeleMandi_Hokm.Name = "NumEmtiazAeleMandi_Hokm"
        Me.NumEmtiazAeleMandi_Hokm.ReadOnly = True
        Me.NumEmtiazAeleMandi_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazAeleMandi_Hokm.TabIndex = 39
        Me.NumEmtiazAeleMandi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumEmtiazAeleMandi_Hokm.ThousandsSeparator = True
        '
        'NumMabeoTefavoteT2BandZM87Isaragran_Hokm
        '
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Enabled = False
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Location = New System.Drawing.Point(3, 687)
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Name = "NumMabeoTefavoteT2BandZM87Isaragran_Hokm"
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.ReadOnly = True
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.TabIndex = 18
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.TabStop = False
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm.ThousandsSeparator = True
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(53, 74)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(102, 21)
        Me.Label51.TabIndex = 34
        Me.Label51.Text = "رتبه (نظام رتبه بندی)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumTadil_Hokm
        '
        Me.NumTadil_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTadil_Hokm.Enabled = False
        Me.NumTadil_Hokm.Location = New System.Drawing.Point(3, 417)
        Me.NumTadil_Hokm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumTadil_Hokm.Name = "NumTadil_Hokm"
        Me.NumTadil_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTadil_Hokm.TabIndex = 34
        Me.NumTadil_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTadil_Hokm.ThousandsSeparator = True
        '
        'NumFogholadeVige_Hokm
        '
        Me.NumFogholadeVige_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeVige_Hokm.Enabled = False
        Me.NumFogholadeVige_Hokm.Location = New System.Drawing.Point(3, 363)
        Me.NumFogholadeVige_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeVige_Hokm.Name = "NumFogholadeVige_Hokm"
        Me.NumFogholadeVige_Hokm.ReadOnly = True
        Me.NumFogholadeVige_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeVige_Hokm.TabIndex = 26
        Me.NumFogholadeVige_Hokm.TabStop = False
        Me.NumFogholadeVige_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeVige_Hokm.ThousandsSeparator = True
        '
        'NumIsargari51_Hokm
        '
        Me.NumIsargari51_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargari51_Hokm.Enabled = False
        Me.NumIsargari51_Hokm.Location = New System.Drawing.Point(3, 660)
        Me.NumIsargari51_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumIsargari51_Hokm.Name = "NumIsargari51_Hokm"
        Me.NumIsargari51_Hokm.ReadOnly = True
        Me.NumIsargari51_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumIsargari51_Hokm.TabIndex = 30
        Me.NumIsargari51_Hokm.TabStop = False
        Me.NumIsargari51_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumIsargari51_Hokm.ThousandsSeparator = True
        '
        'NumFogholAdeShoghl_Hokm
        '
        Me.NumFogholAdeShoghl_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghl_Hokm.Enabled = False
        Me.NumFogholAdeShoghl_Hokm.Location = New System.Drawing.Point(3, 335)
        Me.NumFogholAdeShoghl_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholAdeShoghl_Hokm.Name = "NumFogholAdeShoghl_Hokm"
        Me.NumFogholAdeShoghl_Hokm.ReadOnly = True
        Me.NumFogholAdeShoghl_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghl_Hokm.TabIndex = 28
        Me.NumFogholAdeShoghl_Hokm.TabStop = False
        Me.NumFogholAdeShoghl_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeShoghl_Hokm.ThousandsSeparator = True
        '
        'NumFogholadeSakhtiKar_Hokm
        '
        Me.NumFogholadeSakhtiKar_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeSakhtiKar_Hokm.Enabled = False
        Me.NumFogholadeSakhtiKar_Hokm.Location = New System.Drawing.Point(3, 308)
        Me.NumFogholadeSakhtiKar_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeSakhtiKar_Hokm.Name = "NumFogholadeSakhtiKar_Hokm"
        Me.NumFogholadeSakhtiKar_Hokm.ReadOnly = True
        Me.NumFogholadeSakhtiKar_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeSakhtiKar_Hokm.TabIndex = 24
        Me.NumFogholadeSakhtiKar_Hokm.TabStop = False
        Me.NumFogholadeSakhtiKar_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeSakhtiKar_Hokm.ThousandsSeparator = True
        '
        'NumKhGang_Hokm
        '
        Me.NumKhGang_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKhGang_Hokm.Enabled = False
        Me.NumKhGang_Hokm.Location = New System.Drawing.Point(3, 606)
        Me.NumKhGang_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumKhGang_Hokm.Name = "NumKhGang_Hokm"
        Me.NumKhGang_Hokm.ReadOnly = True
        Me.NumKhGang_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumKhGang_Hokm.TabIndex = 22
        Me.NumKhGang_Hokm.TabStop = False
        Me.NumKhGang_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKhGang_Hokm.ThousandsSeparator = True
        '
        'NumFogholAdeNeshanhaiDolai_Hokm
        '
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Enabled = False
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Location = New System.Drawing.Point(3, 579)
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Name = "NumFogholAdeNeshanhaiDolai_Hokm"
        Me.NumFogholAdeNeshanhaiDolai_Hokm.ReadOnly = True
        Me.NumFogholAdeNeshanhaiDolai_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeNeshanhaiDolai_Hokm.TabIndex = 20
        Me.NumFogholAdeNeshanhaiDolai_Hokm.TabStop = False
        Me.NumFogholAdeNeshanhaiDolai_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeNeshanhaiDolai_Hokm.ThousandsSeparator = True
        '
        'NumFogholadeIsargari_Hokm
        '
        Me.NumFogholadeIsargari_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeIsargari_Hokm.Enabled = False
        Me.NumFogholadeIsargari_Hokm.Location = New System.Drawing.Point(3, 282)
        Me.NumFogholadeIsargari_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeIsargari_Hokm.Name = "NumFogholadeIsargari_Hokm"
        Me.NumFogholadeIsargari_Hokm.ReadOnly = True
        Me.NumFogholadeIsargari_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeIsargari_Hokm.TabIndex = 16
        Me.NumFogholadeIsargari_Hokm.TabStop = False
        Me.NumFogholadeIsargari_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeIsargari_Hokm.ThousandsSeparator = True
        '
        'NumShaghel_Hokm
        '
        Me.NumShaghel_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShaghel_Hokm.Enabled = False
        Me.NumShaghel_Hokm.Location = New System.Drawing.Point(3, 228)
        Me.NumShaghel_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumShaghel_Hokm.Name = "NumShaghel_Hokm"
        Me.NumShaghel_Hokm.ReadOnly = True
        Me.NumShaghel_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumShaghel_Hokm.TabIndex = 12
        Me.NumShaghel_Hokm.TabStop = False
        Me.NumShaghel_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShaghel_Hokm.ThousandsSeparator = True
        '
        'NumFogholadeModiriat_Hokm
        '
        Me.NumFogholadeModiriat_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeModiriat_Hokm.Enabled = False
        Me.NumFogholadeModiriat_Hokm.Location = New System.Drawing.Point(3, 201)
        Me.NumFogholadeModiriat_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeModiriat_Hokm.Name = "NumFogholadeModiriat_Hokm"
        Me.NumFogholadeModiriat_Hokm.ReadOnly = True
        Me.NumFogholadeModiriat_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeModiriat_Hokm.TabIndex = 10
        Me.NumFogholadeModiriat_Hokm.TabStop = False
        Me.NumFogholadeModiriat_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeModiriat_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazFogholadeVige_Hokm
        '
        Me.NumEmtiazFogholadeVige_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeVige_Hokm.DecimalPlaces = 1
        Me.NumEmtiazFogholadeVige_Hokm.Enabled = False
        Me.NumEmtiazFogholadeVige_Hokm.Location = New System.Drawing.Point(153, 363)
        Me.NumEmtiazFogholadeVige_Hokm.Name = "NumEmtiazFogholadeVige_Hokm"
        Me.NumEmtiazFogholadeVige_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeVige_Hokm.Size = New System.Drawing.Size(110, 21)
        Me.NumEmtiazFogholadeVige_Hokm.TabIndex = 25
        Me.NumEmtiazFogholadeVige_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumShoghl_Hokm
        '
        Me.NumShoghl_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShoghl_Hokm.Enabled = False
        Me.NumShoghl_Hokm.Location = New System.Drawing.Point(3, 174)
        Me.NumShoghl_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumShoghl_Hokm.Name = "NumShoghl_Hokm"
        Me.NumShoghl_Hokm.ReadOnly = True
        Me.NumShoghl_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumShoghl_Hokm.TabIndex = 8
        Me.NumShoghl_Hokm.TabStop = False
        Me.NumShoghl_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShoghl_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazFogholAdeShoghl_Hokm
        '
        Me.NumEmtiazFogholAdeShoghl_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghl_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeShoghl_Hokm.Enabled = False
        Me.NumEmtiazFogholAdeShoghl_Hokm.Location = New System.Drawing.Point(153, 336)
        Me.NumEmtiazFogholAdeShoghl_Hokm.Maximum = New Decimal(New Integer() {86625, 0, 0, 65536})
        Me.NumEmtiazFogholAdeShoghl_Hokm.Name = "NumEmtiazFogholAdeShoghl_Hokm"
        Me.NumEmtiazFogholAdeShoghl_Hokm.ReadOnly = True
        Me.NumEmtiazFogholAdeShoghl_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeShoghl_Hokm.TabIndex = 27
        Me.NumEmtiazFogholAdeShoghl_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeSakhtiKar_Hokm
        '
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Enabled = False
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Location = New System.Drawing.Point(153, 309)
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Name = "NumEmtiazFogholadeSakhtiKar_Hokm"
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.TabIndex = 23
        Me.NumEmtiazFogholadeSakhtiKar_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Location = New System.Drawing.Point(87, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, 21)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "مقطع"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumEmtiazKhGang_Hokm
        '
        Me.NumEmtiazKhGang_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKhGang_Hokm.DecimalPlaces = 3
        Me.NumEmtiazKhGang_Hokm.Enabled = False
        Me.NumEmtiazKhGang_Hokm.Location = New System.Drawing.Point(153, 606)
        Me.NumEmtiazKhGang_Hokm.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazKhGang_Hokm.Name = "NumEmtiazKhGang_Hokm"
        Me.NumEmtiazKhGang_Hokm.ReadOnly = True
        Me.NumEmtiazKhGang_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKhGang_Hokm.TabIndex = 21
        Me.NumEmtiazKhGang_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholAdeNeshanhaiDolai_Hokm
        '
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Enabled = False
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Location = New System.Drawing.Point(153, 579)
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Name = "NumEmtiazFogholAdeNeshanhaiDolai_Hokm"
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.ReadOnly = True
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.TabIndex = 19
        Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeIsargari_Hokm
        '
        Me.NumEmtiazFogholadeIsargari_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeIsargari_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeIsargari_Hokm.Enabled = False
        Me.NumEmtiazFogholadeIsargari_Hokm.Location = New System.Drawing.Point(153, 282)
        Me.NumEmtiazFogholadeIsargari_Hokm.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazFogholadeIsargari_Hokm.Name = "NumEmtiazFogholadeIsargari_Hokm"
        Me.NumEmtiazFogholadeIsargari_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeIsargari_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeIsargari_Hokm.TabIndex = 15
        Me.NumEmtiazFogholadeIsargari_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Location = New System.Drawing.Point(3, 152)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(140, 21)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "مبلغ"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumEmtiazShaghel_Hokm
        '
        Me.NumEmtiazShaghel_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShaghel_Hokm.DecimalPlaces = 3
        Me.NumEmtiazShaghel_Hokm.Enabled = False
        Me.NumEmtiazShaghel_Hokm.Location = New System.Drawing.Point(153, 228)
        Me.NumEmtiazShaghel_Hokm.Maximum = New Decimal(New Integer() {86625, 0, 0, 65536})
        Me.NumEmtiazShaghel_Hokm.Name = "NumEmtiazShaghel_Hokm"
        Me.NumEmtiazShaghel_Hokm.ReadOnly = True
        Me.NumEmtiazShaghel_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazShaghel_Hokm.TabIndex = 11
        Me.NumEmtiazShaghel_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeModiriat_Hokm
        '
        Me.NumEmtiazFogholadeModiriat_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeModiriat_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeModiriat_Hokm.Enabled = False
        Me.NumEmtiazFogholadeModiriat_Hokm.Location = New System.Drawing.Point(153, 201)
        Me.NumEmtiazFogholadeModiriat_Hokm.Maximum = New Decimal(New Integer() {11000, 0, 0, 0})
        Me.NumEmtiazFogholadeModiriat_Hokm.Name = "NumEmtiazFogholadeModiriat_Hokm"
        Me.NumEmtiazFogholadeModiriat_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeModiriat_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeModiriat_Hokm.TabIndex = 9
        Me.NumEmtiazFogholadeModiriat_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazShoghl_Hokm
        '
        Me.NumEmtiazShoghl_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShoghl_Hokm.DecimalPlaces = 3
        Me.NumEmtiazShoghl_Hokm.Enabled = False
        Me.NumEmtiazShoghl_Hokm.Location = New System.Drawing.Point(153, 174)
        Me.NumEmtiazShoghl_Hokm.Maximum = New Decimal(New Integer() {11550, 0, 0, 0})
        Me.NumEmtiazShoghl_Hokm.Name = "NumEmtiazShoghl_Hokm"
        Me.NumEmtiazShoghl_Hokm.ReadOnly = True
        Me.NumEmtiazShoghl_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazShoghl_Hokm.TabIndex = 7
        Me.NumEmtiazShoghl_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(153, 152)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(140, 21)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "امتیاز / درصد"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(609, 119)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(330, 21)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "رسته شغلی"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAeleMandi
        '
        Me.LblAeleMandi.BackColor = System.Drawing.Color.Transparent
        Me.LblAeleMandi.Location = New System.Drawing.Point(609, 810)
        Me.LblAeleMandi.Name = "LblAeleMandi"
        Me.LblAeleMandi.Size = New System.Drawing.Size(330, 21)
        Me.LblAeleMandi.TabIndex = 35
        Me.LblAeleMandi.Text = "کمک هزینه عائله مندی"
        Me.LblAeleMandi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTadil
        '
        Me.LblTadil.BackColor = System.Drawing.Color.Transparent
        Me.LblTadil.Location = New System.Drawing.Point(609, 513)
        Me.LblTadil.Name = "LblTadil"
        Me.LblTadil.Size = New System.Drawing.Size(330, 21)
        Me.LblTadil.TabIndex = 0
        Me.LblTadil.Text = "تفاوت جزء1 بند الف تبصره 12 ق ب سال 97"
        Me.LblTadil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeIsargari
        '
        Me.LblFogholadeIsargari.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeIsargari.Location = New System.Drawing.Point(609, 377)
        Me.LblFogholadeIsargari.Name = "LblFogholadeIsargari"
        Me.LblFogholadeIsargari.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeIsargari.TabIndex = 33
        Me.LblFogholadeIsargari.Text = "فوق العاده ایثارگری"
        Me.LblFogholadeIsargari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHadeaghalDaryafti
        '
        Me.LblHadeaghalDaryafti.BackColor = System.Drawing.Color.Transparent
        Me.LblHadeaghalDaryafti.Location = New System.Drawing.Point(612, 727)
        Me.LblHadeaghalDaryafti.Name = "LblHadeaghalDaryafti"
        Me.LblHadeaghalDaryafti.Size = New System.Drawing.Size(330, 21)
        Me.LblHadeaghalDaryafti.TabIndex = 0
        Me.LblHadeaghalDaryafti.Text = "حداقل دریافتی"
        Me.LblHadeaghalDaryafti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTafavotTatbigh_Maghamat
        '
        Me.LblTafavotTatbigh_Maghamat.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbigh_Maghamat.Location = New System.Drawing.Point(609, 918)
        Me.LblTafavotTatbigh_Maghamat.Name = "LblTafavotTatbigh_Maghamat"
        Me.LblTafavotTatbigh_Maghamat.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotTatbigh_Maghamat.TabIndex = 0
        Me.LblTafavotTatbigh_Maghamat.Text = "تفاوت تطبیق مقامات"
        Me.LblTafavotTatbigh_Maghamat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTosea
        '
        Me.LblTosea.BackColor = System.Drawing.Color.Transparent
        Me.LblTosea.Location = New System.Drawing.Point(609, 891)
        Me.LblTosea.Name = "LblTosea"
        Me.LblTosea.Size = New System.Drawing.Size(330, 21)
        Me.LblTosea.TabIndex = 0
        Me.LblTosea.Text = "فوق العاده مناطق کمتر توسعه یافته "
        Me.LblTosea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMabeoTefavoteT2BandZM87Isaragran
        '
        Me.LblMabeoTefavoteT2BandZM87Isaragran.BackColor = System.Drawing.Color.Transparent
        Me.LblMabeoTefavoteT2BandZM87Isaragran.Location = New System.Drawing.Point(609, 783)
        Me.LblMabeoTefavoteT2BandZM87Isaragran.Name = "LblMabeoTefavoteT2BandZM87Isaragran"
        Me.LblMabeoTefavoteT2BandZM87Isaragran.Size = New System.Drawing.Size(330, 21)
        Me.LblMabeoTefavoteT2BandZM87Isaragran.TabIndex = 0
        Me.LblMabeoTefavoteT2BandZM87Isaragran.Text = "مابه التفاوت تبصره 2 بند ذ ماده 87"
        Me.LblMabeoTefavoteT2BandZM87Isaragran.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIsargari51
        '
        Me.LblIsargari51.BackColor = System.Drawing.Color.Transparent
        Me.LblIsargari51.Location = New System.Drawing.Point(609, 756)
        Me.LblIsargari51.Name = "LblIsargari51"
        Me.LblIsargari51.Size = New System.Drawing.Size(330, 21)
        Me.LblIsargari51.TabIndex = 0
        Me.LblIsargari51.Text = "فوق العاده ایثارگری ماده 51"
        Me.LblIsargari51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeRotbeBandi
        '
        Me.LblFogholadeRotbeBandi.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeRotbeBandi.Location = New System.Drawing.Point(609, 486)
        Me.LblFogholadeRotbeBandi.Name = "LblFogholadeRotbeBandi"
        Me.LblFogholadeRotbeBandi.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeRotbeBandi.TabIndex = 33
        Me.LblFogholadeRotbeBandi.Text = "فوق العاده رتبه بندی"
        Me.LblFogholadeRotbeBandi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholAdeShoghl
        '
        Me.LblFogholAdeShoghl.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholAdeShoghl.Location = New System.Drawing.Point(609, 431)
        Me.LblFogholAdeShoghl.Name = "LblFogholAdeShoghl"
        Me.LblFogholAdeShoghl.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholAdeShoghl.TabIndex = 33
        Me.LblFogholAdeShoghl.Text = "فوق العاده شغل"
        Me.LblFogholAdeShoghl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholAdeNeshanhaiDolai_Hokm
        '
        Me.LblFogholAdeNeshanhaiDolai_Hokm.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholAdeNeshanhaiDolai_Hokm.Location = New System.Drawing.Point(612, 673)
        Me.LblFogholAdeNeshanhaiDolai_Hokm.Name = "LblFogholAdeNeshanhaiDolai_Hokm"
        Me.LblFogholAdeNeshanhaiDolai_Hokm.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholAdeNeshanhaiDolai_Hokm.TabIndex = 33
        Me.LblFogholAdeNeshanhaiDolai_Hokm.Text = "فوق العاده نشان دولتی"
        Me.LblFogholAdeNeshanhaiDolai_Hokm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeVige
        '
        Me.LblFogholadeVige.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeVige.Location = New System.Drawing.Point(609, 458)
        Me.LblFogholadeVige.Name = "LblFogholadeVige"
        Me.LblFogholadeVige.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeVige.TabIndex = 33
        Me.LblFogholadeVige.Text = "فوق العاده ويژه"
        Me.LblFogholadeVige.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKhGang
        '
        Me.LblKhGang.BackColor = System.Drawing.Color.Transparent
        Me.LblKhGang.Location = New System.Drawing.Point(612, 700)
        Me.LblKhGang.Name = "LblKhGang"
        Me.LblKhGang.Size = New System.Drawing.Size(330, 21)
        Me.LblKhGang.TabIndex = 33
        Me.LblKhGang.Text = "خدمت در مناطق جنگ زده"
        Me.LblKhGang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(609, 173)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(330, 21)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "رتبه حرفه ای"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(609, 228)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(330, 21)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "رتبه معلم"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(609, 146)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(330, 21)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "رتبه شغلی"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeSakhtiKar
        '
        Me.LblFogholadeSakhtiKar.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeSakhtiKar.Location = New System.Drawing.Point(609, 405)
        Me.LblFogholadeSakhtiKar.Name = "LblFogholadeSakhtiKar"
        Me.LblFogholadeSakhtiKar.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeSakhtiKar.TabIndex = 33
        Me.LblFogholadeSakhtiKar.Text = "فوق العاده سختی کار"
        Me.LblFogholadeSakhtiKar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TbpHamahang
        '
        Me.TbpHamahang.Controls.Add(Me.Ckbbarjestegi)
        Me.TbpHamahang.Controls.Add(Me.CmbMaghta)
        Me.TbpHamahang.Controls.Add(Me.CmbTaahol)
        Me.TbpHamahang.Controls.Add(Me.CmbRotbeh_n)
        Me.TbpHamahang.Controls.Add(Me.CmbReshtehShoghli)
        Me.TbpHamahang.Controls.Add(Me.CmbRastehHam)
        Me.TbpHamahang.Controls.Add(Me.CmbMadrak)
        Me.TbpHamahang.Controls.Add(Me.CmbTypeHokmHam)
        Me.TbpHamahang.Controls.Add(Me.CmbPostHam)
        Me.TbpHamahang.Controls.Add(Me.Label31)
        Me.TbpHamahang.Controls.Add(Me.Label32)
        Me.TbpHamahang.Controls.Add(Me.Label33)
        Me.TbpHamahang.Controls.Add(Me.Label34)
        Me.TbpHamahang.Controls.Add(Me.Label35)
        Me.TbpHamahang.Controls.Add(Me.Label5)
        Me.TbpHamahang.Controls.Add(Me.Label36)
        Me.TbpHamahang.Controls.Add(Me.Label38)
        Me.TbpHamahang.Controls.Add(Me.Label6)
        Me.TbpHamahang.Controls.Add(Me.Label39)
        Me.TbpHamahang.Controls.Add(Me.NumDaraje)
        Me.TbpHamahang.Controls.Add(Me.NumGoroh)
        Me.TbpHamahang.Controls.Add(Me.NumHadeaghalDaryafti_ham)
        Me.TbpHamahang.Controls.Add(Me.NumMabnaHesab)
        Me.TbpHamahang.Controls.Add(Me.NumMabna)
        Me.TbpHamahang.Controls.Add(Me.NumFogholadeShoghlHesab)
        Me.TbpHamahang.Controls.Add(Me.NumFogholadeShoghlHam)
        Me.TbpHamahang.Controls.Add(Me.NumHaghMasoliatHesab)
        Me.TbpHamahang.Controls.Add(Me.NumHaghMasoliat)
        Me.TbpHamahang.Controls.Add(Me.NumAfzayeshSanavati)
        Me.TbpHamahang.Controls.Add(Me.NumJazbHesab)
        Me.TbpHamahang.Controls.Add(Me.NumVijehHesab)
        Me.TbpHamahang.Controls.Add(Me.NumericUpDown15)
        Me.TbpHamahang.Controls.Add(Me.Label28)
        Me.TbpHamahang.Controls.Add(Me.Label20)
        Me.TbpHamahang.Controls.Add(Me.NumericUpDown17)
        Me.TbpHamahang.Controls.Add(Me.Label25)
        Me.TbpHamahang.Controls.Add(Me.NumVigeHAm)
        Me.TbpHamahang.Controls.Add(Me.Label27)
        Me.TbpHamahang.Controls.Add(Me.NumericUpDown14)
        Me.TbpHamahang.Controls.Add(Me.Label18)
        Me.TbpHamahang.Controls.Add(Me.NumSaktiKarHesab)
        Me.TbpHamahang.Controls.Add(Me.Label17)
        Me.TbpHamahang.Controls.Add(Me.NumSaktiKarHam)
        Me.TbpHamahang.Controls.Add(Me.Label16)
        Me.TbpHamahang.Controls.Add(Me.NumBarjastegiHesab)
        Me.TbpHamahang.Controls.Add(Me.NumericUpDown11)
        Me.TbpHamahang.Controls.Add(Me.NumericUpDown9)
        Me.TbpHamahang.Controls.Add(Me.NumBarjastegi)
        Me.TbpHamahang.Controls.Add(Me.NumJazb)
        Me.TbpHamahang.Controls.Add(Me.Label7)
        Me.TbpHamahang.Controls.Add(Me.Label21)
        Me.TbpHamahang.Controls.Add(Me.Label9)
        Me.TbpHamahang.Controls.Add(Me.Label23)
        Me.TbpHamahang.Controls.Add(Me.Label10)
        Me.TbpHamahang.Controls.Add(Me.Label11)
        Me.TbpHamahang.Controls.Add(Me.Label22)
        Me.TbpHamahang.Controls.Add(Me.Label15)
        Me.TbpHamahang.Controls.Add(Me.Label12)
        Me.TbpHamahang.Controls.Add(Me.Label14)
        Me.TbpHamahang.Controls.Add(Me.Label13)
        Me.TbpHamahang.Controls.Add(Me.Label8)
        Me.TbpHamahang.Controls.Add(Me.Label24)
        Me.TbpHamahang.Controls.Add(Me.Label19)
        Me.TbpHamahang.Controls.Add(Me.Label26)
        Me.TbpHamahang.Key = "TbpHamahang"
        Me.TbpHamahang.Location = New System.Drawing.Point(1, 21)
        Me.TbpHamahang.Name = "TbpHamahang"
        Me.TbpHamahang.Size = New System.Drawing.Size(964, 589)
        Me.TbpHamahang.TabStop = True
        Me.TbpHamahang.Text = "قانون نظام هماهنگ پرداخت كاركنان"
        '
        'Ckbbarjestegi
        '
        Me.Ckbbarjestegi.BackColor = System.Drawing.Color.Transparent
        Me.Ckbbarjestegi.Location = New System.Drawing.Point(39, 74)
        Me.Ckbbarjestegi.Name = "Ckbbarjestegi"
        Me.Ckbbarjestegi.Size = New System.Drawing.Size(194, 18)
        Me.Ckbbarjestegi.TabIndex = 52
        Me.Ckbbarjestegi.TabStop = False
        Me.Ckbbarjestegi.Text = "شامل فوق العاده برجستگی می گردد."
        Me.Ckbbarjestegi.UseVisualStyleBackColor = False
        '
        'CmbMaghta
        '
        Me.CmbMaghta.Location = New System.Drawing.Point(284, 150)
        Me.CmbMaghta.Name = "CmbMaghta"
        Me.CmbMaghta.Size = New System.Drawing.Size(145, 21)
        Me.CmbMaghta.TabIndex = 47
        Me.CmbMaghta.TabStop = False
        Me.CmbMaghta.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Location = New System.Drawing.Point(90, 123)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(62, 21)
        Me.CmbTaahol.TabIndex = 46
        Me.CmbTaahol.TabStop = False
        Me.CmbTaahol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRotbeh_n
        '
        Me.CmbRotbeh_n.Location = New System.Drawing.Point(14, 15)
        Me.CmbRotbeh_n.Name = "CmbRotbeh_n"
        Me.CmbRotbeh_n.Size = New System.Drawing.Size(145, 21)
        Me.CmbRotbeh_n.TabIndex = 45
        Me.CmbRotbeh_n.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbReshtehShoghli
        '
        Me.CmbReshtehShoghli.Location = New System.Drawing.Point(14, 42)
        Me.CmbReshtehShoghli.Name = "CmbReshtehShoghli"
        Me.CmbReshtehShoghli.Size = New System.Drawing.Size(145, 21)
        Me.CmbReshtehShoghli.TabIndex = 48
        Me.CmbReshtehShoghli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRastehHam
        '
        Me.CmbRastehHam.Location = New System.Drawing.Point(284, 96)
        Me.CmbRastehHam.Name = "CmbRastehHam"
        Me.CmbRastehHam.Size = New System.Drawing.Size(145, 21)
        Me.CmbRastehHam.TabIndex = 51
        Me.CmbRastehHam.TabStop = False
        Me.CmbRastehHam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Location = New System.Drawing.Point(284, 123)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(145, 21)
        Me.CmbMadrak.TabIndex = 50
        Me.CmbMadrak.TabStop = False
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTypeHokmHam
        '
        Me.CmbTypeHokmHam.Location = New System.Drawing.Point(284, 15)
        Me.CmbTypeHokmHam.Name = "CmbTypeHokmHam"
        Me.CmbTypeHokmHam.Size = New System.Drawing.Size(145, 21)
        Me.CmbTypeHokmHam.TabIndex = 49
        Me.CmbTypeHokmHam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbPostHam
        '
        Me.CmbPostHam.Location = New System.Drawing.Point(284, 42)
        Me.CmbPostHam.Name = "CmbPostHam"
        Me.CmbPostHam.Size = New System.Drawing.Size(145, 21)
        Me.CmbPostHam.TabIndex = 49
        Me.CmbPostHam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(432, 101)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 13)
        Me.Label31.TabIndex = 43
        Me.Label31.Text = "رسته :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(162, 47)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 13)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "رشته شغلی :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(435, 153)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 13)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "مقطع محل خدمت :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(155, 127)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(73, 13)
    End Sub
End Class
