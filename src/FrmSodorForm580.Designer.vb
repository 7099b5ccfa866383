<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSodorForm580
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
        Me.CmbTypeForm580 = New Janus.Windows.EditControls.UIComboBox()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.RdbFot = New Janus.Windows.EditControls.UIRadioButton()
        Me.rdbBaz = New Janus.Windows.EditControls.UIRadioButton()
        Me.TxtDtEjra = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.CmbTypeForm580)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.RdbFot)
        Me.GrpBack.Controls.Add(Me.rdbBaz)
        Me.GrpBack.Controls.Add(Me.TxtDtEjra)
        Me.GrpBack.Controls.Add(Me.TxtName)
        Me.GrpBack.Controls.Add(Me.TxtCode)
        Me.GrpBack.Controls.Add(Me.Label4)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(361, 254)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbTypeForm580
        '
        Me.CmbTypeForm580.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbTypeForm580.Location = New System.Drawing.Point(24, 107)
        Me.CmbTypeForm580.Name = "CmbTypeForm580"
        Me.CmbTypeForm580.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmbTypeForm580.Size = New System.Drawing.Size(180, 26)
        Me.CmbTypeForm580.TabIndex = 4
        Me.CmbTypeForm580.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007Black
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnOk.Location = New System.Drawing.Point(192, 219)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(115, 23)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.Text = "صدور فرم 580"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007Black
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(24, 219)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(115, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007Black
        '
        'RdbFot
        '
        Me.RdbFot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdbFot.BackColor = System.Drawing.Color.Transparent
        Me.RdbFot.Location = New System.Drawing.Point(153, 188)
        Me.RdbFot.Name = "RdbFot"
        Me.RdbFot.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RdbFot.Size = New System.Drawing.Size(42, 23)
        Me.RdbFot.TabIndex = 2
        Me.RdbFot.Text = "فوت"
        '
        'rdbBaz
        '
        Me.rdbBaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbBaz.BackColor = System.Drawing.Color.Transparent
        Me.rdbBaz.Location = New System.Drawing.Point(213, 188)
        Me.rdbBaz.Name = "rdbBaz"
        Me.rdbBaz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rdbBaz.Size = New System.Drawing.Size(94, 23)
        Me.rdbBaz.TabIndex = 2
        Me.rdbBaz.Text = "بازنشستگی"
        Me.rdbBaz.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Location = New System.Drawing.Point(108, 146)
        Me.TxtDtEjra.MaxLength = 10
        Me.TxtDtEjra.Name = "TxtDtEjra"
        Me.TxtDtEjra.Size = New System.Drawing.Size(96, 26)
        Me.TxtDtEjra.TabIndex = 1
        Me.TxtDtEjra.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(24, 64)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(180, 26)
        Me.TxtName.TabIndex = 1
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(65, 27)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(139, 26)
        Me.TxtCode.TabIndex = 1
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(210, 152)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "تاریخ اجراء :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(210, 113)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "نوع فرم :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(210, 72)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = " نام و نام خانوادگی :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(210, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "كد پرسنلی :"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'FrmSodorForm580
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(361, 254)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSodorForm580"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "صدور فرم 580"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbBaz As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents TxtDtEjra As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents RdbFot As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents CmbTypeForm580 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
End Class
