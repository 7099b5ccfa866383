Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.RadioButton27.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.Text = "براساس مبلغ"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Checked = True
        Me.RadioButton28.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "براساس درصد"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'NumericUpDown38
        '
        Me.NumericUpDown38.Location = New System.Drawing.Point(322, 23)
        Me.NumericUpDown38.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown38.TabIndex = 7
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(386, 25)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(31, 13)
        Me.Label124.TabIndex = 6
        Me.Label124.Text = "درصد"
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Location = New System.Drawing.Point(44, 56)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown39.TabIndex = 7
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(386, 58)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(74, 13)
        Me.Label125.TabIndex = 6
        Me.Label125.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.Location = New System.Drawing.Point(268, 56)
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown40.TabIndex = 7
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(152, 58)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(72, 13)
        Me.Label126.TabIndex = 6
        Me.Label126.Text = "مبلغ حكم جدید"
        '
        'CheCkbox4
        '
        Me.CheCkbox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox4.AutoSize = True
        Me.CheCkbox4.Location = New System.Drawing.Point(479, 1192)
        Me.CheCkbox4.Name = "CheCkbox4"
        Me.CheCkbox4.Size = New System.Drawing.Size(141, 17)
        Me.CheCkbox4.TabIndex = 41
        Me.CheCkbox4.Text = "فوق العاده بدی آب و هوا"
        Me.CheCkbox4.UseVisualStyleBackColor = True
        '
        'CheCkbox5
        '
        Me.CheCkbox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox5.AutoSize = True
        Me.CheCkbox5.Enabled = False
        Me.CheCkbox5.Location = New System.Drawing.Point(490, 1099)
        Me.CheCkbox5.Name = "CheCkbox5"
        Me.CheCkbox5.Size = New System.Drawing.Size(130, 17)
        Me.CheCkbox5.TabIndex = 40
        Me.CheCkbox5.Text = "همترازی با هیات علمی"
        Me.CheCkbox5.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(351, -22)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(326, 13)
        Me.Label127.TabIndex = 39
        Me.Label127.Text = "شما می توانید هریك از بندهای زیر در حكم به صورت دستی وارد نمایید."
        '
        'CheCkbox6
        '
        Me.CheCkbox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox6.AutoSize = True
        Me.CheCkbox6.Enabled = False
        Me.CheCkbox6.Location = New System.Drawing.Point(399, 1004)
        Me.CheCkbox6.Name = "CheCkbox6"
        Me.CheCkbox6.Size = New System.Drawing.Size(221, 17)
        Me.CheCkbox6.TabIndex = 32
        Me.CheCkbox6.Text = "ترمیم فوق العاده جذب  یا تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
        Me.CheCkbox6.UseVisualStyleBackColor = True
        '
        'CheCkbox7
        '
        Me.CheCkbox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox7.AutoSize = True
        Me.CheCkbox7.Location = New System.Drawing.Point(521, 880)
        Me.CheCkbox7.Name = "CheCkbox7"
        Me.CheCkbox7.Size = New System.Drawing.Size(99, 17)
        Me.CheCkbox7.TabIndex = 33
        Me.CheCkbox7.Text = "فوق العاده جذب"
        Me.CheCkbox7.UseVisualStyleBackColor = True
        '
        'CheCkbox8
        '
        Me.CheCkbox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox8.AutoSize = True
        Me.CheCkbox8.Location = New System.Drawing.Point(495, 753)
        Me.CheCkbox8.Name = "CheCkbox8"
        Me.CheCkbox8.Size = New System.Drawing.Size(125, 17)
        Me.CheCkbox8.TabIndex = 30
        Me.CheCkbox8.Text = "فوق العاده برجستگی"
        Me.CheCkbox8.UseVisualStyleBackColor = True
        '
        'CheCkbox9
        '
        Me.CheCkbox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox9.AutoSize = True
        Me.CheCkbox9.Location = New System.Drawing.Point(527, 629)
        Me.CheCkbox9.Name = "CheCkbox9"
        Me.CheCkbox9.Size = New System.Drawing.Size(97, 17)
        Me.CheCkbox9.TabIndex = 31
        Me.CheCkbox9.Text = "محرومیت روستا"
        Me.CheCkbox9.UseVisualStyleBackColor = True
        '
        'CheCkbox10
        '
        Me.CheCkbox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox10.AutoSize = True
        Me.CheCkbox10.Location = New System.Drawing.Point(516, 504)
        Me.CheCkbox10.Name = "CheCkbox10"
        Me.CheCkbox10.Size = New System.Drawing.Size(108, 17)
        Me.CheCkbox10.TabIndex = 34
        Me.CheCkbox10.Text = "جذب مناطق محروم"
        Me.CheCkbox10.UseVisualStyleBackColor = True
        '
        'CheCkbox11
        '
        Me.CheCkbox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox11.AutoSize = True
        Me.CheCkbox11.Location = New System.Drawing.Point(541, 376)
        Me.CheCkbox11.Name = "CheCkbox11"
        Me.CheCkbox11.Size = New System.Drawing.Size(83, 17)
        Me.CheCkbox11.TabIndex = 37
        Me.CheCkbox11.Text = "حق مسئولیت"
        Me.CheCkbox11.UseVisualStyleBackColor = True
        '
        'CheCkbox12
        '
        Me.CheCkbox12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox12.AutoSize = True
        Me.CheCkbox12.Location = New System.Drawing.Point(506, 251)
        Me.CheCkbox12.Name = "CheCkbox12"
        Me.CheCkbox12.Size = New System.Drawing.Size(118, 17)
        Me.CheCkbox12.TabIndex = 38
        Me.CheCkbox12.Text = "محرومیت از تسهیلات"
        Me.CheCkbox12.UseVisualStyleBackColor = True
        '
        'CheCkbox13
        '
        Me.CheCkbox13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox13.AutoSize = True
        Me.CheCkbox13.Location = New System.Drawing.Point(496, 124)
        Me.CheCkbox13.Name = "CheCkbox13"
        Me.CheCkbox13.Size = New System.Drawing.Size(128, 17)
        Me.CheCkbox13.TabIndex = 35
        Me.CheCkbox13.Text = "فوق العاده سختی كار"
        Me.CheCkbox13.UseVisualStyleBackColor = True
        '
        'CheCkbox14
        '
        Me.CheCkbox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox14.AutoSize = True
        Me.CheCkbox14.Location = New System.Drawing.Point(519, 1)
        Me.CheCkbox14.Name = "CheCkbox14"
        Me.CheCkbox14.Size = New System.Drawing.Size(101, 17)
        Me.CheCkbox14.TabIndex = 36
        Me.CheCkbox14.Text = "فوق العاده شغل"
        Me.CheCkbox14.UseVisualStyleBackColor = True
        '
        'FrmHokm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1149, 609)
        Me.ContextMenuStrip = Me.CmnMain
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmHamHokm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "وقفه خدمتی"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmnMain.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.TbpScoreKhadamat.ResumeLayout(False)
        Me.TbpScoreKhadamat.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.GrpHokmOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokmOld.ResumeLayout(False)
        Me.GrpHokmOld.PerformLayout()
        CType(Me.GrpHokmNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokmNew.ResumeLayout(False)
        Me.GrpHokmNew.PerformLayout()
        Me.TbpInfoKhadamat.ResumeLayout(False)
        Me.TbpInfoKhadamat.PerformLayout()
        CType(Me.GrpSanavatTagrobiKh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSanavatTagrobiKh.ResumeLayout(False)
        Me.GrpSanavatTagrobiKh.PerformLayout()
        CType(Me.GrpSanavatDolKh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSanavatDolKh.ResumeLayout(False)
        Me.GrpSanavatDolKh.PerformLayout()
        Me.TbpInfoHamahang.ResumeLayout(False)
        Me.TbpInfoHamahang.PerformLayout()
        CType(Me.NumDarsadAfzayeshSanavatibasiji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadAfzayeshSanavati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDarajeMadreseh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarajeRosta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarajeManatghMahrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHamtarazi.ResumeLayout(False)
        Me.GrpHamtarazi.PerformLayout()
        CType(Me.NumPayeHamtarazi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRadifHamtarazi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGorohNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSanavat.ResumeLayout(False)
        Me.GrpSanavat.PerformLayout()
        CType(Me.numRoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGorohPast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpScoreHamahang.ResumeLayout(False)
        Me.TbpScoreHamahang.PerformLayout()
        Me.GrpHaghNavarMarzi.ResumeLayout(False)
        Me.GrpHaghNavarMarzi.PerformLayout()
        CType(Me.NumDarsadHaghNavarMarzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHaghNavarMarziNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHaghNavarMarziOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTafavotTatbighBefore88.ResumeLayout(False)
        Me.GrpTafavotTatbighBefore88.PerformLayout()
        CType(Me.NumTafavotTatbighBefore88New, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTafavotTatbighBefore88Old, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grphadeaghal.ResumeLayout(False)
        Me.grphadeaghal.PerformLayout()
        CType(Me.numHadeaghalNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHadeaghalOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAfzayeshSanavatiBasiji.ResumeLayout(False)
        Me.GrpAfzayeshSanavatiBasiji.PerformLayout()
        CType(Me.NumAfzayeshSanavatibasijiOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAfzayeshSanavatibasijiNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAfzayeshSanavati.ResumeLayout(False)
        Me.GrpAfzayeshSanavati.PerformLayout()
        CType(Me.NumAfzayeshSanavatiOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAfzayeshSanavatiNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMaskan.ResumeLayout(False)
        Me.GrpMaskan.PerformLayout()
        CType(Me.NumDarsadMaskan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskanNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskanOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpEstesnaii.ResumeLayout(False)
        Me.GrpEstesnaii.PerformLayout()
        CType(Me.NumDarsadEstesnaii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEstesnaiiNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEstesnaiiold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpJazbModiran.ResumeLayout(False)
        Me.GrpJazbModiran.PerformLayout()
        CType(Me.NumDarsadJazbModiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumJazbmodiranNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumJazbModiranOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetAbohava.ResumeLayout(False)
        Me.GrpSetAbohava.PerformLayout()
        CType(Me.NumDarsadAbohava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAboHavaNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAboHavaold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetHamtarazi.ResumeLayout(False)
        Me.GrpSetHamtarazi.PerformLayout()
        CType(Me.NumHamtaraziNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHamtaraziold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetTadil.ResumeLayout(False)
        Me.GrpSetTadil.PerformLayout()
        CType(Me.NumTadilNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTadilold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetJazb.ResumeLayout(False)
        Me.GrpSetJazb.PerformLayout()
        CType(Me.NumDarsadJazb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumJazbNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumJazbold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetBarjestegi.ResumeLayout(False)
        Me.GrpSetBarjestegi.PerformLayout()
        CType(Me.NumDarsadBarjestegi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBarjestegiNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBarjestegiold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetRosta.ResumeLayout(False)
        Me.GrpSetRosta.PerformLayout()
        CType(Me.NumDarsadMahromiatRosta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMahromiatRostaNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMahromiatRostaold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetFogholAdeShoghl.ResumeLayout(False)
        Me.GrpSetFogholAdeShoghl.PerformLayout()
        CType(Me.NumDarsadFogholAdeShoghl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholAdeShoghlNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholAdeShoghlold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpManategh.ResumeLayout(False)
        Me.GrpManategh.PerformLayout()
        CType(Me.NumDarsadManategh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumManateghNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumManateghold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSaKhti.ResumeLayout(False)
        Me.grpSaKhti.PerformLayout()
        CType(Me.numDarsadSaKhti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSaKhtiKarNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSaKhtiKarOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetMasoliat.ResumeLayout(False)
        Me.GrpSetMasoliat.PerformLayout()
        CType(Me.NumDarsadHaghMasoliat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHaghMasoliatNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHaghMasoliatold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTashilat.ResumeLayout(False)
        Me.GrpTashilat.PerformLayout()
        CType(Me.NumDarsadTashilat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTashilatNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTashilatold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpViewHokm.ResumeLayout(False)
        Me.TbpViewHokm.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.GrdInfoNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.GrdinfoOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
