<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrepaeAhkam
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
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlT = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnProcess = New Janus.Windows.EditControls.UIButton
        Me.GrpType = New Janus.Windows.EditControls.UIGroupBox
        Me.RdoCodePradakht = New System.Windows.Forms.RadioButton
        Me.RdoPrs = New System.Windows.Forms.RadioButton
        Me.GrpInfo = New Janus.Windows.EditControls.UIGroupBox
        Me.LblNumProccessHokm = New System.Windows.Forms.Label
        Me.LblNumRadifKham = New System.Windows.Forms.Label
        Me.LblPrsProcess = New System.Windows.Forms.Label
        Me.LblNumPrs = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BgwMain = New System.ComponentModel.BackgroundWorker
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblBandProccessed = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblNumAhkam = New System.Windows.Forms.Label
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.GrpType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpType.SuspendLayout()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'err
        '
        Me.err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.err.ContainerControl = Me
        Me.err.RightToLeft = True
        '
        'TlT
        '
        Me.TlT.IsBalloon = True
        Me.TlT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'grpBack
        '
        Me.grpBack.AutoScroll = True
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Texture
        Me.grpBack.Controls.Add(Me.BtnProcess)
        Me.grpBack.Controls.Add(Me.GrpType)
        Me.grpBack.Controls.Add(Me.GrpInfo)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(443, 328)
        Me.grpBack.TabIndex = 15
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'BtnProcess
        '
        Me.BtnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnProcess.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnProcess.Location = New System.Drawing.Point(122, 293)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(76, 23)
        Me.BtnProcess.TabIndex = 21
        Me.BtnProcess.Text = "پردازش"
        Me.BtnProcess.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GrpType
        '
        Me.GrpType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpType.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpType.Controls.Add(Me.RdoCodePradakht)
        Me.GrpType.Controls.Add(Me.RdoPrs)
        Me.GrpType.Location = New System.Drawing.Point(12, 12)
        Me.GrpType.Name = "GrpType"
        Me.GrpType.Size = New System.Drawing.Size(419, 59)
        Me.GrpType.TabIndex = 20
        Me.GrpType.Text = "وضعیت پردازش احكام"
        Me.GrpType.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'RdoCodePradakht
        '
        Me.RdoCodePradakht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoCodePradakht.AutoSize = True
        Me.RdoCodePradakht.BackColor = System.Drawing.Color.Transparent
        Me.RdoCodePradakht.Location = New System.Drawing.Point(215, 35)
        Me.RdoCodePradakht.Name = "RdoCodePradakht"
        Me.RdoCodePradakht.Size = New System.Drawing.Size(72, 17)
        Me.RdoCodePradakht.TabIndex = 22
        Me.RdoCodePradakht.Text = "كد پرداخت"
        Me.RdoCodePradakht.UseVisualStyleBackColor = False
        '
        'RdoPrs
        '
        Me.RdoPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoPrs.AutoSize = True
        Me.RdoPrs.BackColor = System.Drawing.Color.Transparent
        Me.RdoPrs.Checked = True
        Me.RdoPrs.Location = New System.Drawing.Point(354, 35)
        Me.RdoPrs.Name = "RdoPrs"
        Me.RdoPrs.Size = New System.Drawing.Size(56, 17)
        Me.RdoPrs.TabIndex = 23
        Me.RdoPrs.TabStop = True
        Me.RdoPrs.Text = "پرسنل"
        Me.RdoPrs.UseVisualStyleBackColor = False
        '
        'GrpInfo
        '
        Me.GrpInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfo.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpInfo.Controls.Add(Me.LblBandProccessed)
        Me.GrpInfo.Controls.Add(Me.LblNumAhkam)
        Me.GrpInfo.Controls.Add(Me.LblNumProccessHokm)
        Me.GrpInfo.Controls.Add(Me.LblNumRadifKham)
        Me.GrpInfo.Controls.Add(Me.LblPrsProcess)
        Me.GrpInfo.Controls.Add(Me.LblNumPrs)
        Me.GrpInfo.Controls.Add(Me.Label4)
        Me.GrpInfo.Controls.Add(Me.Label5)
        Me.GrpInfo.Controls.Add(Me.Label2)
        Me.GrpInfo.Controls.Add(Me.Label1)
        Me.GrpInfo.Controls.Add(Me.Label3)
        Me.GrpInfo.Controls.Add(Me.Label14)
        Me.GrpInfo.Location = New System.Drawing.Point(12, 84)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(419, 203)
        Me.GrpInfo.TabIndex = 20
        Me.GrpInfo.Text = "وضعیت پردازش احكام"
        Me.GrpInfo.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblNumProccessHokm
        '
        Me.LblNumProccessHokm.BackColor = System.Drawing.Color.Transparent
        Me.LblNumProccessHokm.Location = New System.Drawing.Point(10, 170)
        Me.LblNumProccessHokm.Name = "LblNumProccessHokm"
        Me.LblNumProccessHokm.Size = New System.Drawing.Size(119, 13)
        Me.LblNumProccessHokm.TabIndex = 2
        Me.LblNumProccessHokm.Text = "0"
        Me.LblNumProccessHokm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNumRadifKham
        '
        Me.LblNumRadifKham.BackColor = System.Drawing.Color.Transparent
        Me.LblNumRadifKham.Location = New System.Drawing.Point(8, 86)
        Me.LblNumRadifKham.Name = "LblNumRadifKham"
        Me.LblNumRadifKham.Size = New System.Drawing.Size(119, 13)
        Me.LblNumRadifKham.TabIndex = 2
        Me.LblNumRadifKham.Text = "0"
        Me.LblNumRadifKham.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPrsProcess
        '
        Me.LblPrsProcess.BackColor = System.Drawing.Color.Transparent
        Me.LblPrsProcess.Location = New System.Drawing.Point(8, 58)
        Me.LblPrsProcess.Name = "LblPrsProcess"
        Me.LblPrsProcess.Size = New System.Drawing.Size(119, 13)
        Me.LblPrsProcess.TabIndex = 2
        Me.LblPrsProcess.Text = "0"
        Me.LblPrsProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNumPrs
        '
        Me.LblNumPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblNumPrs.Location = New System.Drawing.Point(10, 30)
        Me.LblNumPrs.Name = "LblNumPrs"
        Me.LblNumPrs.Size = New System.Drawing.Size(119, 13)
        Me.LblNumPrs.TabIndex = 2
        Me.LblNumPrs.Text = "0"
        Me.LblNumPrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(133, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "تعداد احكام پردازش شده :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(133, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تعداد بندهای حكمی دریافت شده :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(133, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "تعداد افرادی كه احكام آنها پردازش شده است :"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(133, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(279, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "تعداد افرادی كه احكام آنها به صورت خام دریافت شده است :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(22, 293)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BgwMain
        '
        Me.BgwMain.WorkerReportsProgress = True
        Me.BgwMain.WorkerSupportsCancellation = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(133, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(169, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "تعداد بندهای حكمی پردازش شده :"
        '
        'LblBandProccessed
        '
        Me.LblBandProccessed.BackColor = System.Drawing.Color.Transparent
        Me.LblBandProccessed.Location = New System.Drawing.Point(10, 114)
        Me.LblBandProccessed.Name = "LblBandProccessed"
        Me.LblBandProccessed.Size = New System.Drawing.Size(119, 13)
        Me.LblBandProccessed.TabIndex = 2
        Me.LblBandProccessed.Text = "0"
        Me.LblBandProccessed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(133, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تعداد احكام دریافت شده :"
        '
        'LblNumAhkam
        '
        Me.LblNumAhkam.BackColor = System.Drawing.Color.Transparent
        Me.LblNumAhkam.Location = New System.Drawing.Point(10, 142)
        Me.LblNumAhkam.Name = "LblNumAhkam"
        Me.LblNumAhkam.Size = New System.Drawing.Size(119, 13)
        Me.LblNumAhkam.TabIndex = 2
        Me.LblNumAhkam.Text = "0"
        Me.LblNumAhkam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmPrepaeAhkam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(443, 328)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrepaeAhkam"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "آماده سازی بانك اطلاعات"
        Me.TopMost = True
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        CType(Me.GrpType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpType.ResumeLayout(False)
        Me.GrpType.PerformLayout()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents TlT As System.Windows.Forms.ToolTip
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrpInfo As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnProcess As Janus.Windows.EditControls.UIButton
    Friend WithEvents LblNumPrs As System.Windows.Forms.Label
    Friend WithEvents LblNumRadifKham As System.Windows.Forms.Label
    Friend WithEvents BgwMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblPrsProcess As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblNumProccessHokm As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RdoPrs As System.Windows.Forms.RadioButton
    Friend WithEvents RdoCodePradakht As System.Windows.Forms.RadioButton
    Friend WithEvents GrpType As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblBandProccessed As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblNumAhkam As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
