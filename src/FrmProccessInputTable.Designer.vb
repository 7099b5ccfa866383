<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProccessInputTable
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
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.LblDarsad = New System.Windows.Forms.Label()
        Me.LblMsg = New System.Windows.Forms.Label()
        Me.PrgProccess = New Janus.Windows.EditControls.UIProgressBar()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.BgrWMain = New System.ComponentModel.BackgroundWorker()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.LblStage = New System.Windows.Forms.Label()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlToolbar
        Me.GrpBack.Controls.Add(Me.LblDarsad)
        Me.GrpBack.Controls.Add(Me.LblMsg)
        Me.GrpBack.Controls.Add(Me.PrgProccess)
        Me.GrpBack.Controls.Add(Me.LblStage)
        Me.GrpBack.Controls.Add(Me.LblWait)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(407, 137)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'LblDarsad
        '
        Me.LblDarsad.BackColor = System.Drawing.Color.Transparent
        Me.LblDarsad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblDarsad.Location = New System.Drawing.Point(12, 45)
        Me.LblDarsad.Name = "LblDarsad"
        Me.LblDarsad.Size = New System.Drawing.Size(141, 19)
        Me.LblDarsad.TabIndex = 4
        Me.LblDarsad.Text = "0 درصد"
        Me.LblDarsad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMsg
        '
        Me.LblMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblMsg.Location = New System.Drawing.Point(12, 109)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(390, 19)
        Me.LblMsg.TabIndex = 2
        Me.LblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrgProccess
        '
        Me.PrgProccess.Location = New System.Drawing.Point(12, 67)
        Me.PrgProccess.Name = "PrgProccess"
        Me.PrgProccess.Size = New System.Drawing.Size(390, 29)
        Me.PrgProccess.TabIndex = 1
        Me.PrgProccess.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010Lime
        '
        'LblWait
        '
        Me.LblWait.AutoSize = True
        Me.LblWait.BackColor = System.Drawing.Color.Transparent
        Me.LblWait.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblWait.Location = New System.Drawing.Point(226, 47)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(176, 14)
        Me.LblWait.TabIndex = 0
        Me.LblWait.Text = "لطفا تا پایان عملیات منتظر بمانید ."
        '
        'BgrWMain
        '
        Me.BgrWMain.WorkerReportsProgress = True
        Me.BgrWMain.WorkerSupportsCancellation = True
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'LblStage
        '
        Me.LblStage.AutoSize = True
        Me.LblStage.BackColor = System.Drawing.Color.Transparent
        Me.LblStage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblStage.Location = New System.Drawing.Point(345, 18)
        Me.LblStage.Name = "LblStage"
        Me.LblStage.Size = New System.Drawing.Size(57, 14)
        Me.LblStage.TabIndex = 0
        Me.LblStage.Text = "مرحله اول"
        '
        'FrmProccessInputTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 137)
        Me.Controls.Add(Me.GrpBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProccessInputTable"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "بهینه سازی اطلاعات جداول دریافتی"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents PrgProccess As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents BgrWMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblDarsad As System.Windows.Forms.Label
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents LblStage As System.Windows.Forms.Label
End Class
