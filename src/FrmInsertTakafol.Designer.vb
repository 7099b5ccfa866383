<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertTakafol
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDtBorn = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtFname = New System.Windows.Forms.TextBox()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbStatusWife = New Janus.Windows.EditControls.UIComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbOccupationState = New Janus.Windows.EditControls.UIComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbTaahol = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbNesbat = New Janus.Windows.EditControls.UIComboBox()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.CmbJensiat = New Janus.Windows.EditControls.UIComboBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.TxtNFather = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(357, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = " نسبت :"
        '
        'TxtDtBorn
        '
        Me.TxtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtBorn.HideSelection = False
        Me.TxtDtBorn.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtBorn.Location = New System.Drawing.Point(12, 12)
        Me.TxtDtBorn.Mask = "1000/00/00"
        Me.TxtDtBorn.Name = "TxtDtBorn"
        Me.TxtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtBorn.Size = New System.Drawing.Size(82, 21)
        Me.TxtDtBorn.TabIndex = 5
        Me.TxtDtBorn.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(357, 71)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نام :"
        '
        'TxtFname
        '
        Me.TxtFname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFname.Location = New System.Drawing.Point(222, 68)
        Me.TxtFname.Name = "TxtFname"
        Me.TxtFname.Size = New System.Drawing.Size(129, 21)
        Me.TxtFname.TabIndex = 2
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(222, 39)
        Me.TxtCode.MaxLength = 10
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(129, 21)
        Me.TxtCode.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(357, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(222, 97)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(129, 21)
        Me.TxtFamily.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(357, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = " كد ملی :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(100, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = " تاریخ تولد :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(100, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = " جنسیت :"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox3.Controls.Add(Me.CmbStatusWife)
        Me.UiGroupBox3.Controls.Add(Me.Label19)
        Me.UiGroupBox3.Controls.Add(Me.CmbOccupationState)
        Me.UiGroupBox3.Controls.Add(Me.Label3)
        Me.UiGroupBox3.Controls.Add(Me.CmbTaahol)
        Me.UiGroupBox3.Controls.Add(Me.CmbNesbat)
        Me.UiGroupBox3.Controls.Add(Me.BtnOk)
        Me.UiGroupBox3.Controls.Add(Me.CmbJensiat)
        Me.UiGroupBox3.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox3.Controls.Add(Me.TxtDtBorn)
        Me.UiGroupBox3.Controls.Add(Me.TxtNFather)
        Me.UiGroupBox3.Controls.Add(Me.TxtFname)
        Me.UiGroupBox3.Controls.Add(Me.Label15)
        Me.UiGroupBox3.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox3.Controls.Add(Me.Label22)
        Me.UiGroupBox3.Controls.Add(Me.Label1)
        Me.UiGroupBox3.Controls.Add(Me.Label21)
        Me.UiGroupBox3.Controls.Add(Me.Label14)
        Me.UiGroupBox3.Controls.Add(Me.TxtCode)
        Me.UiGroupBox3.Controls.Add(Me.Label16)
        Me.UiGroupBox3.Controls.Add(Me.Label2)
        Me.UiGroupBox3.Controls.Add(Me.Label13)
        Me.UiGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox3.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.UiGroupBox3.Size = New System.Drawing.Size(446, 192)
        Me.UiGroupBox3.TabIndex = 14
        Me.UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'CmbStatusWife
        '
        Me.CmbStatusWife.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusWife.Location = New System.Drawing.Point(12, 127)
        Me.CmbStatusWife.Name = "CmbStatusWife"
        Me.CmbStatusWife.Size = New System.Drawing.Size(82, 21)
        Me.CmbStatusWife.TabIndex = 9
        Me.CmbStatusWife.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(100, 132)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "وضعیت همسر :"
        '
        'CmbOccupationState
        '
        Me.CmbOccupationState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbOccupationState.Location = New System.Drawing.Point(12, 97)
        Me.CmbOccupationState.Name = "CmbOccupationState"
        Me.CmbOccupationState.Size = New System.Drawing.Size(82, 21)
        Me.CmbOccupationState.TabIndex = 8
        Me.CmbOccupationState.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(101, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = " وضعیت اشتغال :"
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaahol.Location = New System.Drawing.Point(12, 66)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(82, 21)
        Me.CmbTaahol.TabIndex = 7
        Me.CmbTaahol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'CmbNesbat
        '
        Me.CmbNesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNesbat.Location = New System.Drawing.Point(222, 12)
        Me.CmbNesbat.Name = "CmbNesbat"
        Me.CmbNesbat.Size = New System.Drawing.Size(129, 21)
        Me.CmbNesbat.TabIndex = 0
        Me.CmbNesbat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Default
        Me.BtnOk.Location = New System.Drawing.Point(136, 157)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 23)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.Location = New System.Drawing.Point(12, 39)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(82, 21)
        Me.CmbJensiat.TabIndex = 6
        Me.CmbJensiat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Default
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(30, 157)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(222, 128)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(129, 21)
        Me.TxtNFather.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(363, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " نام پدر :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(100, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "وضعیت تاهل :"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmInsertTakafol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(446, 192)
        Me.Controls.Add(Me.UiGroupBox3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertTakafol"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "ثبت افراد تحت تکفل"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtFname As System.Windows.Forms.TextBox
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents CmbNesbat As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbJensiat As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbTaahol As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbOccupationState As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbStatusWife As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
