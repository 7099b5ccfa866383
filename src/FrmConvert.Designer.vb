<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConvert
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
        Me.gRbACK = New Janus.Windows.EditControls.UIGroupBox
        Me.LblPrecent = New System.Windows.Forms.Label
        Me.LblMsg = New System.Windows.Forms.Label
        Me.GrpPrs = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrgMain = New Janus.Windows.EditControls.UIProgressBar
        Me.bgwmain = New System.ComponentModel.BackgroundWorker
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.gRbACK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gRbACK.SuspendLayout()
        CType(Me.GrpPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPrs.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gRbACK
        '
        Me.gRbACK.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.gRbACK.Controls.Add(Me.LblPrecent)
        Me.gRbACK.Controls.Add(Me.LblMsg)
        Me.gRbACK.Controls.Add(Me.GrpPrs)
        Me.gRbACK.Controls.Add(Me.PrgMain)
        Me.gRbACK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gRbACK.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.gRbACK.Location = New System.Drawing.Point(0, 0)
        Me.gRbACK.Name = "gRbACK"
        Me.gRbACK.Size = New System.Drawing.Size(567, 118)
        Me.gRbACK.TabIndex = 0
        Me.gRbACK.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'LblPrecent
        '
        Me.LblPrecent.BackColor = System.Drawing.Color.Transparent
        Me.LblPrecent.Location = New System.Drawing.Point(12, 98)
        Me.LblPrecent.Name = "LblPrecent"
        Me.LblPrecent.Size = New System.Drawing.Size(84, 17)
        Me.LblPrecent.TabIndex = 0
        Me.LblPrecent.Text = "."
        Me.LblPrecent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMsg
        '
        Me.LblMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg.Location = New System.Drawing.Point(102, 98)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(455, 17)
        Me.LblMsg.TabIndex = 0
        Me.LblMsg.Text = "."
        '
        'GrpPrs
        '
        Me.GrpPrs.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Office2003
        Me.GrpPrs.Controls.Add(Me.TxtName)
        Me.GrpPrs.Controls.Add(Me.TxtCode)
        Me.GrpPrs.Controls.Add(Me.Label2)
        Me.GrpPrs.Controls.Add(Me.Label1)
        Me.GrpPrs.Location = New System.Drawing.Point(12, 12)
        Me.GrpPrs.Name = "GrpPrs"
        Me.GrpPrs.Size = New System.Drawing.Size(545, 47)
        Me.GrpPrs.TabIndex = 2
        Me.GrpPrs.Text = "اطلاعات پرسنل "
        Me.GrpPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(24, 19)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(190, 21)
        Me.TxtName.TabIndex = 1
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(333, 19)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(107, 21)
        Me.TxtCode.TabIndex = 1
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(444, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "شماره پرسنلی :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(220, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "نام و نام خانوادگی :"
        '
        'PrgMain
        '
        Me.PrgMain.Location = New System.Drawing.Point(12, 65)
        Me.PrgMain.Name = "PrgMain"
        Me.PrgMain.Size = New System.Drawing.Size(545, 23)
        Me.PrgMain.TabIndex = 1
        Me.PrgMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010Silver
        '
        'bgwmain
        '
        Me.bgwmain.WorkerReportsProgress = True
        Me.bgwmain.WorkerSupportsCancellation = True
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmConvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 118)
        Me.Controls.Add(Me.gRbACK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConvert"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "انتقال اطلاعات"
        CType(Me.gRbACK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gRbACK.ResumeLayout(False)
        CType(Me.GrpPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPrs.ResumeLayout(False)
        Me.GrpPrs.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gRbACK As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrpPrs As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents PrgMain As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bgwmain As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblPrecent As System.Windows.Forms.Label
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
