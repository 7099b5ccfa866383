<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsert580One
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GrpKhedmat = New System.Windows.Forms.GroupBox
        Me.NumDay = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMonth = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumYear = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtStartDate = New System.Windows.Forms.MaskedTextBox
        Me.TxtEndDate = New System.Windows.Forms.MaskedTextBox
        Me.GrpBime = New System.Windows.Forms.GroupBox
        Me.TxtSharheBime = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumDayBime = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMonthBime = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumYearBime = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbSharhe = New Janus.Windows.EditControls.UIComboBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.Btnok = New Janus.Windows.EditControls.UIButton
        Me.TltMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpKhedmat.SuspendLayout()
        Me.GrpBime.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(393, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " عنوان خدمت : "
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(172, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = " تا تاریخ : "
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(386, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = " از تاریخ : "
        '
        'GrpKhedmat
        '
        Me.GrpKhedmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpKhedmat.BackColor = System.Drawing.Color.Transparent
        Me.GrpKhedmat.Controls.Add(Me.NumDay)
        Me.GrpKhedmat.Controls.Add(Me.NumMonth)
        Me.GrpKhedmat.Controls.Add(Me.NumYear)
        Me.GrpKhedmat.Controls.Add(Me.Label6)
        Me.GrpKhedmat.Controls.Add(Me.Label5)
        Me.GrpKhedmat.Controls.Add(Me.Label4)
        Me.GrpKhedmat.Location = New System.Drawing.Point(12, 95)
        Me.GrpKhedmat.Name = "GrpKhedmat"
        Me.GrpKhedmat.Size = New System.Drawing.Size(457, 52)
        Me.GrpKhedmat.TabIndex = 3
        Me.GrpKhedmat.TabStop = False
        Me.GrpKhedmat.Text = "مدت خدمت قابل قبول برای محاسبه"
        '
        'NumDay
        '
        Me.NumDay.Location = New System.Drawing.Point(22, 22)
        Me.NumDay.Maximum = 29
        Me.NumDay.Name = "NumDay"
        Me.NumDay.Size = New System.Drawing.Size(57, 21)
        Me.NumDay.TabIndex = 3
        Me.NumDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumDay.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMonth
        '
        Me.NumMonth.Location = New System.Drawing.Point(163, 22)
        Me.NumMonth.Maximum = 11
        Me.NumMonth.Name = "NumMonth"
        Me.NumMonth.Size = New System.Drawing.Size(57, 21)
        Me.NumMonth.TabIndex = 3
        Me.NumMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumMonth.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumYear
        '
        Me.NumYear.Location = New System.Drawing.Point(308, 22)
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(57, 21)
        Me.NumYear.TabIndex = 3
        Me.NumYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumYear.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(371, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = " سال : "
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(226, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = " ماه : "
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(81, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = " روز : "
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtStartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtStartDate.Location = New System.Drawing.Point(313, 58)
        Me.TxtStartDate.Mask = "1000/00/00"
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.RejectInputOnFirstFailure = True
        Me.TxtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtStartDate.Size = New System.Drawing.Size(67, 21)
        Me.TxtStartDate.TabIndex = 1
        Me.TltMain.SetToolTip(Me.TxtStartDate, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtEndDate.Location = New System.Drawing.Point(92, 58)
        Me.TxtEndDate.Mask = "1000/00/00"
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.RejectInputOnFirstFailure = True
        Me.TxtEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEndDate.Size = New System.Drawing.Size(67, 21)
        Me.TxtEndDate.TabIndex = 2
        Me.TltMain.SetToolTip(Me.TxtEndDate, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'GrpBime
        '
        Me.GrpBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBime.BackColor = System.Drawing.Color.Transparent
        Me.GrpBime.Controls.Add(Me.TxtSharheBime)
        Me.GrpBime.Controls.Add(Me.Label10)
        Me.GrpBime.Controls.Add(Me.NumDayBime)
        Me.GrpBime.Controls.Add(Me.NumMonthBime)
        Me.GrpBime.Controls.Add(Me.NumYearBime)
        Me.GrpBime.Controls.Add(Me.Label7)
        Me.GrpBime.Controls.Add(Me.Label8)
        Me.GrpBime.Controls.Add(Me.Label9)
        Me.GrpBime.Location = New System.Drawing.Point(11, 153)
        Me.GrpBime.Name = "GrpBime"
        Me.GrpBime.Size = New System.Drawing.Size(457, 77)
        Me.GrpBime.TabIndex = 4
        Me.GrpBime.TabStop = False
        Me.GrpBime.Text = "مدت خدمتی كه بابت آن بیمه پرداخت شده"
        '
        'TxtSharheBime
        '
        Me.TxtSharheBime.Location = New System.Drawing.Point(14, 21)
        Me.TxtSharheBime.Name = "TxtSharheBime"
        Me.TxtSharheBime.Size = New System.Drawing.Size(352, 21)
        Me.TxtSharheBime.TabIndex = 5
        Me.TxtSharheBime.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(372, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = " شرح پرداخت : "
        '
        'NumDayBime
        '
        Me.NumDayBime.Location = New System.Drawing.Point(23, 48)
        Me.NumDayBime.Maximum = 29
        Me.NumDayBime.Name = "NumDayBime"
        Me.NumDayBime.Size = New System.Drawing.Size(57, 21)
        Me.NumDayBime.TabIndex = 3
        Me.NumDayBime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumDayBime.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMonthBime
        '
        Me.NumMonthBime.Location = New System.Drawing.Point(164, 48)
        Me.NumMonthBime.Maximum = 11
        Me.NumMonthBime.Name = "NumMonthBime"
        Me.NumMonthBime.Size = New System.Drawing.Size(57, 21)
        Me.NumMonthBime.TabIndex = 3
        Me.NumMonthBime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumMonthBime.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumYearBime
        '
        Me.NumYearBime.Location = New System.Drawing.Point(309, 48)
        Me.NumYearBime.Name = "NumYearBime"
        Me.NumYearBime.Size = New System.Drawing.Size(57, 21)
        Me.NumYearBime.TabIndex = 3
        Me.NumYearBime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumYearBime.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(369, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = " سال : "
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(228, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = " ماه : "
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = " روز : "
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.TranslucentGlass
        Me.GrpBack.Controls.Add(Me.CmbSharhe)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.Btnok)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.GrpKhedmat)
        Me.GrpBack.Controls.Add(Me.TxtEndDate)
        Me.GrpBack.Controls.Add(Me.GrpBime)
        Me.GrpBack.Controls.Add(Me.TxtStartDate)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(493, 276)
        Me.GrpBack.TabIndex = 7
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbSharhe
        '
        Me.CmbSharhe.Location = New System.Drawing.Point(11, 14)
        Me.CmbSharhe.Name = "CmbSharhe"
        Me.CmbSharhe.Size = New System.Drawing.Size(376, 21)
        Me.CmbSharhe.TabIndex = 7
        Me.CmbSharhe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(34, 241)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Btnok
        '
        Me.Btnok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btnok.Location = New System.Drawing.Point(157, 241)
        Me.Btnok.Name = "Btnok"
        Me.Btnok.Size = New System.Drawing.Size(75, 23)
        Me.Btnok.TabIndex = 5
        Me.Btnok.Text = "ثبت"
        Me.Btnok.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.OfficeSilver
        '
        'FrmInsert580One
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(493, 276)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsert580One"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "عنوان خدمت"
        Me.GrpKhedmat.ResumeLayout(False)
        Me.GrpKhedmat.PerformLayout()
        Me.GrpBime.ResumeLayout(False)
        Me.GrpBime.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GrpKhedmat As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtStartDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtEndDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GrpBime As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents Btnok As Janus.Windows.EditControls.UIButton
    Friend WithEvents TltMain As System.Windows.Forms.ToolTip
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents CmbSharhe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents NumDay As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMonth As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumYear As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtSharheBime As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NumDayBime As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMonthBime As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumYearBime As Janus.Windows.GridEX.EditControls.IntegerUpDown
End Class
