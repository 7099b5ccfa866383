Partial Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'Label4
        '
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "سال بازنشستگی :"
        '
        'LblTafavotTatbigh
        '
        Me.LblTafavotTatbigh.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbigh.Location = New System.Drawing.Point(609, 351)
        Me.LblTafavotTatbigh.Name = "LblTafavotTatbigh"
        Me.LblTafavotTatbigh.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotTatbigh.TabIndex = 33
        Me.LblTafavotTatbigh.Text = "تفاوت تطبیق"
        Me.LblTafavotTatbigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumSal
        '
        Me.NumSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSal.Enabled = False
        Me.NumSal.Location = New System.Drawing.Point(400, 5)
        Me.NumSal.Maximum = New Decimal(New Integer() {1393, 0, 0, 0})
        Me.NumSal.Minimum = New Decimal(New Integer() {1388, 0, 0, 0})
        Me.NumSal.Name = "NumSal"
        Me.NumSal.ReadOnly = True
        Me.NumSal.Size = New System.Drawing.Size(67, 21)
        Me.NumSal.TabIndex = 3
        Me.NumSal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumSal.Value = New Decimal(New Integer() {1393, 0, 0, 0})
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Inset
        Me.grpBack.Controls.Add(Me.Ckb_BandZ)
        Me.grpBack.Controls.Add(Me.cmbTypeHokm)
        Me.grpBack.Controls.Add(Me.TbMain)
        Me.grpBack.Controls.Add(Me.Btnok)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.LblDtStart)
        Me.grpBack.Controls.Add(Me.TxtDtEnd)
        Me.grpBack.Controls.Add(Me.TxtDtStart)
        Me.grpBack.Controls.Add(Me.LblDtEnd)
        Me.grpBack.Controls.Add(Me.NumDefaultZarib)
        Me.grpBack.Controls.Add(Me.NumSal)
        Me.grpBack.Controls.Add(Me.Label41)
        Me.grpBack.Controls.Add(Me.Label4)
        Me.grpBack.Controls.Add(Me.Label29)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpBack.Size = New System.Drawing.Size(972, 676)
        Me.grpBack.TabIndex = 0
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Ckb_BandZ
        '
        Me.Ckb_BandZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BandZ.AutoSize = True
        Me.Ckb_BandZ.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BandZ.Location = New System.Drawing.Point(337, 649)
        Me.Ckb_BandZ.Name = "Ckb_BandZ"
        Me.Ckb_BandZ.Size = New System.Drawing.Size(243, 18)
        Me.Ckb_BandZ.TabIndex = 9
        Me.Ckb_BandZ.Text = "مشمول تبصره 2 بند ذ ماده 87 ایثارگران می باشد"
        Me.Ckb_BandZ.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(0, 31)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(966, 611)
        Me.TbMain.TabIndex = 5
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpKhadamat, Me.TbpHamahang, Me.TbpCalculator_Calculated, Me.TbpCalculator_Current, Me.TbpCalculator_Source})
        Me.TbMain.TabStop = False
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'TbpKhadamat
        '
        Me.TbpKhadamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpKhadamat.AutoScroll = True
        Me.TbpKhadamat.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TbpKhadamat.AutoScrollMinSize = New System.Drawing.Size(5, 5)
        Me.TbpKhadamat.Controls.Add(Me.GrpBackKhadamat)
        Me.TbpKhadamat.Key = "TbpKhadamat"
        Me.TbpKhadamat.Location = New System.Drawing.Point(1, 21)
        Me.TbpKhadamat.Name = "TbpKhadamat"
        Me.TbpKhadamat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpKhadamat.Size = New System.Drawing.Size(964, 589)
        Me.TbpKhadamat.TabStop = True
        Me.TbpKhadamat.Text = "قانون مدیریت خدمات كشوری"
        '
        'GrpBackKhadamat
        '
        Me.GrpBackKhadamat.AutoScroll = True
        Me.GrpBackKhadamat.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.PanelInnerBorder
        Me.GrpBackKhadamat.Controls.Add(Me.Label84)
        Me.GrpBackKhadamat.Controls.Add(Me.Label43)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeModiriat_BandZ)
        Me.GrpBackKhadamat.Controls.Add(Me.BtnSelectXPost)
        Me.GrpBackKhadamat.Controls.Add(Me.CmbNamePost)
        Me.GrpBackKhadamat.Controls.Add(Me.CmbCodePost)
        Me.GrpBackKhadamat.Controls.Add(Me.BtnSelectPost)
        Me.GrpBackKhadamat.Controls.Add(Me.cmbCodePostCalrorio)
        Me.GrpBackKhadamat.Controls.Add(Me.cmbNamePost_Calrorio)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotTatbighSal90)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeHemayatGhazai)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotTatbigh_Yearly_Hokm)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotTatbigh)
        Me.GrpBackKhadamat.Controls.Add(Me.Label56)
        Me.GrpBackKhadamat.Controls.Add(Me.LblBadiAboHava)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotTatbighKalanshahr)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeModiriat)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTarmim)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotBandYe98)
        Me.GrpBackKhadamat.Controls.Add(Me.CkbLoad_From_Personli)
        Me.GrpBackKhadamat.Controls.Add(Me.NumDarsadZarib)
        Me.GrpBackKhadamat.Controls.Add(Me.LblOlad)
        Me.GrpBackKhadamat.Controls.Add(Me.LblShaghel)
        Me.GrpBackKhadamat.Controls.Add(Me.Label73)
        Me.GrpBackKhadamat.Controls.Add(Me.Label45)
        Me.GrpBackKhadamat.Controls.Add(Me.LblPost)
        Me.GrpBackKhadamat.Controls.Add(Me.GrpForm580)
        Me.GrpBackKhadamat.Controls.Add(Me.Lbl_FogholadeTakhassosi)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeKhas)
        Me.GrpBackKhadamat.Controls.Add(Me.LblMSum)
        Me.GrpBackKhadamat.Controls.Add(Me.LblKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Me.GrpBackKhadamat.Controls.Add(Me.GrpHokm)
        Me.GrpBackKhadamat.Controls.Add(Me.Label42)
        Me.GrpBackKhadamat.Controls.Add(Me.LblAeleMandi)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTadil)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeIsargari)
        Me.GrpBackKhadamat.Controls.Add(Me.LblHadeaghalDaryafti)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTafavotTatbigh_Maghamat)
        Me.GrpBackKhadamat.Controls.Add(Me.LblTosea)
        Me.GrpBackKhadamat.Controls.Add(Me.LblMabeoTefavoteT2BandZM87Isaragran)
        Me.GrpBackKhadamat.Controls.Add(Me.LblIsargari51)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeRotbeBandi)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholAdeShoghl)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholAdeNeshanhaiDolai_Hokm)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeVige)
        Me.GrpBackKhadamat.Controls.Add(Me.lblRotbe)
        Me.GrpBackKhadamat.Controls.Add(Me.LblKhGang)
        Me.GrpBackKhadamat.Controls.Add(Me.Label40)
        Me.GrpBackKhadamat.Controls.Add(Me.Label62)
        Me.GrpBackKhadamat.Controls.Add(Me.Label30)
        Me.GrpBackKhadamat.Controls.Add(Me.LblFogholadeSakhtiKar)
        Me.GrpBackKhadamat.Controls.Add(Me.Label1)
        Me.GrpBackKhadamat.Controls.Add(Me.LblEmtiazShoghl)
        Me.GrpBackKhadamat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBackKhadamat.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBackKhadamat.Location = New System.Drawing.Point(0, 0)
        Me.GrpBackKhadamat.Name = "GrpBackKhadamat"
        Me.GrpBackKhadamat.Size = New System.Drawing.Size(964, 589)
        Me.GrpBackKhadamat.TabIndex = 0
        Me.GrpBackKhadamat.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Location = New System.Drawing.Point(606, 647)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(330, 21)
        Me.Label84.TabIndex = 48
        Me.Label84.Text = "فوق العاده مدرسه یاران"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(606, 1080)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(330, 21)
        Me.Label43.TabIndex = 47
        Me.Label43.Text = "فوق العاده شغل موثر در فوق العاده ویژه"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeModiriat_BandZ
        '
        Me.LblFogholadeModiriat_BandZ.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeModiriat_BandZ.Location = New System.Drawing.Point(606, 1053)
        Me.LblFogholadeModiriat_BandZ.Name = "LblFogholadeModiriat_BandZ"
        Me.LblFogholadeModiriat_BandZ.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeModiriat_BandZ.TabIndex = 47
        Me.LblFogholadeModiriat_BandZ.Text = "فوق العاده مدیریت موثر در فوق العاده ویژه"
        Me.LblFogholadeModiriat_BandZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSelectXPost
        '
        Me.BtnSelectXPost.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.ImageAndText
        Me.BtnSelectXPost.Location = New System.Drawing.Point(10, 40)
        Me.BtnSelectXPost.Name = "BtnSelectXPost"
        Me.BtnSelectXPost.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXPost.TabIndex = 46
        Me.BtnSelectXPost.Text = "انصراف"
        Me.BtnSelectXPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbNamePost
        '
        Me.CmbNamePost.Location = New System.Drawing.Point(40, 13)
        Me.CmbNamePost.Name = "CmbNamePost"
        Me.CmbNamePost.Size = New System.Drawing.Size(479, 21)
        Me.CmbNamePost.TabIndex = 44
        Me.CmbNamePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbCodePost
        '
        Me.CmbCodePost.Location = New System.Drawing.Point(525, 13)
        Me.CmbCodePost.Name = "CmbCodePost"
        Me.CmbCodePost.Size = New System.Drawing.Size(75, 21)
        Me.CmbCodePost.TabIndex = 42
        Me.CmbCodePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnSelectPost
        '
        Me.BtnSelectPost.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.ImageAndText
        Me.BtnSelectPost.Location = New System.Drawing.Point(10, 13)
        Me.BtnSelectPost.Name = "BtnSelectPost"
        Me.BtnSelectPost.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectPost.TabIndex = 45
        Me.BtnSelectPost.Text = "انصراف"
        Me.BtnSelectPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbCodePostCalrorio
        '
        Me.cmbCodePostCalrorio.HasImage = False
        Me.cmbCodePostCalrorio.Location = New System.Drawing.Point(525, 40)
        Me.cmbCodePostCalrorio.Name = "cmbCodePostCalrorio"
        Me.cmbCodePostCalrorio.Size = New System.Drawing.Size(75, 21)
        Me.cmbCodePostCalrorio.TabIndex = 41
        Me.cmbCodePostCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbNamePost_Calrorio
        '
        Me.cmbNamePost_Calrorio.HasImage = False
        Me.cmbNamePost_Calrorio.Location = New System.Drawing.Point(40, 40)
        Me.cmbNamePost_Calrorio.Name = "cmbNamePost_Calrorio"
        Me.cmbNamePost_Calrorio.Size = New System.Drawing.Size(479, 21)
        Me.cmbNamePost_Calrorio.TabIndex = 41
        Me.cmbNamePost_Calrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblTafavotTatbighSal90
        '
        Me.LblTafavotTatbighSal90.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbighSal90.Location = New System.Drawing.Point(606, 1000)
        Me.LblTafavotTatbighSal90.Name = "LblTafavotTatbighSal90"
        Me.LblTafavotTatbighSal90.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotTatbighSal90.TabIndex = 39
        Me.LblTafavotTatbighSal90.Text = "تفاوت تطبیق سال 90"
        Me.LblTafavotTatbighSal90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeHemayatGhazai
        '
        Me.LblFogholadeHemayatGhazai.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeHemayatGhazai.Location = New System.Drawing.Point(609, 972)
        Me.LblFogholadeHemayatGhazai.Name = "LblFogholadeHemayatGhazai"
        Me.LblFogholadeHemayatGhazai.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeHemayatGhazai.TabIndex = 39
        Me.LblFogholadeHemayatGhazai.Text = "فوق العاده حمایت قضایی"
        Me.LblFogholadeHemayatGhazai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTafavotTatbigh_Yearly_Hokm
        '
        Me.LblTafavotTatbigh_Yearly_Hokm.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbigh_Yearly_Hokm.Location = New System.Drawing.Point(609, 945)
        Me.LblTafavotTatbigh_Yearly_Hokm.Name = "LblTafavotTatbigh_Yearly_Hokm"
        Me.LblTafavotTatbigh_Yearly_Hokm.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotTatbigh_Yearly_Hokm.TabIndex = 39
        Me.LblTafavotTatbigh_Yearly_Hokm.Text = "تفاوت با حداقل حقوق سالانه"
        Me.LblTafavotTatbigh_Yearly_Hokm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(609, 200)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(330, 21)
        Me.Label56.TabIndex = 38
        Me.Label56.Text = " عنوان پست مقامات"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBadiAboHava
        '
        Me.LblBadiAboHava.BackColor = System.Drawing.Color.Transparent
        Me.LblBadiAboHava.Location = New System.Drawing.Point(609, 864)
        Me.LblBadiAboHava.Name = "LblBadiAboHava"
        Me.LblBadiAboHava.Size = New System.Drawing.Size(330, 21)
        Me.LblBadiAboHava.TabIndex = 36
        Me.LblBadiAboHava.Text = "بدی آب و هوا"
        Me.LblBadiAboHava.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTafavotTatbighKalanshahr
        '
        Me.LblTafavotTatbighKalanshahr.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotTatbighKalanshahr.Location = New System.Drawing.Point(606, 1026)
        Me.LblTafavotTatbighKalanshahr.Name = "LblTafavotTatbighKalanshahr"
        Me.LblTafavotTatbighKalanshahr.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotTatbighKalanshahr.TabIndex = 0
        Me.LblTafavotTatbighKalanshahr.Text = "تفاوت تطبیق کلانشهرها"
        Me.LblTafavotTatbighKalanshahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFogholadeModiriat
        '
        Me.LblFogholadeModiriat.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeModiriat.Location = New System.Drawing.Point(609, 297)
        Me.LblFogholadeModiriat.Name = "LblFogholadeModiriat"
        Me.LblFogholadeModiriat.Size = New System.Drawing.Size(330, 21)
        Me.LblFogholadeModiriat.TabIndex = 0
        Me.LblFogholadeModiriat.Text = "فوق العاده مدیریت"
        Me.LblFogholadeModiriat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTarmim
        '
        Me.LblTarmim.BackColor = System.Drawing.Color.Transparent
        Me.LblTarmim.Location = New System.Drawing.Point(612, 567)
        Me.LblTarmim.Name = "LblTarmim"
        Me.LblTarmim.Size = New System.Drawing.Size(330, 21)
        Me.LblTarmim.TabIndex = 0
        Me.LblTarmim.Text = "ترمیم حقوق"
        Me.LblTarmim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTafavotBandYe98
        '
        Me.LblTafavotBandYe98.BackColor = System.Drawing.Color.Transparent
        Me.LblTafavotBandYe98.Location = New System.Drawing.Point(609, 540)
        Me.LblTafavotBandYe98.Name = "LblTafavotBandYe98"
        Me.LblTafavotBandYe98.Size = New System.Drawing.Size(330, 21)
        Me.LblTafavotBandYe98.TabIndex = 0
        Me.LblTafavotBandYe98.Text = "تفاوت بند ی تبصره 12 ق ب سال 98"
        Me.LblTafavotBandYe98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkbLoad_From_Personli
        '
        Me.CkbLoad_From_Personli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CkbLoad_From_Personli.AutoSize = True
        Me.CkbLoad_From_Personli.Enabled = False
        Me.CkbLoad_From_Personli.Location = New System.Drawing.Point(30, 31903)
        Me.CkbLoad_From_Personli.Name = "CkbLoad_From_Personli"
        Me.CkbLoad_From_Personli.Size = New System.Drawing.Size(15, 14)
        Me.CkbLoad_From_Personli.TabIndex = 37
        Me.CkbLoad_From_Personli.UseVisualStyleBackColor = True
        '
        'NumDarsadZarib
        '
        Me.NumDarsadZarib.BackColor = System.Drawing.Color.White
        Me.NumDarsadZarib.DecimalPlaces = 4
        Me.NumDarsadZarib.Enabled = False
        Me.NumDarsadZarib.Location = New System.Drawing.Point(525, 67)
        Me.NumDarsadZarib.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumDarsadZarib.Name = "NumDarsadZarib"
        Me.NumDarsadZarib.ReadOnly = True
        Me.NumDarsadZarib.Size = New System.Drawing.Size(75, 21)
        Me.NumDarsadZarib.TabIndex = 1
        Me.NumDarsadZarib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumDarsadZarib.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LblOlad
        '
        Me.LblOlad.BackColor = System.Drawing.Color.Transparent
        Me.LblOlad.Location = New System.Drawing.Point(609, 837)
        Me.LblOlad.Name = "LblOlad"
        Me.LblOlad.Size = New System.Drawing.Size(330, 21)
        Me.LblOlad.TabIndex = 0
        Me.LblOlad.Text = "کمک هزینه اولاد"
        Me.LblOlad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblShaghel
        '
        Me.LblShaghel.BackColor = System.Drawing.Color.Transparent
        Me.LblShaghel.Location = New System.Drawing.Point(609, 324)
        Me.LblShaghel.Name = "LblShaghel"
        Me.LblShaghel.Size = New System.Drawing.Size(330, 21)
        Me.LblShaghel.TabIndex = 33
        Me.LblShaghel.Text = "حق شاغل"
        Me.LblShaghel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Location = New System.Drawing.Point(609, 69)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(173, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "درصد بر حسب نوع حکم انتخاب شده"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(609, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(212, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "  پست سایت صندوق بازنشستگی کشوری :"
        '
        'GrpForm580
        '
        Me.GrpForm580.BackColor = System.Drawing.SystemColors.Control
        Me.GrpForm580.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Inset
        Me.GrpForm580.Controls.Add(Me.NumFogholadeMashaghelKhadamati)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeKhas)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeMashaghelKhadamati)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeKhas)
        Me.GrpForm580.Controls.Add(Me.NumFogholAdeShoghl_BandZ)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeModiriat_BandZ)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholAdeShoghl_BandZ)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeModiriat_BandZ)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeTakhassosi)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeTakhassosi)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotTatbigh)
        Me.GrpForm580.Controls.Add(Me.CmbPerfectTalent)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholAdeNeshanhaiDolai)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTarmim)
        Me.GrpForm580.Controls.Add(Me.Label61)
        Me.GrpForm580.Controls.Add(Me.NumTarmim)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeRotbeBandi)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeRotbeBandi)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeHemayatGhazai)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeHemayatGhazai)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotTatbigh_Yearly)
        Me.GrpForm580.Controls.Add(Me.NumTafavotTatbigh_Yearly)
        Me.GrpForm580.Controls.Add(Me.Label57)
        Me.GrpForm580.Controls.Add(Me.CmbPost_Maghamat)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotTatbighKalanshahr)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotTatbighSal90)
        Me.GrpForm580.Controls.Add(Me.Label44)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotTatbigh_Maghamat)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTosea)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazOlad)
        Me.GrpForm580.Controls.Add(Me.numTafavotTatbigh_Maghamat)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazBadiAboHava)
        Me.GrpForm580.Controls.Add(Me.NumTafavotTatbigh)
        Me.GrpForm580.Controls.Add(Me.NumTosea)
        Me.GrpForm580.Controls.Add(Me.NumTafavotTatbighKalanshahr)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran)
        Me.GrpForm580.Controls.Add(Me.NumTafavotTatbighSal90)
        Me.GrpForm580.Controls.Add(Me.NumBadiAboHava)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazHadeaghalDaryafti)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazIsargari51)
        Me.GrpForm580.Controls.Add(Me.NumHadeaghalDaryafti)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazMSum)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazAeleMandi)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTadil)
        Me.GrpForm580.Controls.Add(Me.NumOlad)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazTafavotBandYe98)
        Me.GrpForm580.Controls.Add(Me.CmbRank)
        Me.GrpForm580.Controls.Add(Me.NumAeleMandi)
        Me.GrpForm580.Controls.Add(Me.NumMsum)
        Me.GrpForm580.Controls.Add(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Me.GrpForm580.Controls.Add(Me.NumTadil)
        Me.GrpForm580.Controls.Add(Me.Label55)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholAdeShoghl)
        Me.GrpForm580.Controls.Add(Me.NumIsargari51)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeVige)
        Me.GrpForm580.Controls.Add(Me.NumTafavotBandYe98)
        Me.GrpForm580.Controls.Add(Me.NumMabeoTefavoteT2BandZM87Isaragran)
        Me.GrpForm580.Controls.Add(Me.NumFogholAdeShoghl)
        Me.GrpForm580.Controls.Add(Me.Label54)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeVige)
        Me.GrpForm580.Controls.Add(Me.NumFogholAdeNeshanhaiDolai)
        Me.GrpForm580.Controls.Add(Me.CmbCourse)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeSakhtiKar)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazKhGang)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeSakhtiKar)
        Me.GrpForm580.Controls.Add(Me.NumKhGang)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeIsargari)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeIsargari)
        Me.GrpForm580.Controls.Add(Me.NumFogholadeModiriat)
        Me.GrpForm580.Controls.Add(Me.CmbRaste)
        Me.GrpForm580.Controls.Add(Me.CmbRotbe)
        Me.GrpForm580.Controls.Add(Me.NumTabaghe)
        Me.GrpForm580.Controls.Add(Me.NumGeradeRotbe)
        Me.GrpForm580.Controls.Add(Me.Label53)
        Me.GrpForm580.Controls.Add(Me.CmbRotbeHerfei)
        Me.GrpForm580.Controls.Add(Me.Label3)
        Me.GrpForm580.Controls.Add(Me.NumShaghel)
        Me.GrpForm580.Controls.Add(Me.NumShoghl)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazShoghl)
        Me.GrpForm580.Controls.Add(Me.Label2)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazShaghel)
        Me.GrpForm580.Controls.Add(Me.NumEmtiazFogholadeModiriat)
        Me.GrpForm580.Enabled = False
        Me.GrpForm580.FrameStyle = Janus.Windows.EditControls.FrameStyle.NoTop
        Me.GrpForm580.Location = New System.Drawing.Point(10, 96)
        Me.GrpForm580.Name = "GrpForm580"
        Me.GrpForm580.Size = New System.Drawing.Size(296, 1057)
        Me.GrpForm580.TabIndex = 3
        Me.GrpForm580.Text = "مقدار موثر در فرم 580"
        Me.GrpForm580.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumFogholadeMashaghelKhadamati
        '
        Me.NumFogholadeMashaghelKhadamati.Enabled = False
        Me.NumFogholadeMashaghelKhadamati.Location = New System.Drawing.Point(3, 553)
        Me.NumFogholadeMashaghelKhadamati.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumFogholadeMashaghelKhadamati.Name = "NumFogholadeMashaghelKhadamati"
        Me.NumFogholadeMashaghelKhadamati.ReadOnly = True
        Me.NumFogholadeMashaghelKhadamati.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeMashaghelKhadamati.TabIndex = 73
        Me.NumFogholadeMashaghelKhadamati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeKhas
        '
        Me.NumFogholadeKhas.Enabled = False
        Me.NumFogholadeKhas.Location = New System.Drawing.Point(3, 527)
        Me.NumFogholadeKhas.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFogholadeKhas.Name = "NumFogholadeKhas"
        Me.NumFogholadeKhas.ReadOnly = True
        Me.NumFogholadeKhas.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeKhas.TabIndex = 73
        Me.NumFogholadeKhas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeMashaghelKhadamati
        '
        Me.NumEmtiazFogholadeMashaghelKhadamati.DecimalPlaces = 3
        Me.NumEmtiazFogholadeMashaghelKhadamati.Location = New System.Drawing.Point(153, 553)
        Me.NumEmtiazFogholadeMashaghelKhadamati.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumEmtiazFogholadeMashaghelKhadamati.Name = "NumEmtiazFogholadeMashaghelKhadamati"
        Me.NumEmtiazFogholadeMashaghelKhadamati.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeMashaghelKhadamati.TabIndex = 72
        Me.NumEmtiazFogholadeMashaghelKhadamati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeKhas
        '
        Me.NumEmtiazFogholadeKhas.DecimalPlaces = 3
        Me.NumEmtiazFogholadeKhas.Location = New System.Drawing.Point(153, 527)
        Me.NumEmtiazFogholadeKhas.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.NumEmtiazFogholadeKhas.Name = "NumEmtiazFogholadeKhas"
        Me.NumEmtiazFogholadeKhas.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeKhas.TabIndex = 72
        Me.NumEmtiazFogholadeKhas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholAdeShoghl_BandZ
        '
        Me.NumFogholAdeShoghl_BandZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghl_BandZ.Enabled = False
        Me.NumFogholAdeShoghl_BandZ.Location = New System.Drawing.Point(1, 984)
        Me.NumFogholAdeShoghl_BandZ.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholAdeShoghl_BandZ.Name = "NumFogholAdeShoghl_BandZ"
        Me.NumFogholAdeShoghl_BandZ.ReadOnly = True
        Me.NumFogholAdeShoghl_BandZ.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholAdeShoghl_BandZ.TabIndex = 71
        Me.NumFogholAdeShoghl_BandZ.TabStop = False
        Me.NumFogholAdeShoghl_BandZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeShoghl_BandZ.ThousandsSeparator = True
        '
        'NumFogholadeModiriat_BandZ
        '
        Me.NumFogholadeModiriat_BandZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeModiriat_BandZ.Enabled = False
        Me.NumFogholadeModiriat_BandZ.Location = New System.Drawing.Point(1, 957)
        Me.NumFogholadeModiriat_BandZ.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholadeModiriat_BandZ.Name = "NumFogholadeModiriat_BandZ"
        Me.NumFogholadeModiriat_BandZ.ReadOnly = True
        Me.NumFogholadeModiriat_BandZ.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeModiriat_BandZ.TabIndex = 71
        Me.NumFogholadeModiriat_BandZ.TabStop = False
        Me.NumFogholadeModiriat_BandZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholadeModiriat_BandZ.ThousandsSeparator = True
        '
        'NumEmtiazFogholAdeShoghl_BandZ
        '
        Me.NumEmtiazFogholAdeShoghl_BandZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghl_BandZ.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeShoghl_BandZ.Enabled = False
        Me.NumEmtiazFogholAdeShoghl_BandZ.Location = New System.Drawing.Point(151, 984)
        Me.NumEmtiazFogholAdeShoghl_BandZ.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholAdeShoghl_BandZ.Name = "NumEmtiazFogholAdeShoghl_BandZ"
        Me.NumEmtiazFogholAdeShoghl_BandZ.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeShoghl_BandZ.TabIndex = 70
        Me.NumEmtiazFogholAdeShoghl_BandZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholadeTakhassosi
        '
        Me.NumFogholadeTakhassosi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholadeTakhassosi.Enabled = False
        Me.NumFogholadeTakhassosi.Location = New System.Drawing.Point(3, 498)
        Me.NumFogholadeTakhassosi.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumFogholadeTakhassosi.Name = "NumFogholadeTakhassosi"
        Me.NumFogholadeTakhassosi.ReadOnly = True
        Me.NumFogholadeTakhassosi.Size = New System.Drawing.Size(140, 21)
        Me.NumFogholadeTakhassosi.TabIndex = 69
        Me.NumFogholadeTakhassosi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazFogholadeTakhassosi
        '
        Me.NumEmtiazFogholadeTakhassosi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholadeTakhassosi.Enabled = False
        Me.NumEmtiazFogholadeTakhassosi.Location = New System.Drawing.Point(153, 498)
        Me.NumEmtiazFogholadeTakhassosi.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeTakhassosi.Name = "NumEmtiazFogholadeTakhassosi"
        Me.NumEmtiazFogholadeTakhassosi.ReadOnly = True
        Me.NumEmtiazFogholadeTakhassosi.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholadeTakhassosi.TabIndex = 69
        Me.NumEmtiazFogholadeTakhassosi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbigh
        '
        Me.NumEmtiazTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh.DecimalPlaces = 3
        Me.NumEmtiazTafavotTatbigh.Enabled = False
        Me.NumEmtiazTafavotTatbigh.Location = New System.Drawing.Point(153, 255)
        Me.NumEmtiazTafavotTatbigh.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbigh.Name = "NumEmtiazTafavotTatbigh"
        Me.NumEmtiazTafavotTatbigh.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTafavotTatbigh.TabIndex = 13
        Me.NumEmtiazTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbPerfectTalent
        '
        Me.CmbPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfectTalent.Location = New System.Drawing.Point(3, 128)
        Me.CmbPerfectTalent.Name = "CmbPerfectTalent"
        Me.CmbPerfectTalent.Size = New System.Drawing.Size(103, 21)
        Me.CmbPerfectTalent.TabIndex = 68
        Me.CmbPerfectTalent.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'NumEmtiazFogholAdeNeshanhaiDolai
        '
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeNeshanhaiDolai.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Enabled = False
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Location = New System.Drawing.Point(151, 581)
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Name = "NumEmtiazFogholAdeNeshanhaiDolai"
        Me.NumEmtiazFogholAdeNeshanhaiDolai.ReadOnly = True
        Me.NumEmtiazFogholAdeNeshanhaiDolai.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazFogholAdeNeshanhaiDolai.TabIndex = 58
        Me.NumEmtiazFogholAdeNeshanhaiDolai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTarmim
        '
        Me.NumEmtiazTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTarmim.Location = New System.Drawing.Point(153, 471)
        Me.NumEmtiazTarmim.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazTarmim.Name = "NumEmtiazTarmim"
        Me.NumEmtiazTarmim.ReadOnly = True
        Me.NumEmtiazTarmim.Size = New System.Drawing.Size(140, 21)
        Me.NumEmtiazTarmim.TabIndex = 55
        Me.NumEmtiazTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(267, 390)
        Me.Label61.Name = "Label61"
    End Sub

End Class
