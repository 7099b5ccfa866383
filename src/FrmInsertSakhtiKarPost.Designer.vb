<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertSakhtiKarPost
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertSakhtiKarPost))
        Dim CmbCodePost_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtDateEnd = New System.Windows.Forms.MaskedTextBox
        Me.TxtDateStart = New System.Windows.Forms.MaskedTextBox
        Me.CmbCodePost = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.TxtNamePost = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumValue = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblValue = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblCode = New System.Windows.Forms.Label
        Me.ErrKhata = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.CmbCodePost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.LabelTint
        Me.GrpBack.Controls.Add(Me.TxtDateEnd)
        Me.GrpBack.Controls.Add(Me.TxtDateStart)
        Me.GrpBack.Controls.Add(Me.CmbCodePost)
        Me.GrpBack.Controls.Add(Me.TxtNamePost)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.NumValue)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.LblValue)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.LblCode)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(575, 146)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtDateEnd
        '
        Me.TxtDateEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDateEnd.Location = New System.Drawing.Point(21, 72)
        Me.TxtDateEnd.Mask = "1000/00/00"
        Me.TxtDateEnd.Name = "TxtDateEnd"
        Me.TxtDateEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDateEnd.Size = New System.Drawing.Size(75, 21)
        Me.TxtDateEnd.TabIndex = 12
        '
        'TxtDateStart
        '
        Me.TxtDateStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDateStart.Location = New System.Drawing.Point(171, 72)
        Me.TxtDateStart.Mask = "1000/00/00"
        Me.TxtDateStart.Name = "TxtDateStart"
        Me.TxtDateStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDateStart.Size = New System.Drawing.Size(75, 21)
        Me.TxtDateStart.TabIndex = 11
        '
        'CmbCodePost
        '
        Me.CmbCodePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbCodePost_DesignTimeLayout.LayoutString = resources.GetString("CmbCodePost_DesignTimeLayout.LayoutString")
        Me.CmbCodePost.DesignTimeLayout = CmbCodePost_DesignTimeLayout
        Me.CmbCodePost.Location = New System.Drawing.Point(21, 15)
        Me.CmbCodePost.Name = "CmbCodePost"
        Me.CmbCodePost.SelectedIndex = -1
        Me.CmbCodePost.SelectedItem = Nothing
        Me.CmbCodePost.Size = New System.Drawing.Size(466, 21)
        Me.CmbCodePost.TabIndex = 10
        Me.CmbCodePost.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtNamePost
        '
        Me.TxtNamePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNamePost.Location = New System.Drawing.Point(21, 42)
        Me.TxtNamePost.Name = "TxtNamePost"
        Me.TxtNamePost.ReadOnly = True
        Me.TxtNamePost.Size = New System.Drawing.Size(466, 21)
        Me.TxtNamePost.TabIndex = 9
        Me.TxtNamePost.TabStop = False
        Me.TxtNamePost.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(158, 111)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(35, 111)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(102, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "تاریخ پایان :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumValue
        '
        Me.NumValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumValue.Location = New System.Drawing.Point(413, 70)
        Me.NumValue.Maximum = 20000
        Me.NumValue.Name = "NumValue"
        Me.NumValue.Size = New System.Drawing.Size(74, 21)
        Me.NumValue.TabIndex = 1
        Me.NumValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(252, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تاریخ شروع :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValue
        '
        Me.LblValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValue.AutoSize = True
        Me.LblValue.BackColor = System.Drawing.Color.Transparent
        Me.LblValue.Location = New System.Drawing.Point(493, 72)
        Me.LblValue.Name = "LblValue"
        Me.LblValue.Size = New System.Drawing.Size(38, 13)
        Me.LblValue.TabIndex = 0
        Me.LblValue.Text = "امتیاز :"
        Me.LblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(493, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "شرح پست:"
        '
        'LblCode
        '
        Me.LblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCode.AutoSize = True
        Me.LblCode.BackColor = System.Drawing.Color.Transparent
        Me.LblCode.Location = New System.Drawing.Point(493, 19)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(50, 13)
        Me.LblCode.TabIndex = 0
        Me.LblCode.Text = "کد پست:"
        '
        'ErrKhata
        '
        Me.ErrKhata.ContainerControl = Me
        Me.ErrKhata.RightToLeft = True
        '
        'FrmInsertSakhtiKarPost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(575, 146)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertSakhtiKarPost"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "تعیین سختی کار پست"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.CmbCodePost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrKhata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblValue As System.Windows.Forms.Label
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents NumValue As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents ErrKhata As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNamePost As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbCodePost As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents TxtDateEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDateStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
