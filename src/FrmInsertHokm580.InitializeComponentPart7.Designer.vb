Partial  Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Label34.TabIndex = 41
        Label34.Text = "وضعیت تاهل :"
        Label35.AutoSize = True
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Location = New System.Drawing.Point(162, 20)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(66, 13)
        Label35.TabIndex = 39
        Label35.Text = "رتبه شغلی :"
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(432, 20)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(53, 13)
        Label5.TabIndex = 34
        Label5.Text = "نوع حكم :"
        Label36.AutoSize = True
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Location = New System.Drawing.Point(432, 128)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(79, 13)
        Label36.TabIndex = 40
        Label36.Text = "مدرك تحصیلی :"
        Label38.AutoSize = True
        Label38.BackColor = System.Drawing.Color.Transparent
        Label38.ForeColor = System.Drawing.Color.Black
        Label38.Location = New System.Drawing.Point(432, 47)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(42, 13)
        Label38.TabIndex = 34
        Label38.Text = "پست  :"
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.ForeColor = System.Drawing.Color.Black
        Label6.Location = New System.Drawing.Point(155, 155)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(92, 13)
        Label6.TabIndex = 36
        Label6.Text = "درجه محل خدمت :"
        Label39.AutoSize = True
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.ForeColor = System.Drawing.Color.Black
        Label39.Location = New System.Drawing.Point(432, 74)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(34, 13)
        Label39.TabIndex = 36
        Label39.Text = "گروه :"
        NumDaraje.Location = New System.Drawing.Point(90, 150)
        NumDaraje.Name = "NumDaraje"
        NumDaraje.Size = New System.Drawing.Size(62, 21)
        NumDaraje.TabIndex = 37
        NumDaraje.TabStop = False
        NumDaraje.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        NumGoroh.Location = New System.Drawing.Point(381, 69)
        NumGoroh.Name = "NumGoroh"
        NumGoroh.Size = New System.Drawing.Size(48, 21)
        NumGoroh.TabIndex = 37
        NumGoroh.TabStop = False
        NumGoroh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        NumMabnaHesab.Enabled = False
        NumMabnaHesab.Location = New System.Drawing.Point(6, 177)
        NumMabnaHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumMabnaHesab.Name = "NumMabnaHesab"
        NumMabnaHesab.Size = New System.Drawing.Size(103, 21)
        NumMabnaHesab.TabIndex = 24
        NumMabnaHesab.TabStop = False
        NumMabnaHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumMabna.Enabled = False
        NumMabna.Location = New System.Drawing.Point(326, 177)
        NumMabna.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumMabna.Name = "NumMabna"
        NumMabna.ReadOnly = True
        NumMabna.Size = New System.Drawing.Size(103, 21)
        NumMabna.TabIndex = 24
        NumMabna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumFogholadeShoghlHesab.Location = New System.Drawing.Point(7, 231)
        NumFogholadeShoghlHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumFogholadeShoghlHesab.Name = "NumFogholadeShoghlHesab"
        NumFogholadeShoghlHesab.Size = New System.Drawing.Size(102, 21)
        NumFogholadeShoghlHesab.TabIndex = 23
        NumFogholadeShoghlHesab.TabStop = False
        NumFogholadeShoghlHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHaghMasoliatHesab.Enabled = False
        NumHaghMasoliatHesab.Location = New System.Drawing.Point(6, 258)
        NumHaghMasoliatHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumHaghMasoliatHesab.Name = "NumHaghMasoliatHesab"
        NumHaghMasoliatHesab.Size = New System.Drawing.Size(103, 21)
        NumHaghMasoliatHesab.TabIndex = 29
        NumHaghMasoliatHesab.TabStop = False
        NumHaghMasoliatHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumHaghMasoliat.Location = New System.Drawing.Point(327, 258)
        NumHaghMasoliat.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumHaghMasoliat.Name = "NumHaghMasoliat"
        NumHaghMasoliat.Size = New System.Drawing.Size(103, 21)
        NumHaghMasoliat.TabIndex = 29
        NumHaghMasoliat.TabStop = False
        NumHaghMasoliat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumAfzayeshSanavati.Location = New System.Drawing.Point(326, 204)
        NumAfzayeshSanavati.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumAfzayeshSanavati.Name = "NumAfzayeshSanavati"
        NumAfzayeshSanavati.Size = New System.Drawing.Size(103, 21)
        NumAfzayeshSanavati.TabIndex = 26
        NumAfzayeshSanavati.TabStop = False
        NumAfzayeshSanavati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumJazbHesab.Enabled = False
        NumJazbHesab.Location = New System.Drawing.Point(6, 312)
        NumJazbHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumJazbHesab.Name = "NumJazbHesab"
        NumJazbHesab.Size = New System.Drawing.Size(102, 21)
        NumJazbHesab.TabIndex = 33
        NumJazbHesab.TabStop = False
        NumJazbHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumVijehHesab.Enabled = False
        NumVijehHesab.Location = New System.Drawing.Point(6, 491)
        NumVijehHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumVijehHesab.Name = "NumVijehHesab"
        NumVijehHesab.Size = New System.Drawing.Size(102, 21)
        NumVijehHesab.TabIndex = 33
        NumVijehHesab.TabStop = False
        NumVijehHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumericUpDown15.Enabled = False
        NumericUpDown15.Location = New System.Drawing.Point(6, 421)
        NumericUpDown15.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NumericUpDown15.Name = "NumericUpDown15"
        NumericUpDown15.Size = New System.Drawing.Size(102, 21)
        NumericUpDown15.TabIndex = 33
        NumericUpDown15.TabStop = False
        NumericUpDown15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label28.AutoSize = True
        Label28.BackColor = System.Drawing.Color.Transparent
        Label28.Location = New System.Drawing.Point(112, 493)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(146, 13)
        Label28.TabIndex = 19
        Label28.Text = "فوق العاده ویژه قابل احتساب :"
        Label20.AutoSize = True
        Label20.BackColor = System.Drawing.Color.Transparent
        Label20.Location = New System.Drawing.Point(112, 423)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(150, 13)
        Label20.TabIndex = 19
        Label20.Text = "محرومیت روستا قابل احتساب :"
        NumericUpDown17.Location = New System.Drawing.Point(328, 456)
        NumericUpDown17.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumericUpDown17.Name = "NumericUpDown17"
        NumericUpDown17.Size = New System.Drawing.Size(102, 21)
        NumericUpDown17.TabIndex = 33
        NumericUpDown17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label25.BackColor = System.Drawing.Color.Transparent
        Label25.Location = New System.Drawing.Point(434, 451)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(152, 33)
        Label25.TabIndex = 19
        Label25.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 یا ترمیم فوق العاده جذب حكم :"
        NumVigeHAm.Location = New System.Drawing.Point(328, 491)
        NumVigeHAm.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumVigeHAm.Name = "NumVigeHAm"
        NumVigeHAm.Size = New System.Drawing.Size(102, 21)
        NumVigeHAm.TabIndex = 33
        NumVigeHAm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label27.AutoSize = True
        Label27.BackColor = System.Drawing.Color.Transparent
        Label27.Location = New System.Drawing.Point(434, 493)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(110, 13)
        Label27.TabIndex = 19
        Label27.Text = " فوق العاده ویژه حكم :"
        NumericUpDown14.Location = New System.Drawing.Point(328, 421)
        NumericUpDown14.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumericUpDown14.Name = "NumericUpDown14"
        NumericUpDown14.Size = New System.Drawing.Size(102, 21)
        NumericUpDown14.TabIndex = 33
        NumericUpDown14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label18.AutoSize = True
        Label18.BackColor = System.Drawing.Color.Transparent
        Label18.Location = New System.Drawing.Point(434, 423)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(111, 13)
        Label18.TabIndex = 19
        Label18.Text = "محرومیت روستا حكم :"
        NumSaktiKarHesab.Enabled = False
        NumSaktiKarHesab.Location = New System.Drawing.Point(6, 393)
        NumSaktiKarHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumSaktiKarHesab.Name = "NumSaktiKarHesab"
        NumSaktiKarHesab.Size = New System.Drawing.Size(102, 21)
        NumSaktiKarHesab.TabIndex = 33
        NumSaktiKarHesab.TabStop = False
        NumSaktiKarHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label17.AutoSize = True
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Location = New System.Drawing.Point(112, 395)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(176, 13)
        Label17.TabIndex = 19
        Label17.Text = "فوق العاده سختی كار قابل احتساب :"
        NumSaktiKarHam.Location = New System.Drawing.Point(328, 394)
        NumSaktiKarHam.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumSaktiKarHam.Name = "NumSaktiKarHam"
        NumSaktiKarHam.Size = New System.Drawing.Size(102, 21)
        NumSaktiKarHam.TabIndex = 33
        NumSaktiKarHam.TabStop = False
        NumSaktiKarHam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label16.AutoSize = True
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Location = New System.Drawing.Point(434, 396)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(137, 13)
        Label16.TabIndex = 19
        Label16.Text = "فوق العاده سختی كار حكم :"
        NumBarjastegiHesab.Enabled = False
        NumBarjastegiHesab.Location = New System.Drawing.Point(7, 339)
        NumBarjastegiHesab.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumBarjastegiHesab.Name = "NumBarjastegiHesab"
        NumBarjastegiHesab.Size = New System.Drawing.Size(102, 21)
        NumBarjastegiHesab.TabIndex = 33
        NumBarjastegiHesab.TabStop = False
        NumBarjastegiHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumericUpDown11.Enabled = False
        NumericUpDown11.Location = New System.Drawing.Point(7, 366)
        NumericUpDown11.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumericUpDown11.Name = "NumericUpDown11"
        NumericUpDown11.Size = New System.Drawing.Size(102, 21)
        NumericUpDown11.TabIndex = 33
        NumericUpDown11.TabStop = False
        NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumericUpDown9.Location = New System.Drawing.Point(328, 366)
        NumericUpDown9.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumericUpDown9.Name = "NumericUpDown9"
        NumericUpDown9.Size = New System.Drawing.Size(102, 21)
        NumericUpDown9.TabIndex = 33
        NumericUpDown9.TabStop = False
        NumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        NumBarjastegi.Location = New System.Drawing.Point(327, 339)
        NumBarjastegi.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        NumBarjastegi.Name = "NumBarjastegi"
        NumBarjastegi.Size = New System.Drawing.Size(103, 21)
        NumBarjastegi.TabIndex = 33
        NumBarjastegi.TabStop = False
        NumBarjastegi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Location = New System.Drawing.Point(435, 206)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(117, 13)
        Label7.TabIndex = 21
        Label7.Text = "  افزایش سنواتی حكم :"
        Label21.AutoSize = True
        Label21.BackColor = System.Drawing.Color.Transparent
        Label21.Location = New System.Drawing.Point(115, 181)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(125, 13)
        Label21.TabIndex = 13
        Label21.Text = "حقوق مبنا قابل احتساب :"
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Location = New System.Drawing.Point(435, 181)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(86, 13)
        Label9.TabIndex = 13
        Label9.Text = "حقوق مبنا حكم :"
        Label23.AutoSize = True
        Label23.BackColor = System.Drawing.Color.Transparent
        Label23.Location = New System.Drawing.Point(115, 260)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(144, 13)
        Label23.TabIndex = 10
        Label23.Text = " حق مسئولیت قابل احتساب :"
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Location = New System.Drawing.Point(436, 260)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(105, 13)
        Label10.TabIndex = 10
        Label10.Text = " حق مسئولیت حكم :"
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Location = New System.Drawing.Point(436, 287)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(105, 13)
        Label11.TabIndex = 17
        Label11.Text = "حداقل دریافتی حكم :"
        Label22.AutoSize = True
        Label22.BackColor = System.Drawing.Color.Transparent
        Label22.Location = New System.Drawing.Point(116, 235)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(153, 13)
        Label22.TabIndex = 16
        Label22.Text = "فوق العاده شغل قابل احتساب :"
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Location = New System.Drawing.Point(113, 368)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(195, 13)
        Label15.TabIndex = 19
        Label15.Text = "فوق العاده شغل تخصصی قابل احتساب :"
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Location = New System.Drawing.Point(115, 341)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(176, 13)
        Label12.TabIndex = 19
        Label12.Text = "فوق العاده برجستگی قابل احتساب :"
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Location = New System.Drawing.Point(434, 368)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(156, 13)
        Label14.TabIndex = 19
        Label14.Text = "فوق العاده شغل تخصصی حكم :"
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Location = New System.Drawing.Point(436, 235)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(114, 13)
        Label13.TabIndex = 16
        Label13.Text = "فوق العاده شغل حكم :"
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Location = New System.Drawing.Point(436, 341)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(137, 13)
        Label8.TabIndex = 19
        Label8.Text = "فوق العاده برجستگی حكم :"
        Label24.AutoSize = True
        Label24.BackColor = System.Drawing.Color.Transparent
        Label24.Location = New System.Drawing.Point(114, 314)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(150, 13)
        Label24.TabIndex = 19
        Label24.Text = "فوق العاده جذب قابل احتساب :"
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Location = New System.Drawing.Point(435, 314)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(111, 13)
        Label19.TabIndex = 19
        Label19.Text = "فوق العاده جذب حكم :"
        Label26.BackColor = System.Drawing.Color.Transparent
        Label26.Location = New System.Drawing.Point(233, 491)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(152, 33)
        Label26.TabIndex = 19
        Label26.Text = "تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 یا ترمیم فوق العاده جذب قابل احتساب :"
        Label26.Visible = False
        '
        'TbpCalculator_Calculated
        '
        TbpCalculator_Calculated.AutoScroll = True
        TbpCalculator_Calculated.Controls.Add(Label37)
        TbpCalculator_Calculated.Controls.Add(TbForm580_Calculated)
        TbpCalculator_Calculated.Key = "TbpCalculator_Calculated"
        TbpCalculator_Calculated.Location = New System.Drawing.Point(1, 21)
        TbpCalculator_Calculated.Name = "TbpCalculator_Calculated"
        TbpCalculator_Calculated.Size = New System.Drawing.Size(964, 589)
        TbpCalculator_Calculated.TabStop = True
        TbpCalculator_Calculated.Text = "تنظیمات محاسباتی فرم جاری"
        '
        'Label37
        '
        Label37.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Label37.AutoSize = True
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Location = New System.Drawing.Point(696, 17)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(263, 13)
        Label37.TabIndex = 81
        Label37.Text = "تنظیماتی که فرم جاری بر حسب آن محاسبه شده است."
        '
        'TbForm580_Calculated
        '
        TbForm580_Calculated.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TbForm580_Calculated.Location = New System.Drawing.Point(11, 43)
        TbForm580_Calculated.MultiLine = True
        TbForm580_Calculated.Name = "TbForm580_Calculated"
        TbForm580_Calculated.Size = New System.Drawing.Size(946, 543)
        TbForm580_Calculated.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        TbForm580_Calculated.TabIndex = 80
        TbForm580_Calculated.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {TbpShoghl_Calculated, TbpTatbigh_Calculated, TbpVige_Calculated, TbpTarmim_Calculated, TbpTadil_Calculated, TbpBandYe_Calculated, TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated, TbpTatbigh_J_1_B_Alef_T_12_1401_Calculated, TbpRotbeBandi_Calculated, TbpFogholadeTakhassosi_Calculated, TbpFogholadeHemayatGhazaei_Calculated, TbpSayer_Calculated, TbpFogholadeKhas_Calculated, TbpFogholadeMashaghelKhadamati_Calculated})
        TbForm580_Calculated.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VS2005
        '
        'TbpShoghl_Calculated
        '
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Score_RoundType_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1)
        TbpShoghl_Calculated.Controls.Add(Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated)
        TbpShoghl_Calculated.Key = "TbpShoghl"
        TbpShoghl_Calculated.Location = New System.Drawing.Point(1, 21)
        TbpShoghl_Calculated.Name = "TbpShoghl_Calculated"
        TbpShoghl_Calculated.Size = New System.Drawing.Size(944, 521)
        TbpShoghl_Calculated.TabStop = True
        TbpShoghl_Calculated.Text = "حق شغل"
        '
        'Ckb_Form580_Shoghl_Score_RoundType_Calculated
        '
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.AutoSize = True
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.Enabled = False
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.Location = New System.Drawing.Point(543, 230)
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.Name = "Ckb_Form580_Shoghl_Score_RoundType_Calculated"
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.Size = New System.Drawing.Size(390, 17)
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.TabIndex = 84
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.Text = "امتیاز حق شغل از تاریخ 1398/12/01 در فرم ها به نزدیکترین عدد بزرگتر گرد شود."
        Ckb_Form580_Shoghl_Score_RoundType_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated
        '
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.AutoSize = True
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Enabled = False
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Location = New System.Drawing.Point(573, 207)
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Name = "Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated"
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Size = New System.Drawing.Size(360, 17)
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.TabIndex = 82
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.Text = "حق شغل نیروهای رسته خدمات مدارس با ضریب یک و یک دهم لحاظ گردد"
        Ckb_Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated
        '
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.AutoSize = True
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Enabled = False
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Location = New System.Drawing.Point(355, 184)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated"
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Size = New System.Drawing.Size(578, 17)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.TabIndex = 81
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.Text = "حق شغل نیروهای مشمول بخشنامه 230 ، برخوردار از فوق العاده رتبه بندی با ضریب یک " &
    "و یک دهم در فرم 580 لحاظ گردد."
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_Form580_RotbeBandi_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated
        '
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.AutoSize = True
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Enabled = False
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Location = New System.Drawing.Point(624, 160)
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Name = "Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated"
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Size = New System.Drawing.Size(309, 17)
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.TabIndex = 80
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.Text = "حق شغل در حکم مبنا نیز با تنظیمات فوق مجدد محاسبه گردد."
        Ckb_Form580_Shoghl_Hokm_Mabna_Calc_by_Option_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated
        '
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.AutoSize = True
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Enabled = False
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Location = New System.Drawing.Point(239, 136)
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Name = "Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated"
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Size = New System.Drawing.Size(694, 17)
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.TabIndex = 62
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.Text = "در محاسبه کاهش ناشی از اجرای جز (1) بند الف تبصره 12 قانون بودجه سال1400 نیرو" &
    "های مشمول بخشنامه 230 حق شغل با ضریب یک لحاظ گردد."
        Ckb_Form580_Hokm_1400_Calc_By_Shoghl_1_Other_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated
        '
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.AutoSize = True
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Enabled = False
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Location = New System.Drawing.Point(344, 112)
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Name = "Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated"
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Size = New System.Drawing.Size(589, 17)
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.TabIndex = 62
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.Text = "در محاسبه تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، حق شغل نیروهای مشمول بخ" &
    "شنامه 230 با ضریب یک لحاظ گردد."
        Ckb_Form580_TafavotBandYe98_Calc_By_Shoghl_1_Other_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated
        '
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.AutoSize = True
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Enabled = False
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Location = New System.Drawing.Point(396, 89)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated"
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Size = New System.Drawing.Size(537, 17)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.TabIndex = 61
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.TabStop = False
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.Text = "تفاوت بند (ی) تبصره 12 قانون بودجه  سال 98 ، نیروهای مشمول بخشنامه 230 با حق ش" &
    "غل ضریب یک لحاظ گردد."
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1_Other_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated
        '
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.AutoSize = True
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Enabled = False
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Location = New System.Drawing.Point(263, 66)
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Name = "Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated"
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Size = New System.Drawing.Size(670, 17)
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.TabIndex = 61
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.TabStop = False
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.Text = "در محاسبه فوق العاده تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، حق شغل" &
    " نیروهای مشمول بخشنامه 230  با ضریب یک لحاظ گردد"
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1
        '
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.AutoSize = True
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Enabled = False
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Location = New System.Drawing.Point(705, 20)
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Name = "Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1"
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Size = New System.Drawing.Size(228, 17)
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.TabIndex = 60
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Text = "حق شغل همه نیروها با ضریب یک لحاظ گردد"
        Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated
        '
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.AutoSize = True
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Enabled = False
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Location = New System.Drawing.Point(493, 43)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Name = "Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated"
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Size = New System.Drawing.Size(440, 17)
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.TabIndex = 6
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.Text = "حق شغل نیروهای مشمول بخشنامه 230 برخوردار از فوق العاده ویژه با ضریب یک لحاظ گر" &
    "دد"
        Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige_Calculated.UseVisualStyleBackColor = False
        '
        'TbpTatbigh_Calculated
        '
        TbpTatbigh_Calculated.Controls.Add(Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated)
        TbpTatbigh_Calculated.Controls.Add(Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated)
        TbpTatbigh_Calculated.Controls.Add(Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated)
        TbpTatbigh_Calculated.Controls.Add(Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated)
        TbpTatbigh_Calculated.Key = "TbpTatbigh"
        TbpTatbigh_Calculated.Location = New System.Drawing.Point(1, 39)
        TbpTatbigh_Calculated.Name = "TbpTatbigh_Calculated"
        TbpTatbigh_Calculated.Size = New System.Drawing.Size(944, 503)
        TbpTatbigh_Calculated.TabStop = True
        TbpTatbigh_Calculated.Text = "تفاوت تطبیق"
        '
        'Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated
        '
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.AutoSize = True
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Enabled = False
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Location = New System.Drawing.Point(487, 82)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Name = "Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated"
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Size = New System.Drawing.Size(446, 17)
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.TabIndex = 66
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.TabStop = False
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.Text = "در محاسبه تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97 ، تفاوت تطبیق نیز ل" &
    "حاظ گردد."
        Ckb_Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh_Other_Calculated.UseVisualStyleBackColor = True
        '
        'Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated
        '
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.AutoSize = True
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Enabled = False
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Location = New System.Drawing.Point(653, 59)
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Name = "Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated"
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Size = New System.Drawing.Size(280, 17)
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.TabIndex = 55
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.Text = "در محاسبه فوق العاده ویژه ، تفاوت تطبیق نیز لحاظ گردد."
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated
        '
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.AutoSize = True
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Enabled = False
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Location = New System.Drawing.Point(651, 13)
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Name = "Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated"
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Size = New System.Drawing.Size(282, 17)
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.TabIndex = 7
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.Text = "تطبیق سال 1388 را در محاسبه میانگین حقوق لحاظ گردد"
        Ckb_Form580_TafavotTatbigh_By_FirstHokm88_Calculated.UseVisualStyleBackColor = False
        '
        'Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated
        '
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.AutoSize = True
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.BackColor = System.Drawing.Color.Transparent
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Enabled = False
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Location = New System.Drawing.Point(462, 36)
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Name = "Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated"
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Size = New System.Drawing.Size(471, 17)
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.TabIndex = 54
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.TabStop = False
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.Text = "تفاوت تطبیق ایثارگران و تفاوت تطبیق مدیریت در میانگین حقوق دو سال آخر بازنشستگی" &
    " لحاظ گردد"
        Ckb_Form580_TafavotTatbigh_Sum_All_Item_Calculated.UseVisualStyleBackColor = False
        '
    End Sub

End Class
