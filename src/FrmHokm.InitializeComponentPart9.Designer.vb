Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'Label88
        '
        Me.Label88.Size = New System.Drawing.Size(0, 13)
        Me.Label88.TabIndex = 17
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown5.TabIndex = 19
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(382, 59)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(74, 13)
        Me.Label89.TabIndex = 16
        Me.Label89.Text = "مبلغ حكم قبلی"
        Me.Label89.Visible = False
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown6.TabIndex = 20
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(162, 59)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(72, 13)
        Me.Label90.TabIndex = 18
        Me.Label90.Text = "مبلغ حكم جدید"
        Me.Label90.Visible = False
        '
        'CheCkbox2
        '
        Me.CheCkbox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox2.AutoSize = True
        Me.CheCkbox2.Location = New System.Drawing.Point(499, 1436)
        Me.CheCkbox2.Name = "CheCkbox2"
        Me.CheCkbox2.Size = New System.Drawing.Size(121, 17)
        Me.CheCkbox2.TabIndex = 55
        Me.CheCkbox2.Text = "فوق العاده استثنائی"
        Me.CheCkbox2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton9)
        Me.GroupBox4.Controls.Add(Me.RadioButton10)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox4.Controls.Add(Me.Label91)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox4.Controls.Add(Me.Label94)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(84, 1338)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox4.TabIndex = 54
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "فوق العاده جذب مدیران"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.Text = "براساس مبلغ"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "براساس درصد"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown7.TabIndex = 21
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(371, 28)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(31, 13)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = "درصد"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(372, 25)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(0, 13)
        Me.Label92.TabIndex = 17
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown8.TabIndex = 19
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(382, 59)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(74, 13)
        Me.Label93.TabIndex = 16
        Me.Label93.Text = "مبلغ حكم قبلی"
        Me.Label93.Visible = False
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown9.TabIndex = 20
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(162, 59)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 13)
        Me.Label94.TabIndex = 18
        Me.Label94.Text = "مبلغ حكم جدید"
        Me.Label94.Visible = False
        '
        'CheCkbox3
        '
        Me.CheCkbox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheCkbox3.AutoSize = True
        Me.CheCkbox3.Location = New System.Drawing.Point(489, 1315)
        Me.CheCkbox3.Name = "CheCkbox3"
        Me.CheCkbox3.Size = New System.Drawing.Size(131, 17)
        Me.CheCkbox3.TabIndex = 53
        Me.CheCkbox3.Text = "فوق العاده جذب مدیران"
        Me.CheCkbox3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton11)
        Me.GroupBox5.Controls.Add(Me.RadioButton12)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox5.Controls.Add(Me.Label95)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox5.Controls.Add(Me.Label98)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(80, 1215)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "فوق العاده بدی آب و هوا "
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Text = "براساس مبلغ"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "براساس درصد"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown10.TabIndex = 21
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(371, 28)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(31, 13)
        Me.Label95.TabIndex = 6
        Me.Label95.Text = "درصد"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(372, 25)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(0, 13)
        Me.Label96.TabIndex = 17
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown11.TabIndex = 19
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(382, 59)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(74, 13)
        Me.Label97.TabIndex = 16
        Me.Label97.Text = "مبلغ حكم قبلی"
        Me.Label97.Visible = False
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown12.TabIndex = 20
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(162, 59)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(72, 13)
        Me.Label98.TabIndex = 18
        Me.Label98.Text = "مبلغ حكم جدید"
        Me.Label98.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox6.Controls.Add(Me.Label99)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox6.Controls.Add(Me.Label100)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(84, 1122)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(608, 54)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "همترازی با هیات علمی"
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(40, 19)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown13.TabIndex = 12
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(382, 24)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(74, 13)
        Me.Label99.TabIndex = 9
        Me.Label99.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Location = New System.Drawing.Point(264, 20)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown14.TabIndex = 13
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(162, 24)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(72, 13)
        Me.Label100.TabIndex = 11
        Me.Label100.Text = "مبلغ حكم جدید"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox7.Controls.Add(Me.Label101)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(84, 1027)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(608, 56)
        Me.GroupBox7.TabIndex = 45
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ترمیم فوق العاده جذب / تفاوت جزء (1) بند الف تبصره 12 قانون بودجه سال 97"
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(40, 20)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown15.TabIndex = 7
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(382, 23)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(74, 13)
        Me.Label101.TabIndex = 6
        Me.Label101.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(264, 21)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown16.TabIndex = 7
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(162, 26)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(72, 13)
        Me.Label102.TabIndex = 6
        Me.Label102.Text = "مبلغ حكم جدید"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton13)
        Me.GroupBox8.Controls.Add(Me.RadioButton14)
        Me.GroupBox8.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox8.Controls.Add(Me.Label103)
        Me.GroupBox8.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox8.Controls.Add(Me.Label104)
        Me.GroupBox8.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox8.Controls.Add(Me.Label105)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(84, 903)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox8.TabIndex = 46
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "فوق العاده جذب"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.Text = "براساس مبلغ"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Checked = True
        Me.RadioButton14.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "براساس درصد"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown17.TabIndex = 7
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(371, 25)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(31, 13)
        Me.Label103.TabIndex = 6
        Me.Label103.Text = "درصد"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown18.TabIndex = 7
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(382, 57)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(74, 13)
        Me.Label104.TabIndex = 6
        Me.Label104.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown19.TabIndex = 7
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(162, 60)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(72, 13)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "مبلغ حكم جدید"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton15)
        Me.GroupBox9.Controls.Add(Me.RadioButton16)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown20)
        Me.GroupBox9.Controls.Add(Me.Label106)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox9.Controls.Add(Me.Label107)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox9.Controls.Add(Me.Label108)
        Me.GroupBox9.Enabled = False
        Me.GroupBox9.Location = New System.Drawing.Point(84, 776)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox9.TabIndex = 51
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "فوق العاده برجستگی"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.Text = "براساس مبلغ"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Checked = True
        Me.RadioButton16.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton16.TabIndex = 0
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "براساس درصد"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown20.TabIndex = 7
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(371, 25)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(31, 13)
        Me.Label106.TabIndex = 6
        Me.Label106.Text = "درصد"
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown21.TabIndex = 7
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(382, 57)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(74, 13)
        Me.Label107.TabIndex = 6
        Me.Label107.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown22.TabIndex = 7
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(162, 60)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(72, 13)
        Me.Label108.TabIndex = 6
        Me.Label108.Text = "مبلغ حكم جدید"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton17)
        Me.GroupBox10.Controls.Add(Me.RadioButton18)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox10.Controls.Add(Me.Label109)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox10.Controls.Add(Me.Label110)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox10.Controls.Add(Me.Label111)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Location = New System.Drawing.Point(84, 652)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox10.TabIndex = 52
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "محرومیت روستا"
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton17.TabIndex = 0
        Me.RadioButton17.Text = "براساس مبلغ"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Checked = True
        Me.RadioButton18.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "براساس درصد"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown23.TabIndex = 7
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(371, 25)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(31, 13)
        Me.Label109.TabIndex = 6
        Me.Label109.Text = "درصد"
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown24.TabIndex = 7
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(382, 57)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(74, 13)
        Me.Label110.TabIndex = 6
        Me.Label110.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown25.TabIndex = 7
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(162, 60)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(72, 13)
        Me.Label111.TabIndex = 6
        Me.Label111.Text = "مبلغ حكم جدید"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton19)
        Me.GroupBox11.Controls.Add(Me.RadioButton20)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox11.Controls.Add(Me.Label112)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox11.Controls.Add(Me.Label113)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox11.Controls.Add(Me.Label114)
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Location = New System.Drawing.Point(84, 527)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox11.TabIndex = 49
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "جذب مناطق محروم"
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton19.TabIndex = 0
        Me.RadioButton19.Text = "براساس مبلغ"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Checked = True
        Me.RadioButton20.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "براساس درصد"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown26.TabIndex = 7
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(371, 25)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(31, 13)
        Me.Label112.TabIndex = 6
        Me.Label112.Text = "درصد"
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.Location = New System.Drawing.Point(40, 50)
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown27.TabIndex = 7
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(382, 53)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(74, 13)
        Me.Label113.TabIndex = 6
        Me.Label113.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.Location = New System.Drawing.Point(264, 51)
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown28.TabIndex = 7
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(162, 56)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(72, 13)
        Me.Label114.TabIndex = 6
        Me.Label114.Text = "مبلغ حكم جدید"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton21)
        Me.GroupBox12.Controls.Add(Me.RadioButton22)
        Me.GroupBox12.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox12.Controls.Add(Me.Label115)
        Me.GroupBox12.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox12.Controls.Add(Me.Label116)
        Me.GroupBox12.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox12.Controls.Add(Me.Label117)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Location = New System.Drawing.Point(84, 399)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox12.TabIndex = 50
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "حق مسئولیت"
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.Text = "براساس مبلغ"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Checked = True
        Me.RadioButton22.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton22.TabIndex = 0
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "براساس درصد"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown29.TabIndex = 7
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(371, 25)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(31, 13)
        Me.Label115.TabIndex = 6
        Me.Label115.Text = "درصد"
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.Location = New System.Drawing.Point(40, 50)
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown30.TabIndex = 7
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(382, 53)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(74, 13)
        Me.Label116.TabIndex = 6
        Me.Label116.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.Location = New System.Drawing.Point(264, 51)
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown31.TabIndex = 7
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(162, 56)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(72, 13)
        Me.Label117.TabIndex = 6
        Me.Label117.Text = "مبلغ حكم جدید"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RadioButton23)
        Me.GroupBox13.Controls.Add(Me.RadioButton24)
        Me.GroupBox13.Controls.Add(Me.NumericUpDown32)
        Me.GroupBox13.Controls.Add(Me.Label118)
        Me.GroupBox13.Controls.Add(Me.NumericUpDown33)
        Me.GroupBox13.Controls.Add(Me.Label119)
        Me.GroupBox13.Controls.Add(Me.NumericUpDown34)
        Me.GroupBox13.Controls.Add(Me.Label120)
        Me.GroupBox13.Enabled = False
        Me.GroupBox13.Location = New System.Drawing.Point(84, 274)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox13.TabIndex = 44
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "محرومیت از تسهیلات"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.Text = "براساس مبلغ"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Checked = True
        Me.RadioButton24.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "براساس درصد"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'NumericUpDown32
        '
        Me.NumericUpDown32.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown32.TabIndex = 7
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(371, 25)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(31, 13)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "درصد"
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.Location = New System.Drawing.Point(40, 54)
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown33.TabIndex = 7
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(382, 57)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(74, 13)
        Me.Label119.TabIndex = 6
        Me.Label119.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.Location = New System.Drawing.Point(264, 55)
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown34.TabIndex = 7
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(162, 60)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(72, 13)
        Me.Label120.TabIndex = 6
        Me.Label120.Text = "مبلغ حكم جدید"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioButton25)
        Me.GroupBox14.Controls.Add(Me.RadioButton26)
        Me.GroupBox14.Controls.Add(Me.NumericUpDown35)
        Me.GroupBox14.Controls.Add(Me.Label121)
        Me.GroupBox14.Controls.Add(Me.NumericUpDown36)
        Me.GroupBox14.Controls.Add(Me.Label122)
        Me.GroupBox14.Controls.Add(Me.NumericUpDown37)
        Me.GroupBox14.Controls.Add(Me.Label123)
        Me.GroupBox14.Enabled = False
        Me.GroupBox14.Location = New System.Drawing.Point(84, 147)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox14.TabIndex = 42
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "فوق العاده سختی كار"
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.Text = "براساس مبلغ"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Checked = True
        Me.RadioButton26.Location = New System.Drawing.Point(500, 23)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "براساس درصد"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Location = New System.Drawing.Point(315, 23)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown35.TabIndex = 7
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(382, 25)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(31, 13)
        Me.Label121.TabIndex = 6
        Me.Label121.Text = "درصد"
        '
        'NumericUpDown36
        '
        Me.NumericUpDown36.Location = New System.Drawing.Point(40, 50)
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown36.TabIndex = 7
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(382, 53)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(74, 13)
        Me.Label122.TabIndex = 6
        Me.Label122.Text = "مبلغ حكم قبلی"
        '
        'NumericUpDown37
        '
        Me.NumericUpDown37.Location = New System.Drawing.Point(264, 51)
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(102, 20)
        Me.NumericUpDown37.TabIndex = 7
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(162, 56)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(72, 13)
        Me.Label123.TabIndex = 6
        Me.Label123.Text = "مبلغ حكم جدید"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton27)
        Me.GroupBox15.Controls.Add(Me.RadioButton28)
        Me.GroupBox15.Controls.Add(Me.NumericUpDown38)
        Me.GroupBox15.Controls.Add(Me.Label124)
        Me.GroupBox15.Controls.Add(Me.NumericUpDown39)
        Me.GroupBox15.Controls.Add(Me.Label125)
        Me.GroupBox15.Controls.Add(Me.NumericUpDown40)
        Me.GroupBox15.Controls.Add(Me.Label126)
        Me.GroupBox15.Enabled = False
        Me.GroupBox15.Location = New System.Drawing.Point(80, 24)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(608, 85)
        Me.GroupBox15.TabIndex = 43
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "فوق العاده شغل"
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(504, 54)
        Me.RadioButton27.Name = "RadioButton27"
    End Sub
End Class
