<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnectPajohesh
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
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents TlT As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlT = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.GrpConnectPrs = New Janus.Windows.EditControls.UIGroupBox
        Me.CkbIntegratedSecurity = New System.Windows.Forms.CheckBox
        Me.TxtPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtUserName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtServerName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CkbConnectPrs = New System.Windows.Forms.CheckBox
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConnectPrs.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Err
        '
        Me.Err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'TlT
        '
        Me.TlT.IsBalloon = True
        Me.TlT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.GrpConnectPrs)
        Me.grpBack.Controls.Add(Me.CkbConnectPrs)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(474, 212)
        Me.grpBack.TabIndex = 15
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrpConnectPrs
        '
        Me.GrpConnectPrs.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpConnectPrs.Controls.Add(Me.CkbIntegratedSecurity)
        Me.GrpConnectPrs.Controls.Add(Me.TxtPassword)
        Me.GrpConnectPrs.Controls.Add(Me.TxtUserName)
        Me.GrpConnectPrs.Controls.Add(Me.TxtServerName)
        Me.GrpConnectPrs.Controls.Add(Me.Label9)
        Me.GrpConnectPrs.Controls.Add(Me.Label10)
        Me.GrpConnectPrs.Controls.Add(Me.Label13)
        Me.GrpConnectPrs.Location = New System.Drawing.Point(12, 35)
        Me.GrpConnectPrs.Name = "GrpConnectPrs"
        Me.GrpConnectPrs.Size = New System.Drawing.Size(452, 138)
        Me.GrpConnectPrs.TabIndex = 27
        Me.GrpConnectPrs.Text = "ارتباط با پایگاه داده سیستم پرسنلی پژوهش"
        Me.GrpConnectPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CkbIntegratedSecurity
        '
        Me.CkbIntegratedSecurity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbIntegratedSecurity.AutoSize = True
        Me.CkbIntegratedSecurity.BackColor = System.Drawing.Color.Transparent
        Me.CkbIntegratedSecurity.Enabled = False
        Me.CkbIntegratedSecurity.Location = New System.Drawing.Point(45, 56)
        Me.CkbIntegratedSecurity.Name = "CkbIntegratedSecurity"
        Me.CkbIntegratedSecurity.Size = New System.Drawing.Size(377, 17)
        Me.CkbIntegratedSecurity.TabIndex = 27
        Me.CkbIntegratedSecurity.Text = "جهت ارتباط با پایگاه اطلاعات نیاز به وارد کردن نام کاربری و رمز عبور نمی باشد."
        Me.CkbIntegratedSecurity.UseVisualStyleBackColor = False
        '
        'TxtPassword
        '
        Me.TxtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPassword.HasImage = False
        Me.TxtPassword.HideSelection = False
        Me.TxtPassword.Location = New System.Drawing.Point(15, 107)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(239, 21)
        Me.TxtPassword.TabIndex = 23
        Me.TxtPassword.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtUserName
        '
        Me.TxtUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUserName.HasImage = False
        Me.TxtUserName.HideSelection = False
        Me.TxtUserName.Location = New System.Drawing.Point(15, 79)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtUserName.Size = New System.Drawing.Size(239, 21)
        Me.TxtUserName.TabIndex = 23
        Me.TxtUserName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtServerName
        '
        Me.TxtServerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtServerName.HasImage = False
        Me.TxtServerName.HideSelection = False
        Me.TxtServerName.Location = New System.Drawing.Point(15, 29)
        Me.TxtServerName.Name = "TxtServerName"
        Me.TxtServerName.Size = New System.Drawing.Size(239, 21)
        Me.TxtServerName.TabIndex = 23
        Me.TxtServerName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(260, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 14)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "رمز عبور اتصال به پایگاه داده :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(260, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 14)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "نام كاربری اتصال به پایگاه داده :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(260, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 14)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "نام رایانه محل نصب پایگاه داده :"
        '
        'CkbConnectPrs
        '
        Me.CkbConnectPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbConnectPrs.AutoSize = True
        Me.CkbConnectPrs.BackColor = System.Drawing.Color.Transparent
        Me.CkbConnectPrs.Location = New System.Drawing.Point(180, 12)
        Me.CkbConnectPrs.Name = "CkbConnectPrs"
        Me.CkbConnectPrs.Size = New System.Drawing.Size(282, 17)
        Me.CkbConnectPrs.TabIndex = 26
        Me.CkbConnectPrs.Text = "ارتباط با پایگاه داده سیستم پرسنلی پژوهش صورت گیرد "
        Me.CkbConnectPrs.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnOk.Location = New System.Drawing.Point(128, 177)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 23)
        Me.BtnOk.TabIndex = 16
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(27, 177)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmConnectPajohesh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(474, 212)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConnectPajohesh"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "تنظیمات اتصال به پایگاه داده سیستم پرسنلی پژوهش"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConnectPrs.ResumeLayout(False)
        Me.GrpConnectPrs.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents CkbConnectPrs As System.Windows.Forms.CheckBox
    Friend WithEvents GrpConnectPrs As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents TxtPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtUserName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtServerName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CkbIntegratedSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
