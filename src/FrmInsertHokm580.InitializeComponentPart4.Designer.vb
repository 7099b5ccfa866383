Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Label61.Size = New System.Drawing.Size(26, 21)
        Label61.TabIndex = 56
        Label61.Text = "%"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NumTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTarmim.Enabled = False
        NumTarmim.Location = New System.Drawing.Point(3, 471)
        NumTarmim.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        NumTarmim.Name = "NumTarmim"
        NumTarmim.ReadOnly = True
        NumTarmim.Size = New System.Drawing.Size(140, 21)
        NumTarmim.TabIndex = 55
        NumTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazFogholadeRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazFogholadeRotbeBandi.Enabled = False
        NumEmtiazFogholadeRotbeBandi.Location = New System.Drawing.Point(153, 390)
        NumEmtiazFogholadeRotbeBandi.Name = "NumEmtiazFogholadeRotbeBandi"
        NumEmtiazFogholadeRotbeBandi.ReadOnly = True
        NumEmtiazFogholadeRotbeBandi.Size = New System.Drawing.Size(109, 21)
        NumEmtiazFogholadeRotbeBandi.TabIndex = 52
        NumEmtiazFogholadeRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumFogholadeRotbeBandi.Enabled = False
        NumFogholadeRotbeBandi.Location = New System.Drawing.Point(3, 390)
        NumFogholadeRotbeBandi.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumFogholadeRotbeBandi.Name = "NumFogholadeRotbeBandi"
        NumFogholadeRotbeBandi.Size = New System.Drawing.Size(140, 21)
        NumFogholadeRotbeBandi.TabIndex = 53
        NumFogholadeRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeRotbeBandi.ThousandsSeparator = True
        NumEmtiazFogholadeHemayatGhazai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazFogholadeHemayatGhazai.Enabled = False
        NumEmtiazFogholadeHemayatGhazai.Location = New System.Drawing.Point(151, 876)
        NumEmtiazFogholadeHemayatGhazai.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        NumEmtiazFogholadeHemayatGhazai.Name = "NumEmtiazFogholadeHemayatGhazai"
        NumEmtiazFogholadeHemayatGhazai.ReadOnly = True
        NumEmtiazFogholadeHemayatGhazai.Size = New System.Drawing.Size(140, 21)
        NumEmtiazFogholadeHemayatGhazai.TabIndex = 54
        NumEmtiazFogholadeHemayatGhazai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeHemayatGhazai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumFogholadeHemayatGhazai.Enabled = False
        NumFogholadeHemayatGhazai.Location = New System.Drawing.Point(1, 876)
        NumFogholadeHemayatGhazai.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumFogholadeHemayatGhazai.Name = "NumFogholadeHemayatGhazai"
        NumFogholadeHemayatGhazai.Size = New System.Drawing.Size(140, 21)
        NumFogholadeHemayatGhazai.TabIndex = 55
        NumFogholadeHemayatGhazai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeHemayatGhazai.ThousandsSeparator = True
        NumEmtiazTafavotTatbigh_Yearly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTafavotTatbigh_Yearly.Enabled = False
        NumEmtiazTafavotTatbigh_Yearly.Location = New System.Drawing.Point(151, 849)
        NumEmtiazTafavotTatbigh_Yearly.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        NumEmtiazTafavotTatbigh_Yearly.Name = "NumEmtiazTafavotTatbigh_Yearly"
        NumEmtiazTafavotTatbigh_Yearly.ReadOnly = True
        NumEmtiazTafavotTatbigh_Yearly.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTafavotTatbigh_Yearly.TabIndex = 54
        NumEmtiazTafavotTatbigh_Yearly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotTatbigh_Yearly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTafavotTatbigh_Yearly.Enabled = False
        NumTafavotTatbigh_Yearly.Location = New System.Drawing.Point(1, 849)
        NumTafavotTatbigh_Yearly.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumTafavotTatbigh_Yearly.Name = "NumTafavotTatbigh_Yearly"
        NumTafavotTatbigh_Yearly.Size = New System.Drawing.Size(140, 21)
        NumTafavotTatbigh_Yearly.TabIndex = 55
        NumTafavotTatbigh_Yearly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotTatbigh_Yearly.ThousandsSeparator = True
        Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label57.BackColor = System.Drawing.Color.Transparent
        Label57.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(267, 363)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(26, 21)
        Label57.TabIndex = 39
        Label57.Text = "%"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        CmbPost_Maghamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbPost_Maghamat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CmbPost_Maghamat.FormattingEnabled = True
        CmbPost_Maghamat.Location = New System.Drawing.Point(3, 101)
        CmbPost_Maghamat.Name = "CmbPost_Maghamat"
        CmbPost_Maghamat.Size = New System.Drawing.Size(290, 21)
        CmbPost_Maghamat.TabIndex = 6
        NumEmtiazTafavotTatbighKalanshahr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTafavotTatbighKalanshahr.Enabled = False
        NumEmtiazTafavotTatbighKalanshahr.Location = New System.Drawing.Point(151, 930)
        NumEmtiazTafavotTatbighKalanshahr.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazTafavotTatbighKalanshahr.Name = "NumEmtiazTafavotTatbighKalanshahr"
        NumEmtiazTafavotTatbighKalanshahr.ReadOnly = True
        NumEmtiazTafavotTatbighKalanshahr.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTafavotTatbighKalanshahr.TabIndex = 49
        NumEmtiazTafavotTatbighKalanshahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazTafavotTatbighSal90.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTafavotTatbighSal90.Enabled = False
        NumEmtiazTafavotTatbighSal90.Location = New System.Drawing.Point(151, 903)
        NumEmtiazTafavotTatbighSal90.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazTafavotTatbighSal90.Name = "NumEmtiazTafavotTatbighSal90"
        NumEmtiazTafavotTatbighSal90.ReadOnly = True
        NumEmtiazTafavotTatbighSal90.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTafavotTatbighSal90.TabIndex = 49
        NumEmtiazTafavotTatbighSal90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Location = New System.Drawing.Point(87, 20)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(33, 21)
        Label44.TabIndex = 37
        Label44.Text = "مقطع"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NumEmtiazTafavotTatbigh_Maghamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTafavotTatbigh_Maghamat.Enabled = False
        NumEmtiazTafavotTatbigh_Maghamat.Location = New System.Drawing.Point(151, 822)
        NumEmtiazTafavotTatbigh_Maghamat.Name = "NumEmtiazTafavotTatbigh_Maghamat"
        NumEmtiazTafavotTatbigh_Maghamat.ReadOnly = True
        NumEmtiazTafavotTatbigh_Maghamat.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTafavotTatbigh_Maghamat.TabIndex = 47
        NumEmtiazTafavotTatbigh_Maghamat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazTosea.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTosea.Enabled = False
        NumEmtiazTosea.Location = New System.Drawing.Point(151, 795)
        NumEmtiazTosea.Name = "NumEmtiazTosea"
        NumEmtiazTosea.ReadOnly = True
        NumEmtiazTosea.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTosea.TabIndex = 45
        NumEmtiazTosea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazOlad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazOlad.Location = New System.Drawing.Point(151, 741)
        NumEmtiazOlad.Maximum = New Decimal(New Integer() {945, 0, 0, 0})
        NumEmtiazOlad.Name = "NumEmtiazOlad"
        NumEmtiazOlad.Size = New System.Drawing.Size(140, 21)
        NumEmtiazOlad.TabIndex = 41
        NumEmtiazOlad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        numTafavotTatbigh_Maghamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        numTafavotTatbigh_Maghamat.Enabled = False
        numTafavotTatbigh_Maghamat.Location = New System.Drawing.Point(1, 822)
        numTafavotTatbigh_Maghamat.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        numTafavotTatbigh_Maghamat.Name = "numTafavotTatbigh_Maghamat"
        numTafavotTatbigh_Maghamat.Size = New System.Drawing.Size(140, 21)
        numTafavotTatbigh_Maghamat.TabIndex = 48
        numTafavotTatbigh_Maghamat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        numTafavotTatbigh_Maghamat.ThousandsSeparator = True
        NumEmtiazBadiAboHava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazBadiAboHava.Enabled = False
        NumEmtiazBadiAboHava.Location = New System.Drawing.Point(151, 768)
        NumEmtiazBadiAboHava.Name = "NumEmtiazBadiAboHava"
        NumEmtiazBadiAboHava.ReadOnly = True
        NumEmtiazBadiAboHava.Size = New System.Drawing.Size(140, 21)
        NumEmtiazBadiAboHava.TabIndex = 43
        NumEmtiazBadiAboHava.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTosea.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTosea.Location = New System.Drawing.Point(1, 795)
        NumTosea.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumTosea.Name = "NumTosea"
        NumTosea.Size = New System.Drawing.Size(140, 21)
        NumTosea.TabIndex = 46
        NumTosea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTosea.ThousandsSeparator = True
        NumTafavotTatbighKalanshahr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTafavotTatbighKalanshahr.Location = New System.Drawing.Point(1, 930)
        NumTafavotTatbighKalanshahr.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumTafavotTatbighKalanshahr.Name = "NumTafavotTatbighKalanshahr"
        NumTafavotTatbighKalanshahr.ReadOnly = True
        NumTafavotTatbighKalanshahr.Size = New System.Drawing.Size(140, 21)
        NumTafavotTatbighKalanshahr.TabIndex = 50
        NumTafavotTatbighKalanshahr.TabStop = False
        NumTafavotTatbighKalanshahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotTatbighKalanshahr.ThousandsSeparator = True
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Enabled = False
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Location = New System.Drawing.Point(151, 687)
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Name = "NumEmtiazMabeoTefavoteT2BandZM87Isaragran"
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.ReadOnly = True
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Size = New System.Drawing.Size(140, 21)
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.TabIndex = 17
        NumEmtiazMabeoTefavoteT2BandZM87Isaragran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotTatbighSal90.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTafavotTatbighSal90.Location = New System.Drawing.Point(1, 903)
        NumTafavotTatbighSal90.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumTafavotTatbighSal90.Name = "NumTafavotTatbighSal90"
        NumTafavotTatbighSal90.ReadOnly = True
        NumTafavotTatbighSal90.Size = New System.Drawing.Size(140, 21)
        NumTafavotTatbighSal90.TabIndex = 50
        NumTafavotTatbighSal90.TabStop = False
        NumTafavotTatbighSal90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotTatbighSal90.ThousandsSeparator = True
        NumBadiAboHava.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumBadiAboHava.Location = New System.Drawing.Point(1, 768)
        NumBadiAboHava.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumBadiAboHava.Name = "NumBadiAboHava"
        NumBadiAboHava.Size = New System.Drawing.Size(140, 21)
        NumBadiAboHava.TabIndex = 44
        NumBadiAboHava.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumBadiAboHava.ThousandsSeparator = True
        NumEmtiazHadeaghalDaryafti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazHadeaghalDaryafti.Enabled = False
        NumEmtiazHadeaghalDaryafti.Location = New System.Drawing.Point(153, 633)
        NumEmtiazHadeaghalDaryafti.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazHadeaghalDaryafti.Name = "NumEmtiazHadeaghalDaryafti"
        NumEmtiazHadeaghalDaryafti.ReadOnly = True
        NumEmtiazHadeaghalDaryafti.Size = New System.Drawing.Size(140, 21)
        NumEmtiazHadeaghalDaryafti.TabIndex = 37
        NumEmtiazHadeaghalDaryafti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazIsargari51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazIsargari51.Enabled = False
        NumEmtiazIsargari51.Location = New System.Drawing.Point(151, 660)
        NumEmtiazIsargari51.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazIsargari51.Name = "NumEmtiazIsargari51"
        NumEmtiazIsargari51.ReadOnly = True
        NumEmtiazIsargari51.Size = New System.Drawing.Size(140, 21)
        NumEmtiazIsargari51.TabIndex = 29
        NumEmtiazIsargari51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHadeaghalDaryafti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumHadeaghalDaryafti.Enabled = False
        NumHadeaghalDaryafti.Location = New System.Drawing.Point(1, 633)
        NumHadeaghalDaryafti.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumHadeaghalDaryafti.Name = "NumHadeaghalDaryafti"
        NumHadeaghalDaryafti.Size = New System.Drawing.Size(140, 21)
        NumHadeaghalDaryafti.TabIndex = 38
        NumHadeaghalDaryafti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHadeaghalDaryafti.ThousandsSeparator = True
        NumEmtiazMSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazMSum.DecimalPlaces = 11
        NumEmtiazMSum.Enabled = False
        NumEmtiazMSum.Location = New System.Drawing.Point(150, 1036)
        NumEmtiazMSum.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        NumEmtiazMSum.Name = "NumEmtiazMSum"
        NumEmtiazMSum.ReadOnly = True
        NumEmtiazMSum.Size = New System.Drawing.Size(140, 21)
        NumEmtiazMSum.TabIndex = 35
        NumEmtiazMSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.DecimalPlaces = 11
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(150, 1010)
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(140, 21)
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabIndex = 35
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazAeleMandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazAeleMandi.DecimalPlaces = 1
        NumEmtiazAeleMandi.Location = New System.Drawing.Point(151, 714)
        NumEmtiazAeleMandi.Maximum = New Decimal(New Integer() {18225, 0, 0, 65536})
        NumEmtiazAeleMandi.Name = "NumEmtiazAeleMandi"
        NumEmtiazAeleMandi.Size = New System.Drawing.Size(140, 21)
        NumEmtiazAeleMandi.TabIndex = 39
        NumEmtiazAeleMandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTadil.DecimalPlaces = 11
        NumEmtiazTadil.Enabled = False
        NumEmtiazTadil.Location = New System.Drawing.Point(153, 417)
        NumEmtiazTadil.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazTadil.Name = "NumEmtiazTadil"
        NumEmtiazTadil.ReadOnly = True
        NumEmtiazTadil.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTadil.TabIndex = 33
        NumEmtiazTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumOlad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumOlad.Enabled = False
        NumOlad.Location = New System.Drawing.Point(1, 741)
        NumOlad.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumOlad.Name = "NumOlad"
        NumOlad.ReadOnly = True
        NumOlad.Size = New System.Drawing.Size(140, 21)
        NumOlad.TabIndex = 42
        NumOlad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumOlad.ThousandsSeparator = True
        NumEmtiazTafavotBandYe98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazTafavotBandYe98.DecimalPlaces = 11
        NumEmtiazTafavotBandYe98.Enabled = False
        NumEmtiazTafavotBandYe98.Location = New System.Drawing.Point(153, 444)
        NumEmtiazTafavotBandYe98.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        NumEmtiazTafavotBandYe98.Name = "NumEmtiazTafavotBandYe98"
        NumEmtiazTafavotBandYe98.ReadOnly = True
        NumEmtiazTafavotBandYe98.Size = New System.Drawing.Size(140, 21)
        NumEmtiazTafavotBandYe98.TabIndex = 31
        NumEmtiazTafavotBandYe98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CmbRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbRank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CmbRank.FormattingEnabled = True
        CmbRank.Location = New System.Drawing.Point(166, 128)
        CmbRank.Name = "CmbRank"
        CmbRank.Size = New System.Drawing.Size(127, 21)
        CmbRank.TabIndex = 2
        NumAeleMandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumAeleMandi.Enabled = False
        NumAeleMandi.Location = New System.Drawing.Point(1, 714)
        NumAeleMandi.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumAeleMandi.Name = "NumAeleMandi"
        NumAeleMandi.ReadOnly = True
        NumAeleMandi.Size = New System.Drawing.Size(140, 21)
        NumAeleMandi.TabIndex = 40
        NumAeleMandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumAeleMandi.ThousandsSeparator = True
        NumMsum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumMsum.Enabled = False
        NumMsum.Location = New System.Drawing.Point(0, 1036)
        NumMsum.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumMsum.Name = "NumMsum"
        NumMsum.Size = New System.Drawing.Size(140, 21)
        NumMsum.TabIndex = 36
        NumMsum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumMsum.ThousandsSeparator = True
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(0, 1010)
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(140, 21)
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabIndex = 36
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ThousandsSeparator = True
        NumTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTadil.Enabled = False
        NumTadil.Location = New System.Drawing.Point(3, 417)
        NumTadil.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumTadil.Name = "NumTadil"
        NumTadil.Size = New System.Drawing.Size(140, 21)
        NumTadil.TabIndex = 34
        NumTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTadil.ThousandsSeparator = True
        Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label55.BackColor = System.Drawing.Color.Transparent
        Label55.Location = New System.Drawing.Point(112, 128)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(49, 21)
        Label55.TabIndex = 0
        Label55.Text = "استعداد:"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NumIsargari51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumIsargari51.Enabled = False
        NumIsargari51.Location = New System.Drawing.Point(1, 660)
        NumIsargari51.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        NumIsargari51.Name = "NumIsargari51"
        NumIsargari51.Size = New System.Drawing.Size(140, 21)
        NumIsargari51.TabIndex = 30
        NumIsargari51.TabStop = False
        NumIsargari51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumIsargari51.ThousandsSeparator = True
        NumEmtiazFogholadeVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazFogholadeVige.DecimalPlaces = 1
        NumEmtiazFogholadeVige.Enabled = False
        NumEmtiazFogholadeVige.Location = New System.Drawing.Point(153, 363)
        NumEmtiazFogholadeVige.Name = "NumEmtiazFogholadeVige"
        NumEmtiazFogholadeVige.Size = New System.Drawing.Size(110, 21)
        NumEmtiazFogholadeVige.TabIndex = 25
        NumEmtiazFogholadeVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotBandYe98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumTafavotBandYe98.Enabled = False
        NumTafavotBandYe98.Location = New System.Drawing.Point(3, 444)
        NumTafavotBandYe98.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumTafavotBandYe98.Name = "NumTafavotBandYe98"
        NumTafavotBandYe98.Size = New System.Drawing.Size(140, 21)
        NumTafavotBandYe98.TabIndex = 32
        NumTafavotBandYe98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumTafavotBandYe98.ThousandsSeparator = True
        NumMabeoTefavoteT2BandZM87Isaragran.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumMabeoTefavoteT2BandZM87Isaragran.Enabled = False
        NumMabeoTefavoteT2BandZM87Isaragran.Location = New System.Drawing.Point(1, 687)
        NumMabeoTefavoteT2BandZM87Isaragran.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        NumMabeoTefavoteT2BandZM87Isaragran.Name = "NumMabeoTefavoteT2BandZM87Isaragran"
        NumMabeoTefavoteT2BandZM87Isaragran.Size = New System.Drawing.Size(140, 21)
        NumMabeoTefavoteT2BandZM87Isaragran.TabIndex = 18
        NumMabeoTefavoteT2BandZM87Isaragran.TabStop = False
        NumMabeoTefavoteT2BandZM87Isaragran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumMabeoTefavoteT2BandZM87Isaragran.ThousandsSeparator = True
        Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label54.BackColor = System.Drawing.Color.Transparent
        Label54.Location = New System.Drawing.Point(55, 74)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(102, 21)
        Label54.TabIndex = 34
        Label54.Text = "رتبه (نظام رتبه بندی)"
        Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        NumFogholadeVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumFogholadeVige.Enabled = False
        NumFogholadeVige.Location = New System.Drawing.Point(3, 363)
        NumFogholadeVige.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        NumFogholadeVige.Name = "NumFogholadeVige"
        NumFogholadeVige.Size = New System.Drawing.Size(140, 21)
        NumFogholadeVige.TabIndex = 26
        NumFogholadeVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeVige.ThousandsSeparator = True
        NumFogholAdeNeshanhaiDolai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumFogholAdeNeshanhaiDolai.Enabled = False
        NumFogholAdeNeshanhaiDolai.Location = New System.Drawing.Point(1, 581)
        NumFogholAdeNeshanhaiDolai.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        NumFogholAdeNeshanhaiDolai.Name = "NumFogholAdeNeshanhaiDolai"
        NumFogholAdeNeshanhaiDolai.ReadOnly = True
        NumFogholAdeNeshanhaiDolai.Size = New System.Drawing.Size(140, 21)
        NumFogholAdeNeshanhaiDolai.TabIndex = 19
        NumFogholAdeNeshanhaiDolai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumEmtiazKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumEmtiazKhGang.Enabled = False
        NumEmtiazKhGang.Location = New System.Drawing.Point(151, 608)
        NumEmtiazKhGang.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        NumEmtiazKhGang.Name = "NumEmtiazKhGang"
        NumEmtiazKhGang.ReadOnly = True
        NumEmtiazKhGang.Size = New System.Drawing.Size(140, 21)
        NumEmtiazKhGang.TabIndex = 21
        NumEmtiazKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumKhGang.Enabled = False
        NumKhGang.Location = New System.Drawing.Point(1, 608)
        NumKhGang.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        NumKhGang.Name = "NumKhGang"
        NumKhGang.ReadOnly = True
        NumKhGang.Size = New System.Drawing.Size(140, 21)
        NumKhGang.TabIndex = 22
        NumKhGang.TabStop = False
        NumKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumKhGang.ThousandsSeparator = True
        NumGeradeRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumGeradeRotbe.Enabled = False
        NumGeradeRotbe.Location = New System.Drawing.Point(3, 74)
        NumGeradeRotbe.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        NumGeradeRotbe.Name = "NumGeradeRotbe"
        NumGeradeRotbe.ReadOnly = True
        NumGeradeRotbe.Size = New System.Drawing.Size(50, 21)
        NumGeradeRotbe.TabIndex = 5
        NumGeradeRotbe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Location = New System.Drawing.Point(55, 47)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(65, 21)
        Label53.TabIndex = 0
        Label53.Text = "طبقه شغلی"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        CmbRotbeHerfei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbRotbeHerfei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CmbRotbeHerfei.Enabled = False
        CmbRotbeHerfei.FormattingEnabled = True
        CmbRotbeHerfei.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        CmbRotbeHerfei.Location = New System.Drawing.Point(166, 74)
        CmbRotbeHerfei.Name = "CmbRotbeHerfei"
        CmbRotbeHerfei.Size = New System.Drawing.Size(127, 21)
        CmbRotbeHerfei.TabIndex = 4
        Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Location = New System.Drawing.Point(3, 152)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(140, 21)
        Label3.TabIndex = 31
        Label3.Text = "مبلغ"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Location = New System.Drawing.Point(153, 152)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(140, 21)
        Label2.TabIndex = 6
        Label2.Text = "امتیاز / درصد"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lbl_FogholadeTakhassosi.BackColor = System.Drawing.Color.Transparent
        Lbl_FogholadeTakhassosi.Location = New System.Drawing.Point(612, 594)
        Lbl_FogholadeTakhassosi.Name = "Lbl_FogholadeTakhassosi"
        Lbl_FogholadeTakhassosi.Size = New System.Drawing.Size(330, 21)
        Lbl_FogholadeTakhassosi.TabIndex = 0
        Lbl_FogholadeTakhassosi.Text = "فوق العاده تخصصی"
        Lbl_FogholadeTakhassosi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblFogholadeKhas.BackColor = System.Drawing.Color.Transparent
        LblFogholadeKhas.Location = New System.Drawing.Point(612, 620)
        LblFogholadeKhas.Name = "LblFogholadeKhas"
        LblFogholadeKhas.Size = New System.Drawing.Size(330, 21)
        LblFogholadeKhas.TabIndex = 0
        LblFogholadeKhas.Text = "فوق العاده خاص"
        LblFogholadeKhas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblMSum.BackColor = System.Drawing.Color.Transparent
        LblMSum.Location = New System.Drawing.Point(606, 1132)
        LblMSum.Name = "LblMSum"
        LblMSum.Size = New System.Drawing.Size(330, 21)
        LblMSum.TabIndex = 0
        LblMSum.Text = "مجموع"
        LblMSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.BackColor = System.Drawing.Color.Transparent
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(606, 1106)
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(330, 21)
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabIndex = 0
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Text = "کاهش جز (1) بند الف تبصره 12 ق ب 1400"
        LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        GrpHokm.BackColor = System.Drawing.SystemColors.Control
        GrpHokm.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Office2007
        GrpHokm.Controls.Add(Me.NumFogholadeMashaghelKhadamati_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholadeKhas_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeKhas_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholAdeShoghl_BandZ_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholadeTakhassosi_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholadeModiriat_BandZ_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeTakhassosi_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm)
        GrpHokm.Controls.Add(Me.CmbPerfectTalent_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeModiriat_BandZ_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTarmim_Hokm)
        GrpHokm.Controls.Add(Me.NumTarmim_Hokm)
        GrpHokm.Controls.Add(Me.Label60)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeRotbeBandi_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholadeRotbeBandi_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazFogholadeHemayatGhazai_Hokm)
        GrpHokm.Controls.Add(Me.NumFogholadeHemayatGhazai_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotTatbigh_Yearly_Hokm)
        GrpHokm.Controls.Add(Me.NumTafavotTatbigh_Yearly_Hokm)
        GrpHokm.Controls.Add(Me.Label58)
        GrpHokm.Controls.Add(Me.CmbPost_Maghamat_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotTatbighKalanshahr_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotTatbighSal90_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazHadeaghalDaryafti_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTosea_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazIsargari51_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazBadiAboHava_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotTatbigh_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazTafavotBandYe98_Hokm)
        GrpHokm.Controls.Add(Me.NumTafavotTatbighKalanshahr_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazMSum_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm)
        GrpHokm.Controls.Add(Me.NumTafavotTatbighSal90_Hokm)
        GrpHokm.Controls.Add(Me.NumEmtiazOlad_Hokm)
        GrpHokm.Controls.Add(Me.NumTafavotTatbigh_Maghamat_Hokm)
        GrpHokm.Controls.Add(Me.NumTosea_Hokm)
        GrpHokm.Controls.Add(Me.NumHadeaghalDaryafti_Hokm)
        GrpHokm.Controls.Add(Me.NumBadiAboHava_Hokm)
        GrpHokm.Controls.Add(Me.CmbCourse_Hokm)
        GrpHokm.Controls.Add(Me.NumAeleMandi_Hokm)
        GrpHokm.Controls.Add(Me.NumGeradeRotbe_Hokm)
        GrpHokm.Controls.Add(Me.NumTabaghe_Hokm)
        GrpHokm.Controls.Add(Me.CmbRotbeHerfei_Hokm)
        GrpHokm.Controls.Add(Me.CmbRank_Hokm)
        GrpHokm.Controls.Add(Me.CmbRotbe_Hokm)

    End Sub
#End Region

End Class
