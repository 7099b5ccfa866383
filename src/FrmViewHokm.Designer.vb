<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmViewHokm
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
        Dim GrdInfoNew_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmViewHokm))
        Dim GrdinfoOld_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrdInfoNew = New Janus.Windows.GridEX.GridEX()
        Me.TxtDtNew = New System.Windows.Forms.TextBox()
        Me.TxtOld = New System.Windows.Forms.TextBox()
        Me.TxtNew = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblNewPast = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GrdinfoOld = New Janus.Windows.GridEX.GridEX()
        Me.TxtDtPast = New System.Windows.Forms.TextBox()
        Me.TxtOldPast = New System.Windows.Forms.TextBox()
        Me.TxtNewPast = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblOldPast = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtFather = New System.Windows.Forms.TextBox()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSharh = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.TxtDtSodor = New System.Windows.Forms.TextBox()
        Me.TxtSnSodor = New System.Windows.Forms.TextBox()
        Me.LblDtSodor = New System.Windows.Forms.Label()
        Me.LblSnSodor = New System.Windows.Forms.Label()
        Me.BtnSelectSharh = New Janus.Windows.EditControls.UIButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GrdInfoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GrdinfoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GrdInfoNew)
        Me.GroupBox1.Controls.Add(Me.TxtDtNew)
        Me.GroupBox1.Controls.Add(Me.TxtOld)
        Me.GroupBox1.Controls.Add(Me.TxtNew)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LblNewPast)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 436)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "حكم صادره جدید"
        '
        'GrdInfoNew
        '
        Me.GrdInfoNew.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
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
        Me.GrdInfoNew.Size = New System.Drawing.Size(450, 354)
        Me.GrdInfoNew.TabIndex = 5
        Me.GrdInfoNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtNew
        '
        Me.TxtDtNew.BackColor = System.Drawing.SystemColors.Info
        Me.TxtDtNew.Enabled = False
        Me.TxtDtNew.Location = New System.Drawing.Point(207, 21)
        Me.TxtDtNew.Name = "TxtDtNew"
        Me.TxtDtNew.ReadOnly = True
        Me.TxtDtNew.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtNew.TabIndex = 1
        '
        'TxtOld
        '
        Me.TxtOld.BackColor = System.Drawing.SystemColors.Info
        Me.TxtOld.Enabled = False
        Me.TxtOld.Location = New System.Drawing.Point(161, 408)
        Me.TxtOld.Name = "TxtOld"
        Me.TxtOld.ReadOnly = True
        Me.TxtOld.Size = New System.Drawing.Size(89, 21)
        Me.TxtOld.TabIndex = 1
        '
        'TxtNew
        '
        Me.TxtNew.BackColor = System.Drawing.SystemColors.Info
        Me.TxtNew.Enabled = False
        Me.TxtNew.Location = New System.Drawing.Point(6, 408)
        Me.TxtNew.Name = "TxtNew"
        Me.TxtNew.ReadOnly = True
        Me.TxtNew.Size = New System.Drawing.Size(90, 21)
        Me.TxtNew.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(313, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "تاریخ اجرا :"
        '
        'LblNewPast
        '
        Me.LblNewPast.AutoSize = True
        Me.LblNewPast.Location = New System.Drawing.Point(256, 411)
        Me.LblNewPast.Name = "LblNewPast"
        Me.LblNewPast.Size = New System.Drawing.Size(57, 13)
        Me.LblNewPast.TabIndex = 0
        Me.LblNewPast.Text = "حكم قدیم:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(102, 414)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "حكم جدید:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(323, 411)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "جمع كل :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.GrdinfoOld)
        Me.GroupBox2.Controls.Add(Me.TxtDtPast)
        Me.GroupBox2.Controls.Add(Me.TxtOldPast)
        Me.GroupBox2.Controls.Add(Me.TxtNewPast)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LblOldPast)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(463, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 436)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "حكم صادر قبل"
        '
        'GrdinfoOld
        '
        Me.GrdinfoOld.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdinfoOld.AlternatingColors = True
        Me.GrdinfoOld.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrdinfoOld.AutoEdit = True
        Me.GrdinfoOld.ColumnAutoResize = True
        GrdinfoOld_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoOld_DesignTimeLayout.LayoutString")
        Me.GrdinfoOld.DesignTimeLayout = GrdinfoOld_DesignTimeLayout
        Me.GrdinfoOld.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoOld.GroupByBoxVisible = False
        Me.GrdinfoOld.Location = New System.Drawing.Point(0, 48)
        Me.GrdinfoOld.Name = "GrdinfoOld"
        Me.GrdinfoOld.Size = New System.Drawing.Size(450, 354)
        Me.GrdinfoOld.TabIndex = 4
        Me.GrdinfoOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtPast
        '
        Me.TxtDtPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtDtPast.Enabled = False
        Me.TxtDtPast.Location = New System.Drawing.Point(201, 21)
        Me.TxtDtPast.Name = "TxtDtPast"
        Me.TxtDtPast.ReadOnly = True
        Me.TxtDtPast.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtPast.TabIndex = 1
        '
        'TxtOldPast
        '
        Me.TxtOldPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtOldPast.Enabled = False
        Me.TxtOldPast.Location = New System.Drawing.Point(162, 411)
        Me.TxtOldPast.Name = "TxtOldPast"
        Me.TxtOldPast.ReadOnly = True
        Me.TxtOldPast.Size = New System.Drawing.Size(82, 21)
        Me.TxtOldPast.TabIndex = 1
        '
        'TxtNewPast
        '
        Me.TxtNewPast.BackColor = System.Drawing.SystemColors.Info
        Me.TxtNewPast.Enabled = False
        Me.TxtNewPast.Location = New System.Drawing.Point(6, 411)
        Me.TxtNewPast.Name = "TxtNewPast"
        Me.TxtNewPast.ReadOnly = True
        Me.TxtNewPast.Size = New System.Drawing.Size(91, 21)
        Me.TxtNewPast.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(307, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "تاریخ اجرا :"
        '
        'LblOldPast
        '
        Me.LblOldPast.AutoSize = True
        Me.LblOldPast.Location = New System.Drawing.Point(252, 414)
        Me.LblOldPast.Name = "LblOldPast"
        Me.LblOldPast.Size = New System.Drawing.Size(57, 13)
        Me.LblOldPast.TabIndex = 0
        Me.LblOldPast.Text = "حكم قدیم:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(103, 415)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "حكم جدید:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(325, 414)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "جمع كل :"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TxtFather)
        Me.GroupBox4.Controls.Add(Me.TxtFamily)
        Me.GroupBox4.Controls.Add(Me.TxtName)
        Me.GroupBox4.Controls.Add(Me.txtCode)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1098, 58)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "اطلاعات پرسنل"
        '
        'TxtFather
        '
        Me.TxtFather.BackColor = System.Drawing.SystemColors.Info
        Me.TxtFather.Enabled = False
        Me.TxtFather.Location = New System.Drawing.Point(46, 24)
        Me.TxtFather.Name = "TxtFather"
        Me.TxtFather.ReadOnly = True
        Me.TxtFather.Size = New System.Drawing.Size(100, 21)
        Me.TxtFather.TabIndex = 1
        '
        'TxtFamily
        '
        Me.TxtFamily.BackColor = System.Drawing.SystemColors.Info
        Me.TxtFamily.Enabled = False
        Me.TxtFamily.Location = New System.Drawing.Point(246, 24)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(143, 21)
        Me.TxtFamily.TabIndex = 1
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.SystemColors.Info
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(530, 24)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(131, 21)
        Me.TxtName.TabIndex = 1
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Info
        Me.txtCode.Enabled = False
        Me.txtCode.Location = New System.Drawing.Point(788, 24)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(100, 21)
        Me.txtCode.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(393, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "نام خانوادگی :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(152, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "نام پدر :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(667, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نام :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(894, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "كد پرسنلی :"
        '
        'TxtSharh
        '
        Me.TxtSharh.Location = New System.Drawing.Point(924, 76)
        Me.TxtSharh.Multiline = True
        Me.TxtSharh.Name = "TxtSharh"
        Me.TxtSharh.Size = New System.Drawing.Size(182, 402)
        Me.TxtSharh.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "شرح حكم :"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.BtnSelectSharh)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtSodor)
        Me.UiGroupBox1.Controls.Add(Me.TxtSnSodor)
        Me.UiGroupBox1.Controls.Add(Me.LblDtSodor)
        Me.UiGroupBox1.Controls.Add(Me.LblSnSodor)
        Me.UiGroupBox1.Controls.Add(Me.GroupBox4)
        Me.UiGroupBox1.Controls.Add(Me.GroupBox1)
        Me.UiGroupBox1.Controls.Add(Me.TxtSharh)
        Me.UiGroupBox1.Controls.Add(Me.GroupBox2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(1109, 547)
        Me.UiGroupBox1.TabIndex = 10
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(125, 517)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(96, 23)
        Me.BtnCancel.TabIndex = 14
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Location = New System.Drawing.Point(12, 517)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(96, 23)
        Me.BtnOk.TabIndex = 14
        Me.BtnOk.Text = "تایید و ثبت نهایی"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.BackColor = System.Drawing.SystemColors.Info
        Me.TxtDtSodor.Location = New System.Drawing.Point(717, 519)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtSodor.TabIndex = 12
        '
        'TxtSnSodor
        '
        Me.TxtSnSodor.BackColor = System.Drawing.SystemColors.Info
        Me.TxtSnSodor.Location = New System.Drawing.Point(923, 518)
        Me.TxtSnSodor.Name = "TxtSnSodor"
        Me.TxtSnSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtSnSodor.TabIndex = 13
        '
        'LblDtSodor
        '
        Me.LblDtSodor.AutoSize = True
        Me.LblDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblDtSodor.Location = New System.Drawing.Point(823, 522)
        Me.LblDtSodor.Name = "LblDtSodor"
        Me.LblDtSodor.Size = New System.Drawing.Size(86, 13)
        Me.LblDtSodor.TabIndex = 10
        Me.LblDtSodor.Text = "تاریخ صدور حکم :"
        '
        'LblSnSodor
        '
        Me.LblSnSodor.AutoSize = True
        Me.LblSnSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblSnSodor.Location = New System.Drawing.Point(1029, 521)
        Me.LblSnSodor.Name = "LblSnSodor"
        Me.LblSnSodor.Size = New System.Drawing.Size(68, 13)
        Me.LblSnSodor.TabIndex = 11
        Me.LblSnSodor.Text = "شماره حکم :"
        '
        'BtnSelectSharh
        '
        Me.BtnSelectSharh.AutoSize = True
        Me.BtnSelectSharh.Enabled = False
        Me.BtnSelectSharh.Location = New System.Drawing.Point(1012, 484)
        Me.BtnSelectSharh.Name = "BtnSelectSharh"
        Me.BtnSelectSharh.Size = New System.Drawing.Size(94, 24)
        Me.BtnSelectSharh.TabIndex = 15
        Me.BtnSelectSharh.Text = "انتخاب شرح حکم"
        Me.BtnSelectSharh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'FrmViewHokm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1109, 547)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.Label13)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmViewHokm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "نمایش حكم"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GrdInfoNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GrdinfoOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFather As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FiPast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FiPastPast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDtNew As System.Windows.Forms.TextBox
    Friend WithEvents TxtNew As System.Windows.Forms.TextBox
    Friend WithEvents TxtDtPast As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPast As System.Windows.Forms.TextBox
    Friend WithEvents TxtOld As System.Windows.Forms.TextBox
    Friend WithEvents TxtOldPast As System.Windows.Forms.TextBox
    Friend WithEvents LblNewPast As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblOldPast As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtSharh As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrdinfoOld As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfoNew As Janus.Windows.GridEX.GridEX
    Friend WithEvents TxtDtSodor As System.Windows.Forms.TextBox
    Friend WithEvents TxtSnSodor As System.Windows.Forms.TextBox
    Friend WithEvents LblDtSodor As System.Windows.Forms.Label
    Friend WithEvents LblSnSodor As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnSelectSharh As Janus.Windows.EditControls.UIButton
End Class
