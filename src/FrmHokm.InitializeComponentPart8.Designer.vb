Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim GrdInfoNew_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHokm))
        Dim GrdinfoOld_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(371, 25)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(31, 13)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "درصد"
        '
        'NumBarjestegiNew
        '
        Me.NumBarjestegiNew.Enabled = False
        Me.NumBarjestegiNew.Location = New System.Drawing.Point(248, 50)
        Me.NumBarjestegiNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumBarjestegiNew.Name = "NumBarjestegiNew"
        Me.NumBarjestegiNew.Size = New System.Drawing.Size(102, 21)
        Me.NumBarjestegiNew.TabIndex = 7
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(136, 56)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(78, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "مبلغ حكم قبلی"
        '
        'NumBarjestegiold
        '
        Me.NumBarjestegiold.Enabled = False
        Me.NumBarjestegiold.Location = New System.Drawing.Point(21, 52)
        Me.NumBarjestegiold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumBarjestegiold.Name = "NumBarjestegiold"
        Me.NumBarjestegiold.Size = New System.Drawing.Size(102, 21)
        Me.NumBarjestegiold.TabIndex = 7
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(366, 52)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(76, 13)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "مبلغ حكم جدید"
        '
        'GrpSetRosta
        '
        Me.GrpSetRosta.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetRosta.Controls.Add(Me.RdoFiRosta)
        Me.GrpSetRosta.Controls.Add(Me.RdoRosta)
        Me.GrpSetRosta.Controls.Add(Me.NumDarsadMahromiatRosta)
        Me.GrpSetRosta.Controls.Add(Me.Label54)
        Me.GrpSetRosta.Controls.Add(Me.NumMahromiatRostaNew)
        Me.GrpSetRosta.Controls.Add(Me.Label55)
        Me.GrpSetRosta.Controls.Add(Me.NumMahromiatRostaold)
        Me.GrpSetRosta.Controls.Add(Me.Label56)
        Me.GrpSetRosta.Enabled = False
        Me.GrpSetRosta.Location = New System.Drawing.Point(320, 1271)
        Me.GrpSetRosta.Name = "GrpSetRosta"
        Me.GrpSetRosta.Size = New System.Drawing.Size(698, 87)
        Me.GrpSetRosta.TabIndex = 22
        Me.GrpSetRosta.TabStop = False
        Me.GrpSetRosta.Text = "محرومیت روستا"
        '
        'RdoFiRosta
        '
        Me.RdoFiRosta.AutoSize = True
        Me.RdoFiRosta.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiRosta.Name = "RdoFiRosta"
        Me.RdoFiRosta.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiRosta.TabIndex = 0
        Me.RdoFiRosta.Text = "براساس مبلغ"
        Me.RdoFiRosta.UseVisualStyleBackColor = True
        '
        'RdoRosta
        '
        Me.RdoRosta.AutoSize = True
        Me.RdoRosta.Checked = True
        Me.RdoRosta.Location = New System.Drawing.Point(500, 23)
        Me.RdoRosta.Name = "RdoRosta"
        Me.RdoRosta.Size = New System.Drawing.Size(90, 17)
        Me.RdoRosta.TabIndex = 0
        Me.RdoRosta.TabStop = True
        Me.RdoRosta.Text = "براساس درصد"
        Me.RdoRosta.UseVisualStyleBackColor = True
        '
        'NumDarsadMahromiatRosta
        '
        Me.NumDarsadMahromiatRosta.Location = New System.Drawing.Point(299, 24)
        Me.NumDarsadMahromiatRosta.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadMahromiatRosta.Name = "NumDarsadMahromiatRosta"
        Me.NumDarsadMahromiatRosta.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadMahromiatRosta.TabIndex = 7
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(363, 29)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(31, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "درصد"
        '
        'NumMahromiatRostaNew
        '
        Me.NumMahromiatRostaNew.Enabled = False
        Me.NumMahromiatRostaNew.Location = New System.Drawing.Point(248, 51)
        Me.NumMahromiatRostaNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumMahromiatRostaNew.Name = "NumMahromiatRostaNew"
        Me.NumMahromiatRostaNew.Size = New System.Drawing.Size(102, 21)
        Me.NumMahromiatRostaNew.TabIndex = 7
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(136, 54)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(78, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "مبلغ حكم قبلی"
        '
        'NumMahromiatRostaold
        '
        Me.NumMahromiatRostaold.Enabled = False
        Me.NumMahromiatRostaold.Location = New System.Drawing.Point(21, 48)
        Me.NumMahromiatRostaold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumMahromiatRostaold.Name = "NumMahromiatRostaold"
        Me.NumMahromiatRostaold.Size = New System.Drawing.Size(102, 21)
        Me.NumMahromiatRostaold.TabIndex = 7
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(361, 56)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(76, 13)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "مبلغ حكم جدید"
        '
        'GrpSetFogholAdeShoghl
        '
        Me.GrpSetFogholAdeShoghl.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.RdoFiFogholAdeShoghl)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.RdoDarsadFogholAdeShoghl)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.NumDarsadFogholAdeShoghl)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.Label39)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.NumFogholAdeShoghlNew)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.Label40)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.NumFogholAdeShoghlold)
        Me.GrpSetFogholAdeShoghl.Controls.Add(Me.Label41)
        Me.GrpSetFogholAdeShoghl.Enabled = False
        Me.GrpSetFogholAdeShoghl.Location = New System.Drawing.Point(316, 224)
        Me.GrpSetFogholAdeShoghl.Name = "GrpSetFogholAdeShoghl"
        Me.GrpSetFogholAdeShoghl.Size = New System.Drawing.Size(698, 82)
        Me.GrpSetFogholAdeShoghl.TabIndex = 22
        Me.GrpSetFogholAdeShoghl.TabStop = False
        Me.GrpSetFogholAdeShoghl.Text = "فوق العاده شغل"
        '
        'RdoFiFogholAdeShoghl
        '
        Me.RdoFiFogholAdeShoghl.AutoSize = True
        Me.RdoFiFogholAdeShoghl.Location = New System.Drawing.Point(478, 53)
        Me.RdoFiFogholAdeShoghl.Name = "RdoFiFogholAdeShoghl"
        Me.RdoFiFogholAdeShoghl.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiFogholAdeShoghl.TabIndex = 0
        Me.RdoFiFogholAdeShoghl.Text = "براساس مبلغ"
        Me.RdoFiFogholAdeShoghl.UseVisualStyleBackColor = True
        '
        'RdoDarsadFogholAdeShoghl
        '
        Me.RdoDarsadFogholAdeShoghl.AutoSize = True
        Me.RdoDarsadFogholAdeShoghl.Checked = True
        Me.RdoDarsadFogholAdeShoghl.Location = New System.Drawing.Point(474, 26)
        Me.RdoDarsadFogholAdeShoghl.Name = "RdoDarsadFogholAdeShoghl"
        Me.RdoDarsadFogholAdeShoghl.Size = New System.Drawing.Size(90, 17)
        Me.RdoDarsadFogholAdeShoghl.TabIndex = 0
        Me.RdoDarsadFogholAdeShoghl.TabStop = True
        Me.RdoDarsadFogholAdeShoghl.Text = "براساس درصد"
        Me.RdoDarsadFogholAdeShoghl.UseVisualStyleBackColor = True
        '
        'NumDarsadFogholAdeShoghl
        '
        Me.NumDarsadFogholAdeShoghl.Location = New System.Drawing.Point(300, 26)
        Me.NumDarsadFogholAdeShoghl.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadFogholAdeShoghl.Name = "NumDarsadFogholAdeShoghl"
        Me.NumDarsadFogholAdeShoghl.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadFogholAdeShoghl.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(364, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 13)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "درصد :"
        '
        'NumFogholAdeShoghlNew
        '
        Me.NumFogholAdeShoghlNew.Enabled = False
        Me.NumFogholAdeShoghlNew.Location = New System.Drawing.Point(249, 53)
        Me.NumFogholAdeShoghlNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumFogholAdeShoghlNew.Name = "NumFogholAdeShoghlNew"
        Me.NumFogholAdeShoghlNew.Size = New System.Drawing.Size(102, 21)
        Me.NumFogholAdeShoghlNew.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(130, 57)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "مبلغ حكم قبلی :"
        '
        'NumFogholAdeShoghlold
        '
        Me.NumFogholAdeShoghlold.Enabled = False
        Me.NumFogholAdeShoghlold.Location = New System.Drawing.Point(22, 55)
        Me.NumFogholAdeShoghlold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumFogholAdeShoghlold.Name = "NumFogholAdeShoghlold"
        Me.NumFogholAdeShoghlold.Size = New System.Drawing.Size(102, 21)
        Me.NumFogholAdeShoghlold.TabIndex = 7
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(362, 55)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(83, 13)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "مبلغ حكم جدید :"
        '
        'GrpManategh
        '
        Me.GrpManategh.BackColor = System.Drawing.Color.Transparent
        Me.GrpManategh.Controls.Add(Me.RdoFiManategh)
        Me.GrpManategh.Controls.Add(Me.RdoManategh)
        Me.GrpManategh.Controls.Add(Me.NumDarsadManategh)
        Me.GrpManategh.Controls.Add(Me.Label51)
        Me.GrpManategh.Controls.Add(Me.NumManateghNew)
        Me.GrpManategh.Controls.Add(Me.Label52)
        Me.GrpManategh.Controls.Add(Me.NumManateghold)
        Me.GrpManategh.Controls.Add(Me.Label53)
        Me.GrpManategh.Enabled = False
        Me.GrpManategh.Location = New System.Drawing.Point(320, 1148)
        Me.GrpManategh.Name = "GrpManategh"
        Me.GrpManategh.Size = New System.Drawing.Size(698, 80)
        Me.GrpManategh.TabIndex = 22
        Me.GrpManategh.TabStop = False
        Me.GrpManategh.Text = "جذب مناطق محروم"
        '
        'RdoFiManategh
        '
        Me.RdoFiManategh.AutoSize = True
        Me.RdoFiManategh.Location = New System.Drawing.Point(504, 50)
        Me.RdoFiManategh.Name = "RdoFiManategh"
        Me.RdoFiManategh.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiManategh.TabIndex = 0
        Me.RdoFiManategh.Text = "براساس مبلغ"
        Me.RdoFiManategh.UseVisualStyleBackColor = True
        '
        'RdoManategh
        '
        Me.RdoManategh.AutoSize = True
        Me.RdoManategh.Checked = True
        Me.RdoManategh.Location = New System.Drawing.Point(500, 23)
        Me.RdoManategh.Name = "RdoManategh"
        Me.RdoManategh.Size = New System.Drawing.Size(90, 17)
        Me.RdoManategh.TabIndex = 0
        Me.RdoManategh.TabStop = True
        Me.RdoManategh.Text = "براساس درصد"
        Me.RdoManategh.UseVisualStyleBackColor = True
        '
        'NumDarsadManategh
        '
        Me.NumDarsadManategh.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadManategh.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadManategh.Name = "NumDarsadManategh"
        Me.NumDarsadManategh.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadManategh.TabIndex = 7
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(360, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 13)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "درصد"
        '
        'NumManateghNew
        '
        Me.NumManateghNew.Enabled = False
        Me.NumManateghNew.Location = New System.Drawing.Point(248, 50)
        Me.NumManateghNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumManateghNew.Name = "NumManateghNew"
        Me.NumManateghNew.Size = New System.Drawing.Size(102, 21)
        Me.NumManateghNew.TabIndex = 7
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(136, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(78, 13)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "مبلغ حكم قبلی"
        '
        'NumManateghold
        '
        Me.NumManateghold.Enabled = False
        Me.NumManateghold.Location = New System.Drawing.Point(21, 50)
        Me.NumManateghold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumManateghold.Name = "NumManateghold"
        Me.NumManateghold.Size = New System.Drawing.Size(102, 21)
        Me.NumManateghold.TabIndex = 7
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(356, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(76, 13)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "مبلغ حكم جدید"
        '
        'grpSaKhti
        '
        Me.grpSaKhti.BackColor = System.Drawing.Color.Transparent
        Me.grpSaKhti.Controls.Add(Me.Label27)
        Me.grpSaKhti.Controls.Add(Me.Label26)
        Me.grpSaKhti.Controls.Add(Me.RdoFiSaKhti)
        Me.grpSaKhti.Controls.Add(Me.RdoDarsadSaKhti)
        Me.grpSaKhti.Controls.Add(Me.numDarsadSaKhti)
        Me.grpSaKhti.Controls.Add(Me.Label42)
        Me.grpSaKhti.Controls.Add(Me.NumSaKhtiKarNew)
        Me.grpSaKhti.Controls.Add(Me.NumSaKhtiKarOld)
        Me.grpSaKhti.Enabled = False
        Me.grpSaKhti.Location = New System.Drawing.Point(316, 352)
        Me.grpSaKhti.Name = "grpSaKhti"
        Me.grpSaKhti.Size = New System.Drawing.Size(698, 82)
        Me.grpSaKhti.TabIndex = 22
        Me.grpSaKhti.TabStop = False
        Me.grpSaKhti.Text = "فوق العاده سختی كار"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(136, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 13)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "مبلغ حكم قبلی :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(363, 55)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "مبلغ حكم جدید :"
        '
        'RdoFiSaKhti
        '
        Me.RdoFiSaKhti.AutoSize = True
        Me.RdoFiSaKhti.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiSaKhti.Name = "RdoFiSaKhti"
        Me.RdoFiSaKhti.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiSaKhti.TabIndex = 0
        Me.RdoFiSaKhti.Text = "براساس مبلغ"
        Me.RdoFiSaKhti.UseVisualStyleBackColor = True
        '
        'RdoDarsadSaKhti
        '
        Me.RdoDarsadSaKhti.AutoSize = True
        Me.RdoDarsadSaKhti.Checked = True
        Me.RdoDarsadSaKhti.Location = New System.Drawing.Point(500, 23)
        Me.RdoDarsadSaKhti.Name = "RdoDarsadSaKhti"
        Me.RdoDarsadSaKhti.Size = New System.Drawing.Size(90, 17)
        Me.RdoDarsadSaKhti.TabIndex = 0
        Me.RdoDarsadSaKhti.TabStop = True
        Me.RdoDarsadSaKhti.Text = "براساس درصد"
        Me.RdoDarsadSaKhti.UseVisualStyleBackColor = True
        '
        'numDarsadSaKhti
        '
        Me.numDarsadSaKhti.Location = New System.Drawing.Point(299, 23)
        Me.numDarsadSaKhti.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numDarsadSaKhti.Name = "numDarsadSaKhti"
        Me.numDarsadSaKhti.Size = New System.Drawing.Size(51, 21)
        Me.numDarsadSaKhti.TabIndex = 7
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(363, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 13)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "درصد"
        '
        'NumSaKhtiKarNew
        '
        Me.NumSaKhtiKarNew.Enabled = False
        Me.NumSaKhtiKarNew.Location = New System.Drawing.Point(248, 50)
        Me.NumSaKhtiKarNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumSaKhtiKarNew.Name = "NumSaKhtiKarNew"
        Me.NumSaKhtiKarNew.Size = New System.Drawing.Size(102, 21)
        Me.NumSaKhtiKarNew.TabIndex = 7
        '
        'NumSaKhtiKarOld
        '
        Me.NumSaKhtiKarOld.Enabled = False
        Me.NumSaKhtiKarOld.Location = New System.Drawing.Point(21, 53)
        Me.NumSaKhtiKarOld.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumSaKhtiKarOld.Name = "NumSaKhtiKarOld"
        Me.NumSaKhtiKarOld.Size = New System.Drawing.Size(102, 21)
        Me.NumSaKhtiKarOld.TabIndex = 7
        '
        'GrpSetMasoliat
        '
        Me.GrpSetMasoliat.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetMasoliat.Controls.Add(Me.RdoFiMasoliat)
        Me.GrpSetMasoliat.Controls.Add(Me.RdoMasoliat)
        Me.GrpSetMasoliat.Controls.Add(Me.NumDarsadHaghMasoliat)
        Me.GrpSetMasoliat.Controls.Add(Me.Label48)
        Me.GrpSetMasoliat.Controls.Add(Me.NumHaghMasoliatNew)
        Me.GrpSetMasoliat.Controls.Add(Me.Label49)
        Me.GrpSetMasoliat.Controls.Add(Me.NumHaghMasoliatold)
        Me.GrpSetMasoliat.Controls.Add(Me.Label50)
        Me.GrpSetMasoliat.Enabled = False
        Me.GrpSetMasoliat.Location = New System.Drawing.Point(317, 578)
        Me.GrpSetMasoliat.Name = "GrpSetMasoliat"
        Me.GrpSetMasoliat.Size = New System.Drawing.Size(698, 82)
        Me.GrpSetMasoliat.TabIndex = 22
        Me.GrpSetMasoliat.TabStop = False
        Me.GrpSetMasoliat.Text = "حق مسئولیت"
        '
        'RdoFiMasoliat
        '
        Me.RdoFiMasoliat.AutoSize = True
        Me.RdoFiMasoliat.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiMasoliat.Name = "RdoFiMasoliat"
        Me.RdoFiMasoliat.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiMasoliat.TabIndex = 0
        Me.RdoFiMasoliat.Text = "براساس مبلغ"
        Me.RdoFiMasoliat.UseVisualStyleBackColor = True
        '
        'RdoMasoliat
        '
        Me.RdoMasoliat.AutoSize = True
        Me.RdoMasoliat.Checked = True
        Me.RdoMasoliat.Location = New System.Drawing.Point(500, 23)
        Me.RdoMasoliat.Name = "RdoMasoliat"
        Me.RdoMasoliat.Size = New System.Drawing.Size(90, 17)
        Me.RdoMasoliat.TabIndex = 0
        Me.RdoMasoliat.TabStop = True
        Me.RdoMasoliat.Text = "براساس درصد"
        Me.RdoMasoliat.UseVisualStyleBackColor = True
        '
        'NumDarsadHaghMasoliat
        '
        Me.NumDarsadHaghMasoliat.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadHaghMasoliat.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadHaghMasoliat.Name = "NumDarsadHaghMasoliat"
        Me.NumDarsadHaghMasoliat.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadHaghMasoliat.TabIndex = 7
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(363, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 13)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "درصد"
        '
        'NumHaghMasoliatNew
        '
        Me.NumHaghMasoliatNew.Enabled = False
        Me.NumHaghMasoliatNew.Location = New System.Drawing.Point(248, 50)
        Me.NumHaghMasoliatNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHaghMasoliatNew.Name = "NumHaghMasoliatNew"
        Me.NumHaghMasoliatNew.Size = New System.Drawing.Size(102, 21)
        Me.NumHaghMasoliatNew.TabIndex = 7
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(136, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(78, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "مبلغ حكم قبلی"
        '
        'NumHaghMasoliatold
        '
        Me.NumHaghMasoliatold.Enabled = False
        Me.NumHaghMasoliatold.Location = New System.Drawing.Point(21, 50)
        Me.NumHaghMasoliatold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHaghMasoliatold.Name = "NumHaghMasoliatold"
        Me.NumHaghMasoliatold.Size = New System.Drawing.Size(102, 21)
        Me.NumHaghMasoliatold.TabIndex = 7
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(363, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 13)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "مبلغ حكم جدید"
        '
        'GrpTashilat
        '
        Me.GrpTashilat.BackColor = System.Drawing.Color.Transparent
        Me.GrpTashilat.Controls.Add(Me.RdoFiTashilat)
        Me.GrpTashilat.Controls.Add(Me.RdoTashilat)
        Me.GrpTashilat.Controls.Add(Me.NumDarsadTashilat)
        Me.GrpTashilat.Controls.Add(Me.Label45)
        Me.GrpTashilat.Controls.Add(Me.NumTashilatNew)
        Me.GrpTashilat.Controls.Add(Me.Label46)
        Me.GrpTashilat.Controls.Add(Me.NumTashilatold)
        Me.GrpTashilat.Controls.Add(Me.Label47)
        Me.GrpTashilat.Enabled = False
        Me.GrpTashilat.Location = New System.Drawing.Point(317, 468)
        Me.GrpTashilat.Name = "GrpTashilat"
        Me.GrpTashilat.Size = New System.Drawing.Size(698, 81)
        Me.GrpTashilat.TabIndex = 22
        Me.GrpTashilat.TabStop = False
        Me.GrpTashilat.Text = "محرومیت از تسهیلات"
        '
        'RdoFiTashilat
        '
        Me.RdoFiTashilat.AutoSize = True
        Me.RdoFiTashilat.Location = New System.Drawing.Point(504, 52)
        Me.RdoFiTashilat.Name = "RdoFiTashilat"
        Me.RdoFiTashilat.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiTashilat.TabIndex = 0
        Me.RdoFiTashilat.Text = "براساس مبلغ"
        Me.RdoFiTashilat.UseVisualStyleBackColor = True
        '
        'RdoTashilat
        '
        Me.RdoTashilat.AutoSize = True
        Me.RdoTashilat.Checked = True
        Me.RdoTashilat.Location = New System.Drawing.Point(500, 23)
        Me.RdoTashilat.Name = "RdoTashilat"
        Me.RdoTashilat.Size = New System.Drawing.Size(90, 17)
        Me.RdoTashilat.TabIndex = 0
        Me.RdoTashilat.TabStop = True
        Me.RdoTashilat.Text = "براساس درصد"
        Me.RdoTashilat.UseVisualStyleBackColor = True
        '
        'NumDarsadTashilat
        '
        Me.NumDarsadTashilat.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadTashilat.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadTashilat.Name = "NumDarsadTashilat"
        Me.NumDarsadTashilat.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadTashilat.TabIndex = 7
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(360, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "درصد"
        '
        'NumTashilatNew
        '
        Me.NumTashilatNew.Enabled = False
        Me.NumTashilatNew.Location = New System.Drawing.Point(248, 50)
        Me.NumTashilatNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumTashilatNew.Name = "NumTashilatNew"
        Me.NumTashilatNew.Size = New System.Drawing.Size(102, 21)
        Me.NumTashilatNew.TabIndex = 7
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(136, 54)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(78, 13)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "مبلغ حكم قبلی"
        '
        'NumTashilatold
        '
        Me.NumTashilatold.Enabled = False
        Me.NumTashilatold.Location = New System.Drawing.Point(21, 50)
        Me.NumTashilatold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumTashilatold.Name = "NumTashilatold"
        Me.NumTashilatold.Size = New System.Drawing.Size(102, 21)
        Me.NumTashilatold.TabIndex = 7
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(361, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(76, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "مبلغ حكم جدید"
        '
        'TbpViewHokm
        '
        Me.TbpViewHokm.Controls.Add(Me.GroupBox18)
        Me.TbpViewHokm.Controls.Add(Me.TxtSharh)
        Me.TbpViewHokm.Controls.Add(Me.GroupBox19)
        Me.TbpViewHokm.Location = New System.Drawing.Point(1, 1)
        Me.TbpViewHokm.Name = "TbpViewHokm"
        Me.TbpViewHokm.Size = New System.Drawing.Size(1092, 505)
        Me.TbpViewHokm.TabStop = True
        Me.TbpViewHokm.Text = "حکم"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.GrdInfoNew)
        Me.GroupBox18.Controls.Add(Me.TxtDtNew)
        Me.GroupBox18.Controls.Add(Me.TxtOld)
        Me.GroupBox18.Controls.Add(Me.TxtNew)
        Me.GroupBox18.Controls.Add(Me.Label37)
        Me.GroupBox18.Controls.Add(Me.LblNewPast)
        Me.GroupBox18.Controls.Add(Me.Label38)
        Me.GroupBox18.Controls.Add(Me.Label43)
        Me.GroupBox18.Location = New System.Drawing.Point(2, 22)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(462, 479)
        Me.GroupBox18.TabIndex = 10
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "حكم صادره جدید"
        '
        'GrdInfoNew
        '
        Me.GrdInfoNew.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoNew.AlternatingColors = True
        Me.GrdInfoNew.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrdInfoNew.AutoEdit = True
        Me.GrdInfoNew.ColumnAutoResize = True
        GrdInfoNew_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoNew_DesignTimeLayout.LayoutString")
        Me.GrdInfoNew.DesignTimeLayout = GrdInfoNew_DesignTimeLayout
        Me.GrdInfoNew.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoNew.GroupByBoxVisible = False
        Me.GrdInfoNew.Location = New System.Drawing.Point(0, 48)
        Me.GrdInfoNew.Name = "GrdInfoNew"
        Me.GrdInfoNew.Size = New System.Drawing.Size(456, 386)
        Me.GrdInfoNew.TabIndex = 4
        Me.GrdInfoNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtNew
        '
        Me.TxtDtNew.BackColor = System.Drawing.SystemColors.Info
        Me.TxtDtNew.Enabled = False
        Me.TxtDtNew.Location = New System.Drawing.Point(292, 24)
        Me.TxtDtNew.Name = "TxtDtNew"
        Me.TxtDtNew.ReadOnly = True
        Me.TxtDtNew.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtNew.TabIndex = 1
        Me.TxtDtNew.Text = "1300/01/01"
        '
        'TxtOld
        '
        Me.TxtOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtOld.BackColor = System.Drawing.SystemColors.Info
        Me.TxtOld.Enabled = False
        Me.TxtOld.Location = New System.Drawing.Point(155, 452)
        Me.TxtOld.Name = "TxtOld"
        Me.TxtOld.ReadOnly = True
        Me.TxtOld.Size = New System.Drawing.Size(89, 21)
        Me.TxtOld.TabIndex = 1
        '
        'TxtNew
        '
        Me.TxtNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtNew.BackColor = System.Drawing.SystemColors.Info
        Me.TxtNew.Enabled = False
        Me.TxtNew.Location = New System.Drawing.Point(0, 452)
        Me.TxtNew.Name = "TxtNew"
        Me.TxtNew.ReadOnly = True
        Me.TxtNew.Size = New System.Drawing.Size(90, 21)
        Me.TxtNew.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(398, 27)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 13)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "تاریخ اجرا :"
        '
        'LblNewPast
        '
        Me.LblNewPast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblNewPast.AutoSize = True
        Me.LblNewPast.Location = New System.Drawing.Point(250, 455)
        Me.LblNewPast.Name = "LblNewPast"
        Me.LblNewPast.Size = New System.Drawing.Size(57, 13)
        Me.LblNewPast.TabIndex = 0
        Me.LblNewPast.Text = "حكم قدیم:"
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(96, 458)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "حكم جدید:"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(317, 455)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "جمع كل :"
        '
        'TxtSharh
        '
        Me.TxtSharh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSharh.Location = New System.Drawing.Point(918, 22)
        Me.TxtSharh.Multiline = True
        Me.TxtSharh.Name = "TxtSharh"
        Me.TxtSharh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSharh.Size = New System.Drawing.Size(163, 473)
        Me.TxtSharh.TabIndex = 11
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox19.Controls.Add(Me.GrdinfoOld)
        Me.GroupBox19.Controls.Add(Me.TxtDtPast)
        Me.GroupBox19.Controls.Add(Me.TxtOldPast)
        Me.GroupBox19.Controls.Add(Me.TxtNewPast)
        Me.GroupBox19.Controls.Add(Me.Label148)
        Me.GroupBox19.Controls.Add(Me.LblOldPast)
        Me.GroupBox19.Controls.Add(Me.Label149)
        Me.GroupBox19.Controls.Add(Me.Label150)
        Me.GroupBox19.Location = New System.Drawing.Point(470, 22)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(442, 479)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "حكم صادر قبل"
        '
        'GrdinfoOld
        '
        Me.GrdinfoOld.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoOld.AlternatingColors = True
        Me.GrdinfoOld.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrdinfoOld.AutoEdit = True
        Me.GrdinfoOld.ColumnAutoResize = True
        GrdinfoOld_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoOld_DesignTimeLayout.LayoutString")
        Me.GrdinfoOld.DesignTimeLayout = GrdinfoOld_DesignTimeLayout
        Me.GrdinfoOld.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoOld.GroupByBoxVisible = False
        Me.GrdinfoOld.Location = New System.Drawing.Point(2, 48)
        Me.GrdinfoOld.Name = "GrdinfoOld"
        Me.GrdinfoOld.Size = New System.Drawing.Size(430, 386)
        Me.GrdinfoOld.TabIndex = 3
        Me.GrdinfoOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtPast
        '
        Me.TxtDtPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtDtPast.Enabled = False
        Me.TxtDtPast.Location = New System.Drawing.Point(266, 21)
        Me.TxtDtPast.Name = "TxtDtPast"
        Me.TxtDtPast.ReadOnly = True
        Me.TxtDtPast.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtPast.TabIndex = 1
        '
        'TxtOldPast
        '
        Me.TxtOldPast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtOldPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtOldPast.Enabled = False
        Me.TxtOldPast.Location = New System.Drawing.Point(162, 452)
        Me.TxtOldPast.Name = "TxtOldPast"
        Me.TxtOldPast.ReadOnly = True
        Me.TxtOldPast.Size = New System.Drawing.Size(82, 21)
        Me.TxtOldPast.TabIndex = 1
        '
        'TxtNewPast
        '
        Me.TxtNewPast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtNewPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtNewPast.Enabled = False
        Me.TxtNewPast.Location = New System.Drawing.Point(6, 452)
        Me.TxtNewPast.Name = "TxtNewPast"
        Me.TxtNewPast.ReadOnly = True
        Me.TxtNewPast.Size = New System.Drawing.Size(91, 21)
        Me.TxtNewPast.TabIndex = 1
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(372, 24)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(56, 13)
        Me.Label148.TabIndex = 0
        Me.Label148.Text = "تاریخ اجرا :"
        '
        'LblOldPast
        '
        Me.LblOldPast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblOldPast.AutoSize = True
        Me.LblOldPast.Location = New System.Drawing.Point(252, 455)
        Me.LblOldPast.Name = "LblOldPast"
        Me.LblOldPast.Size = New System.Drawing.Size(57, 13)
        Me.LblOldPast.TabIndex = 0
        Me.LblOldPast.Text = "حكم قدیم:"
        '
        'Label149
        '
        Me.Label149.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(103, 456)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(57, 13)
        Me.Label149.TabIndex = 0
        Me.Label149.Text = "حكم جدید:"
        '
        'Label150
        '
        Me.Label150.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(325, 455)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(50, 13)
        Me.Label150.TabIndex = 0
        Me.Label150.Text = "جمع كل :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label84)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox2.Controls.Add(Me.Label85)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox2.Controls.Add(Me.Label86)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(84, 1577)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "كمك هزینه مسكن"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "براساس مبلغ"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "براساس درصد"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown1.TabIndex = 21
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(372, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "درصد"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(372, 25)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 13)
        Me.Label84.TabIndex = 17
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown2.TabIndex = 19
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(382, 59)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(74, 13)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "مبلغ حكم قبلی"
        Me.Label85.Visible = False
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown3.TabIndex = 20
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(162, 59)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(72, 13)
        Me.Label86.TabIndex = 18
        Me.Label86.Text = "مبلغ حكم جدید"
        Me.Label86.Visible = False
        '
        'CheCkbox1
        '
        Me.CheCkbox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox1.AutoSize = True
        Me.CheCkbox1.Location = New System.Drawing.Point(516, 1554)
        Me.CheCkbox1.Name = "CheCkbox1"
        Me.CheCkbox1.Size = New System.Drawing.Size(104, 17)
        Me.CheCkbox1.TabIndex = 57
        Me.CheCkbox1.Text = "كمك هزینه مسكن"
        Me.CheCkbox1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(84, 1457)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "فوق العاده استثنائی"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "براساس مبلغ"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "براساس درصد"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown4.TabIndex = 21
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(371, 28)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(31, 13)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = "درصد"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(372, 25)
        Me.Label88.Name = "Label88"
    End Sub

End Class
