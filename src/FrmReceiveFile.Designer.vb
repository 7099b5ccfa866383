<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReceiveFile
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
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.LblMessage = New System.Windows.Forms.Label
        Me.PrgMain = New Janus.Windows.EditControls.UIProgressBar
        Me.WbrMain = New System.Windows.Forms.WebBrowser
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.BgwMain = New System.ComponentModel.BackgroundWorker
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.LblMessage)
        Me.GrpBack.Controls.Add(Me.PrgMain)
        Me.GrpBack.Controls.Add(Me.WbrMain)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(447, 96)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(32, 69)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "بستن"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'LblMessage
        '
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.Location = New System.Drawing.Point(12, 9)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(424, 23)
        Me.LblMessage.TabIndex = 1
        Me.LblMessage.Text = "در حال دریافت اطلاعات"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrgMain
        '
        Me.PrgMain.Location = New System.Drawing.Point(12, 37)
        Me.PrgMain.Name = "PrgMain"
        Me.PrgMain.Size = New System.Drawing.Size(424, 23)
        Me.PrgMain.TabIndex = 0
        Me.PrgMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'WbrMain
        '
        Me.WbrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WbrMain.Location = New System.Drawing.Point(0, 0)
        Me.WbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrMain.Name = "WbrMain"
        Me.WbrMain.ScriptErrorsSuppressed = True
        Me.WbrMain.Size = New System.Drawing.Size(447, 96)
        Me.WbrMain.TabIndex = 3
        Me.WbrMain.Url = New System.Uri("", System.UriKind.Relative)
        Me.WbrMain.Visible = False
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 1000
        '
        'BgwMain
        '
        Me.BgwMain.WorkerReportsProgress = True
        Me.BgwMain.WorkerSupportsCancellation = True
        '
        'FrmReceiveFile
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(447, 96)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReceiveFile"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.Text = "به روز رسانی نرم افزار"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents PrgMain As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents TmrMain As System.Windows.Forms.Timer
    Friend WithEvents BgwMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents WbrMain As System.Windows.Forms.WebBrowser
End Class
