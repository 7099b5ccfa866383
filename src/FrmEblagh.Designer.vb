<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEblagh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.MaskedTextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtMadrak = New System.Windows.Forms.TextBox()
        Me.TxtReshteMadrak = New System.Windows.Forms.TextBox()
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox()
        Me.CmbVahed = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbPostGhabl = New System.Windows.Forms.ComboBox()
        Me.CmbPostJadid = New System.Windows.Forms.ComboBox()
        Me.CmbStatusJadid = New System.Windows.Forms.ComboBox()
        Me.CmbStatusGhabl = New System.Windows.Forms.ComboBox()
        Me.GrpGhabl = New System.Windows.Forms.GroupBox()
        Me.GrpJadid = New System.Windows.Forms.GroupBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.GrpGhabl.SuspendLayout()
        Me.GrpJadid.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Location = New System.Drawing.Point(53, 37)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCode.Size = New System.Drawing.Size(66, 13)
        Me.LblCode.TabIndex = 0
        Me.LblCode.Text = " :كد پرسنلی"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(89, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " : نام"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = " :  نام خانوادگی"
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(123, 34)
        Me.TxtCode.Mask = "00000000"
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(69, 21)
        Me.TxtCode.TabIndex = 1
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(402, 28)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(100, 21)
        Me.TxtName.TabIndex = 2
        '
        'TxtFamily
        '
        Me.TxtFamily.Location = New System.Drawing.Point(402, 55)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(100, 21)
        Me.TxtFamily.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(306, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = " :تاریخ شروع ابلاغ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = " :واحد صدور ابلاغ "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(317, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = " :مدرك تحصیلی"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(316, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = " :رشته تحصیلی"
        '
        'TxtMadrak
        '
        Me.TxtMadrak.Location = New System.Drawing.Point(123, 59)
        Me.TxtMadrak.Name = "TxtMadrak"
        Me.TxtMadrak.ReadOnly = True
        Me.TxtMadrak.Size = New System.Drawing.Size(117, 21)
        Me.TxtMadrak.TabIndex = 2
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(123, 86)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(116, 21)
        Me.TxtReshteMadrak.TabIndex = 2
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Location = New System.Drawing.Point(402, 82)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(69, 21)
        Me.TxtDtStart.TabIndex = 5
        Me.TxtDtStart.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'CmbVahed
        '
        Me.CmbVahed.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbVahed.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVahed.FormattingEnabled = True
        Me.CmbVahed.Items.AddRange(New Object() {"كارشناسی محترم آموزش ابتدایی", "كارشناسی محترم آموزش راهنمایی", "كارشناسی محترم آموزش متوسطه", "كارشناسی محترم آموزش كاردانش و فنی حرفه ای", "كارشناسی محترم تربیت بدنی", "كارشناسی محترم سنجش", "كارشناسی محترم سلامت", "كارشناسی محترم كارپردازی", "معاونت محترم پرورشی و تندرستی"})
        Me.CmbVahed.Location = New System.Drawing.Point(123, 6)
        Me.CmbVahed.Name = "CmbVahed"
        Me.CmbVahed.Size = New System.Drawing.Size(263, 21)
        Me.CmbVahed.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(181, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = " :پست قبل "
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(181, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = " :پست جدید "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(181, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = " : وضعیت قبل  "
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(188, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = " : وضعیت جدید"
        '
        'CmbPostGhabl
        '
        Me.CmbPostGhabl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPostGhabl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPostGhabl.FormattingEnabled = True
        Me.CmbPostGhabl.Items.AddRange(New Object() {"دبیر", "آموزگار", "مراقب سلامت", "دبیر تربیت بدنی", "آموزگار تربیت بدنی", "متصدی سایت", "متصدی امور دفتری", "خدمتگزار", "سرایدار", "سرایدار و خدمتگزار", "مربی پرورشی", "مربی امور تربیتی", "مربی قرآن"})
        Me.CmbPostGhabl.Location = New System.Drawing.Point(9, 26)
        Me.CmbPostGhabl.Name = "CmbPostGhabl"
        Me.CmbPostGhabl.Size = New System.Drawing.Size(158, 21)
        Me.CmbPostGhabl.TabIndex = 6
        '
        'CmbPostJadid
        '
        Me.CmbPostJadid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPostJadid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPostJadid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPostJadid.FormattingEnabled = True
        Me.CmbPostJadid.Items.AddRange(New Object() {"دبیر", "آموزگار", "مراقب سلامت", "دبیر تربیت بدنی", "آموزگار تربیت بدنی", "متصدی سایت", "متصدی امور دفتری", "خدمتگزار", "سرایدار", "سرایدار و خدمتگزار", "مربی پرورشی", "مربی امور تربیتی", "مربی قرآن"})
        Me.CmbPostJadid.Location = New System.Drawing.Point(17, 26)
        Me.CmbPostJadid.Name = "CmbPostJadid"
        Me.CmbPostJadid.Size = New System.Drawing.Size(158, 21)
        Me.CmbPostJadid.TabIndex = 6
        '
        'CmbStatusJadid
        '
        Me.CmbStatusJadid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatusJadid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatusJadid.FormattingEnabled = True
        Me.CmbStatusJadid.Items.AddRange(New Object() {"شاغل", "انتقال موقت ورودی", "انتقال دائم ورودی", "مرخصی استعلاجی", "مرخصی زایمان", "نیمه وقت بانوان", "مرخصی بدون حقوق", "جدید الاستخدام", "انتقال موقت خروجی", "غیبت"})
        Me.CmbStatusJadid.Location = New System.Drawing.Point(9, 53)
        Me.CmbStatusJadid.Name = "CmbStatusJadid"
        Me.CmbStatusJadid.Size = New System.Drawing.Size(158, 21)
        Me.CmbStatusJadid.TabIndex = 6
        '
        'CmbStatusGhabl
        '
        Me.CmbStatusGhabl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusGhabl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatusGhabl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatusGhabl.FormattingEnabled = True
        Me.CmbStatusGhabl.Items.AddRange(New Object() {"شاغل", "انتقال موقت ورودی", "انتقال دائم ورودی", "مرخصی استعلاجی", "مرخصی زایمان", "نیمه وقت بانوان", "مرخصی بدون حقوق", "جدید الاستخدام", "انتقال موقت خروجی", "غیبت"})
        Me.CmbStatusGhabl.Location = New System.Drawing.Point(17, 53)
        Me.CmbStatusGhabl.Name = "CmbStatusGhabl"
        Me.CmbStatusGhabl.Size = New System.Drawing.Size(158, 21)
        Me.CmbStatusGhabl.TabIndex = 6
        '
        'GrpGhabl
        '
        Me.GrpGhabl.Controls.Add(Me.Label9)
        Me.GrpGhabl.Controls.Add(Me.Label7)
        Me.GrpGhabl.Controls.Add(Me.CmbPostGhabl)
        Me.GrpGhabl.Controls.Add(Me.CmbStatusJadid)
        Me.GrpGhabl.Location = New System.Drawing.Point(18, 111)
        Me.GrpGhabl.Name = "GrpGhabl"
        Me.GrpGhabl.Size = New System.Drawing.Size(270, 87)
        Me.GrpGhabl.TabIndex = 7
        Me.GrpGhabl.TabStop = False
        Me.GrpGhabl.Text = "وضعیت قبل"
        '
        'GrpJadid
        '
        Me.GrpJadid.Controls.Add(Me.Label10)
        Me.GrpJadid.Controls.Add(Me.Label8)
        Me.GrpJadid.Controls.Add(Me.CmbPostJadid)
        Me.GrpJadid.Controls.Add(Me.CmbStatusGhabl)
        Me.GrpJadid.Location = New System.Drawing.Point(307, 111)
        Me.GrpJadid.Name = "GrpJadid"
        Me.GrpJadid.Size = New System.Drawing.Size(270, 87)
        Me.GrpJadid.TabIndex = 8
        Me.GrpJadid.TabStop = False
        Me.GrpJadid.Text = "وضعیت جدید"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(341, 206)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 9
        Me.BtnOk.Text = "&ثبت"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(452, 206)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmEblagh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(594, 241)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.GrpJadid)
        Me.Controls.Add(Me.GrpGhabl)
        Me.Controls.Add(Me.CmbVahed)
        Me.Controls.Add(Me.TxtDtStart)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtFamily)
        Me.Controls.Add(Me.TxtReshteMadrak)
        Me.Controls.Add(Me.TxtMadrak)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.TxtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblCode)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEblagh"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "صدور معرفی نامه ابلاغ"
        Me.GrpGhabl.ResumeLayout(False)
        Me.GrpGhabl.PerformLayout()
        Me.GrpJadid.ResumeLayout(False)
        Me.GrpJadid.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtMadrak As System.Windows.Forms.TextBox
    Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbVahed As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbPostGhabl As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPostJadid As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStatusJadid As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStatusGhabl As System.Windows.Forms.ComboBox
    Friend WithEvents GrpGhabl As System.Windows.Forms.GroupBox
    Friend WithEvents GrpJadid As System.Windows.Forms.GroupBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
