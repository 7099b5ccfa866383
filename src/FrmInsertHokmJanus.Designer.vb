<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmJanus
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbTypeHokm = New System.Windows.Forms.ComboBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtDtEjra = New System.Windows.Forms.MaskedTextBox()
        Me.CnmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CitPersonel = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtCodeType = New Janus.Windows.GridEX.EditControls.MaskedEditBox()
        Me.CkbVaghfe = New Janus.Windows.EditControls.UICheckBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CnmMain.SuspendLayout()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(455, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(328, 9)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(121, 22)
        Me.TxtCode.TabIndex = 1
        Me.TxtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(10, 9)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(199, 22)
        Me.TxtName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(215, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "نام و نام خانوادگی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(455, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "نوع حكم :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(455, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 14)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "تاریخ اجرا :"
        '
        'CmbTypeHokm
        '
        Me.CmbTypeHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeHokm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeHokm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmbTypeHokm.FormattingEnabled = True
        Me.CmbTypeHokm.Location = New System.Drawing.Point(12, 37)
        Me.CmbTypeHokm.Name = "CmbTypeHokm"
        Me.CmbTypeHokm.Size = New System.Drawing.Size(397, 22)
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
        Me.txtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEjra.Location = New System.Drawing.Point(374, 65)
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
        Me.CnmMain.Size = New System.Drawing.Size(155, 26)
        '
        'CitPersonel
        '
        Me.CitPersonel.Name = "CitPersonel"
        Me.CitPersonel.Size = New System.Drawing.Size(154, 22)
        Me.CitPersonel.Text = "اطلاعات پرسنلی"
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.LowerColorFilled
        Me.grpBack.Controls.Add(Me.TxtCodeType)
        Me.grpBack.Controls.Add(Me.CkbVaghfe)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.Label1)
        Me.grpBack.Controls.Add(Me.TxtCode)
        Me.grpBack.Controls.Add(Me.TxtName)
        Me.grpBack.Controls.Add(Me.Label2)
        Me.grpBack.Controls.Add(Me.txtDtEjra)
        Me.grpBack.Controls.Add(Me.Label4)
        Me.grpBack.Controls.Add(Me.Label3)
        Me.grpBack.Controls.Add(Me.CmbTypeHokm)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(556, 134)
        Me.grpBack.TabIndex = 12
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OneNote
        '
        'TxtCodeType
        '
        Me.TxtCodeType.IncludeLiterals = False
        Me.TxtCodeType.Location = New System.Drawing.Point(410, 37)
        Me.TxtCodeType.Mask = "###"
        Me.TxtCodeType.Name = "TxtCodeType"
        Me.TxtCodeType.PromptChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCodeType.Size = New System.Drawing.Size(39, 22)
        Me.TxtCodeType.TabIndex = 13
        Me.TxtCodeType.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CkbVaghfe
        '
        Me.CkbVaghfe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbVaghfe.AutoSize = True
        Me.CkbVaghfe.BackColor = System.Drawing.Color.Transparent
        Me.CkbVaghfe.Location = New System.Drawing.Point(394, 100)
        Me.CkbVaghfe.Name = "CkbVaghfe"
        Me.CkbVaghfe.Size = New System.Drawing.Size(150, 19)
        Me.CkbVaghfe.TabIndex = 12
        Me.CkbVaghfe.Text = "احكام صادره وقفه خدمتی"
        Me.CkbVaghfe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(33, 99)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(134, 99)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 11
        Me.BtnOk.Text = "صدور"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'FrmInsertHokmJanus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(556, 134)
        Me.ContextMenuStrip = Me.CnmMain
        Me.ControlBox = False
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmInsertHokmJanus"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CnmMain.ResumeLayout(False)
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeHokm As System.Windows.Forms.ComboBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtDtEjra As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CnmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CitPersonel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents CkbVaghfe As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents TxtCodeType As Janus.Windows.GridEX.EditControls.MaskedEditBox
End Class
