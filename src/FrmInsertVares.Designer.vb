<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertVares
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
        Me.CkbDanesh = New System.Windows.Forms.CheckBox
        Me.Ckbbandg = New System.Windows.Forms.CheckBox
        Me.CmbNesbat = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtDtBorn = New System.Windows.Forms.MaskedTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtFname = New System.Windows.Forms.TextBox
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.TxtShSh = New System.Windows.Forms.TextBox
        Me.CmbJensiat = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtNFather = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtShahrestan = New System.Windows.Forms.TextBox
        Me.LblShahrestan = New System.Windows.Forms.Label
        Me.TxtShHesab = New System.Windows.Forms.TextBox
        Me.TxtCShobe = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.CmbBank = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtShobe = New System.Windows.Forms.TextBox
        Me.NumSahm = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnSelectXCity = New Janus.Windows.EditControls.UIButton
        Me.CmbCodeMsodorCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.CmbMsodorCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CkbMalol = New System.Windows.Forms.CheckBox
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.NumSahm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CkbDanesh
        '
        Me.CkbDanesh.AutoSize = True
        Me.CkbDanesh.BackColor = System.Drawing.Color.Transparent
        Me.CkbDanesh.Enabled = False
        Me.CkbDanesh.Location = New System.Drawing.Point(575, 176)
        Me.CkbDanesh.Name = "CkbDanesh"
        Me.CkbDanesh.Size = New System.Drawing.Size(61, 17)
        Me.CkbDanesh.TabIndex = 10
        Me.CkbDanesh.Text = "دانشجو"
        Me.CkbDanesh.UseVisualStyleBackColor = False
        '
        'Ckbbandg
        '
        Me.Ckbbandg.AutoSize = True
        Me.Ckbbandg.BackColor = System.Drawing.Color.Transparent
        Me.Ckbbandg.Enabled = False
        Me.Ckbbandg.Location = New System.Drawing.Point(656, 176)
        Me.Ckbbandg.Name = "Ckbbandg"
        Me.Ckbbandg.Size = New System.Drawing.Size(49, 17)
        Me.Ckbbandg.TabIndex = 9
        Me.Ckbbandg.Text = "بند ج"
        Me.Ckbbandg.UseVisualStyleBackColor = False
        '
        'CmbNesbat
        '
        Me.CmbNesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNesbat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNesbat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNesbat.FormattingEnabled = True
        Me.CmbNesbat.Items.AddRange(New Object() {"همسر", "فرزند", "پدر", "مادر", "خواهر", "برادر", "نواده"})
        Me.CmbNesbat.Location = New System.Drawing.Point(36, 24)
        Me.CmbNesbat.Name = "CmbNesbat"
        Me.CmbNesbat.Size = New System.Drawing.Size(113, 21)
        Me.CmbNesbat.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(155, 28)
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
        Me.TxtDtBorn.Location = New System.Drawing.Point(80, 133)
        Me.TxtDtBorn.Mask = "1000/00/00"
        Me.TxtDtBorn.Name = "TxtDtBorn"
        Me.TxtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtBorn.Size = New System.Drawing.Size(69, 21)
        Me.TxtDtBorn.TabIndex = 7
        Me.TxtDtBorn.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(375, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نام :"
        '
        'TxtFname
        '
        Me.TxtFname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFname.Location = New System.Drawing.Point(269, 51)
        Me.TxtFname.Name = "TxtFname"
        Me.TxtFname.Size = New System.Drawing.Size(100, 21)
        Me.TxtFname.TabIndex = 0
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(269, 24)
        Me.TxtCode.MaxLength = 10
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(375, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(269, 78)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(100, 21)
        Me.TxtFamily.TabIndex = 1
        '
        'TxtShSh
        '
        Me.TxtShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShSh.Location = New System.Drawing.Point(36, 106)
        Me.TxtShSh.Name = "TxtShSh"
        Me.TxtShSh.Size = New System.Drawing.Size(112, 21)
        Me.TxtShSh.TabIndex = 6
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Items.AddRange(New Object() {"مرد", "زن"})
        Me.CmbJensiat.Location = New System.Drawing.Point(269, 132)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(100, 21)
        Me.CmbJensiat.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(387, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = " كد ملی :"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(376, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = " نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(269, 105)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(100, 21)
        Me.TxtNFather.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(155, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = " کد محل صدور :"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(155, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = " شماره شناسنامه :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(162, 137)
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
        Me.Label22.Location = New System.Drawing.Point(376, 133)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = " جنسیت :"
        '
        'TxtShahrestan
        '
        Me.TxtShahrestan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShahrestan.Location = New System.Drawing.Point(17, 129)
        Me.TxtShahrestan.Name = "TxtShahrestan"
        Me.TxtShahrestan.Size = New System.Drawing.Size(118, 21)
        Me.TxtShahrestan.TabIndex = 4
        '
        'LblShahrestan
        '
        Me.LblShahrestan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShahrestan.AutoSize = True
        Me.LblShahrestan.BackColor = System.Drawing.Color.Transparent
        Me.LblShahrestan.Location = New System.Drawing.Point(141, 132)
        Me.LblShahrestan.Name = "LblShahrestan"
        Me.LblShahrestan.Size = New System.Drawing.Size(64, 13)
        Me.LblShahrestan.TabIndex = 4
        Me.LblShahrestan.Text = " شهرستان :"
        '
        'TxtShHesab
        '
        Me.TxtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShHesab.HideSelection = False
        Me.TxtShHesab.Location = New System.Drawing.Point(17, 101)
        Me.TxtShHesab.MaxLength = 15
        Me.TxtShHesab.Name = "TxtShHesab"
        Me.TxtShHesab.Size = New System.Drawing.Size(118, 21)
        Me.TxtShHesab.TabIndex = 3
        '
        'TxtCShobe
        '
        Me.TxtCShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCShobe.HideSelection = False
        Me.TxtCShobe.Location = New System.Drawing.Point(17, 74)
        Me.TxtCShobe.Name = "TxtCShobe"
        Me.TxtCShobe.Size = New System.Drawing.Size(118, 21)
        Me.TxtCShobe.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(139, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = " شماره حساب :"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(141, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = " كد شعبه :"
        '
        'CmbBank
        '
        Me.CmbBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbBank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBank.FormattingEnabled = True
        Me.CmbBank.Items.AddRange(New Object() {"صادرات", "ملی", "ملت", "سپه", "رفاه كارگران"})
        Me.CmbBank.Location = New System.Drawing.Point(17, 20)
        Me.CmbBank.Name = "CmbBank"
        Me.CmbBank.Size = New System.Drawing.Size(118, 21)
        Me.CmbBank.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(142, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = " نام بانك :"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(139, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = " نام شعبه :"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(142, 50)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = " نام شعبه :"
        '
        'TxtShobe
        '
        Me.TxtShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShobe.Location = New System.Drawing.Point(17, 47)
        Me.TxtShobe.Name = "TxtShobe"
        Me.TxtShobe.Size = New System.Drawing.Size(118, 21)
        Me.TxtShobe.TabIndex = 1
        '
        'NumSahm
        '
        Me.NumSahm.Location = New System.Drawing.Point(88, 176)
        Me.NumSahm.Name = "NumSahm"
        Me.NumSahm.Size = New System.Drawing.Size(57, 21)
        Me.NumSahm.TabIndex = 2
        Me.NumSahm.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(148, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = " سهم حقوق وظیفه :"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Gradient
        Me.UiGroupBox2.Controls.Add(Me.BtnSelectXCity)
        Me.UiGroupBox2.Controls.Add(Me.CmbCodeMsodorCalrorio)
        Me.UiGroupBox2.Controls.Add(Me.CmbMsodorCalrorio)
        Me.UiGroupBox2.Controls.Add(Me.TxtFname)
        Me.UiGroupBox2.Controls.Add(Me.Label22)
        Me.UiGroupBox2.Controls.Add(Me.TxtDtBorn)
        Me.UiGroupBox2.Controls.Add(Me.CmbNesbat)
        Me.UiGroupBox2.Controls.Add(Me.TxtCode)
        Me.UiGroupBox2.Controls.Add(Me.TxtNFather)
        Me.UiGroupBox2.Controls.Add(Me.TxtShSh)
        Me.UiGroupBox2.Controls.Add(Me.Label13)
        Me.UiGroupBox2.Controls.Add(Me.Label16)
        Me.UiGroupBox2.Controls.Add(Me.Label17)
        Me.UiGroupBox2.Controls.Add(Me.Label1)
        Me.UiGroupBox2.Controls.Add(Me.Label18)
        Me.UiGroupBox2.Controls.Add(Me.CmbJensiat)
        Me.UiGroupBox2.Controls.Add(Me.Label20)
        Me.UiGroupBox2.Controls.Add(Me.Label14)
        Me.UiGroupBox2.Controls.Add(Me.Label21)
        Me.UiGroupBox2.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox2.Controls.Add(Me.Label15)
        Me.UiGroupBox2.Location = New System.Drawing.Point(281, 10)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(457, 160)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "اطلاعات "
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'BtnSelectXCity
        '
        Me.BtnSelectXCity.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Borderless
        Me.BtnSelectXCity.Location = New System.Drawing.Point(9, 51)
        Me.BtnSelectXCity.Name = "BtnSelectXCity"
        Me.BtnSelectXCity.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXCity.TabIndex = 14
        Me.BtnSelectXCity.Text = "انصراف"
        Me.BtnSelectXCity.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'CmbCodeMsodorCalrorio
        '
        Me.CmbCodeMsodorCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodeMsodorCalrorio.Location = New System.Drawing.Point(36, 51)
        Me.CmbCodeMsodorCalrorio.Name = "CmbCodeMsodorCalrorio"
        Me.CmbCodeMsodorCalrorio.Size = New System.Drawing.Size(113, 21)
        Me.CmbCodeMsodorCalrorio.TabIndex = 12
        Me.CmbCodeMsodorCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'CmbMsodorCalrorio
        '
        Me.CmbMsodorCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMsodorCalrorio.Location = New System.Drawing.Point(36, 77)
        Me.CmbMsodorCalrorio.Name = "CmbMsodorCalrorio"
        Me.CmbMsodorCalrorio.Size = New System.Drawing.Size(112, 21)
        Me.CmbMsodorCalrorio.TabIndex = 13
        Me.CmbMsodorCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(154, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "  محل صدور :"
        '
        'CkbMalol
        '
        Me.CkbMalol.AutoSize = True
        Me.CkbMalol.BackColor = System.Drawing.Color.Transparent
        Me.CkbMalol.Enabled = False
        Me.CkbMalol.Location = New System.Drawing.Point(501, 176)
        Me.CkbMalol.Name = "CkbMalol"
        Me.CkbMalol.Size = New System.Drawing.Size(54, 17)
        Me.CkbMalol.TabIndex = 11
        Me.CkbMalol.Text = "معلول"
        Me.CkbMalol.UseVisualStyleBackColor = False
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Gradient
        Me.UiGroupBox1.Controls.Add(Me.TxtShahrestan)
        Me.UiGroupBox1.Controls.Add(Me.CmbBank)
        Me.UiGroupBox1.Controls.Add(Me.LblShahrestan)
        Me.UiGroupBox1.Controls.Add(Me.TxtShobe)
        Me.UiGroupBox1.Controls.Add(Me.TxtShHesab)
        Me.UiGroupBox1.Controls.Add(Me.Label26)
        Me.UiGroupBox1.Controls.Add(Me.TxtCShobe)
        Me.UiGroupBox1.Controls.Add(Me.Label25)
        Me.UiGroupBox1.Controls.Add(Me.Label19)
        Me.UiGroupBox1.Controls.Add(Me.Label24)
        Me.UiGroupBox1.Controls.Add(Me.Label23)
        Me.UiGroupBox1.Location = New System.Drawing.Point(10, 13)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(250, 157)
        Me.UiGroupBox1.TabIndex = 1
        Me.UiGroupBox1.Text = "اطلاعات حساب"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox3.Controls.Add(Me.CkbMalol)
        Me.UiGroupBox3.Controls.Add(Me.BtnOk)
        Me.UiGroupBox3.Controls.Add(Me.CkbDanesh)
        Me.UiGroupBox3.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox3.Controls.Add(Me.NumSahm)
        Me.UiGroupBox3.Controls.Add(Me.Ckbbandg)
        Me.UiGroupBox3.Controls.Add(Me.UiGroupBox1)
        Me.UiGroupBox3.Controls.Add(Me.Label7)
        Me.UiGroupBox3.Controls.Add(Me.UiGroupBox2)
        Me.UiGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox3.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(741, 241)
        Me.UiGroupBox3.TabIndex = 14
        Me.UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnOk.Location = New System.Drawing.Point(149, 206)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 23)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(27, 206)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmInsertVares
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(741, 241)
        Me.Controls.Add(Me.UiGroupBox3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertVares"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "ثبت وارث"
        CType(Me.NumSahm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmbNesbat As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtFname As System.Windows.Forms.TextBox
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtShSh As System.Windows.Forms.TextBox
    Friend WithEvents CmbJensiat As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtShahrestan As System.Windows.Forms.TextBox
    Friend WithEvents LblShahrestan As System.Windows.Forms.Label
    Friend WithEvents TxtShHesab As System.Windows.Forms.TextBox
    Friend WithEvents TxtCShobe As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtShobe As System.Windows.Forms.TextBox
    Friend WithEvents NumSahm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents CkbDanesh As System.Windows.Forms.CheckBox
    Friend WithEvents Ckbbandg As System.Windows.Forms.CheckBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents CkbMalol As System.Windows.Forms.CheckBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSelectXCity As Janus.Windows.EditControls.UIButton
    Friend WithEvents CmbCodeMsodorCalrorio As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbMsodorCalrorio As Janus.Windows.EditControls.UIComboBox
End Class
