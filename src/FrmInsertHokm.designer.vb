<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbTypeHokm = New System.Windows.Forms.ComboBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtDtEjra = New System.Windows.Forms.MaskedTextBox
        Me.CnmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CitPersonel = New System.Windows.Forms.ToolStripMenuItem
        Me.CmbCodeType = New System.Windows.Forms.ComboBox
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CnmMain.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(217, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(90, 30)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(121, 22)
        Me.TxtCode.TabIndex = 1
        Me.TxtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtName
        '
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(48, 58)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(163, 22)
        Me.TxtName.TabIndex = 3
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(25, 146)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(136, 146)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "&صدور"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "نام و نام خانوادگی :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(217, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "نوع حكم :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(217, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 14)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "تاریخ اجرا :"
        '
        'CmbTypeHokm
        '
        Me.CmbTypeHokm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeHokm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmbTypeHokm.FormattingEnabled = True
        Me.CmbTypeHokm.Location = New System.Drawing.Point(12, 86)
        Me.CmbTypeHokm.Name = "CmbTypeHokm"
        Me.CmbTypeHokm.Size = New System.Drawing.Size(163, 22)
        Me.CmbTypeHokm.TabIndex = 6
        '
        'Err
        '
        Me.Err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'txtDtEjra
        '
        Me.txtDtEjra.Location = New System.Drawing.Point(136, 117)
        Me.txtDtEjra.Mask = "1000/00/00"
        Me.txtDtEjra.Name = "txtDtEjra"
        Me.txtDtEjra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEjra.Size = New System.Drawing.Size(75, 22)
        Me.txtDtEjra.TabIndex = 9
        '
        'CnmMain
        '
        Me.CnmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CitPersonel})
        Me.CnmMain.Name = "CnmMain"
        Me.CnmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CnmMain.Size = New System.Drawing.Size(150, 26)
        '
        'CitPersonel
        '
        Me.CitPersonel.Name = "CitPersonel"
        Me.CitPersonel.Size = New System.Drawing.Size(149, 22)
        Me.CitPersonel.Text = "اطلاعات پرسنلی"
        '
        'CmbCodeType
        '
        Me.CmbCodeType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCodeType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmbCodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbCodeType.FormatString = "N0"
        Me.CmbCodeType.FormattingEnabled = True
        Me.CmbCodeType.Location = New System.Drawing.Point(177, 86)
        Me.CmbCodeType.Name = "CmbCodeType"
        Me.CmbCodeType.Size = New System.Drawing.Size(34, 22)
        Me.CmbCodeType.TabIndex = 10
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.CmbCodeType)
        Me.UiGroupBox1.Controls.Add(Me.TxtCode)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.txtDtEjra)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.CmbTypeHokm)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.TxtName)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(330, 181)
        Me.UiGroupBox1.TabIndex = 11
        '
        'FrmInsertHokm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(330, 181)
        Me.ContextMenuStrip = Me.CnmMain
        Me.ControlBox = False
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmInsertHokm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CnmMain.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeHokm As System.Windows.Forms.ComboBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtDtEjra As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CnmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CitPersonel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbCodeType As System.Windows.Forms.ComboBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
End Class
