<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShowConfigureData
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
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.BtnProcess = New Janus.Windows.EditControls.UIButton()
        Me.GrpInfo = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblconfiuredAhkam = New System.Windows.Forms.Label()
        Me.LblRadif = New System.Windows.Forms.Label()
        Me.LblNumAhkam = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BgwMain = New System.ComponentModel.BackgroundWorker()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBack
        '
        Me.grpBack.AutoScroll = True
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ButtonFace
        Me.grpBack.Controls.Add(Me.TxtName)
        Me.grpBack.Controls.Add(Me.TxtCode)
        Me.grpBack.Controls.Add(Me.BtnProcess)
        Me.grpBack.Controls.Add(Me.GrpInfo)
        Me.grpBack.Controls.Add(Me.Label4)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.Label14)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(468, 239)
        Me.grpBack.TabIndex = 15
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(12, 9)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(127, 21)
        Me.TxtName.TabIndex = 22
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Enabled = False
        Me.TxtCode.Location = New System.Drawing.Point(259, 9)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 22
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnProcess
        '
        Me.BtnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnProcess.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnProcess.Location = New System.Drawing.Point(122, 204)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(76, 23)
        Me.BtnProcess.TabIndex = 21
        Me.BtnProcess.Text = "پردازش"
        Me.BtnProcess.Visible = False
        Me.BtnProcess.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpInfo
        '
        Me.GrpInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfo.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpInfo.Controls.Add(Me.Label1)
        Me.GrpInfo.Controls.Add(Me.Label5)
        Me.GrpInfo.Controls.Add(Me.LblconfiuredAhkam)
        Me.GrpInfo.Controls.Add(Me.LblRadif)
        Me.GrpInfo.Controls.Add(Me.LblNumAhkam)
        Me.GrpInfo.Controls.Add(Me.Label3)
        Me.GrpInfo.Location = New System.Drawing.Point(12, 48)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(444, 150)
        Me.GrpInfo.TabIndex = 20
        Me.GrpInfo.Text = "وضعیت پردازش احكام"
        Me.GrpInfo.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(257, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تعداد ردیف های حقوقی دریافت شده :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(257, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تعداد احكام پردازش شده :"
        '
        'LblconfiuredAhkam
        '
        Me.LblconfiuredAhkam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblconfiuredAhkam.BackColor = System.Drawing.Color.Transparent
        Me.LblconfiuredAhkam.Location = New System.Drawing.Point(94, 83)
        Me.LblconfiuredAhkam.Name = "LblconfiuredAhkam"
        Me.LblconfiuredAhkam.Size = New System.Drawing.Size(124, 13)
        Me.LblconfiuredAhkam.TabIndex = 0
        Me.LblconfiuredAhkam.Text = "0"
        '
        'LblRadif
        '
        Me.LblRadif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRadif.BackColor = System.Drawing.Color.Transparent
        Me.LblRadif.Location = New System.Drawing.Point(94, 55)
        Me.LblRadif.Name = "LblRadif"
        Me.LblRadif.Size = New System.Drawing.Size(124, 13)
        Me.LblRadif.TabIndex = 0
        Me.LblRadif.Text = "0"
        '
        'LblNumAhkam
        '
        Me.LblNumAhkam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumAhkam.BackColor = System.Drawing.Color.Transparent
        Me.LblNumAhkam.Location = New System.Drawing.Point(94, 29)
        Me.LblNumAhkam.Name = "LblNumAhkam"
        Me.LblNumAhkam.Size = New System.Drawing.Size(124, 13)
        Me.LblNumAhkam.TabIndex = 0
        Me.LblNumAhkam.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(257, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "تعداد احكام دریافت شده :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(365, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "شماره پرسنلی :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(22, 204)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(145, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نام و نام خانوادگی :"
        '
        'BgwMain
        '
        Me.BgwMain.WorkerReportsProgress = True
        Me.BgwMain.WorkerSupportsCancellation = True
        '
        'FrmShowConfigureData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(468, 239)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmShowConfigureData"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "آماده سازی بانك اطلاعات"
        Me.TopMost = True
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrpInfo As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnProcess As Janus.Windows.EditControls.UIButton
    Friend WithEvents BgwMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblNumAhkam As System.Windows.Forms.Label
    Friend WithEvents LblconfiuredAhkam As System.Windows.Forms.Label
    Friend WithEvents LblRadif As System.Windows.Forms.Label
End Class
