<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertDetailHistoryModiriat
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
        Me.LblAddress = New System.Windows.Forms.Label
        Me.LblTel = New System.Windows.Forms.Label
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtGovahi = New System.Windows.Forms.MaskedTextBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpConnect = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtSnGovahi = New Janus.Windows.GridEX.EditControls.EditBox
        Me.GrpPeriod = New Janus.Windows.EditControls.UIGroupBox
        Me.NumRoz = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMah = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.numSal = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConnect.SuspendLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPeriod.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblAddress.Location = New System.Drawing.Point(305, 25)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(44, 13)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "شماره :"
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.BackColor = System.Drawing.Color.Transparent
        Me.LblTel.Location = New System.Drawing.Point(112, 25)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(38, 13)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تاریخ  :"
        '
        'TlTMain
        '
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(246, 46)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.RejectInputOnFirstFailure = True
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtStart.TabIndex = 0
        Me.TlTMain.SetToolTip(Me.TxtDtStart, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(12, 46)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.RejectInputOnFirstFailure = True
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEnd.TabIndex = 1
        Me.TlTMain.SetToolTip(Me.TxtDtEnd, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtGovahi
        '
        Me.TxtDtGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtGovahi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtGovahi.Location = New System.Drawing.Point(39, 20)
        Me.TxtDtGovahi.Mask = "1000/00/00"
        Me.TxtDtGovahi.Name = "TxtDtGovahi"
        Me.TxtDtGovahi.RejectInputOnFirstFailure = True
        Me.TxtDtGovahi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtGovahi.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtGovahi.TabIndex = 1
        Me.TlTMain.SetToolTip(Me.TxtDtGovahi, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'grpConnect
        '
        Me.grpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpConnect.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpConnect.Controls.Add(Me.TxtDtGovahi)
        Me.grpConnect.Controls.Add(Me.LblAddress)
        Me.grpConnect.Controls.Add(Me.TxtSnGovahi)
        Me.grpConnect.Controls.Add(Me.LblTel)
        Me.grpConnect.Location = New System.Drawing.Point(9, 145)
        Me.grpConnect.Name = "grpConnect"
        Me.grpConnect.Size = New System.Drawing.Size(369, 56)
        Me.grpConnect.TabIndex = 4
        Me.grpConnect.Text = "شماره و تاریخ گواهی محاسباتی قابل قبول"
        Me.grpConnect.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtSnGovahi
        '
        Me.TxtSnGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnGovahi.Location = New System.Drawing.Point(156, 20)
        Me.TxtSnGovahi.Name = "TxtSnGovahi"
        Me.TxtSnGovahi.Size = New System.Drawing.Size(144, 21)
        Me.TxtSnGovahi.TabIndex = 0
        Me.TxtSnGovahi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GrpPeriod
        '
        Me.GrpPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpPeriod.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpPeriod.Controls.Add(Me.NumRoz)
        Me.GrpPeriod.Controls.Add(Me.NumMah)
        Me.GrpPeriod.Controls.Add(Me.numSal)
        Me.GrpPeriod.Controls.Add(Me.LblMadrak)
        Me.GrpPeriod.Controls.Add(Me.Label3)
        Me.GrpPeriod.Controls.Add(Me.LblReshteMadrak)
        Me.GrpPeriod.Location = New System.Drawing.Point(11, 73)
        Me.GrpPeriod.Name = "GrpPeriod"
        Me.GrpPeriod.Size = New System.Drawing.Size(369, 56)
        Me.GrpPeriod.TabIndex = 2
        Me.GrpPeriod.Text = "طول مدت"
        Me.GrpPeriod.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Location = New System.Drawing.Point(38, 24)
        Me.NumRoz.Maximum = 29
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.Size = New System.Drawing.Size(48, 21)
        Me.NumRoz.TabIndex = 2
        Me.NumRoz.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Location = New System.Drawing.Point(149, 24)
        Me.NumMah.Maximum = 11
        Me.NumMah.Name = "NumMah"
        Me.NumMah.Size = New System.Drawing.Size(48, 21)
        Me.NumMah.TabIndex = 1
        Me.NumMah.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'numSal
        '
        Me.numSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSal.Location = New System.Drawing.Point(254, 24)
        Me.numSal.Maximum = 40
        Me.numSal.Name = "numSal"
        Me.numSal.Size = New System.Drawing.Size(48, 21)
        Me.numSal.TabIndex = 0
        Me.numSal.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.Location = New System.Drawing.Point(308, 29)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(35, 13)
        Me.LblMadrak.TabIndex = 1
        Me.LblMadrak.Text = "سال :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(92, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "روز :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(203, 29)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(28, 13)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = "ماه :"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Header
        Me.UiGroupBox1.Controls.Add(Me.TxtDtEnd)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtStart)
        Me.UiGroupBox1.Controls.Add(Me.TxtName)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.grpConnect)
        Me.UiGroupBox1.Controls.Add(Me.GrpPeriod)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(393, 239)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(11, 12)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(302, 21)
        Me.TxtName.TabIndex = 0
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Image = My.Resources.Resources.Trust
        Me.BtnOk.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnOk.Location = New System.Drawing.Point(122, 211)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = My.Resources.Resources._223
        Me.BtnCancel.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnCancel.Location = New System.Drawing.Point(18, 211)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(315, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "عنوان پست :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(315, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "تاریخ شروع :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(85, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تاریخ پایان :"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmInsertDetailHistoryModiriat
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(393, 239)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertDetailHistoryModiriat"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "مشخصات گواهی محاسباتی قابل قبول"
        Me.TlTMain.SetToolTip(Me, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConnect.ResumeLayout(False)
        Me.grpConnect.PerformLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPeriod.ResumeLayout(False)
        Me.GrpPeriod.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpConnect As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrpPeriod As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumRoz As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMah As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents numSal As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtSnGovahi As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtGovahi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
End Class
