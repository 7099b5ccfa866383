<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertEblagh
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
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox()
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.NumHourHesab = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.numHour = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.LblMadrak = New System.Windows.Forms.Label()
        Me.LblReshteMadrak = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtSn_TbEblagh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CmbUnit = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbPost = New Janus.Windows.EditControls.UIComboBox()
        Me.TxtDt_Eblagh = New System.Windows.Forms.MaskedTextBox()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(217, 126)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.RejectInputOnFirstFailure = True
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtStart.TabIndex = 4
        Me.TlTMain.SetToolTip(Me.TxtDtStart, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(217, 153)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.RejectInputOnFirstFailure = True
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEnd.TabIndex = 5
        Me.TlTMain.SetToolTip(Me.TxtDtEnd, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'NumHourHesab
        '
        Me.NumHourHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHourHesab.Location = New System.Drawing.Point(236, 227)
        Me.NumHourHesab.Maximum = 1400
        Me.NumHourHesab.Name = "NumHourHesab"
        Me.NumHourHesab.Size = New System.Drawing.Size(48, 21)
        Me.NumHourHesab.TabIndex = 7
        Me.NumHourHesab.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'numHour
        '
        Me.numHour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numHour.Location = New System.Drawing.Point(236, 186)
        Me.numHour.Maximum = 40
        Me.numHour.Name = "numHour"
        Me.numHour.Size = New System.Drawing.Size(48, 21)
        Me.numHour.TabIndex = 6
        Me.numHour.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.Location = New System.Drawing.Point(290, 191)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(69, 13)
        Me.LblMadrak.TabIndex = 1
        Me.LblMadrak.Text = "ساعت ابلاغ :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(290, 216)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(90, 45)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = "میزان ساعت تدریس در سال تحصیلی :"
        Me.LblReshteMadrak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.LotusNotes
        Me.UiGroupBox1.Controls.Add(Me.TxtSn_TbEblagh)
        Me.UiGroupBox1.Controls.Add(Me.CmbUnit)
        Me.UiGroupBox1.Controls.Add(Me.CmbPost)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtEnd)
        Me.UiGroupBox1.Controls.Add(Me.NumHourHesab)
        Me.UiGroupBox1.Controls.Add(Me.TxtDt_Eblagh)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtStart)
        Me.UiGroupBox1.Controls.Add(Me.LblReshteMadrak)
        Me.UiGroupBox1.Controls.Add(Me.numHour)
        Me.UiGroupBox1.Controls.Add(Me.LblMadrak)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(397, 301)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtSn_TbEblagh
        '
        Me.TxtSn_TbEblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn_TbEblagh.Location = New System.Drawing.Point(10, 12)
        Me.TxtSn_TbEblagh.Name = "TxtSn_TbEblagh"
        Me.TxtSn_TbEblagh.Size = New System.Drawing.Size(274, 21)
        Me.TxtSn_TbEblagh.TabIndex = 0
        Me.TxtSn_TbEblagh.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'CmbUnit
        '
        Me.CmbUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbUnit.Location = New System.Drawing.Point(12, 95)
        Me.CmbUnit.Name = "CmbUnit"
        Me.CmbUnit.Size = New System.Drawing.Size(272, 21)
        Me.CmbUnit.TabIndex = 3
        Me.CmbUnit.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbPost
        '
        Me.CmbPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPost.Location = New System.Drawing.Point(12, 68)
        Me.CmbPost.Name = "CmbPost"
        Me.CmbPost.Size = New System.Drawing.Size(272, 21)
        Me.CmbPost.TabIndex = 2
        Me.CmbPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtDt_Eblagh
        '
        Me.TxtDt_Eblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDt_Eblagh.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDt_Eblagh.Location = New System.Drawing.Point(217, 41)
        Me.TxtDt_Eblagh.Mask = "1000/00/00"
        Me.TxtDt_Eblagh.Name = "TxtDt_Eblagh"
        Me.TxtDt_Eblagh.RejectInputOnFirstFailure = True
        Me.TxtDt_Eblagh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDt_Eblagh.Size = New System.Drawing.Size(67, 21)
        Me.TxtDt_Eblagh.TabIndex = 1
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Image = Global.misarel.My.Resources.Resources.Trust
        Me.BtnOk.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnOk.Location = New System.Drawing.Point(157, 266)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(290, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تاریخ ابلاغ :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = Global.misarel.My.Resources.Resources._223
        Me.BtnCancel.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnCancel.Location = New System.Drawing.Point(51, 266)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(290, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "شماره ابلاغ :"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(290, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "نام واحد آموزشی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(290, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "پست :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(290, 134)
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
        Me.Label1.Location = New System.Drawing.Point(290, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تاریخ پایان :"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmInsertEblagh
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(397, 301)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertEblagh"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "اطلاعات ابلاغ"
        Me.TlTMain.SetToolTip(Me, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumHourHesab As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents numHour As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbPost As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDt_Eblagh As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtSn_TbEblagh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbUnit As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
