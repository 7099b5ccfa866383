<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertReshteShoghli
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
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.LblValue = New System.Windows.Forms.Label
        Me.LblCode = New System.Windows.Forms.Label
        Me.ErrKhata = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.VistaAero
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TxtName)
        Me.GrpBack.Controls.Add(Me.TxtCode)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.LblValue)
        Me.GrpBack.Controls.Add(Me.LblCode)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(478, 148)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(12, 47)
        Me.TxtName.MaxLength = 100
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(320, 21)
        Me.TxtName.TabIndex = 7
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.ButtonEnabled = False
        Me.TxtCode.EditMode = Janus.Windows.GridEX.NumericEditMode.Integer
        Me.TxtCode.Location = New System.Drawing.Point(233, 19)
        Me.TxtCode.MaxLength = 6
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 6
        Me.TxtCode.Text = "0"
        Me.TxtCode.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.TxtCode.Value = CType(0, Long)
        Me.TxtCode.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int64
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(158, 113)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(35, 113)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'LblValue
        '
        Me.LblValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValue.AutoSize = True
        Me.LblValue.BackColor = System.Drawing.Color.Transparent
        Me.LblValue.Location = New System.Drawing.Point(396, 52)
        Me.LblValue.Name = "LblValue"
        Me.LblValue.Size = New System.Drawing.Size(40, 13)
        Me.LblValue.TabIndex = 0
        Me.LblValue.Text = "عنوان :"
        Me.LblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCode
        '
        Me.LblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCode.AutoSize = True
        Me.LblCode.BackColor = System.Drawing.Color.Transparent
        Me.LblCode.Location = New System.Drawing.Point(396, 24)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(25, 13)
        Me.LblCode.TabIndex = 0
        Me.LblCode.Text = "کد :"
        '
        'ErrKhata
        '
        Me.ErrKhata.ContainerControl = Me
        Me.ErrKhata.RightToLeft = True
        '
        'FrmInsertReshteShoghli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(478, 148)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertReshteShoghli"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "رشته شغلی"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblValue As System.Windows.Forms.Label
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents ErrKhata As System.Windows.Forms.ErrorProvider
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
