<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsert580TwoThree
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GrpKhedmat = New System.Windows.Forms.GroupBox()
        Me.NumDay = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumMonth = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumYear = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtStartDate = New System.Windows.Forms.MaskedTextBox()
        Me.TxtEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbSharhe = New Janus.Windows.EditControls.UIComboBox()
        Me.CkbNoSubract = New Janus.Windows.EditControls.UICheckBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.TltMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpKhedmat.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(261, 25)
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
        Me.Label2.Location = New System.Drawing.Point(83, 60)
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
        Me.Label3.Location = New System.Drawing.Point(260, 55)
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
        Me.GrpKhedmat.Location = New System.Drawing.Point(10, 79)
        Me.GrpKhedmat.Name = "GrpKhedmat"
        Me.GrpKhedmat.Size = New System.Drawing.Size(326, 51)
        Me.GrpKhedmat.TabIndex = 3
        Me.GrpKhedmat.TabStop = False
        Me.GrpKhedmat.Text = "سنوات قابل قبول"
        '
        'NumDay
        '
        Me.NumDay.Location = New System.Drawing.Point(22, 23)
        Me.NumDay.Maximum = 29
        Me.NumDay.Name = "NumDay"
        Me.NumDay.Size = New System.Drawing.Size(41, 21)
        Me.NumDay.TabIndex = 3
        Me.NumDay.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMonth
        '
        Me.NumMonth.Location = New System.Drawing.Point(128, 23)
        Me.NumMonth.Maximum = 11
        Me.NumMonth.Name = "NumMonth"
        Me.NumMonth.Size = New System.Drawing.Size(41, 21)
        Me.NumMonth.TabIndex = 3
        Me.NumMonth.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumYear
        '
        Me.NumYear.Location = New System.Drawing.Point(236, 23)
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(41, 21)
        Me.NumYear.TabIndex = 3
        Me.NumYear.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(279, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = " سال : "
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(165, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = " ماه : "
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = " روز : "
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtStartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtStartDate.Location = New System.Drawing.Point(188, 52)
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
        Me.TxtEndDate.Location = New System.Drawing.Point(10, 52)
        Me.TxtEndDate.Mask = "1000/00/00"
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.RejectInputOnFirstFailure = True
        Me.TxtEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEndDate.Size = New System.Drawing.Size(67, 21)
        Me.TxtEndDate.TabIndex = 2
        Me.TltMain.SetToolTip(Me.TxtEndDate, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.CmbSharhe)
        Me.grpBack.Controls.Add(Me.CkbNoSubract)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.Label1)
        Me.grpBack.Controls.Add(Me.Label2)
        Me.grpBack.Controls.Add(Me.Label3)
        Me.grpBack.Controls.Add(Me.TxtEndDate)
        Me.grpBack.Controls.Add(Me.GrpKhedmat)
        Me.grpBack.Controls.Add(Me.TxtStartDate)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(351, 202)
        Me.grpBack.TabIndex = 6
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'CmbSharhe
        '
        Me.CmbSharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSharhe.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbSharhe.Location = New System.Drawing.Point(10, 20)
        Me.CmbSharhe.Name = "CmbSharhe"
        Me.CmbSharhe.Size = New System.Drawing.Size(245, 21)
        Me.CmbSharhe.TabIndex = 7
        Me.CmbSharhe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CkbNoSubract
        '
        Me.CkbNoSubract.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbNoSubract.BackColor = System.Drawing.Color.Transparent
        Me.CkbNoSubract.Enabled = False
        Me.CkbNoSubract.Location = New System.Drawing.Point(123, 136)
        Me.CkbNoSubract.Name = "CkbNoSubract"
        Me.CkbNoSubract.Size = New System.Drawing.Size(216, 18)
        Me.CkbNoSubract.TabIndex = 6
        Me.CkbNoSubract.Text = "کسور بازنشستگی کامل پرداخت شده است"
        Me.CkbNoSubract.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(23, 167)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(123, 167)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office12
        '
        'FrmInsert580TwoThree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(351, 202)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsert580TwoThree"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "عنوان خدمت"
        Me.GrpKhedmat.ResumeLayout(False)
        Me.GrpKhedmat.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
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
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents TltMain As System.Windows.Forms.ToolTip
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents CkbNoSubract As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents NumYear As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents CmbSharhe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents NumDay As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMonth As Janus.Windows.GridEX.EditControls.IntegerUpDown
End Class
