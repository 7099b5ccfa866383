' Designer half of a fixed-size license dialog. InitializeComponent fills the form with a
' right-to-left container holding a progress bar, a web browser inside an inner panel, and OK and
' Cancel buttons, and starts a timer owned by the components container. The public fields carry
' settings, with the file type defaulting to _License and the web page to _Kgsoftir. Cancel is
' also the form's CancelButton, so Escape closes with DialogResult.Cancel.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

    Public _IS_Called As Boolean = False
    Public _Offline_Checked As Boolean = False
    Public _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site = misarel.ClsGlobal._Type_File_Recieve_From_Site._License
    Private _Recalled_Return_Check_License_Online As Boolean = False
    Public _Var_Type_WebPage As ClsGlobal._Type_WebPage = misarel.ClsGlobal._Type_WebPage._Kgsoftir

    ''' <summary>
    ''' InitializeComponent must run first, because until then every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only on an explicit Dispose; components owns TmrMain, so this is what stops its
            ' ticks.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so the base form and its child controls, including WbrMain, are still
            ' released if disposing components throws.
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
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.PgbMain = New Janus.Windows.EditControls.UIProgressBar
        Me.GrpWbr = New Janus.Windows.EditControls.UIGroupBox
        Me.WbrMain = New System.Windows.Forms.WebBrowser
        Me.BtnOK = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpWbr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpWbr.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlContainer
        Me.GrpBack.Controls.Add(Me.PgbMain)
        Me.GrpBack.Controls.Add(Me.GrpWbr)
        Me.GrpBack.Controls.Add(Me.BtnOK)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(613, 373)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'PgbMain
        '
        Me.PgbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgbMain.Location = New System.Drawing.Point(3, 12)
        Me.PgbMain.Name = "PgbMain"
        Me.PgbMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PgbMain.Size = New System.Drawing.Size(604, 23)
        Me.PgbMain.TabIndex = 3
        Me.PgbMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpWbr
        '
        Me.GrpWbr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpWbr.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlContainer
        Me.GrpWbr.Controls.Add(Me.WbrMain)
        Me.GrpWbr.Location = New System.Drawing.Point(0, 0)
        Me.GrpWbr.Name = "GrpWbr"
        Me.GrpWbr.Size = New System.Drawing.Size(610, 336)
        Me.GrpWbr.TabIndex = 2
        Me.GrpWbr.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'WbrMain
        '
        Me.WbrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WbrMain.Location = New System.Drawing.Point(3, 8)
        Me.WbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrMain.Name = "WbrMain"
        Me.WbrMain.Size = New System.Drawing.Size(604, 325)
        Me.WbrMain.TabIndex = 0
        Me.WbrMain.TabStop = False
        Me.WbrMain.Url = New System.Uri("", System.UriKind.Relative)
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Enabled = False
        Me.BtnOK.Location = New System.Drawing.Point(93, 342)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Text = "ورود"
        Me.BtnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 342)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "بستن"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TmrMain
        '
        Me.TmrMain.Enabled = True
        '
        'FrmConnectLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(613, 373)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConnectLicense"
        Me.Text = "فرم دریافت مجوز"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.GrpWbr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpWbr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' Fills GrpWbr and starts on an empty relative Uri.
    ''' </summary>
    Friend WithEvents WbrMain As System.Windows.Forms.WebBrowser
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrpWbr As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' Starts disabled, so the dialog can't return DialogResult.OK until something enables it.
    ''' </summary>
    Friend WithEvents BtnOK As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Enabled in InitializeComponent, so it runs from construction at the default 100 ms interval.
    ''' </summary>
    Friend WithEvents TmrMain As System.Windows.Forms.Timer
    Friend WithEvents PgbMain As Janus.Windows.EditControls.UIProgressBar
End Class
