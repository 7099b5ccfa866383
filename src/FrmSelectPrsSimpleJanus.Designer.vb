<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectPrsSimpleJanus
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
Me.Label2 = New System.Windows.Forms.Label
Me.Label3 = New System.Windows.Forms.Label
Me.Label5 = New System.Windows.Forms.Label
Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
Me.UiComboBox1 = New Janus.Windows.EditControls.UIComboBox
Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox
Me.TxtStartDate = New System.Windows.Forms.MaskedTextBox
Me.BtnOk = New Janus.Windows.EditControls.UIButton
Me.BtnCancel = New Janus.Windows.EditControls.UIButton
Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
Me.grpBack.SuspendLayout()
CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'Label1
'
Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Label1.AutoSize = True
Me.Label1.BackColor = System.Drawing.Color.Transparent
Me.Label1.Location = New System.Drawing.Point(205, 22)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(92, 14)
Me.Label1.TabIndex = 0
Me.Label1.Text = "شماره پرسنلی :"
'
'Label2
'
Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.Color.Transparent
Me.Label2.Location = New System.Drawing.Point(205, 50)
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
Me.Label3.Location = New System.Drawing.Point(206, 105)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(60, 14)
Me.Label3.TabIndex = 2
Me.Label3.Text = "تاریخ اجرا :"
'
'Label5
'
Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Label5.AutoSize = True
Me.Label5.BackColor = System.Drawing.Color.Transparent
Me.Label5.Location = New System.Drawing.Point(206, 78)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(62, 14)
Me.Label5.TabIndex = 2
Me.Label5.Text = "نوع رویداد :"
'
'grpBack
'
Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
Me.grpBack.Controls.Add(Me.UiComboBox1)
Me.grpBack.Controls.Add(Me.TxtName)
Me.grpBack.Controls.Add(Me.TxtCode)
Me.grpBack.Controls.Add(Me.TxtStartDate)
Me.grpBack.Controls.Add(Me.BtnOk)
Me.grpBack.Controls.Add(Me.BtnCancel)
Me.grpBack.Controls.Add(Me.Label1)
Me.grpBack.Controls.Add(Me.Label2)
Me.grpBack.Controls.Add(Me.Label3)
Me.grpBack.Controls.Add(Me.Label5)
Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
Me.grpBack.Location = New System.Drawing.Point(0, 0)
Me.grpBack.Name = "grpBack"
Me.grpBack.Size = New System.Drawing.Size(336, 164)
Me.grpBack.TabIndex = 5
Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
'
'UiComboBox1
'
Me.UiComboBox1.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
Me.UiComboBox1.Location = New System.Drawing.Point(57, 74)
Me.UiComboBox1.Name = "UiComboBox1"
Me.UiComboBox1.Size = New System.Drawing.Size(144, 22)
Me.UiComboBox1.TabIndex = 2
Me.UiComboBox1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
'
'TxtName
'
Me.TxtName.Location = New System.Drawing.Point(57, 46)
Me.TxtName.Name = "TxtName"
Me.TxtName.Size = New System.Drawing.Size(144, 22)
Me.TxtName.TabIndex = 1
Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
'
'TxtCode
'
Me.TxtCode.Location = New System.Drawing.Point(57, 18)
Me.TxtCode.Name = "TxtCode"
Me.TxtCode.Size = New System.Drawing.Size(144, 22)
Me.TxtCode.TabIndex = 0
Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
'
'TxtStartDate
'
Me.TxtStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.TxtStartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
Me.TxtStartDate.Location = New System.Drawing.Point(125, 102)
Me.TxtStartDate.Mask = "1000/00/00"
Me.TxtStartDate.Name = "TxtStartDate"
Me.TxtStartDate.RejectInputOnFirstFailure = True
Me.TxtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtStartDate.Size = New System.Drawing.Size(74, 22)
Me.TxtStartDate.TabIndex = 3
'
'BtnOk
'
Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Office2003
Me.BtnOk.Location = New System.Drawing.Point(169, 129)
Me.BtnOk.Name = "BtnOk"
Me.BtnOk.Size = New System.Drawing.Size(76, 23)
Me.BtnOk.TabIndex = 4
Me.BtnOk.Text = "صدور"
Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
'
'BtnCancel
'
Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Office2003
Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.BtnCancel.Location = New System.Drawing.Point(45, 129)
Me.BtnCancel.Name = "BtnCancel"
Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
Me.BtnCancel.TabIndex = 5
Me.BtnCancel.Text = "انصراف"
Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
'
'OfficeFormAdorner1
'
Me.OfficeFormAdorner1.Form = Me
Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
'
'FrmSelectPrsSimpleJanus
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
Me.CancelButton = Me.BtnCancel
Me.ClientSize = New System.Drawing.Size(336, 164)
Me.Controls.Add(Me.grpBack)
Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "FrmSelectPrsSimpleJanus"
Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.RightToLeftLayout = True
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
Me.grpBack.ResumeLayout(False)
Me.grpBack.PerformLayout()
CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents TxtStartDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents UiComboBox1 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
