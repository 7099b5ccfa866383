Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'LblRotbeHerfeiKhOld
        '
        Me.LblRotbeHerfeiKhOld.BackColor = System.Drawing.Color.Transparent
        Me.LblRotbeHerfeiKhOld.Location = New System.Drawing.Point(497, 72)
        Me.LblRotbeHerfeiKhOld.Name = "LblRotbeHerfeiKhOld"
        Me.LblRotbeHerfeiKhOld.Size = New System.Drawing.Size(135, 13)
        Me.LblRotbeHerfeiKhOld.TabIndex = 28
        Me.LblRotbeHerfeiKhOld.Text = "رتبه شغلی حرفه ای قبلی :"
        '
        'LblRotbeKhOld
        '
        Me.LblRotbeKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbeKhOld.AutoSize = True
        Me.LblRotbeKhOld.BackColor = System.Drawing.Color.Transparent
        Me.LblRotbeKhOld.Location = New System.Drawing.Point(495, 45)
        Me.LblRotbeKhOld.Name = "LblRotbeKhOld"
        Me.LblRotbeKhOld.Size = New System.Drawing.Size(93, 13)
        Me.LblRotbeKhOld.TabIndex = 27
        Me.LblRotbeKhOld.Text = "رتبه شغلی قبلی :"
        '
        'LblRotbeHerfeiKhNew
        '
        Me.LblRotbeHerfeiKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbeHerfeiKhNew.AutoSize = True
        Me.LblRotbeHerfeiKhNew.BackColor = System.Drawing.Color.Transparent
        Me.LblRotbeHerfeiKhNew.Location = New System.Drawing.Point(874, 72)
        Me.LblRotbeHerfeiKhNew.Name = "LblRotbeHerfeiKhNew"
        Me.LblRotbeHerfeiKhNew.Size = New System.Drawing.Size(133, 13)
        Me.LblRotbeHerfeiKhNew.TabIndex = 26
        Me.LblRotbeHerfeiKhNew.Text = "رتبه شغلی حرفه ای جدید :"
        '
        'LblRotbeKhNew
        '
        Me.LblRotbeKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbeKhNew.AutoSize = True
        Me.LblRotbeKhNew.BackColor = System.Drawing.Color.Transparent
        Me.LblRotbeKhNew.Location = New System.Drawing.Point(874, 45)
        Me.LblRotbeKhNew.Name = "LblRotbeKhNew"
        Me.LblRotbeKhNew.Size = New System.Drawing.Size(91, 13)
        Me.LblRotbeKhNew.TabIndex = 26
        Me.LblRotbeKhNew.Text = "رتبه شغلی جدید :"
        '
        'LblGradeKhOld
        '
        Me.LblGradeKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGradeKhOld.AutoSize = True
        Me.LblGradeKhOld.BackColor = System.Drawing.Color.Transparent
        Me.LblGradeKhOld.Location = New System.Drawing.Point(497, 99)
        Me.LblGradeKhOld.Name = "LblGradeKhOld"
        Me.LblGradeKhOld.Size = New System.Drawing.Size(133, 13)
        Me.LblGradeKhOld.TabIndex = 25
        Me.LblGradeKhOld.Text = "رتبه قبلی (نظام رتبه بندی):"
        '
        'LblTabagheOld
        '
        Me.LblTabagheOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabagheOld.AutoSize = True
        Me.LblTabagheOld.BackColor = System.Drawing.Color.Transparent
        Me.LblTabagheOld.Location = New System.Drawing.Point(495, 18)
        Me.LblTabagheOld.Name = "LblTabagheOld"
        Me.LblTabagheOld.Size = New System.Drawing.Size(64, 13)
        Me.LblTabagheOld.TabIndex = 25
        Me.LblTabagheOld.Text = "طبقه قبلی :"
        '
        'LblGradeKhNew
        '
        Me.LblGradeKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGradeKhNew.AutoSize = True
        Me.LblGradeKhNew.BackColor = System.Drawing.Color.Transparent
        Me.LblGradeKhNew.Location = New System.Drawing.Point(874, 102)
        Me.LblGradeKhNew.Name = "LblGradeKhNew"
        Me.LblGradeKhNew.Size = New System.Drawing.Size(128, 13)
        Me.LblGradeKhNew.TabIndex = 24
        Me.LblGradeKhNew.Text = "رتبه جدید(نظام رتبه بندی):"
        '
        'LblrankOld
        '
        Me.LblrankOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblrankOld.AutoSize = True
        Me.LblrankOld.BackColor = System.Drawing.Color.Transparent
        Me.LblrankOld.Location = New System.Drawing.Point(500, 129)
        Me.LblrankOld.Name = "LblrankOld"
        Me.LblrankOld.Size = New System.Drawing.Size(85, 13)
        Me.LblrankOld.TabIndex = 24
        Me.LblrankOld.Text = "رتبه معلم قبلی :"
        '
        'LblrankNew
        '
        Me.LblrankNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblrankNew.AutoSize = True
        Me.LblrankNew.BackColor = System.Drawing.Color.Transparent
        Me.LblrankNew.Location = New System.Drawing.Point(876, 129)
        Me.LblrankNew.Name = "LblrankNew"
        Me.LblrankNew.Size = New System.Drawing.Size(83, 13)
        Me.LblrankNew.TabIndex = 24
        Me.LblrankNew.Text = "رتبه معلم جدید :"
        '
        'LblTabagheNew
        '
        Me.LblTabagheNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabagheNew.AutoSize = True
        Me.LblTabagheNew.BackColor = System.Drawing.Color.Transparent
        Me.LblTabagheNew.Location = New System.Drawing.Point(874, 18)
        Me.LblTabagheNew.Name = "LblTabagheNew"
        Me.LblTabagheNew.Size = New System.Drawing.Size(62, 13)
        Me.LblTabagheNew.TabIndex = 24
        Me.LblTabagheNew.Text = "طبقه جدید :"
        '
        'TbpInfoHamahang
        '
        Me.TbpInfoHamahang.AutoScroll = True
        Me.TbpInfoHamahang.Controls.Add(Me.TxtMahalKhedmat)
        Me.TbpInfoHamahang.Controls.Add(Me.Label152)
        Me.TbpInfoHamahang.Controls.Add(Me.cmbTypeEsteKhdam)
        Me.TbpInfoHamahang.Controls.Add(Me.Label17)
        Me.TbpInfoHamahang.Controls.Add(Me.Label16)
        Me.TbpInfoHamahang.Controls.Add(Me.NumDarsadAfzayeshSanavatibasiji)
        Me.TbpInfoHamahang.Controls.Add(Me.NumDarsadAfzayeshSanavati)
        Me.TbpInfoHamahang.Controls.Add(Me.Label15)
        Me.TbpInfoHamahang.Controls.Add(Me.numDarajeMadreseh)
        Me.TbpInfoHamahang.Controls.Add(Me.NumDarajeRosta)
        Me.TbpInfoHamahang.Controls.Add(Me.Label5)
        Me.TbpInfoHamahang.Controls.Add(Me.NumDarajeManatghMahrom)
        Me.TbpInfoHamahang.Controls.Add(Me.Label28)
        Me.TbpInfoHamahang.Controls.Add(Me.Label18)
        Me.TbpInfoHamahang.Controls.Add(Me.CkbIsar)
        Me.TbpInfoHamahang.Controls.Add(Me.Label10)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbPost)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbMaghta)
        Me.TbpInfoHamahang.Controls.Add(Me.GrpHamtarazi)
        Me.TbpInfoHamahang.Controls.Add(Me.Label6)
        Me.TbpInfoHamahang.Controls.Add(Me.LblGorohPast)
        Me.TbpInfoHamahang.Controls.Add(Me.LblGorohNew)
        Me.TbpInfoHamahang.Controls.Add(Me.Label8)
        Me.TbpInfoHamahang.Controls.Add(Me.NumOlad)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbRasteh)
        Me.TbpInfoHamahang.Controls.Add(Me.Label9)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbReshtehShoghli)
        Me.TbpInfoHamahang.Controls.Add(Me.Label24)
        Me.TbpInfoHamahang.Controls.Add(Me.NumGorohNew)
        Me.TbpInfoHamahang.Controls.Add(Me.Ckbbarjestegi)
        Me.TbpInfoHamahang.Controls.Add(Me.Label25)
        Me.TbpInfoHamahang.Controls.Add(Me.Label23)
        Me.TbpInfoHamahang.Controls.Add(Me.Label20)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbRotbe)
        Me.TbpInfoHamahang.Controls.Add(Me.Label19)
        Me.TbpInfoHamahang.Controls.Add(Me.GrpSanavat)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbMadrak)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbTaahol)
        Me.TbpInfoHamahang.Controls.Add(Me.CmbReshteh_Madrak)
        Me.TbpInfoHamahang.Controls.Add(Me.NumGorohPast)
        Me.TbpInfoHamahang.Key = "TbpInfoHamahang"
        Me.TbpInfoHamahang.Location = New System.Drawing.Point(1, 1)
        Me.TbpInfoHamahang.Name = "TbpInfoHamahang"
        Me.TbpInfoHamahang.Size = New System.Drawing.Size(1092, 505)
        Me.TbpInfoHamahang.TabStop = True
        Me.TbpInfoHamahang.Text = "نظام هماهنگ"
        '
        'TxtMahalKhedmat
        '
        Me.TxtMahalKhedmat.Location = New System.Drawing.Point(583, 274)
        Me.TxtMahalKhedmat.Name = "TxtMahalKhedmat"
        Me.TxtMahalKhedmat.Size = New System.Drawing.Size(305, 21)
        Me.TxtMahalKhedmat.TabIndex = 61
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Location = New System.Drawing.Point(896, 277)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(79, 13)
        Me.Label152.TabIndex = 60
        Me.Label152.Text = "واحد سازمانی :"
        '
        'cmbTypeEsteKhdam
        '
        Me.cmbTypeEsteKhdam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTypeEsteKhdam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTypeEsteKhdam.FormattingEnabled = True
        Me.cmbTypeEsteKhdam.Items.AddRange(New Object() {"اداری و مالي", "آموزشی و فرهنگی"})
        Me.cmbTypeEsteKhdam.Location = New System.Drawing.Point(717, 247)
        Me.cmbTypeEsteKhdam.Name = "cmbTypeEsteKhdam"
        Me.cmbTypeEsteKhdam.Size = New System.Drawing.Size(171, 21)
        Me.cmbTypeEsteKhdam.TabIndex = 59
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(894, 253)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 13)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "نوع استخدام :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(853, 479)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 13)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "درصد افزایش سنواتی بسیج :"
        '
        'NumDarsadAfzayeshSanavatibasiji
        '
        Me.NumDarsadAfzayeshSanavatibasiji.Location = New System.Drawing.Point(808, 473)
        Me.NumDarsadAfzayeshSanavatibasiji.Name = "NumDarsadAfzayeshSanavatibasiji"
        Me.NumDarsadAfzayeshSanavatibasiji.Size = New System.Drawing.Size(38, 21)
        Me.NumDarsadAfzayeshSanavatibasiji.TabIndex = 48
        Me.NumDarsadAfzayeshSanavatibasiji.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumDarsadAfzayeshSanavati
        '
        Me.NumDarsadAfzayeshSanavati.Location = New System.Drawing.Point(808, 446)
        Me.NumDarsadAfzayeshSanavati.Name = "NumDarsadAfzayeshSanavati"
        Me.NumDarsadAfzayeshSanavati.Size = New System.Drawing.Size(38, 21)
        Me.NumDarsadAfzayeshSanavati.TabIndex = 46
        Me.NumDarsadAfzayeshSanavati.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(853, 452)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(114, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "درصد افزایش سنوانی :"
        '
        'numDarajeMadreseh
        '
        Me.numDarajeMadreseh.Location = New System.Drawing.Point(808, 500)
        Me.numDarajeMadreseh.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numDarajeMadreseh.Name = "numDarajeMadreseh"
        Me.numDarajeMadreseh.Size = New System.Drawing.Size(38, 21)
        Me.numDarajeMadreseh.TabIndex = 1
        Me.numDarajeMadreseh.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumDarajeRosta
        '
        Me.NumDarajeRosta.Location = New System.Drawing.Point(808, 554)
        Me.NumDarajeRosta.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumDarajeRosta.Name = "NumDarajeRosta"
        Me.NumDarajeRosta.Size = New System.Drawing.Size(38, 21)
        Me.NumDarajeRosta.TabIndex = 1
        Me.NumDarajeRosta.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(852, 557)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "درجه روستا :"
        '
        'NumDarajeManatghMahrom
        '
        Me.NumDarajeManatghMahrom.Location = New System.Drawing.Point(808, 527)
        Me.NumDarajeManatghMahrom.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumDarajeManatghMahrom.Name = "NumDarajeManatghMahrom"
        Me.NumDarajeManatghMahrom.Size = New System.Drawing.Size(38, 21)
        Me.NumDarajeManatghMahrom.TabIndex = 1
        Me.NumDarajeManatghMahrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(852, 530)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(102, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "درجه مناطق محروم :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(852, 503)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "درجه مدرسه :"
        '
        'CkbIsar
        '
        Me.CkbIsar.AutoSize = True
        Me.CkbIsar.BackColor = System.Drawing.Color.Transparent
        Me.CkbIsar.Location = New System.Drawing.Point(893, 312)
        Me.CkbIsar.Name = "CkbIsar"
        Me.CkbIsar.Size = New System.Drawing.Size(99, 17)
        Me.CkbIsar.TabIndex = 44
        Me.CkbIsar.Text = "ایثارگر می باشد"
        Me.CkbIsar.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(853, 422)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "مقطع محل خدمت :"
        '
        'CmbPost
        '
        Me.CmbPost.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPost.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPost.FormattingEnabled = True
        Me.CmbPost.Items.AddRange(New Object() {"دبیر", "آموزگار", "مدیر", "معاون"})
        Me.CmbPost.Location = New System.Drawing.Point(689, 39)
        Me.CmbPost.Name = "CmbPost"
        Me.CmbPost.Size = New System.Drawing.Size(199, 21)
        Me.CmbPost.TabIndex = 34
        '
        'CmbMaghta
        '
        Me.CmbMaghta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbMaghta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMaghta.FormattingEnabled = True
        Me.CmbMaghta.Items.AddRange(New Object() {"اداری", "ابتدایی", "راهنمایی", "متوسطه", "هنرستان ، كاردانش ، فنی و حرفه ای"})
        Me.CmbMaghta.Location = New System.Drawing.Point(725, 419)
        Me.CmbMaghta.Name = "CmbMaghta"
        Me.CmbMaghta.Size = New System.Drawing.Size(121, 21)
        Me.CmbMaghta.TabIndex = 9
        '
        'GrpHamtarazi
        '
        Me.GrpHamtarazi.BackColor = System.Drawing.Color.Transparent
        Me.GrpHamtarazi.Controls.Add(Me.NumPayeHamtarazi)
        Me.GrpHamtarazi.Controls.Add(Me.numRadifHamtarazi)
        Me.GrpHamtarazi.Controls.Add(Me.Label32)
        Me.GrpHamtarazi.Controls.Add(Me.Label31)
        Me.GrpHamtarazi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrpHamtarazi.Location = New System.Drawing.Point(301, 581)
        Me.GrpHamtarazi.Name = "GrpHamtarazi"
        Me.GrpHamtarazi.Size = New System.Drawing.Size(694, 55)
        Me.GrpHamtarazi.TabIndex = 41
        Me.GrpHamtarazi.TabStop = False
        Me.GrpHamtarazi.Text = "همترازی با هیئت علمی"
        '
        'NumPayeHamtarazi
        '
        Me.NumPayeHamtarazi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPayeHamtarazi.Location = New System.Drawing.Point(347, 24)
        Me.NumPayeHamtarazi.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumPayeHamtarazi.Name = "NumPayeHamtarazi"
        Me.NumPayeHamtarazi.Size = New System.Drawing.Size(51, 21)
        Me.NumPayeHamtarazi.TabIndex = 4
        Me.NumPayeHamtarazi.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'numRadifHamtarazi
        '
        Me.numRadifHamtarazi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numRadifHamtarazi.Enabled = False
        Me.numRadifHamtarazi.Location = New System.Drawing.Point(497, 24)
        Me.numRadifHamtarazi.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numRadifHamtarazi.Name = "numRadifHamtarazi"
        Me.numRadifHamtarazi.ReadOnly = True
        Me.numRadifHamtarazi.Size = New System.Drawing.Size(51, 21)
        Me.numRadifHamtarazi.TabIndex = 1
        Me.numRadifHamtarazi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numRadifHamtarazi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(559, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "ردیف جدول همترازی:"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(399, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "پایه همترازی:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(894, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "پست :"
        '
        'LblGorohPast
        '
        Me.LblGorohPast.AutoSize = True
        Me.LblGorohPast.BackColor = System.Drawing.Color.Transparent
        Me.LblGorohPast.Location = New System.Drawing.Point(697, 14)
        Me.LblGorohPast.Name = "LblGorohPast"
        Me.LblGorohPast.Size = New System.Drawing.Size(85, 13)
        Me.LblGorohPast.TabIndex = 23
        Me.LblGorohPast.Text = "گروه حكم قبلی :"
        '
        'LblGorohNew
        '
        Me.LblGorohNew.AutoSize = True
        Me.LblGorohNew.BackColor = System.Drawing.Color.Transparent
        Me.LblGorohNew.Location = New System.Drawing.Point(894, 14)
        Me.LblGorohNew.Name = "LblGorohNew"
        Me.LblGorohNew.Size = New System.Drawing.Size(83, 13)
        Me.LblGorohNew.TabIndex = 17
        Me.LblGorohNew.Text = "گروه حكم جدید :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(894, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "رتبه :"
        '
        'NumOlad
        '
        Me.NumOlad.Location = New System.Drawing.Point(837, 164)
        Me.NumOlad.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumOlad.Name = "NumOlad"
        Me.NumOlad.Size = New System.Drawing.Size(51, 21)
        Me.NumOlad.TabIndex = 25
        Me.NumOlad.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'CmbRasteh
        '
        Me.CmbRasteh.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRasteh.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRasteh.FormattingEnabled = True
        Me.CmbRasteh.Items.AddRange(New Object() {"اداری و مالي", "آموزشی و فرهنگی"})
        Me.CmbRasteh.Location = New System.Drawing.Point(717, 191)
        Me.CmbRasteh.Name = "CmbRasteh"
        Me.CmbRasteh.Size = New System.Drawing.Size(171, 21)
        Me.CmbRasteh.TabIndex = 38
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(894, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "مدرك تحصیلی :"
        '
        'CmbReshtehShoghli
        '
        Me.CmbReshtehShoghli.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbReshtehShoghli.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbReshtehShoghli.FormattingEnabled = True
        Me.CmbReshtehShoghli.Items.AddRange(New Object() {"آموزگاری", "دبیری", "خدمات"})
        Me.CmbReshtehShoghli.Location = New System.Drawing.Point(717, 220)
        Me.CmbReshtehShoghli.Name = "CmbReshtehShoghli"
        Me.CmbReshtehShoghli.Size = New System.Drawing.Size(171, 21)
        Me.CmbReshtehShoghli.TabIndex = 32
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(895, 195)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "رسته :"
        '
        'NumGorohNew
        '
        Me.NumGorohNew.Location = New System.Drawing.Point(846, 11)
        Me.NumGorohNew.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumGorohNew.Name = "NumGorohNew"
        Me.NumGorohNew.Size = New System.Drawing.Size(42, 21)
        Me.NumGorohNew.TabIndex = 40
        Me.NumGorohNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumGorohNew.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ckbbarjestegi
        '
        Me.Ckbbarjestegi.AutoSize = True
        Me.Ckbbarjestegi.BackColor = System.Drawing.Color.Transparent
        Me.Ckbbarjestegi.Location = New System.Drawing.Point(789, 335)
        Me.Ckbbarjestegi.Name = "Ckbbarjestegi"
        Me.Ckbbarjestegi.Size = New System.Drawing.Size(203, 17)
        Me.Ckbbarjestegi.TabIndex = 31
        Me.Ckbbarjestegi.Text = "شامل فوق العاده برجستگی می گردد."
        Me.Ckbbarjestegi.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(895, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 13)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "رشته تحصیلی :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(893, 223)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "رشته شغلی :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(894, 166)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "تعداد فرزند :"
        '
        'CmbRotbe
        '
        Me.CmbRotbe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRotbe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRotbe.FormattingEnabled = True
        Me.CmbRotbe.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        Me.CmbRotbe.Location = New System.Drawing.Point(767, 66)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(121, 21)
        Me.CmbRotbe.TabIndex = 33
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(894, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "وضعیت تاهل :"
        '
        'GrpSanavat
        '
        Me.GrpSanavat.BackColor = System.Drawing.Color.Transparent
        Me.GrpSanavat.Controls.Add(Me.numRoz)
        Me.GrpSanavat.Controls.Add(Me.numMah)
        Me.GrpSanavat.Controls.Add(Me.numSal)
        Me.GrpSanavat.Controls.Add(Me.Label11)
        Me.GrpSanavat.Controls.Add(Me.Label13)
        Me.GrpSanavat.Controls.Add(Me.Label12)
        Me.GrpSanavat.Location = New System.Drawing.Point(298, 356)
        Me.GrpSanavat.Name = "GrpSanavat"
        Me.GrpSanavat.Size = New System.Drawing.Size(697, 49)
        Me.GrpSanavat.TabIndex = 27
        Me.GrpSanavat.TabStop = False
        Me.GrpSanavat.Text = "سابقه خدمت"
        '
        'numRoz
        '
        Me.numRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numRoz.Location = New System.Drawing.Point(191, 23)
        Me.numRoz.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.numRoz.Name = "numRoz"
        Me.numRoz.Size = New System.Drawing.Size(51, 21)
        Me.numRoz.TabIndex = 1
        Me.numRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'numMah
        '
        Me.numMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numMah.Location = New System.Drawing.Point(391, 21)
        Me.numMah.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.numMah.Name = "numMah"
        Me.numMah.Size = New System.Drawing.Size(51, 21)
        Me.numMah.TabIndex = 1
        Me.numMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'numSal
        '
        Me.numSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSal.Location = New System.Drawing.Point(579, 23)
        Me.numSal.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.numSal.Name = "numSal"
        Me.numSal.Size = New System.Drawing.Size(51, 21)
        Me.numSal.TabIndex = 1
        Me.numSal.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(636, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "سال :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(248, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "روز :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(448, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ماه :"
        '
        'CmbMadrak
        '
        Me.CmbMadrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbMadrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMadrak.FormattingEnabled = True
        Me.CmbMadrak.Items.AddRange(New Object() {"بیسواد", "نهضت", "ابتدائی", "سیكل", "دیپلم", "فوق دیپلم", "لیسانس", "فوق لیسانس", "دكتری"})
        Me.CmbMadrak.Location = New System.Drawing.Point(767, 92)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(121, 21)
        Me.CmbMadrak.TabIndex = 37
        '
        'CmbTaahol
        '
        Me.CmbTaahol.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTaahol.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTaahol.FormattingEnabled = True
        Me.CmbTaahol.Items.AddRange(New Object() {"مجرد", "متاهل"})
        Me.CmbTaahol.Location = New System.Drawing.Point(826, 141)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(62, 21)
        Me.CmbTaahol.TabIndex = 36
        '
        'CmbReshteh_Madrak
        '
        Me.CmbReshteh_Madrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbReshteh_Madrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbReshteh_Madrak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbReshteh_Madrak.FormattingEnabled = True
        Me.CmbReshteh_Madrak.Location = New System.Drawing.Point(767, 117)
        Me.CmbReshteh_Madrak.Name = "CmbReshteh_Madrak"
        Me.CmbReshteh_Madrak.Size = New System.Drawing.Size(121, 20)
        Me.CmbReshteh_Madrak.TabIndex = 35
        '
        'NumGorohPast
        '
        Me.NumGorohPast.Location = New System.Drawing.Point(651, 11)
        Me.NumGorohPast.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumGorohPast.Name = "NumGorohPast"
        Me.NumGorohPast.Size = New System.Drawing.Size(42, 21)
        Me.NumGorohPast.TabIndex = 39
        Me.NumGorohPast.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'TbpScoreHamahang
        '
        Me.TbpScoreHamahang.AutoScroll = True
        Me.TbpScoreHamahang.Controls.Add(Me.GrpHaghNavarMarzi)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpTafavotTatbighBefore88)
        Me.TbpScoreHamahang.Controls.Add(Me.grphadeaghal)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpAfzayeshSanavatiBasiji)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbHaghNavarMarzi)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpAfzayeshSanavati)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbTafavotTatbighBefore88)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbHadeaghal)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpMaskan)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbAfzayeshSanavati)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbMaskan)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbHamtarazri)
        Me.TbpScoreHamahang.Controls.Add(Me.Ckb_Tadil)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbEstesnaii)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbAfzayeshBasiji)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbFogholadeShoghl)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbJazbModiran)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbMahromiatRosta)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbAboHava)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbManateghMahrom)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbFogholadeSaKhtiKar)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbMasoliat)
        Me.TbpScoreHamahang.Controls.Add(Me.Ckbbarjastegi)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbJazb)
        Me.TbpScoreHamahang.Controls.Add(Me.CkbTahilat)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpEstesnaii)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpJazbModiran)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetAbohava)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetHamtarazi)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetTadil)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetJazb)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetBarjestegi)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetRosta)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetFogholAdeShoghl)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpManategh)
        Me.TbpScoreHamahang.Controls.Add(Me.grpSaKhti)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpSetMasoliat)
        Me.TbpScoreHamahang.Controls.Add(Me.GrpTashilat)
        Me.TbpScoreHamahang.Key = "TbpScoreHamahang"
        Me.TbpScoreHamahang.Location = New System.Drawing.Point(1, 1)
        Me.TbpScoreHamahang.Name = "TbpScoreHamahang"
        Me.TbpScoreHamahang.Size = New System.Drawing.Size(1092, 505)
        Me.TbpScoreHamahang.TabStop = True
        Me.TbpScoreHamahang.Text = "بندها نظام هماهنگ"
        '
        'GrpHaghNavarMarzi
        '
        Me.GrpHaghNavarMarzi.BackColor = System.Drawing.Color.Transparent
        Me.GrpHaghNavarMarzi.Controls.Add(Me.RdoFiHaghNavarMarzi)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.RdoDarsadHaghNavarMarzi)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.NumDarsadHaghNavarMarzi)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.Label160)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.Label161)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.NumHaghNavarMarziNew)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.Label162)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.NumHaghNavarMarziOld)
        Me.GrpHaghNavarMarzi.Controls.Add(Me.Label168)
        Me.GrpHaghNavarMarzi.Enabled = False
        Me.GrpHaghNavarMarzi.Location = New System.Drawing.Point(318, 1966)
        Me.GrpHaghNavarMarzi.Name = "GrpHaghNavarMarzi"
        Me.GrpHaghNavarMarzi.Size = New System.Drawing.Size(698, 85)
        Me.GrpHaghNavarMarzi.TabIndex = 36
        Me.GrpHaghNavarMarzi.TabStop = False
        Me.GrpHaghNavarMarzi.Text = "حق نوار مرزی"
        '
        'RdoFiHaghNavarMarzi
        '
        Me.RdoFiHaghNavarMarzi.AutoSize = True
        Me.RdoFiHaghNavarMarzi.Location = New System.Drawing.Point(504, 54)
        Me.RdoFiHaghNavarMarzi.Name = "RdoFiHaghNavarMarzi"
        Me.RdoFiHaghNavarMarzi.Size = New System.Drawing.Size(86, 17)
        Me.RdoFiHaghNavarMarzi.TabIndex = 0
        Me.RdoFiHaghNavarMarzi.Text = "براساس مبلغ"
        Me.RdoFiHaghNavarMarzi.UseVisualStyleBackColor = True
        '
        'RdoDarsadHaghNavarMarzi
        '
        Me.RdoDarsadHaghNavarMarzi.AutoSize = True
        Me.RdoDarsadHaghNavarMarzi.Checked = True
        Me.RdoDarsadHaghNavarMarzi.Location = New System.Drawing.Point(500, 23)
        Me.RdoDarsadHaghNavarMarzi.Name = "RdoDarsadHaghNavarMarzi"
        Me.RdoDarsadHaghNavarMarzi.Size = New System.Drawing.Size(90, 17)
        Me.RdoDarsadHaghNavarMarzi.TabIndex = 0
        Me.RdoDarsadHaghNavarMarzi.TabStop = True
        Me.RdoDarsadHaghNavarMarzi.Text = "براساس درصد"
        Me.RdoDarsadHaghNavarMarzi.UseVisualStyleBackColor = True
        '
        'NumDarsadHaghNavarMarzi
        '
        Me.NumDarsadHaghNavarMarzi.Location = New System.Drawing.Point(299, 23)
        Me.NumDarsadHaghNavarMarzi.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumDarsadHaghNavarMarzi.Name = "NumDarsadHaghNavarMarzi"
        Me.NumDarsadHaghNavarMarzi.Size = New System.Drawing.Size(51, 21)
        Me.NumDarsadHaghNavarMarzi.TabIndex = 21
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(372, 27)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(31, 13)
        Me.Label160.TabIndex = 6
        Me.Label160.Text = "درصد"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(372, 25)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(0, 13)
        Me.Label161.TabIndex = 17
        '
        'NumHaghNavarMarziNew
        '
        Me.NumHaghNavarMarziNew.Enabled = False
        Me.NumHaghNavarMarziNew.Location = New System.Drawing.Point(248, 50)
        Me.NumHaghNavarMarziNew.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHaghNavarMarziNew.Name = "NumHaghNavarMarziNew"
        Me.NumHaghNavarMarziNew.Size = New System.Drawing.Size(102, 21)
        Me.NumHaghNavarMarziNew.TabIndex = 19
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(145, 53)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(78, 13)
        Me.Label162.TabIndex = 16
        Me.Label162.Text = "مبلغ حكم قبلی"
        Me.Label162.Visible = False
        '
        'NumHaghNavarMarziOld
        '
        Me.NumHaghNavarMarziOld.Enabled = False
        Me.NumHaghNavarMarziOld.Location = New System.Drawing.Point(21, 47)
        Me.NumHaghNavarMarziOld.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumHaghNavarMarziOld.Name = "NumHaghNavarMarziOld"
        Me.NumHaghNavarMarziOld.Size = New System.Drawing.Size(102, 21)
        Me.NumHaghNavarMarziOld.TabIndex = 20
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(370, 55)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(76, 13)
        Me.Label168.TabIndex = 18
        Me.Label168.Text = "مبلغ حكم جدید"
        Me.Label168.Visible = False
        '
        'GrpTafavotTatbighBefore88
        '
        Me.GrpTafavotTatbighBefore88.BackColor = System.Drawing.Color.Transparent
        Me.GrpTafavotTatbighBefore88.Controls.Add(Me.Label169)
        Me.GrpTafavotTatbighBefore88.Controls.Add(Me.Label172)
        Me.GrpTafavotTatbighBefore88.Controls.Add(Me.NumTafavotTatbighBefore88New)
        Me.GrpTafavotTatbighBefore88.Controls.Add(Me.NumTafavotTatbighBefore88Old)
        Me.GrpTafavotTatbighBefore88.Enabled = False
        Me.GrpTafavotTatbighBefore88.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrpTafavotTatbighBefore88.Location = New System.Drawing.Point(318, 2090)
        Me.GrpTafavotTatbighBefore88.Name = "GrpTafavotTatbighBefore88"
        Me.GrpTafavotTatbighBefore88.Size = New System.Drawing.Size(698, 56)
        Me.GrpTafavotTatbighBefore88.TabIndex = 34
        Me.GrpTafavotTatbighBefore88.TabStop = False
        Me.GrpTafavotTatbighBefore88.Text = "تفاوت تطبییق"
        '
        'Label169
        '
        Me.Label169.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(355, 25)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(83, 13)
        Me.Label169.TabIndex = 10
        Me.Label169.Text = "مبلغ حكم جدید :"
        '
        'Label172
        '
        Me.Label172.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(127, 25)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(85, 13)
        Me.Label172.TabIndex = 9
        Me.Label172.Text = "مبلغ حكم قبلی :"
        '
        'NumTafavotTatbighBefore88New
        '
        Me.NumTafavotTatbighBefore88New.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighBefore88New.Location = New System.Drawing.Point(247, 20)
        Me.NumTafavotTatbighBefore88New.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumTafavotTatbighBefore88New.Name = "NumTafavotTatbighBefore88New"
        Me.NumTafavotTatbighBefore88New.Size = New System.Drawing.Size(102, 21)
        Me.NumTafavotTatbighBefore88New.TabIndex = 7
        Me.NumTafavotTatbighBefore88New.ThousandsSeparator = True
        '
        'NumTafavotTatbighBefore88Old
        '
        Me.NumTafavotTatbighBefore88Old.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbighBefore88Old.Location = New System.Drawing.Point(19, 23)
        Me.NumTafavotTatbighBefore88Old.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumTafavotTatbighBefore88Old.Name = "NumTafavotTatbighBefore88Old"
        Me.NumTafavotTatbighBefore88Old.Size = New System.Drawing.Size(102, 21)
        Me.NumTafavotTatbighBefore88Old.TabIndex = 7
        Me.NumTafavotTatbighBefore88Old.ThousandsSeparator = True
        '
        'grphadeaghal
        '
        Me.grphadeaghal.BackColor = System.Drawing.Color.Transparent
        Me.grphadeaghal.Controls.Add(Me.Label29)
        Me.grphadeaghal.Controls.Add(Me.Label33)
        Me.grphadeaghal.Controls.Add(Me.numHadeaghalNew)
        Me.grphadeaghal.Controls.Add(Me.numHadeaghalOld)
        Me.grphadeaghal.Enabled = False
        Me.grphadeaghal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grphadeaghal.Location = New System.Drawing.Point(320, 1870)
        Me.grphadeaghal.Name = "grphadeaghal"
        Me.grphadeaghal.Size = New System.Drawing.Size(698, 56)
        Me.grphadeaghal.TabIndex = 34
        Me.grphadeaghal.TabStop = False
        Me.grphadeaghal.Text = "حداقل دریافتی"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(355, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "مبلغ حكم جدید :"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(127, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 13)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "مبلغ حكم قبلی :"
    End Sub

End Class
