<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWait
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
        Me.OfaMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.PgbMain = New Janus.Windows.EditControls.UIProgressBar()
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.LblMsg = New System.Windows.Forms.Label()
        CType(Me.OfaMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfaMain
        '
        Me.OfaMain.Form = Me
        Me.OfaMain.TitleBarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OfaMain.VisualStyle = CType(1, Janus.Windows.Ribbon.VisualStyle)
        '
        'PgbMain
        '
        Me.PgbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgbMain.Location = New System.Drawing.Point(9, 44)
        Me.PgbMain.Name = "PgbMain"
        Me.PgbMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PgbMain.Size = New System.Drawing.Size(574, 20)
        Me.PgbMain.StringAlignment = System.Drawing.StringAlignment.Near
        Me.PgbMain.TabIndex = 0
        Me.PgbMain.VisualStyle = CType(7, Janus.Windows.UI.VisualStyle)
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = CType(3, Janus.Windows.EditControls.BackgroundStyle)
        Me.GrpBack.Controls.Add(Me.LblMsg)
        Me.GrpBack.Controls.Add(Me.PgbMain)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = CType(0, Janus.Windows.EditControls.FrameStyle)
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(592, 71)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = CType(6, Janus.Windows.UI.Dock.PanelVisualStyle)
        '
        'LblMsg
        '
        Me.LblMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg.Location = New System.Drawing.Point(9, 9)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(574, 20)
        Me.LblMsg.TabIndex = 1
        Me.LblMsg.Text = "لطفاً تا پایان عملیات منتظر بمانید."
        '
        'FrmWait
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(592, 71)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWait"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.OfaMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfaMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents PgbMain As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMsg As System.Windows.Forms.Label
End Class
