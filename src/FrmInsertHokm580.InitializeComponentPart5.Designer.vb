Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.GrpHokm.Controls.Add(Me.NumEmtiazTadil_Hokm)
        Me.GrpHokm.Controls.Add(Me.CmbRaste_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumOlad_Hokm)
        Me.GrpHokm.Controls.Add(Me.Label52)
        Me.GrpHokm.Controls.Add(Me.NumMSum_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumTafavotBandYe98_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazAeleMandi_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumMabeoTefavoteT2BandZM87Isaragran_Hokm)
        Me.GrpHokm.Controls.Add(Me.Label51)
        Me.GrpHokm.Controls.Add(Me.NumTadil_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumTafavotTatbigh_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholadeVige_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumIsargari51_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholAdeShoghl_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholadeSakhtiKar_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumKhGang_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholAdeNeshanhaiDolai_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholadeIsargari_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumShaghel_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumFogholadeModiriat_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholadeVige_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumShoghl_Hokm)
        Me.GrpHokm.Controls.Add(Me.LblTabagh)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholAdeShoghl_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholadeSakhtiKar_Hokm)
        Me.GrpHokm.Controls.Add(Me.Label50)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazKhGang_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholAdeNeshanhaiDolai_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholadeIsargari_Hokm)
        Me.GrpHokm.Controls.Add(Me.Label76)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazShaghel_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazFogholadeModiriat_Hokm)
        Me.GrpHokm.Controls.Add(Me.NumEmtiazShoghl_Hokm)
        Me.GrpHokm.Controls.Add(Me.Label74)
        Me.GrpHokm.Enabled = False
        Me.GrpHokm.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.GrpHokm.Location = New System.Drawing.Point(307, 96)
        Me.GrpHokm.Name = "GrpHokm"
        Me.GrpHokm.Size = New System.Drawing.Size(296, 1057)
        Me.GrpHokm.TabIndex = 2
        Me.GrpHokm.Text = "حکم پرسنلی"
        Me.GrpHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumFogholadeMashaghelKhadamati_Hokm
        '
        Me.NumFogholadeMashaghelKhadamati_Hokm.Enabled = False
        Me.NumFogholadeMashaghelKhadamati_Hokm.Location = New System.Drawing.Point(3, 553)
        Me.NumFogholadeMashaghelKhadamati_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeMashaghelKhadamati_Hokm.Name = "NumFogholadeMashaghelKhadamati_Hokm"
        Me.NumFogholadeMashaghelKhadamati_Hokm.ReadOnly = True
        Me.NumFogholadeMashaghelKhadamati_Hokm.Size = New System.Drawing.Size(139, 21)
        Me.NumFogholadeMashaghelKhadamati_Hokm.TabIndex = 73
        Me.NumFogholadeMashaghelKhadamati_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeKhas_Hokm
        '
        Me.NumFogholadeKhas_Hokm.Enabled = False
        Me.NumFogholadeKhas_Hokm.Location = New System.Drawing.Point(3, 526)
        Me.NumFogholadeKhas_Hokm.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeKhas_Hokm.Name = "NumFogholadeKhas_Hokm"
        Me.NumFogholadeKhas_Hokm.ReadOnly = True
        Me.NumFogholadeKhas_Hokm.Size = New System.Drawing.Size(139, 21)
        Me.NumFogholadeKhas_Hokm.TabIndex = 73
        Me.NumFogholadeKhas_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeMashaghelKhadamati_Hokm
        '
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Location = New System.Drawing.Point(153, 553)
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Name = "NumEmtiazFogholadeMashaghelKhadamati_Hokm"
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.TabIndex = 72
        Me.NumEmtiazFogholadeMashaghelKhadamati_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeKhas_Hokm
        '
        Me.NumEmtiazFogholadeKhas_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeKhas_Hokm.Location = New System.Drawing.Point(153, 526)
        Me.NumEmtiazFogholadeKhas_Hokm.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.NumEmtiazFogholadeKhas_Hokm.Name = "NumEmtiazFogholadeKhas_Hokm"
        Me.NumEmtiazFogholadeKhas_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeKhas_Hokm.TabIndex = 72
        Me.NumEmtiazFogholadeKhas_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholAdeShoghl_BandZ_Hokm
        '
        Me.NumFogholAdeShoghl_BandZ_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghl_BandZ_Hokm.Enabled = False
        Me.NumFogholAdeShoghl_BandZ_Hokm.Location = New System.Drawing.Point(3, 984)
        Me.NumFogholAdeShoghl_BandZ_Hokm.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholAdeShoghl_BandZ_Hokm.Name = "NumFogholAdeShoghl_BandZ_Hokm"
        Me.NumFogholAdeShoghl_BandZ_Hokm.ReadOnly = True
        Me.NumFogholAdeShoghl_BandZ_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghl_BandZ_Hokm.TabIndex = 71
        Me.NumFogholAdeShoghl_BandZ_Hokm.TabStop = False
        Me.NumFogholAdeShoghl_BandZ_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeShoghl_BandZ_Hokm.ThousandsSeparator = True
        '
        'NumFogholadeTakhassosi_Hokm
        '
        Me.NumFogholadeTakhassosi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeTakhassosi_Hokm.Enabled = False
        Me.NumFogholadeTakhassosi_Hokm.Location = New System.Drawing.Point(3, 498)
        Me.NumFogholadeTakhassosi_Hokm.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumFogholadeTakhassosi_Hokm.Name = "NumFogholadeTakhassosi_Hokm"
        Me.NumFogholadeTakhassosi_Hokm.ReadOnly = True
        Me.NumFogholadeTakhassosi_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeTakhassosi_Hokm.TabIndex = 69
        Me.NumFogholadeTakhassosi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeModiriat_BandZ_Hokm
        '
        Me.NumFogholadeModiriat_BandZ_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeModiriat_BandZ_Hokm.Enabled = False
        Me.NumFogholadeModiriat_BandZ_Hokm.Location = New System.Drawing.Point(3, 957)
        Me.NumFogholadeModiriat_BandZ_Hokm.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholadeModiriat_BandZ_Hokm.Name = "NumFogholadeModiriat_BandZ_Hokm"
        Me.NumFogholadeModiriat_BandZ_Hokm.ReadOnly = True
        Me.NumFogholadeModiriat_BandZ_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeModiriat_BandZ_Hokm.TabIndex = 71
        Me.NumFogholadeModiriat_BandZ_Hokm.TabStop = False
        Me.NumFogholadeModiriat_BandZ_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeModiriat_BandZ_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazFogholadeTakhassosi_Hokm
        '
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Enabled = False
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Location = New System.Drawing.Point(153, 498)
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Name = "NumEmtiazFogholadeTakhassosi_Hokm"
        Me.NumEmtiazFogholadeTakhassosi_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeTakhassosi_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeTakhassosi_Hokm.TabIndex = 69
        Me.NumEmtiazFogholadeTakhassosi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholAdeShoghl_BandZ_Hokm
        '
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Enabled = False
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Location = New System.Drawing.Point(153, 984)
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Name = "NumEmtiazFogholAdeShoghl_BandZ_Hokm"
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.Size = New System.Drawing.Size(141, 21)
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.TabIndex = 70
        Me.NumEmtiazFogholAdeShoghl_BandZ_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbPerfectTalent_Hokm
        '
        Me.CmbPerfectTalent_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfectTalent_Hokm.Location = New System.Drawing.Point(3, 128)
        Me.CmbPerfectTalent_Hokm.Name = "CmbPerfectTalent_Hokm"
        Me.CmbPerfectTalent_Hokm.Size = New System.Drawing.Size(103, 21)
        Me.CmbPerfectTalent_Hokm.TabIndex = 68
        Me.CmbPerfectTalent_Hokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumEmtiazFogholadeModiriat_BandZ_Hokm
        '
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.DecimalPlaces = 3
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Enabled = False
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Location = New System.Drawing.Point(153, 957)
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Name = "NumEmtiazFogholadeModiriat_BandZ_Hokm"
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.Size = New System.Drawing.Size(141, 21)
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.TabIndex = 70
        Me.NumEmtiazFogholadeModiriat_BandZ_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTarmim_Hokm
        '
        Me.NumEmtiazTarmim_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTarmim_Hokm.Location = New System.Drawing.Point(153, 471)
        Me.NumEmtiazTarmim_Hokm.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazTarmim_Hokm.Name = "NumEmtiazTarmim_Hokm"
        Me.NumEmtiazTarmim_Hokm.ReadOnly = True
        Me.NumEmtiazTarmim_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTarmim_Hokm.TabIndex = 55
        Me.NumEmtiazTarmim_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumTarmim_Hokm
        '
        Me.NumTarmim_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTarmim_Hokm.Enabled = False
        Me.NumTarmim_Hokm.Location = New System.Drawing.Point(3, 468)
        Me.NumTarmim_Hokm.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumTarmim_Hokm.Name = "NumTarmim_Hokm"
        Me.NumTarmim_Hokm.ReadOnly = True
        Me.NumTarmim_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTarmim_Hokm.TabIndex = 55
        Me.NumTarmim_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(267, 390)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(26, 21)
        Me.Label60.TabIndex = 54
        Me.Label60.Text = "%"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumEmtiazFogholadeRotbeBandi_Hokm
        '
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Enabled = False
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Location = New System.Drawing.Point(153, 390)
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Name = "NumEmtiazFogholadeRotbeBandi_Hokm"
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.Size = New System.Drawing.Size(110, 21)
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.TabIndex = 52
        Me.NumEmtiazFogholadeRotbeBandi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeRotbeBandi_Hokm
        '
        Me.NumFogholadeRotbeBandi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeRotbeBandi_Hokm.Enabled = False
        Me.NumFogholadeRotbeBandi_Hokm.Location = New System.Drawing.Point(3, 390)
        Me.NumFogholadeRotbeBandi_Hokm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumFogholadeRotbeBandi_Hokm.Name = "NumFogholadeRotbeBandi_Hokm"
        Me.NumFogholadeRotbeBandi_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeRotbeBandi_Hokm.TabIndex = 53
        Me.NumFogholadeRotbeBandi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeRotbeBandi_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazFogholadeHemayatGhazai_Hokm
        '
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Enabled = False
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Location = New System.Drawing.Point(153, 876)
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Name = "NumEmtiazFogholadeHemayatGhazai_Hokm"
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.ReadOnly = True
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.TabIndex = 52
        Me.NumEmtiazFogholadeHemayatGhazai_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeHemayatGhazai_Hokm
        '
        Me.NumFogholadeHemayatGhazai_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeHemayatGhazai_Hokm.Enabled = False
        Me.NumFogholadeHemayatGhazai_Hokm.Location = New System.Drawing.Point(3, 876)
        Me.NumFogholadeHemayatGhazai_Hokm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumFogholadeHemayatGhazai_Hokm.Name = "NumFogholadeHemayatGhazai_Hokm"
        Me.NumFogholadeHemayatGhazai_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeHemayatGhazai_Hokm.TabIndex = 53
        Me.NumFogholadeHemayatGhazai_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeHemayatGhazai_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazTafavotTatbigh_Yearly_Hokm
        '
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Enabled = False
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Location = New System.Drawing.Point(153, 849)
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Name = "NumEmtiazTafavotTatbigh_Yearly_Hokm"
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.TabIndex = 52
        Me.NumEmtiazTafavotTatbigh_Yearly_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumTafavotTatbigh_Yearly_Hokm
        '
        Me.NumTafavotTatbigh_Yearly_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh_Yearly_Hokm.Enabled = False
        Me.NumTafavotTatbigh_Yearly_Hokm.Location = New System.Drawing.Point(3, 849)
        Me.NumTafavotTatbigh_Yearly_Hokm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumTafavotTatbigh_Yearly_Hokm.Name = "NumTafavotTatbigh_Yearly_Hokm"
        Me.NumTafavotTatbigh_Yearly_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh_Yearly_Hokm.TabIndex = 53
        Me.NumTafavotTatbigh_Yearly_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbigh_Yearly_Hokm.ThousandsSeparator = True
        '
        'Label58
        '
        Me.Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(267, 363)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(26, 21)
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "%"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPost_Maghamat_Hokm
        '
        Me.CmbPost_Maghamat_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPost_Maghamat_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPost_Maghamat_Hokm.FormattingEnabled = True
        Me.CmbPost_Maghamat_Hokm.Location = New System.Drawing.Point(3, 101)
        Me.CmbPost_Maghamat_Hokm.Name = "CmbPost_Maghamat_Hokm"
        Me.CmbPost_Maghamat_Hokm.Size = New System.Drawing.Size(290, 21)
        Me.CmbPost_Maghamat_Hokm.TabIndex = 6
        '
        'NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm
        '
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Enabled = False
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Location = New System.Drawing.Point(153, 687)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Name = "NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm"
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.ReadOnly = True
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.TabIndex = 17
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbighKalanshahr_Hokm
        '
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Enabled = False
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Location = New System.Drawing.Point(153, 930)
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Name = "NumEmtiazTafavotTatbighKalanshahr_Hokm"
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.ReadOnly = True
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.TabIndex = 49
        Me.NumEmtiazTafavotTatbighKalanshahr_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbighSal90_Hokm
        '
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Enabled = False
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Location = New System.Drawing.Point(153, 903)
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Name = "NumEmtiazTafavotTatbighSal90_Hokm"
        Me.NumEmtiazTafavotTatbighSal90_Hokm.ReadOnly = True
        Me.NumEmtiazTafavotTatbighSal90_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbighSal90_Hokm.TabIndex = 49
        Me.NumEmtiazTafavotTatbighSal90_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazHadeaghalDaryafti_Hokm
        '
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Enabled = False
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Location = New System.Drawing.Point(153, 633)
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Name = "NumEmtiazHadeaghalDaryafti_Hokm"
        Me.NumEmtiazHadeaghalDaryafti_Hokm.ReadOnly = True
        Me.NumEmtiazHadeaghalDaryafti_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazHadeaghalDaryafti_Hokm.TabIndex = 37
        Me.NumEmtiazHadeaghalDaryafti_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbigh_Maghamat_Hokm
        '
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Enabled = False
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Location = New System.Drawing.Point(153, 822)
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Name = "NumEmtiazTafavotTatbigh_Maghamat_Hokm"
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.TabIndex = 47
        Me.NumEmtiazTafavotTatbigh_Maghamat_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTosea_Hokm
        '
        Me.NumEmtiazTosea_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTosea_Hokm.Enabled = False
        Me.NumEmtiazTosea_Hokm.Location = New System.Drawing.Point(153, 795)
        Me.NumEmtiazTosea_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTosea_Hokm.Name = "NumEmtiazTosea_Hokm"
        Me.NumEmtiazTosea_Hokm.ReadOnly = True
        Me.NumEmtiazTosea_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTosea_Hokm.TabIndex = 45
        Me.NumEmtiazTosea_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazIsargari51_Hokm
        '
        Me.NumEmtiazIsargari51_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargari51_Hokm.Enabled = False
        Me.NumEmtiazIsargari51_Hokm.Location = New System.Drawing.Point(153, 660)
        Me.NumEmtiazIsargari51_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazIsargari51_Hokm.Name = "NumEmtiazIsargari51_Hokm"
        Me.NumEmtiazIsargari51_Hokm.ReadOnly = True
        Me.NumEmtiazIsargari51_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazIsargari51_Hokm.TabIndex = 29
        Me.NumEmtiazIsargari51_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazBadiAboHava_Hokm
        '
        Me.NumEmtiazBadiAboHava_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazBadiAboHava_Hokm.Enabled = False
        Me.NumEmtiazBadiAboHava_Hokm.Location = New System.Drawing.Point(153, 768)
        Me.NumEmtiazBadiAboHava_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazBadiAboHava_Hokm.Name = "NumEmtiazBadiAboHava_Hokm"
        Me.NumEmtiazBadiAboHava_Hokm.ReadOnly = True
        Me.NumEmtiazBadiAboHava_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazBadiAboHava_Hokm.TabIndex = 43
        Me.NumEmtiazBadiAboHava_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbigh_Hokm
        '
        Me.NumEmtiazTafavotTatbigh_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_Hokm.Enabled = False
        Me.NumEmtiazTafavotTatbigh_Hokm.Location = New System.Drawing.Point(153, 255)
        Me.NumEmtiazTafavotTatbigh_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbigh_Hokm.Name = "NumEmtiazTafavotTatbigh_Hokm"
        Me.NumEmtiazTafavotTatbigh_Hokm.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh_Hokm.TabIndex = 13
        Me.NumEmtiazTafavotTatbigh_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotBandYe98_Hokm
        '
        Me.NumEmtiazTafavotBandYe98_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotBandYe98_Hokm.DecimalPlaces = 11
        Me.NumEmtiazTafavotBandYe98_Hokm.Location = New System.Drawing.Point(153, 444)
        Me.NumEmtiazTafavotBandYe98_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotBandYe98_Hokm.Name = "NumEmtiazTafavotBandYe98_Hokm"
        Me.NumEmtiazTafavotBandYe98_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotBandYe98_Hokm.TabIndex = 31
        Me.NumEmtiazTafavotBandYe98_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumTafavotTatbighKalanshahr_Hokm
        '
        Me.NumTafavotTatbighKalanshahr_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighKalanshahr_Hokm.Enabled = False
        Me.NumTafavotTatbighKalanshahr_Hokm.Location = New System.Drawing.Point(3, 930)
        Me.NumTafavotTatbighKalanshahr_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumTafavotTatbighKalanshahr_Hokm.Name = "NumTafavotTatbighKalanshahr_Hokm"
        Me.NumTafavotTatbighKalanshahr_Hokm.ReadOnly = True
        Me.NumTafavotTatbighKalanshahr_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbighKalanshahr_Hokm.TabIndex = 50
        Me.NumTafavotTatbighKalanshahr_Hokm.TabStop = False
        Me.NumTafavotTatbighKalanshahr_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbighKalanshahr_Hokm.ThousandsSeparator = True
        '
        'NumEmtiazMSum_Hokm
        '
        Me.NumEmtiazMSum_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazMSum_Hokm.DecimalPlaces = 11
        Me.NumEmtiazMSum_Hokm.Enabled = False
        Me.NumEmtiazMSum_Hokm.Location = New System.Drawing.Point(153, 1035)
        Me.NumEmtiazMSum_Hokm.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumEmtiazMSum_Hokm.Name = "NumEmtiazMSum_Hokm"
        Me.NumEmtiazMSum_Hokm.ReadOnly = True
        Me.NumEmtiazMSum_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazMSum_Hokm.TabIndex = 35
        Me.NumEmtiazMSum_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
        '
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.DecimalPlaces = 11
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Location = New System.Drawing.Point(153, 1009)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Name = "NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.TabIndex = 35
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazOlad_Hokm
        '
        Me.NumEmtiazOlad_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazOlad_Hokm.Enabled = False
        Me.NumEmtiazOlad_Hokm.Location = New System.Drawing.Point(153, 741)
        Me.NumEmtiazOlad_Hokm.Maximum = New Decimal(New Integer() {945, 0, 0, 0})
        Me.NumEmtiazOlad_Hokm.Name = "NumEmtiazOlad_Hokm"
        Me.NumEmtiazOlad_Hokm.ReadOnly = True
        Me.NumEmtiazOlad_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazOlad_Hokm.TabIndex = 41
        Me.NumEmtiazOlad_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumTafavotTatbigh_Maghamat_Hokm
        '
        Me.NumTafavotTatbigh_Maghamat_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh_Maghamat_Hokm.Enabled = False
        Me.NumTafavotTatbigh_Maghamat_Hokm.Location = New System.Drawing.Point(3, 822)
        Me.NumTafavotTatbigh_Maghamat_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumTafavotTatbigh_Maghamat_Hokm.Name = "NumTafavotTatbigh_Maghamat_Hokm"
        Me.NumTafavotTatbigh_Maghamat_Hokm.ReadOnly = True
        Me.NumTafavotTatbigh_Maghamat_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTafavotTatbigh_Maghamat_Hokm.TabIndex = 48
        Me.NumTafavotTatbigh_Maghamat_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbigh_Maghamat_Hokm.ThousandsSeparator = True
        '
        'NumTosea_Hokm
        '
        Me.NumTosea_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTosea_Hokm.Enabled = False
        Me.NumTosea_Hokm.Location = New System.Drawing.Point(3, 795)
        Me.NumTosea_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumTosea_Hokm.Name = "NumTosea_Hokm"
        Me.NumTosea_Hokm.ReadOnly = True
        Me.NumTosea_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumTosea_Hokm.TabIndex = 46
        Me.NumTosea_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTosea_Hokm.ThousandsSeparator = True
        '
        'NumHadeaghalDaryafti_Hokm
        '
        Me.NumHadeaghalDaryafti_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHadeaghalDaryafti_Hokm.Enabled = False
        Me.NumHadeaghalDaryafti_Hokm.Location = New System.Drawing.Point(3, 633)
        Me.NumHadeaghalDaryafti_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumHadeaghalDaryafti_Hokm.Name = "NumHadeaghalDaryafti_Hokm"
        Me.NumHadeaghalDaryafti_Hokm.ReadOnly = True
        Me.NumHadeaghalDaryafti_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumHadeaghalDaryafti_Hokm.TabIndex = 38
        Me.NumHadeaghalDaryafti_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumHadeaghalDaryafti_Hokm.ThousandsSeparator = True
        '
        'NumBadiAboHava_Hokm
        '
        Me.NumBadiAboHava_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBadiAboHava_Hokm.Enabled = False
        Me.NumBadiAboHava_Hokm.Location = New System.Drawing.Point(3, 768)
        Me.NumBadiAboHava_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumBadiAboHava_Hokm.Name = "NumBadiAboHava_Hokm"
        Me.NumBadiAboHava_Hokm.ReadOnly = True
        Me.NumBadiAboHava_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumBadiAboHava_Hokm.TabIndex = 44
        Me.NumBadiAboHava_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumBadiAboHava_Hokm.ThousandsSeparator = True
        '
        'CmbCourse_Hokm
        '
        Me.CmbCourse_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCourse_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCourse_Hokm.FormattingEnabled = True
        Me.CmbCourse_Hokm.Location = New System.Drawing.Point(3, 20)
        Me.CmbCourse_Hokm.Name = "CmbCourse_Hokm"
        Me.CmbCourse_Hokm.Size = New System.Drawing.Size(83, 21)
        Me.CmbCourse_Hokm.TabIndex = 1
        '
        'NumAeleMandi_Hokm
        '
        Me.NumAeleMandi_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAeleMandi_Hokm.Enabled = False
        Me.NumAeleMandi_Hokm.Location = New System.Drawing.Point(3, 714)
        Me.NumAeleMandi_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumAeleMandi_Hokm.Name = "NumAeleMandi_Hokm"
        Me.NumAeleMandi_Hokm.ReadOnly = True
        Me.NumAeleMandi_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumAeleMandi_Hokm.TabIndex = 40
        Me.NumAeleMandi_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumGeradeRotbe_Hokm
        '
        Me.NumGeradeRotbe_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGeradeRotbe_Hokm.Enabled = False
        Me.NumGeradeRotbe_Hokm.Location = New System.Drawing.Point(3, 74)
        Me.NumGeradeRotbe_Hokm.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumGeradeRotbe_Hokm.Name = "NumGeradeRotbe_Hokm"
        Me.NumGeradeRotbe_Hokm.ReadOnly = True
        Me.NumGeradeRotbe_Hokm.Size = New System.Drawing.Size(50, 21)
        Me.NumGeradeRotbe_Hokm.TabIndex = 5
        Me.NumGeradeRotbe_Hokm.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumTabaghe_Hokm
        '
        Me.NumTabaghe_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabaghe_Hokm.Enabled = False
        Me.NumTabaghe_Hokm.Location = New System.Drawing.Point(3, 47)
        Me.NumTabaghe_Hokm.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumTabaghe_Hokm.Name = "NumTabaghe_Hokm"
        Me.NumTabaghe_Hokm.ReadOnly = True
        Me.NumTabaghe_Hokm.Size = New System.Drawing.Size(50, 21)
        Me.NumTabaghe_Hokm.TabIndex = 3
        Me.NumTabaghe_Hokm.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'CmbRotbeHerfei_Hokm
        '
        Me.CmbRotbeHerfei_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeHerfei_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRotbeHerfei_Hokm.FormattingEnabled = True
        Me.CmbRotbeHerfei_Hokm.Location = New System.Drawing.Point(166, 74)
        Me.CmbRotbeHerfei_Hokm.Name = "CmbRotbeHerfei_Hokm"
        Me.CmbRotbeHerfei_Hokm.Size = New System.Drawing.Size(127, 21)
        Me.CmbRotbeHerfei_Hokm.TabIndex = 4
        '
        'CmbRank_Hokm
        '
        Me.CmbRank_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRank_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRank_Hokm.FormattingEnabled = True
        Me.CmbRank_Hokm.Location = New System.Drawing.Point(166, 128)
        Me.CmbRank_Hokm.Name = "CmbRank_Hokm"
        Me.CmbRank_Hokm.Size = New System.Drawing.Size(127, 21)
        Me.CmbRank_Hokm.TabIndex = 2
        '
        'CmbRotbe_Hokm
        '
        Me.CmbRotbe_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRotbe_Hokm.FormattingEnabled = True
        Me.CmbRotbe_Hokm.Location = New System.Drawing.Point(128, 47)
        Me.CmbRotbe_Hokm.Name = "CmbRotbe_Hokm"
        Me.CmbRotbe_Hokm.Size = New System.Drawing.Size(165, 21)
        Me.CmbRotbe_Hokm.TabIndex = 2
        '
        'NumEmtiazTadil_Hokm
        '
        Me.NumEmtiazTadil_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTadil_Hokm.DecimalPlaces = 11
        Me.NumEmtiazTadil_Hokm.Location = New System.Drawing.Point(153, 417)
        Me.NumEmtiazTadil_Hokm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTadil_Hokm.Name = "NumEmtiazTadil_Hokm"
        Me.NumEmtiazTadil_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTadil_Hokm.TabIndex = 33
        Me.NumEmtiazTadil_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbRaste_Hokm
        '
        Me.CmbRaste_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRaste_Hokm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRaste_Hokm.FormattingEnabled = True
        Me.CmbRaste_Hokm.Location = New System.Drawing.Point(128, 20)
        Me.CmbRaste_Hokm.Name = "CmbRaste_Hokm"
        Me.CmbRaste_Hokm.Size = New System.Drawing.Size(165, 21)
        Me.CmbRaste_Hokm.TabIndex = 0
        '
        'NumOlad_Hokm
        '
        Me.NumOlad_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOlad_Hokm.Enabled = False
        Me.NumOlad_Hokm.Location = New System.Drawing.Point(3, 741)
        Me.NumOlad_Hokm.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumOlad_Hokm.Name = "NumOlad_Hokm"
        Me.NumOlad_Hokm.ReadOnly = True
        Me.NumOlad_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumOlad_Hokm.TabIndex = 42
        Me.NumOlad_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumOlad_Hokm.ThousandsSeparator = True
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(112, 128)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 21)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "استعداد:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumMSum_Hokm
        '
        Me.NumMSum_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMSum_Hokm.Enabled = False
        Me.NumMSum_Hokm.Location = New System.Drawing.Point(3, 1036)
        Me.NumMSum_Hokm.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumMSum_Hokm.Name = "NumMSum_Hokm"
        Me.NumMSum_Hokm.Size = New System.Drawing.Size(140, 21)
        Me.NumMSum_Hokm.TabIndex = 36
        '
    End Sub

End Class
