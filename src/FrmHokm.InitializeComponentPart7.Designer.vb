Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.numHadeaghalNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numHadeaghalNew.Location = New System.Drawing.Point(247, 20)
        Me.numHadeaghalNew.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numHadeaghalNew.Name = "numHadeaghalNew"
        Me.numHadeaghalNew.Size = New System.Drawing.Size(102, 21)
        Me.numHadeaghalNew.TabIndex = 7
        Me.numHadeaghalNew.ThousandsSeparator = True
        '
        'numHadeaghalOld
        '
        Me.numHadeaghalOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numHadeaghalOld.Location = New System.Drawing.Point(19, 17)
        Me.numHadeaghalOld.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numHadeaghalOld.Name = "numHadeaghalOld"
        Me.numHadeaghalOld.Size = New System.Drawing.Size(102, 21)
        Me.numHadeaghalOld.TabIndex = 7
        Me.numHadeaghalOld.ThousandsSeparator = True
        '
        'GrpAfzayeshSanavatiBasiji
        '
        Me.GrpAfzayeshSanavatiBasiji.BackColor = System.Drawing.Color.Transparent
        Me.GrpAfzayeshSanavatiBasiji.Controls.Add(Me.Label22)
        Me.GrpAfzayeshSanavatiBasiji.Controls.Add(Me.Label21)
        Me.GrpAfzayeshSanavatiBasiji.Controls.Add(Me.NumAfzayeshSanavatibasijiOld)
        Me.GrpAfzayeshSanavatiBasiji.Controls.Add(Me.NumAfzayeshSanavatibasijiNew)
        Me.GrpAfzayeshSanavatiBasiji.Enabled = False
        Me.GrpAfzayeshSanavatiBasiji.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrpAfzayeshSanavatiBasiji.Location = New System.Drawing.Point(316, 130)
        Me.GrpAfzayeshSanavatiBasiji.Name = "GrpAfzayeshSanavatiBasiji"
        Me.GrpAfzayeshSanavatiBasiji.Size = New System.Drawing.Size(698, 56)
        Me.GrpAfzayeshSanavatiBasiji.TabIndex = 32
        Me.GrpAfzayeshSanavatiBasiji.TabStop = False
        Me.GrpAfzayeshSanavatiBasiji.Text = "افزایش سنواتی بسیجی"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(358, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 13)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "مبلغ حكم جدید :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(127, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "مبلغ حكم قبلی :"
        '
        'NumAfzayeshSanavatibasijiOld
        '
        Me.NumAfzayeshSanavatibasijiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAfzayeshSanavatibasijiOld.Location = New System.Drawing.Point(19, 29)
        Me.NumAfzayeshSanavatibasijiOld.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumAfzayeshSanavatibasijiOld.Name = "NumAfzayeshSanavatibasijiOld"
        Me.NumAfzayeshSanavatibasijiOld.Size = New System.Drawing.Size(102, 21)
        Me.NumAfzayeshSanavatibasijiOld.TabIndex = 7
        Me.NumAfzayeshSanavatibasijiOld.ThousandsSeparator = True
        '
        'NumAfzayeshSanavatibasijiNew
        '
        Me.NumAfzayeshSanavatibasijiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAfzayeshSanavatibasijiNew.Location = New System.Drawing.Point(249, 29)
        Me.NumAfzayeshSanavatibasijiNew.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumAfzayeshSanavatibasijiNew.Name = "NumAfzayeshSanavatibasijiNew"
        Me.NumAfzayeshSanavatibasijiNew.Size = New System.Drawing.Size(102, 21)
        Me.NumAfzayeshSanavatibasijiNew.TabIndex = 7
        Me.NumAfzayeshSanavatibasijiNew.ThousandsSeparator = True
        '
        'CkbHaghNavarMarzi
        '
        Me.CkbHaghNavarMarzi.AutoSize = True
        Me.CkbHaghNavarMarzi.BackColor = System.Drawing.Color.Transparent
        Me.CkbHaghNavarMarzi.Location = New System.Drawing.Point(809, 1943)
        Me.CkbHaghNavarMarzi.Name = "CkbHaghNavarMarzi"
        Me.CkbHaghNavarMarzi.Size = New System.Drawing.Size(207, 17)
        Me.CkbHaghNavarMarzi.TabIndex = 35
        Me.CkbHaghNavarMarzi.Text = "اعمال حق نوار مرزی بر اساس مبالغ ذیل"
        Me.CkbHaghNavarMarzi.UseVisualStyleBackColor = False
        '
        'GrpAfzayeshSanavati
        '
        Me.GrpAfzayeshSanavati.BackColor = System.Drawing.Color.Transparent
        Me.GrpAfzayeshSanavati.Controls.Add(Me.Label14)
        Me.GrpAfzayeshSanavati.Controls.Add(Me.Label7)
        Me.GrpAfzayeshSanavati.Controls.Add(Me.NumAfzayeshSanavatiOld)
        Me.GrpAfzayeshSanavati.Controls.Add(Me.NumAfzayeshSanavatiNew)
        Me.GrpAfzayeshSanavati.Enabled = False
        Me.GrpAfzayeshSanavati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrpAfzayeshSanavati.Location = New System.Drawing.Point(316, 43)
        Me.GrpAfzayeshSanavati.Name = "GrpAfzayeshSanavati"
        Me.GrpAfzayeshSanavati.Size = New System.Drawing.Size(698, 52)
        Me.GrpAfzayeshSanavati.TabIndex = 31
        Me.GrpAfzayeshSanavati.TabStop = False
        Me.GrpAfzayeshSanavati.Text = "افزایش سنواتی"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(127, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "مبلغ حكم قبلی :"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(358, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "مبلغ حكم جدید :"
        '
        'NumAfzayeshSanavatiOld
        '
        Me.NumAfzayeshSanavatiOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAfzayeshSanavatiOld.Location = New System.Drawing.Point(19, 20)
        Me.NumAfzayeshSanavatiOld.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumAfzayeshSanavatiOld.Name = "NumAfzayeshSanavatiOld"
        Me.NumAfzayeshSanavatiOld.Size = New System.Drawing.Size(102, 21)
        Me.NumAfzayeshSanavatiOld.TabIndex = 1
        Me.NumAfzayeshSanavatiOld.ThousandsSeparator = True
        '
        'NumAfzayeshSanavatiNew
        '
        Me.NumAfzayeshSanavatiNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAfzayeshSanavatiNew.Location = New System.Drawing.Point(246, 20)
        Me.NumAfzayeshSanavatiNew.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumAfzayeshSanavatiNew.Name = "NumAfzayeshSanavatiNew"
        Me.NumAfzayeshSanavatiNew.Size = New System.Drawing.Size(102, 21)
        Me.NumAfzayeshSanavatiNew.TabIndex = 1
        Me.NumAfzayeshSanavatiNew.ThousandsSeparator = True
        '
        'CkbTafavotTatbighBefore88
        '
        Me.CkbTafavotTatbighBefore88.AutoSize = True
        Me.CkbTafavotTatbighBefore88.BackColor = System.Drawing.Color.Transparent
        Me.CkbTafavotTatbighBefore88.Location = New System.Drawing.Point(807, 2067)
        Me.CkbTafavotTatbighBefore88.Name = "CkbTafavotTatbighBefore88"
        Me.CkbTafavotTatbighBefore88.Size = New System.Drawing.Size(209, 17)
        Me.CkbTafavotTatbighBefore88.TabIndex = 33
        Me.CkbTafavotTatbighBefore88.Text = "اعمال تفاوت تطبییق  بر اساس مبالغ ذیل"
        Me.CkbTafavotTatbighBefore88.UseVisualStyleBackColor = False
        '
        'CkbHadeaghal
        '
        Me.CkbHadeaghal.AutoSize = True
        Me.CkbHadeaghal.BackColor = System.Drawing.Color.Transparent
        Me.CkbHadeaghal.Location = New System.Drawing.Point(802, 1849)
        Me.CkbHadeaghal.Name = "CkbHadeaghal"
        Me.CkbHadeaghal.Size = New System.Drawing.Size(214, 17)
        Me.CkbHadeaghal.TabIndex = 33
        Me.CkbHadeaghal.Text = "اعمال حداقل دریافتی  بر اساس مبالغ ذیل"
        Me.CkbHadeaghal.UseVisualStyleBackColor = False
        '
        'GrpMaskan
        '
        Me.GrpMaskan.BackColor = System.Drawing.Color.Transparent
        Me.GrpMaskan.Controls.Add(Me.RdoFiMaskan)
        Me.GrpMaskan.Controls.Add(Me.RdoDarsadMaskan)
        Me.GrpMaskan.Controls.Add(Me.NumDarsadMaskan)
        Me.GrpMaskan.Controls.Add(Me.Label80)
        Me.GrpMaskan.Controls.Add(Me.Label81)
        Me.GrpMaskan.Controls.Add(Me.NumMaskanNew)
        Me.GrpMaskan.Controls.Add(Me.Label82)
        Me.GrpMaskan.Controls.Add(Me.NumMaskanOld)
        Me.GrpMaskan.Controls.Add(Me.Label83)
        Me.GrpMaskan.Enabled = False
        Me.GrpMaskan.Location = New System.Drawing.Point(318, 1758)
        Me.GrpMaskan.Name = "GrpMaskan"
        Me.GrpMaskan.Size = New System.Drawing.Size(698, 85)
        Me.GrpMaskan.TabIndex = 29
        Me.GrpMaskan.TabStop = False
        Me.GrpMaskan.Text = "كمك هزینه مسكن"
        '
        'RdoFiMaskan
        '
        Me.RdoFiMaskan.AutoSize = True
        Me.RdoFiMaskan.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiMaskan.Name = "RdoFiMaskan"
        Me.RdoFiMaskan.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiMaskan.TabIndex = 0
        Me.RdoFiMaskan.Text = "براساس مبلغ"
        Me.RdoFiMaskan.UseVisualStyleBackColor = True
        '
        'RdoDarsadMaskan
        '
        Me.RdoDarsadMaskan.AutoSize = True
        Me.RdoDarsadMaskan.Checked = True
        Me.RdoDarsadMaskan.Location = New System.Drawing.Point(500, 23)
        Me.RdoDarsadMaskan.Name = "RdoDarsadMaskan"
        Me.RdoDarsadMaskan.Size = New System.Drawing.Size(90, 17)
        Me.RdoDarsadMaskan.TabIndex = 0
        Me.RdoDarsadMaskan.TabStop = True
        Me.RdoDarsadMaskan.Text = "براساس درصد"
        Me.RdoDarsadMaskan.UseVisualStyleBackColor = True
        '
        'NumDarsadMaskan
        '
        Me.NumDarsadMaskan.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadMaskan.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadMaskan.Name = "NumDarsadMaskan"
        Me.NumDarsadMaskan.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadMaskan.TabIndex = 21
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(372, 27)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(31, 13)
        Me.Label80.TabIndex = 6
        Me.Label80.Text = "درصد"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(372, 25)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(0, 13)
        Me.Label81.TabIndex = 17
        '
        'NumMaskanNew
        '
        Me.NumMaskanNew.Enabled = False
        Me.NumMaskanNew.Location = New System.Drawing.Point(248, 50)
        Me.NumMaskanNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumMaskanNew.Name = "NumMaskanNew"
        Me.NumMaskanNew.Size = New System.Drawing.Size(102, 21)
        Me.NumMaskanNew.TabIndex = 19
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(145, 53)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(78, 13)
        Me.Label82.TabIndex = 16
        Me.Label82.Text = "مبلغ حكم قبلی"
        Me.Label82.Visible = False
        '
        'NumMaskanOld
        '
        Me.NumMaskanOld.Enabled = False
        Me.NumMaskanOld.Location = New System.Drawing.Point(21, 47)
        Me.NumMaskanOld.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumMaskanOld.Name = "NumMaskanOld"
        Me.NumMaskanOld.Size = New System.Drawing.Size(102, 21)
        Me.NumMaskanOld.TabIndex = 20
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(370, 55)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(76, 13)
        Me.Label83.TabIndex = 18
        Me.Label83.Text = "مبلغ حكم جدید"
        Me.Label83.Visible = False
        '
        'CkbAfzayeshSanavati
        '
        Me.CkbAfzayeshSanavati.AutoSize = True
        Me.CkbAfzayeshSanavati.BackColor = System.Drawing.Color.Transparent
        Me.CkbAfzayeshSanavati.Location = New System.Drawing.Point(794, 20)
        Me.CkbAfzayeshSanavati.Name = "CkbAfzayeshSanavati"
        Me.CkbAfzayeshSanavati.Size = New System.Drawing.Size(220, 17)
        Me.CkbAfzayeshSanavati.TabIndex = 3
        Me.CkbAfzayeshSanavati.Text = "اعمال افزایش سنواتی  بر اساس مبالغ ذیل"
        Me.CkbAfzayeshSanavati.UseVisualStyleBackColor = False
        '
        'CkbMaskan
        '
        Me.CkbMaskan.AutoSize = True
        Me.CkbMaskan.BackColor = System.Drawing.Color.Transparent
        Me.CkbMaskan.Location = New System.Drawing.Point(787, 1735)
        Me.CkbMaskan.Name = "CkbMaskan"
        Me.CkbMaskan.Size = New System.Drawing.Size(229, 17)
        Me.CkbMaskan.TabIndex = 28
        Me.CkbMaskan.Text = "اعمال كمك هزینه مسكن بر اساس مبالغ ذیل"
        Me.CkbMaskan.UseVisualStyleBackColor = False
        '
        'CkbHamtarazri
        '
        Me.CkbHamtarazri.AutoSize = True
        Me.CkbHamtarazri.BackColor = System.Drawing.Color.Transparent
        Me.CkbHamtarazri.Enabled = False
        Me.CkbHamtarazri.Location = New System.Drawing.Point(762, 1037)
        Me.CkbHamtarazri.Name = "CkbHamtarazri"
        Me.CkbHamtarazri.Size = New System.Drawing.Size(253, 17)
        Me.CkbHamtarazri.TabIndex = 8
        Me.CkbHamtarazri.Text = "اعمال همترازی با هیات علمی بر اساس مبالغ ذیل"
        Me.CkbHamtarazri.UseVisualStyleBackColor = False
        '
        'Ckb_Tadil
        '
        Me.Ckb_Tadil.AutoSize = True
        Me.Ckb_Tadil.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Tadil.Enabled = False
        Me.Ckb_Tadil.Location = New System.Drawing.Point(718, 932)
        Me.Ckb_Tadil.Name = "Ckb_Tadil"
        Me.Ckb_Tadil.Size = New System.Drawing.Size(297, 17)
        Me.Ckb_Tadil.TabIndex = 4
        Me.Ckb_Tadil.Text = "فوق العاده تعدیل/ترمیم فوق العاده جذب بر اساس مبالغ ذیل"
        Me.Ckb_Tadil.UseVisualStyleBackColor = False
        '
        'CkbEstesnaii
        '
        Me.CkbEstesnaii.AutoSize = True
        Me.CkbEstesnaii.BackColor = System.Drawing.Color.Transparent
        Me.CkbEstesnaii.Location = New System.Drawing.Point(778, 1614)
        Me.CkbEstesnaii.Name = "CkbEstesnaii"
        Me.CkbEstesnaii.Size = New System.Drawing.Size(238, 17)
        Me.CkbEstesnaii.TabIndex = 26
        Me.CkbEstesnaii.Text = "اعمال فوق العاده استثنائی بر اساس مبالغ ذیل"
        Me.CkbEstesnaii.UseVisualStyleBackColor = False
        '
        'CkbAfzayeshBasiji
        '
        Me.CkbAfzayeshBasiji.AutoSize = True
        Me.CkbAfzayeshBasiji.BackColor = System.Drawing.Color.Transparent
        Me.CkbAfzayeshBasiji.Location = New System.Drawing.Point(767, 110)
        Me.CkbAfzayeshBasiji.Name = "CkbAfzayeshBasiji"
        Me.CkbAfzayeshBasiji.Size = New System.Drawing.Size(247, 17)
        Me.CkbAfzayeshBasiji.TabIndex = 8
        Me.CkbAfzayeshBasiji.Text = "اعمال افزایش سنواتی بسیج بر اساس مبالغ ذیل"
        Me.CkbAfzayeshBasiji.UseVisualStyleBackColor = False
        '
        'CkbFogholadeShoghl
        '
        Me.CkbFogholadeShoghl.AutoSize = True
        Me.CkbFogholadeShoghl.BackColor = System.Drawing.Color.Transparent
        Me.CkbFogholadeShoghl.Location = New System.Drawing.Point(794, 201)
        Me.CkbFogholadeShoghl.Name = "CkbFogholadeShoghl"
        Me.CkbFogholadeShoghl.Size = New System.Drawing.Size(220, 17)
        Me.CkbFogholadeShoghl.TabIndex = 4
        Me.CkbFogholadeShoghl.Text = "اعمال فوق العاده شغل بر اساس مبالغ ذیل"
        Me.CkbFogholadeShoghl.UseVisualStyleBackColor = False
        '
        'CkbJazbModiran
        '
        Me.CkbJazbModiran.AutoSize = True
        Me.CkbJazbModiran.BackColor = System.Drawing.Color.Transparent
        Me.CkbJazbModiran.Location = New System.Drawing.Point(768, 1499)
        Me.CkbJazbModiran.Name = "CkbJazbModiran"
        Me.CkbJazbModiran.Size = New System.Drawing.Size(250, 17)
        Me.CkbJazbModiran.TabIndex = 23
        Me.CkbJazbModiran.Text = "اعمال فوق العاده جذب مدیران بر اساس مبالغ ذیل"
        Me.CkbJazbModiran.UseVisualStyleBackColor = False
        '
        'CkbMahromiatRosta
        '
        Me.CkbMahromiatRosta.AutoSize = True
        Me.CkbMahromiatRosta.BackColor = System.Drawing.Color.Transparent
        Me.CkbMahromiatRosta.Location = New System.Drawing.Point(795, 1248)
        Me.CkbMahromiatRosta.Name = "CkbMahromiatRosta"
        Me.CkbMahromiatRosta.Size = New System.Drawing.Size(217, 17)
        Me.CkbMahromiatRosta.TabIndex = 4
        Me.CkbMahromiatRosta.Text = "اعمال محرومیت روستا بر اساس مبالغ ذیل"
        Me.CkbMahromiatRosta.UseVisualStyleBackColor = False
        '
        'CkbAboHava
        '
        Me.CkbAboHava.AutoSize = True
        Me.CkbAboHava.BackColor = System.Drawing.Color.Transparent
        Me.CkbAboHava.Location = New System.Drawing.Point(762, 1372)
        Me.CkbAboHava.Name = "CkbAboHava"
        Me.CkbAboHava.Size = New System.Drawing.Size(256, 17)
        Me.CkbAboHava.TabIndex = 15
        Me.CkbAboHava.Text = "اعمال فوق العاده بدی آب و هوا بر اساس مبالغ ذیل"
        Me.CkbAboHava.UseVisualStyleBackColor = False
        '
        'CkbManateghMahrom
        '
        Me.CkbManateghMahrom.AutoSize = True
        Me.CkbManateghMahrom.BackColor = System.Drawing.Color.Transparent
        Me.CkbManateghMahrom.Location = New System.Drawing.Point(784, 1126)
        Me.CkbManateghMahrom.Name = "CkbManateghMahrom"
        Me.CkbManateghMahrom.Size = New System.Drawing.Size(232, 17)
        Me.CkbManateghMahrom.TabIndex = 4
        Me.CkbManateghMahrom.Text = "اعمال جذب مناطق محروم بر اساس مبالغ ذیل"
        Me.CkbManateghMahrom.UseVisualStyleBackColor = False
        '
        'CkbFogholadeSaKhtiKar
        '
        Me.CkbFogholadeSaKhtiKar.AutoSize = True
        Me.CkbFogholadeSaKhtiKar.BackColor = System.Drawing.Color.Transparent
        Me.CkbFogholadeSaKhtiKar.Location = New System.Drawing.Point(771, 329)
        Me.CkbFogholadeSaKhtiKar.Name = "CkbFogholadeSaKhtiKar"
        Me.CkbFogholadeSaKhtiKar.Size = New System.Drawing.Size(243, 17)
        Me.CkbFogholadeSaKhtiKar.TabIndex = 4
        Me.CkbFogholadeSaKhtiKar.Text = "اعمال فوق العاده سختی كار بر اساس مبالغ ذیل"
        Me.CkbFogholadeSaKhtiKar.UseVisualStyleBackColor = False
        '
        'CkbMasoliat
        '
        Me.CkbMasoliat.AutoSize = True
        Me.CkbMasoliat.BackColor = System.Drawing.Color.Transparent
        Me.CkbMasoliat.Location = New System.Drawing.Point(807, 555)
        Me.CkbMasoliat.Name = "CkbMasoliat"
        Me.CkbMasoliat.Size = New System.Drawing.Size(208, 17)
        Me.CkbMasoliat.TabIndex = 4
        Me.CkbMasoliat.Text = "اعمال حق مسئولیت بر اساس مبالغ ذیل"
        Me.CkbMasoliat.UseVisualStyleBackColor = False
        '
        'Ckbbarjastegi
        '
        Me.Ckbbarjastegi.AutoSize = True
        Me.Ckbbarjastegi.BackColor = System.Drawing.Color.Transparent
        Me.Ckbbarjastegi.Location = New System.Drawing.Point(772, 813)
        Me.Ckbbarjastegi.Name = "Ckbbarjastegi"
        Me.Ckbbarjastegi.Size = New System.Drawing.Size(243, 17)
        Me.Ckbbarjastegi.TabIndex = 4
        Me.Ckbbarjastegi.Text = "اعمال فوق العاده برجستگی بر اساس مبالغ ذیل"
        Me.Ckbbarjastegi.UseVisualStyleBackColor = False
        '
        'CkbJazb
        '
        Me.CkbJazb.AutoSize = True
        Me.CkbJazb.BackColor = System.Drawing.Color.Transparent
        Me.CkbJazb.Location = New System.Drawing.Point(798, 682)
        Me.CkbJazb.Name = "CkbJazb"
        Me.CkbJazb.Size = New System.Drawing.Size(217, 17)
        Me.CkbJazb.TabIndex = 4
        Me.CkbJazb.Text = "اعمال فوق العاده جذب بر اساس مبالغ ذیل"
        Me.CkbJazb.UseVisualStyleBackColor = False
        '
        'CkbTahilat
        '
        Me.CkbTahilat.AutoSize = True
        Me.CkbTahilat.BackColor = System.Drawing.Color.Transparent
        Me.CkbTahilat.Location = New System.Drawing.Point(772, 445)
        Me.CkbTahilat.Name = "CkbTahilat"
        Me.CkbTahilat.Size = New System.Drawing.Size(242, 17)
        Me.CkbTahilat.TabIndex = 4
        Me.CkbTahilat.Text = "اعمال محرومیت از تسهیلات بر اساس مبالغ ذیل"
        Me.CkbTahilat.UseVisualStyleBackColor = False
        '
        'GrpEstesnaii
        '
        Me.GrpEstesnaii.BackColor = System.Drawing.Color.Transparent
        Me.GrpEstesnaii.Controls.Add(Me.RadioButton1)
        Me.GrpEstesnaii.Controls.Add(Me.RadioButton2)
        Me.GrpEstesnaii.Controls.Add(Me.NumDarsadEstesnaii)
        Me.GrpEstesnaii.Controls.Add(Me.Label60)
        Me.GrpEstesnaii.Controls.Add(Me.Label69)
        Me.GrpEstesnaii.Controls.Add(Me.NumEstesnaiiNew)
        Me.GrpEstesnaii.Controls.Add(Me.Label78)
        Me.GrpEstesnaii.Controls.Add(Me.NumEstesnaiiold)
        Me.GrpEstesnaii.Controls.Add(Me.Label79)
        Me.GrpEstesnaii.Enabled = False
        Me.GrpEstesnaii.Location = New System.Drawing.Point(318, 1637)
        Me.GrpEstesnaii.Name = "GrpEstesnaii"
        Me.GrpEstesnaii.Size = New System.Drawing.Size(698, 85)
        Me.GrpEstesnaii.TabIndex = 27
        Me.GrpEstesnaii.TabStop = False
        Me.GrpEstesnaii.Text = "فوق العاده استثنائی"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "براساس مبلغ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "براساس درصد"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'NumDarsadEstesnaii
        '
        Me.NumDarsadEstesnaii.Location = New System.Drawing.Point(299, 27)
        Me.NumDarsadEstesnaii.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadEstesnaii.Name = "NumDarsadEstesnaii"
        Me.NumDarsadEstesnaii.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadEstesnaii.TabIndex = 21
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(362, 29)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(31, 13)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "درصد"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(372, 25)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(0, 13)
        Me.Label69.TabIndex = 17
        '
        'NumEstesnaiiNew
        '
        Me.NumEstesnaiiNew.Enabled = False
        Me.NumEstesnaiiNew.Location = New System.Drawing.Point(248, 54)
        Me.NumEstesnaiiNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumEstesnaiiNew.Name = "NumEstesnaiiNew"
        Me.NumEstesnaiiNew.Size = New System.Drawing.Size(102, 21)
        Me.NumEstesnaiiNew.TabIndex = 19
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(139, 54)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(78, 13)
        Me.Label78.TabIndex = 16
        Me.Label78.Text = "مبلغ حكم قبلی"
        Me.Label78.Visible = False
        '
        'NumEstesnaiiold
        '
        Me.NumEstesnaiiold.Enabled = False
        Me.NumEstesnaiiold.Location = New System.Drawing.Point(21, 50)
        Me.NumEstesnaiiold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumEstesnaiiold.Name = "NumEstesnaiiold"
        Me.NumEstesnaiiold.Size = New System.Drawing.Size(102, 21)
        Me.NumEstesnaiiold.TabIndex = 20
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(389, 63)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(76, 13)
        Me.Label79.TabIndex = 18
        Me.Label79.Text = "مبلغ حكم جدید"
        Me.Label79.Visible = False
        '
        'GrpJazbModiran
        '
        Me.GrpJazbModiran.BackColor = System.Drawing.Color.Transparent
        Me.GrpJazbModiran.Controls.Add(Me.RdoFiJazbModiran)
        Me.GrpJazbModiran.Controls.Add(Me.RdoJazbModiran)
        Me.GrpJazbModiran.Controls.Add(Me.NumDarsadJazbModiran)
        Me.GrpJazbModiran.Controls.Add(Me.Label62)
        Me.GrpJazbModiran.Controls.Add(Me.Label63)
        Me.GrpJazbModiran.Controls.Add(Me.NumJazbmodiranNew)
        Me.GrpJazbModiran.Controls.Add(Me.Label64)
        Me.GrpJazbModiran.Controls.Add(Me.NumJazbModiranOld)
        Me.GrpJazbModiran.Controls.Add(Me.Label65)
        Me.GrpJazbModiran.Enabled = False
        Me.GrpJazbModiran.Location = New System.Drawing.Point(320, 1522)
        Me.GrpJazbModiran.Name = "GrpJazbModiran"
        Me.GrpJazbModiran.Size = New System.Drawing.Size(698, 85)
        Me.GrpJazbModiran.TabIndex = 24
        Me.GrpJazbModiran.TabStop = False
        Me.GrpJazbModiran.Text = "فوق العاده جذب مدیران"
        '
        'RdoFiJazbModiran
        '
        Me.RdoFiJazbModiran.AutoSize = True
        Me.RdoFiJazbModiran.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiJazbModiran.Name = "RdoFiJazbModiran"
        Me.RdoFiJazbModiran.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiJazbModiran.TabIndex = 0
        Me.RdoFiJazbModiran.Text = "براساس مبلغ"
        Me.RdoFiJazbModiran.UseVisualStyleBackColor = True
        '
        'RdoJazbModiran
        '
        Me.RdoJazbModiran.AutoSize = True
        Me.RdoJazbModiran.Checked = True
        Me.RdoJazbModiran.Location = New System.Drawing.Point(500, 23)
        Me.RdoJazbModiran.Name = "RdoJazbModiran"
        Me.RdoJazbModiran.Size = New System.Drawing.Size(90, 17)
        Me.RdoJazbModiran.TabIndex = 0
        Me.RdoJazbModiran.TabStop = True
        Me.RdoJazbModiran.Text = "براساس درصد"
        Me.RdoJazbModiran.UseVisualStyleBackColor = True
        '
        'NumDarsadJazbModiran
        '
        Me.NumDarsadJazbModiran.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadJazbModiran.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadJazbModiran.Name = "NumDarsadJazbModiran"
        Me.NumDarsadJazbModiran.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadJazbModiran.TabIndex = 21
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(371, 28)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 13)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "درصد"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(372, 25)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 17
        '
        'NumJazbmodiranNew
        '
        Me.NumJazbmodiranNew.Enabled = False
        Me.NumJazbmodiranNew.Location = New System.Drawing.Point(248, 50)
        Me.NumJazbmodiranNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumJazbmodiranNew.Name = "NumJazbmodiranNew"
        Me.NumJazbmodiranNew.Size = New System.Drawing.Size(102, 21)
        Me.NumJazbmodiranNew.TabIndex = 19
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(139, 58)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(78, 13)
        Me.Label64.TabIndex = 16
        Me.Label64.Text = "مبلغ حكم قبلی"
        Me.Label64.Visible = False
        '
        'NumJazbModiranOld
        '
        Me.NumJazbModiranOld.Enabled = False
        Me.NumJazbModiranOld.Location = New System.Drawing.Point(21, 54)
        Me.NumJazbModiranOld.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumJazbModiranOld.Name = "NumJazbModiranOld"
        Me.NumJazbModiranOld.Size = New System.Drawing.Size(102, 21)
        Me.NumJazbModiranOld.TabIndex = 20
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(370, 55)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(76, 13)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "مبلغ حكم جدید"
        Me.Label65.Visible = False
        '
        'GrpSetAbohava
        '
        Me.GrpSetAbohava.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetAbohava.Controls.Add(Me.RdoFiAboHava)
        Me.GrpSetAbohava.Controls.Add(Me.RdoAboHava)
        Me.GrpSetAbohava.Controls.Add(Me.NumDarsadAbohava)
        Me.GrpSetAbohava.Controls.Add(Me.Label61)
        Me.GrpSetAbohava.Controls.Add(Me.Label77)
        Me.GrpSetAbohava.Controls.Add(Me.NumAboHavaNew)
        Me.GrpSetAbohava.Controls.Add(Me.Label76)
        Me.GrpSetAbohava.Controls.Add(Me.NumAboHavaold)
        Me.GrpSetAbohava.Controls.Add(Me.Label75)
        Me.GrpSetAbohava.Enabled = False
        Me.GrpSetAbohava.Location = New System.Drawing.Point(320, 1395)
        Me.GrpSetAbohava.Name = "GrpSetAbohava"
        Me.GrpSetAbohava.Size = New System.Drawing.Size(698, 85)
        Me.GrpSetAbohava.TabIndex = 22
        Me.GrpSetAbohava.TabStop = False
        Me.GrpSetAbohava.Text = "فوق العاده بدی آب و هوا "
        '
        'RdoFiAboHava
        '
        Me.RdoFiAboHava.AutoSize = True
        Me.RdoFiAboHava.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiAboHava.Name = "RdoFiAboHava"
        Me.RdoFiAboHava.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiAboHava.TabIndex = 0
        Me.RdoFiAboHava.Text = "براساس مبلغ"
        Me.RdoFiAboHava.UseVisualStyleBackColor = True
        '
        'RdoAboHava
        '
        Me.RdoAboHava.AutoSize = True
        Me.RdoAboHava.Checked = True
        Me.RdoAboHava.Location = New System.Drawing.Point(500, 23)
        Me.RdoAboHava.Name = "RdoAboHava"
        Me.RdoAboHava.Size = New System.Drawing.Size(90, 17)
        Me.RdoAboHava.TabIndex = 0
        Me.RdoAboHava.TabStop = True
        Me.RdoAboHava.Text = "براساس درصد"
        Me.RdoAboHava.UseVisualStyleBackColor = True
        '
        'NumDarsadAbohava
        '
        Me.NumDarsadAbohava.Location = New System.Drawing.Point(299, 22)
        Me.NumDarsadAbohava.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadAbohava.Name = "NumDarsadAbohava"
        Me.NumDarsadAbohava.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadAbohava.TabIndex = 21
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(371, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 13)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "درصد"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(372, 25)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(0, 13)
        Me.Label77.TabIndex = 17
        '
        'NumAboHavaNew
        '
        Me.NumAboHavaNew.Enabled = False
        Me.NumAboHavaNew.Location = New System.Drawing.Point(248, 49)
        Me.NumAboHavaNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumAboHavaNew.Name = "NumAboHavaNew"
        Me.NumAboHavaNew.Size = New System.Drawing.Size(102, 21)
        Me.NumAboHavaNew.TabIndex = 19
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(139, 58)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(78, 13)
        Me.Label76.TabIndex = 16
        Me.Label76.Text = "مبلغ حكم قبلی"
        Me.Label76.Visible = False
        '
        'NumAboHavaold
        '
        Me.NumAboHavaold.Enabled = False
        Me.NumAboHavaold.Location = New System.Drawing.Point(21, 54)
        Me.NumAboHavaold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumAboHavaold.Name = "NumAboHavaold"
        Me.NumAboHavaold.Size = New System.Drawing.Size(102, 21)
        Me.NumAboHavaold.TabIndex = 20
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(366, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(76, 13)
        Me.Label75.TabIndex = 18
        Me.Label75.Text = "مبلغ حكم جدید"
        Me.Label75.Visible = False
        '
        'GrpSetHamtarazi
        '
        Me.GrpSetHamtarazi.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetHamtarazi.Controls.Add(Me.NumHamtaraziNew)
        Me.GrpSetHamtarazi.Controls.Add(Me.Label73)
        Me.GrpSetHamtarazi.Controls.Add(Me.NumHamtaraziold)
        Me.GrpSetHamtarazi.Controls.Add(Me.Label72)
        Me.GrpSetHamtarazi.Enabled = False
        Me.GrpSetHamtarazi.Location = New System.Drawing.Point(314, 1057)
        Me.GrpSetHamtarazi.Name = "GrpSetHamtarazi"
        Me.GrpSetHamtarazi.Size = New System.Drawing.Size(698, 48)
        Me.GrpSetHamtarazi.TabIndex = 22
        Me.GrpSetHamtarazi.TabStop = False
        Me.GrpSetHamtarazi.Text = "همترازی با هیات علمی"
        '
        'NumHamtaraziNew
        '
        Me.NumHamtaraziNew.Location = New System.Drawing.Point(254, 18)
        Me.NumHamtaraziNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHamtaraziNew.Name = "NumHamtaraziNew"
        Me.NumHamtaraziNew.Size = New System.Drawing.Size(102, 21)
        Me.NumHamtaraziNew.TabIndex = 12
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(139, 22)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(78, 13)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "مبلغ حكم قبلی"
        '
        'NumHamtaraziold
        '
        Me.NumHamtaraziold.Location = New System.Drawing.Point(27, 18)
        Me.NumHamtaraziold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHamtaraziold.Name = "NumHamtaraziold"
        Me.NumHamtaraziold.Size = New System.Drawing.Size(102, 21)
        Me.NumHamtaraziold.TabIndex = 13
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(366, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(76, 13)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "مبلغ حكم جدید"
        '
        'GrpSetTadil
        '
        Me.GrpSetTadil.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetTadil.Controls.Add(Me.NumTadilNew)
        Me.GrpSetTadil.Controls.Add(Me.Label70)
        Me.GrpSetTadil.Controls.Add(Me.NumTadilold)
        Me.GrpSetTadil.Controls.Add(Me.Label71)
        Me.GrpSetTadil.Enabled = False
        Me.GrpSetTadil.Location = New System.Drawing.Point(320, 955)
        Me.GrpSetTadil.Name = "GrpSetTadil"
        Me.GrpSetTadil.Size = New System.Drawing.Size(695, 58)
        Me.GrpSetTadil.TabIndex = 22
        Me.GrpSetTadil.TabStop = False
        Me.GrpSetTadil.Text = "ترمیم فوق العاده جذب / فوق العاده تعدیل"
        '
        'NumTadilNew
        '
        Me.NumTadilNew.Location = New System.Drawing.Point(248, 20)
        Me.NumTadilNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumTadilNew.Name = "NumTadilNew"
        Me.NumTadilNew.Size = New System.Drawing.Size(102, 21)
        Me.NumTadilNew.TabIndex = 7
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(139, 26)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(78, 13)
        Me.Label70.TabIndex = 6
        Me.Label70.Text = "مبلغ حكم قبلی"
        '
        'NumTadilold
        '
        Me.NumTadilold.Location = New System.Drawing.Point(21, 20)
        Me.NumTadilold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumTadilold.Name = "NumTadilold"
        Me.NumTadilold.Size = New System.Drawing.Size(102, 21)
        Me.NumTadilold.TabIndex = 7
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(361, 26)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(76, 13)
        Me.Label71.TabIndex = 6
        Me.Label71.Text = "مبلغ حكم جدید"
        '
        'GrpSetJazb
        '
        Me.GrpSetJazb.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetJazb.Controls.Add(Me.RdoFiJazb)
        Me.GrpSetJazb.Controls.Add(Me.RdoJazb)
        Me.GrpSetJazb.Controls.Add(Me.NumDarsadJazb)
        Me.GrpSetJazb.Controls.Add(Me.Label66)
        Me.GrpSetJazb.Controls.Add(Me.NumJazbNew)
        Me.GrpSetJazb.Controls.Add(Me.Label67)
        Me.GrpSetJazb.Controls.Add(Me.NumJazbold)
        Me.GrpSetJazb.Controls.Add(Me.Label68)
        Me.GrpSetJazb.Enabled = False
        Me.GrpSetJazb.Location = New System.Drawing.Point(317, 705)
        Me.GrpSetJazb.Name = "GrpSetJazb"
        Me.GrpSetJazb.Size = New System.Drawing.Size(698, 81)
        Me.GrpSetJazb.TabIndex = 22
        Me.GrpSetJazb.TabStop = False
        Me.GrpSetJazb.Text = "فوق العاده جذب"
        '
        'RdoFiJazb
        '
        Me.RdoFiJazb.AutoSize = True
        Me.RdoFiJazb.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiJazb.Name = "RdoFiJazb"
        Me.RdoFiJazb.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiJazb.TabIndex = 0
        Me.RdoFiJazb.Text = "براساس مبلغ"
        Me.RdoFiJazb.UseVisualStyleBackColor = True
        '
        'RdoJazb
        '
        Me.RdoJazb.AutoSize = True
        Me.RdoJazb.Checked = True
        Me.RdoJazb.Location = New System.Drawing.Point(500, 23)
        Me.RdoJazb.Name = "RdoJazb"
        Me.RdoJazb.Size = New System.Drawing.Size(90, 17)
        Me.RdoJazb.TabIndex = 0
        Me.RdoJazb.TabStop = True
        Me.RdoJazb.Text = "براساس درصد"
        Me.RdoJazb.UseVisualStyleBackColor = True
        '
        'NumDarsadJazb
        '
        Me.NumDarsadJazb.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadJazb.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadJazb.Name = "NumDarsadJazb"
        Me.NumDarsadJazb.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadJazb.TabIndex = 7
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(363, 27)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(31, 13)
        Me.Label66.TabIndex = 6
        Me.Label66.Text = "درصد"
        '
        'NumJazbNew
        '
        Me.NumJazbNew.Enabled = False
        Me.NumJazbNew.Location = New System.Drawing.Point(248, 50)
        Me.NumJazbNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumJazbNew.Name = "NumJazbNew"
        Me.NumJazbNew.Size = New System.Drawing.Size(102, 21)
        Me.NumJazbNew.TabIndex = 7
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(139, 56)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(78, 13)
        Me.Label67.TabIndex = 6
        Me.Label67.Text = "مبلغ حكم قبلی"
        '
        'NumJazbold
        '
        Me.NumJazbold.Enabled = False
        Me.NumJazbold.Location = New System.Drawing.Point(21, 54)
        Me.NumJazbold.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumJazbold.Name = "NumJazbold"
        Me.NumJazbold.Size = New System.Drawing.Size(102, 21)
        Me.NumJazbold.TabIndex = 7
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(363, 52)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(76, 13)
        Me.Label68.TabIndex = 6
        Me.Label68.Text = "مبلغ حكم جدید"
        '
        'GrpSetBarjestegi
        '
        Me.GrpSetBarjestegi.BackColor = System.Drawing.Color.Transparent
        Me.GrpSetBarjestegi.Controls.Add(Me.RdoFibarjestegi)
        Me.GrpSetBarjestegi.Controls.Add(Me.RdoBarjestegi)
        Me.GrpSetBarjestegi.Controls.Add(Me.NumDarsadBarjestegi)
        Me.GrpSetBarjestegi.Controls.Add(Me.Label57)
        Me.GrpSetBarjestegi.Controls.Add(Me.NumBarjestegiNew)
        Me.GrpSetBarjestegi.Controls.Add(Me.Label58)
        Me.GrpSetBarjestegi.Controls.Add(Me.NumBarjestegiold)
        Me.GrpSetBarjestegi.Controls.Add(Me.Label59)
        Me.GrpSetBarjestegi.Enabled = False
        Me.GrpSetBarjestegi.Location = New System.Drawing.Point(317, 836)
        Me.GrpSetBarjestegi.Name = "GrpSetBarjestegi"
        Me.GrpSetBarjestegi.Size = New System.Drawing.Size(695, 85)
        Me.GrpSetBarjestegi.TabIndex = 22
        Me.GrpSetBarjestegi.TabStop = False
        Me.GrpSetBarjestegi.Text = "فوق العاده برجستگی"
        '
        'RdoFibarjestegi
        '
        Me.RdoFibarjestegi.AutoSize = True
        Me.RdoFibarjestegi.Location = New System.Drawing.Point(504, 54)
        Me.RdoFibarjestegi.Name = "RdoFibarjestegi"
        Me.RdoFibarjestegi.Size = New System.Drawing.Size(86, 17)
        Me.RdoFibarjestegi.TabIndex = 0
        Me.RdoFibarjestegi.Text = "براساس مبلغ"
        Me.RdoFibarjestegi.UseVisualStyleBackColor = True
        '
        'RdoBarjestegi
        '
        Me.RdoBarjestegi.AutoSize = True
        Me.RdoBarjestegi.Checked = True
        Me.RdoBarjestegi.Location = New System.Drawing.Point(500, 23)
        Me.RdoBarjestegi.Name = "RdoBarjestegi"
        Me.RdoBarjestegi.Size = New System.Drawing.Size(90, 17)
        Me.RdoBarjestegi.TabIndex = 0
        Me.RdoBarjestegi.TabStop = True
        Me.RdoBarjestegi.Text = "براساس درصد"
        Me.RdoBarjestegi.UseVisualStyleBackColor = True
        '
        'NumDarsadBarjestegi
        '
        Me.NumDarsadBarjestegi.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadBarjestegi.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadBarjestegi.Name = "NumDarsadBarjestegi"
        Me.NumDarsadBarjestegi.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadBarjestegi.TabIndex = 7
    End Sub
End Class
