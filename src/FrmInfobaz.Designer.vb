<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInfobaz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfobaz))
        Dim GrdInfoBedehioKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdinfoTakafol_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.grdinfo = New Janus.Windows.GridEX.GridEX
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.TbMain = New Janus.Windows.UI.Tab.UITab
        Me.TbpMain = New Janus.Windows.UI.Tab.UITabPage
        Me.NumDarman = New System.Windows.Forms.NumericUpDown
        Me.GrpShenasnameh = New System.Windows.Forms.GroupBox
        Me.TxtSeriNumber = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtSeriHorof = New System.Windows.Forms.MaskedTextBox
        Me.TxtSerial = New System.Windows.Forms.MaskedTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GrpInfo = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbStatusWife = New System.Windows.Forms.ComboBox
        Me.CmbStatus_Taahol = New System.Windows.Forms.ComboBox
        Me.LblMsodor = New System.Windows.Forms.Label
        Me.LblPerseneli = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.txtDtBorn = New System.Windows.Forms.MaskedTextBox
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.TxtCmeli = New System.Windows.Forms.MaskedTextBox
        Me.LblFamily = New System.Windows.Forms.Label
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.TxtShShenasname = New System.Windows.Forms.MaskedTextBox
        Me.CmbJensiat = New System.Windows.Forms.ComboBox
        Me.LblCodeMeli = New System.Windows.Forms.Label
        Me.LblFather = New System.Windows.Forms.Label
        Me.TxtNFather = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtMborn = New System.Windows.Forms.TextBox
        Me.TxtMsodor = New System.Windows.Forms.TextBox
        Me.LblShenas = New System.Windows.Forms.Label
        Me.LblJensiat = New System.Windows.Forms.Label
        Me.LbDtBorn = New System.Windows.Forms.Label
        Me.CkbDarman = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GrpConnect = New System.Windows.Forms.GroupBox
        Me.LblAddress = New System.Windows.Forms.Label
        Me.Txtmob = New System.Windows.Forms.MaskedTextBox
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.TxtTel = New System.Windows.Forms.MaskedTextBox
        Me.LblTel = New System.Windows.Forms.Label
        Me.TxtKPosti = New System.Windows.Forms.MaskedTextBox
        Me.LblMob = New System.Windows.Forms.Label
        Me.LblKPosti = New System.Windows.Forms.Label
        Me.GrpMadrak = New System.Windows.Forms.GroupBox
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.LblDtMadrak = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.TxtReshteMadrak = New System.Windows.Forms.TextBox
        Me.CmbMadrak = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblRotbe = New System.Windows.Forms.Label
        Me.CmbRotbe = New System.Windows.Forms.ComboBox
        Me.CmbRank = New System.Windows.Forms.ComboBox
        Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox
        Me.LblTabaghe = New System.Windows.Forms.Label
        Me.NumGradeRotbe = New System.Windows.Forms.NumericUpDown
        Me.numTabagheh = New System.Windows.Forms.NumericUpDown
        Me.LblPost = New System.Windows.Forms.Label
        Me.TxtPost = New System.Windows.Forms.TextBox
        Me.CmbPerfectTalent = New System.Windows.Forms.ComboBox
        Me.CmbIsar = New System.Windows.Forms.ComboBox
        Me.LblRaste = New System.Windows.Forms.Label
        Me.CmbRaste = New System.Windows.Forms.ComboBox
        Me.LblDtEstekhdam = New System.Windows.Forms.Label
        Me.LblEsrekhdam = New System.Windows.Forms.Label
        Me.TxtShMostakhdem = New System.Windows.Forms.MaskedTextBox
        Me.CmbBimebAZNESHASTEGI = New System.Windows.Forms.ComboBox
        Me.LblshMostakhdem = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LblIsar = New System.Windows.Forms.Label
        Me.txtDtFot = New System.Windows.Forms.MaskedTextBox
        Me.GrpBank = New System.Windows.Forms.GroupBox
        Me.txtShHesab = New System.Windows.Forms.MaskedTextBox
        Me.TxtCShobe = New System.Windows.Forms.MaskedTextBox
        Me.LblShHesab = New System.Windows.Forms.Label
        Me.LblcodeShobe = New System.Windows.Forms.Label
        Me.CmbNbank = New System.Windows.Forms.ComboBox
        Me.LblNbank = New System.Windows.Forms.Label
        Me.LblNameShobe = New System.Windows.Forms.Label
        Me.TxtNshobe = New System.Windows.Forms.TextBox
        Me.NumSanavat = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblDtFot = New System.Windows.Forms.Label
        Me.NumMah = New System.Windows.Forms.NumericUpDown
        Me.LblDtBazneshastegi = New System.Windows.Forms.Label
        Me.txtDtBazneshastegi = New System.Windows.Forms.MaskedTextBox
        Me.NumRoz = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.TbForm580 = New Janus.Windows.UI.Tab.UITabPage
        Me.TbpBedehioKosor = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdInfoBedehioKosor = New Janus.Windows.GridEX.GridEX
        Me.TbpTakafol = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdinfoTakafol = New Janus.Windows.GridEX.GridEX
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpMain.SuspendLayout()
        CType(Me.NumDarman, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpShenasnameh.SuspendLayout()
        Me.GrpInfo.SuspendLayout()
        Me.GrpConnect.SuspendLayout()
        Me.GrpMadrak.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumGradeRotbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBank.SuspendLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580.SuspendLayout()
        Me.TbpBedehioKosor.SuspendLayout()
        CType(Me.GrdInfoBedehioKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpTakafol.SuspendLayout()
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdinfo
        '
        Me.grdinfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.grdinfo.ColumnAutoResize = True
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdinfo.Location = New System.Drawing.Point(0, 0)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheck
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.Size = New System.Drawing.Size(1022, 504)
        Me.grdinfo.TabIndex = 50
        Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.DropDown
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(1040, 572)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TbMain.Location = New System.Drawing.Point(4, 4)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(1024, 527)
        Me.TbMain.TabIndex = 14
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpMain, Me.TbForm580, Me.TbpBedehioKosor, Me.TbpTakafol})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VS2005
        '
        'TbpMain
        '
        Me.TbpMain.AutoScroll = True
        Me.TbpMain.Controls.Add(Me.NumDarman)
        Me.TbpMain.Controls.Add(Me.GrpShenasnameh)
        Me.TbpMain.Controls.Add(Me.Label8)
        Me.TbpMain.Controls.Add(Me.GrpInfo)
        Me.TbpMain.Controls.Add(Me.CkbDarman)
        Me.TbpMain.Controls.Add(Me.Label6)
        Me.TbpMain.Controls.Add(Me.GrpConnect)
        Me.TbpMain.Controls.Add(Me.GrpMadrak)
        Me.TbpMain.Controls.Add(Me.GroupBox1)
        Me.TbpMain.Controls.Add(Me.txtDtFot)
        Me.TbpMain.Controls.Add(Me.GrpBank)
        Me.TbpMain.Controls.Add(Me.NumSanavat)
        Me.TbpMain.Controls.Add(Me.Label5)
        Me.TbpMain.Controls.Add(Me.LblDtFot)
        Me.TbpMain.Controls.Add(Me.NumMah)
        Me.TbpMain.Controls.Add(Me.LblDtBazneshastegi)
        Me.TbpMain.Controls.Add(Me.txtDtBazneshastegi)
        Me.TbpMain.Controls.Add(Me.NumRoz)
        Me.TbpMain.Controls.Add(Me.Label3)
        Me.TbpMain.Location = New System.Drawing.Point(1, 22)
        Me.TbpMain.Name = "TbpMain"
        Me.TbpMain.Size = New System.Drawing.Size(1022, 504)
        Me.TbpMain.TabStop = True
        Me.TbpMain.Text = "اطلاعات پرسنل"
        '
        'NumDarman
        '
        Me.NumDarman.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDarman.Enabled = False
        Me.NumDarman.Location = New System.Drawing.Point(507, 480)
        Me.NumDarman.Name = "NumDarman"
        Me.NumDarman.ReadOnly = True
        Me.NumDarman.Size = New System.Drawing.Size(44, 22)
        Me.NumDarman.TabIndex = 26
        Me.NumDarman.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'GrpShenasnameh
        '
        Me.GrpShenasnameh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpShenasnameh.BackColor = System.Drawing.Color.Transparent
        Me.GrpShenasnameh.Controls.Add(Me.TxtSeriNumber)
        Me.GrpShenasnameh.Controls.Add(Me.Label9)
        Me.GrpShenasnameh.Controls.Add(Me.Label11)
        Me.GrpShenasnameh.Controls.Add(Me.Label12)
        Me.GrpShenasnameh.Controls.Add(Me.TxtSeriHorof)
        Me.GrpShenasnameh.Controls.Add(Me.TxtSerial)
        Me.GrpShenasnameh.Location = New System.Drawing.Point(722, 246)
        Me.GrpShenasnameh.Name = "GrpShenasnameh"
        Me.GrpShenasnameh.Size = New System.Drawing.Size(287, 92)
        Me.GrpShenasnameh.TabIndex = 22
        Me.GrpShenasnameh.TabStop = False
        Me.GrpShenasnameh.Text = "مشخصات شناسنامه"
        '
        'TxtSeriNumber
        '
        Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriNumber.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtSeriNumber.Location = New System.Drawing.Point(86, 29)
        Me.TxtSeriNumber.Mask = "0000000000"
        Me.TxtSeriNumber.Name = "TxtSeriNumber"
        Me.TxtSeriNumber.ReadOnly = True
        Me.TxtSeriNumber.Size = New System.Drawing.Size(34, 22)
        Me.TxtSeriNumber.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(173, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = " سري شناسنامه :"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(68, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "/"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(173, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = " سريال شناسنامه :"
        '
        'TxtSeriHorof
        '
        Me.TxtSeriHorof.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriHorof.Location = New System.Drawing.Point(23, 29)
        Me.TxtSeriHorof.Name = "TxtSeriHorof"
        Me.TxtSeriHorof.ReadOnly = True
        Me.TxtSeriHorof.Size = New System.Drawing.Size(41, 22)
        Me.TxtSeriHorof.TabIndex = 0
        '
        'TxtSerial
        '
        Me.TxtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerial.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtSerial.Location = New System.Drawing.Point(23, 57)
        Me.TxtSerial.Mask = "0000000000"
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.ReadOnly = True
        Me.TxtSerial.Size = New System.Drawing.Size(97, 22)
        Me.TxtSerial.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(557, 482)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 14)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "تعداد افراد تحت تكفل واجد شرايط"
        '
        'GrpInfo
        '
        Me.GrpInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfo.BackColor = System.Drawing.Color.Transparent
        Me.GrpInfo.Controls.Add(Me.Label1)
        Me.GrpInfo.Controls.Add(Me.Label4)
        Me.GrpInfo.Controls.Add(Me.CmbStatusWife)
        Me.GrpInfo.Controls.Add(Me.CmbStatus_Taahol)
        Me.GrpInfo.Controls.Add(Me.LblMsodor)
        Me.GrpInfo.Controls.Add(Me.LblPerseneli)
        Me.GrpInfo.Controls.Add(Me.TxtCode)
        Me.GrpInfo.Controls.Add(Me.txtDtBorn)
        Me.GrpInfo.Controls.Add(Me.LblName)
        Me.GrpInfo.Controls.Add(Me.TxtName)
        Me.GrpInfo.Controls.Add(Me.TxtCmeli)
        Me.GrpInfo.Controls.Add(Me.LblFamily)
        Me.GrpInfo.Controls.Add(Me.TxtFamily)
        Me.GrpInfo.Controls.Add(Me.TxtShShenasname)
        Me.GrpInfo.Controls.Add(Me.CmbJensiat)
        Me.GrpInfo.Controls.Add(Me.LblCodeMeli)
        Me.GrpInfo.Controls.Add(Me.LblFather)
        Me.GrpInfo.Controls.Add(Me.TxtNFather)
        Me.GrpInfo.Controls.Add(Me.Label7)
        Me.GrpInfo.Controls.Add(Me.TxtMborn)
        Me.GrpInfo.Controls.Add(Me.TxtMsodor)
        Me.GrpInfo.Controls.Add(Me.LblShenas)
        Me.GrpInfo.Controls.Add(Me.LblJensiat)
        Me.GrpInfo.Controls.Add(Me.LbDtBorn)
        Me.GrpInfo.Location = New System.Drawing.Point(20, 3)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(999, 124)
        Me.GrpInfo.TabIndex = 16
        Me.GrpInfo.TabStop = False
        Me.GrpInfo.Text = "اطلاعات فردي"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(124, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = " وضعیت همسر :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 14)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = " وضعیت تاهل :"
        '
        'CmbStatusWife
        '
        Me.CmbStatusWife.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusWife.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatusWife.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatusWife.FormattingEnabled = True
        Me.CmbStatusWife.Location = New System.Drawing.Point(16, 86)
        Me.CmbStatusWife.Name = "CmbStatusWife"
        Me.CmbStatusWife.Size = New System.Drawing.Size(102, 22)
        Me.CmbStatusWife.TabIndex = 12
        '
        'CmbStatus_Taahol
        '
        Me.CmbStatus_Taahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatus_Taahol.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatus_Taahol.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatus_Taahol.FormattingEnabled = True
        Me.CmbStatus_Taahol.Location = New System.Drawing.Point(16, 58)
        Me.CmbStatus_Taahol.Name = "CmbStatus_Taahol"
        Me.CmbStatus_Taahol.Size = New System.Drawing.Size(102, 22)
        Me.CmbStatus_Taahol.TabIndex = 13
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.AutoSize = True
        Me.LblMsodor.Location = New System.Drawing.Point(640, 89)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(71, 14)
        Me.LblMsodor.TabIndex = 10
        Me.LblMsodor.Text = " محل صدور :"
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.Location = New System.Drawing.Point(907, 33)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(76, 14)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(754, 30)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(149, 22)
        Me.TxtCode.TabIndex = 0
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtBorn.Location = New System.Drawing.Point(542, 58)
        Me.txtDtBorn.Mask = "1000/00/00"
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.ReadOnly = True
        Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBorn.Size = New System.Drawing.Size(87, 22)
        Me.txtDtBorn.TabIndex = 8
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(907, 61)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(29, 14)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(754, 58)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(149, 22)
        Me.TxtName.TabIndex = 1
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(291, 86)
        Me.TxtCmeli.Mask = "0000000000"
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCmeli.ReadOnly = True
        Me.TxtCmeli.Size = New System.Drawing.Size(107, 22)
        Me.TxtCmeli.TabIndex = 9
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.Location = New System.Drawing.Point(907, 89)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(84, 14)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(754, 86)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(149, 22)
        Me.TxtFamily.TabIndex = 2
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.Location = New System.Drawing.Point(291, 58)
        Me.TxtShShenasname.Mask = "0000000000"
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtShShenasname.ReadOnly = True
        Me.TxtShShenasname.Size = New System.Drawing.Size(107, 22)
        Me.TxtShShenasname.TabIndex = 7
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.Enabled = False
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Location = New System.Drawing.Point(16, 30)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(102, 22)
        Me.CmbJensiat.TabIndex = 4
        '
        'LblCodeMeli
        '
        Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodeMeli.AutoSize = True
        Me.LblCodeMeli.Location = New System.Drawing.Point(406, 89)
        Me.LblCodeMeli.Name = "LblCodeMeli"
        Me.LblCodeMeli.Size = New System.Drawing.Size(58, 14)
        Me.LblCodeMeli.TabIndex = 0
        Me.LblCodeMeli.Text = " كد ملی :"
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.Location = New System.Drawing.Point(640, 33)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(51, 14)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(542, 30)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(87, 22)
        Me.TxtNFather.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(406, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = " محل تولد :"
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Location = New System.Drawing.Point(291, 30)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.ReadOnly = True
        Me.TxtMborn.Size = New System.Drawing.Size(107, 22)
        Me.TxtMborn.TabIndex = 6
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(542, 86)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.ReadOnly = True
        Me.TxtMsodor.Size = New System.Drawing.Size(87, 22)
        Me.TxtMsodor.TabIndex = 5
        '
        'LblShenas
        '
        Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShenas.AutoSize = True
        Me.LblShenas.Location = New System.Drawing.Point(406, 61)
        Me.LblShenas.Name = "LblShenas"
        Me.LblShenas.Size = New System.Drawing.Size(109, 14)
        Me.LblShenas.TabIndex = 0
        Me.LblShenas.Text = " شماره شناسنامه :"
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.AutoSize = True
        Me.LblJensiat.Location = New System.Drawing.Point(124, 33)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(59, 14)
        Me.LblJensiat.TabIndex = 0
        Me.LblJensiat.Text = " جنسیت :"
        '
        'LbDtBorn
        '
        Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbDtBorn.AutoSize = True
        Me.LbDtBorn.Location = New System.Drawing.Point(640, 61)
        Me.LbDtBorn.Name = "LbDtBorn"
        Me.LbDtBorn.Size = New System.Drawing.Size(63, 14)
        Me.LbDtBorn.TabIndex = 0
        Me.LbDtBorn.Text = " تاريخ تولد :"
        '
        'CkbDarman
        '
        Me.CkbDarman.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbDarman.AutoSize = True
        Me.CkbDarman.BackColor = System.Drawing.Color.Transparent
        Me.CkbDarman.Location = New System.Drawing.Point(814, 481)
        Me.CkbDarman.Name = "CkbDarman"
        Me.CkbDarman.Size = New System.Drawing.Size(186, 18)
        Me.CkbDarman.TabIndex = 23
        Me.CkbDarman.Text = "تمايل به بيمه تكميلي درمان دارد"
        Me.CkbDarman.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(85, 426)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 14)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "روز خدمت :"
        '
        'GrpConnect
        '
        Me.GrpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpConnect.BackColor = System.Drawing.Color.Transparent
        Me.GrpConnect.Controls.Add(Me.LblAddress)
        Me.GrpConnect.Controls.Add(Me.Txtmob)
        Me.GrpConnect.Controls.Add(Me.TxtAddress)
        Me.GrpConnect.Controls.Add(Me.TxtTel)
        Me.GrpConnect.Controls.Add(Me.LblTel)
        Me.GrpConnect.Controls.Add(Me.TxtKPosti)
        Me.GrpConnect.Controls.Add(Me.LblMob)
        Me.GrpConnect.Controls.Add(Me.LblKPosti)
        Me.GrpConnect.Location = New System.Drawing.Point(276, 388)
        Me.GrpConnect.Name = "GrpConnect"
        Me.GrpConnect.Size = New System.Drawing.Size(739, 86)
        Me.GrpConnect.TabIndex = 19
        Me.GrpConnect.TabStop = False
        Me.GrpConnect.Text = "اطلاعات تماس"
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(652, 31)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(43, 14)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        '
        'Txtmob
        '
        Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.Txtmob.Location = New System.Drawing.Point(35, 55)
        Me.Txtmob.Mask = "000000000000"
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.ReadOnly = True
        Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmob.Size = New System.Drawing.Size(107, 22)
        Me.Txtmob.TabIndex = 3
        Me.Txtmob.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(36, 22)
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.ReadOnly = True
        Me.TxtAddress.Size = New System.Drawing.Size(610, 27)
        Me.TxtAddress.TabIndex = 0
        '
        'TxtTel
        '
        Me.TxtTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTel.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtTel.Location = New System.Drawing.Point(280, 55)
        Me.TxtTel.Mask = "000000000000"
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.ReadOnly = True
        Me.TxtTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTel.Size = New System.Drawing.Size(93, 22)
        Me.TxtTel.TabIndex = 2
        Me.TxtTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.Location = New System.Drawing.Point(379, 61)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(37, 14)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        '
        'TxtKPosti
        '
        Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKPosti.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtKPosti.Location = New System.Drawing.Point(497, 58)
        Me.TxtKPosti.Mask = "0000000000"
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.ReadOnly = True
        Me.TxtKPosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtKPosti.Size = New System.Drawing.Size(149, 22)
        Me.TxtKPosti.TabIndex = 1
        Me.TxtKPosti.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblMob
        '
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.Location = New System.Drawing.Point(151, 58)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(70, 14)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        '
        'LblKPosti
        '
        Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.Location = New System.Drawing.Point(651, 66)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(64, 14)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        '
        'GrpMadrak
        '
        Me.GrpMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpMadrak.BackColor = System.Drawing.Color.Transparent
        Me.GrpMadrak.Controls.Add(Me.txtDtMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblDtMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblReshteMadrak)
        Me.GrpMadrak.Controls.Add(Me.TxtReshteMadrak)
        Me.GrpMadrak.Controls.Add(Me.CmbMadrak)
        Me.GrpMadrak.Location = New System.Drawing.Point(276, 338)
        Me.GrpMadrak.Name = "GrpMadrak"
        Me.GrpMadrak.Size = New System.Drawing.Size(743, 49)
        Me.GrpMadrak.TabIndex = 14
        Me.GrpMadrak.TabStop = False
        Me.GrpMadrak.Text = "اطلاعات مدرك تحصيلي"
        '
        'txtDtMadrak
        '
        Me.txtDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtMadrak.Location = New System.Drawing.Point(35, 21)
        Me.txtDtMadrak.Mask = "1000/00/00"
        Me.txtDtMadrak.Name = "txtDtMadrak"
        Me.txtDtMadrak.ReadOnly = True
        Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtMadrak.Size = New System.Drawing.Size(86, 22)
        Me.txtDtMadrak.TabIndex = 2
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.Location = New System.Drawing.Point(651, 24)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(89, 14)
        Me.LblMadrak.TabIndex = 0
        Me.LblMadrak.Text = " مدرك تحصیلی :"
        '
        'LblDtMadrak
        '
        Me.LblDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtMadrak.AutoSize = True
        Me.LblDtMadrak.Location = New System.Drawing.Point(127, 28)
        Me.LblDtMadrak.Name = "LblDtMadrak"
        Me.LblDtMadrak.Size = New System.Drawing.Size(137, 14)
        Me.LblDtMadrak.TabIndex = 0
        Me.LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.Location = New System.Drawing.Point(411, 27)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(90, 14)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = " رشته تحصیلی :"
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(271, 21)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(129, 22)
        Me.TxtReshteMadrak.TabIndex = 1
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbMadrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMadrak.Enabled = False
        Me.CmbMadrak.FormattingEnabled = True
        Me.CmbMadrak.Location = New System.Drawing.Point(518, 21)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(129, 22)
        Me.CmbMadrak.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.LblRotbe)
        Me.GroupBox1.Controls.Add(Me.CmbRotbe)
        Me.GroupBox1.Controls.Add(Me.CmbRank)
        Me.GroupBox1.Controls.Add(Me.txtDtEstekhdam)
        Me.GroupBox1.Controls.Add(Me.LblTabaghe)
        Me.GroupBox1.Controls.Add(Me.NumGradeRotbe)
        Me.GroupBox1.Controls.Add(Me.numTabagheh)
        Me.GroupBox1.Controls.Add(Me.LblPost)
        Me.GroupBox1.Controls.Add(Me.TxtPost)
        Me.GroupBox1.Controls.Add(Me.CmbPerfectTalent)
        Me.GroupBox1.Controls.Add(Me.CmbIsar)
        Me.GroupBox1.Controls.Add(Me.LblRaste)
        Me.GroupBox1.Controls.Add(Me.CmbRaste)
        Me.GroupBox1.Controls.Add(Me.LblDtEstekhdam)
        Me.GroupBox1.Controls.Add(Me.LblEsrekhdam)
        Me.GroupBox1.Controls.Add(Me.TxtShMostakhdem)
        Me.GroupBox1.Controls.Add(Me.CmbBimebAZNESHASTEGI)
        Me.GroupBox1.Controls.Add(Me.LblshMostakhdem)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.LblIsar)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(999, 112)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "اطلاعات آخرين حكم كارگزيني"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(909, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "رتبه معلم :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(635, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = " رتبه :"
        '
        'LblRotbe
        '
        Me.LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbe.AutoSize = True
        Me.LblRotbe.Location = New System.Drawing.Point(635, 22)
        Me.LblRotbe.Name = "LblRotbe"
        Me.LblRotbe.Size = New System.Drawing.Size(75, 14)
        Me.LblRotbe.TabIndex = 0
        Me.LblRotbe.Text = " رتبه شغلی :"
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRotbe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRotbe.Enabled = False
        Me.CmbRotbe.FormattingEnabled = True
        Me.CmbRotbe.Location = New System.Drawing.Point(536, 19)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(93, 22)
        Me.CmbRotbe.TabIndex = 0
        '
        'CmbRank
        '
        Me.CmbRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRank.Enabled = False
        Me.CmbRank.FormattingEnabled = True
        Me.CmbRank.Location = New System.Drawing.Point(753, 78)
        Me.CmbRank.Name = "CmbRank"
        Me.CmbRank.Size = New System.Drawing.Size(150, 22)
        Me.CmbRank.TabIndex = 0
        '
        'txtDtEstekhdam
        '
        Me.txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEstekhdam.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtEstekhdam.Location = New System.Drawing.Point(16, 44)
        Me.txtDtEstekhdam.Mask = "1000/00/00"
        Me.txtDtEstekhdam.Name = "txtDtEstekhdam"
        Me.txtDtEstekhdam.ReadOnly = True
        Me.txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEstekhdam.Size = New System.Drawing.Size(102, 22)
        Me.txtDtEstekhdam.TabIndex = 6
        '
        'LblTabaghe
        '
        Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabaghe.AutoSize = True
        Me.LblTabaghe.Location = New System.Drawing.Point(635, 54)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(40, 14)
        Me.LblTabaghe.TabIndex = 0
        Me.LblTabaghe.Text = "طبقه :"
        '
        'NumGradeRotbe
        '
        Me.NumGradeRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGradeRotbe.Enabled = False
        Me.NumGradeRotbe.Location = New System.Drawing.Point(586, 78)
        Me.NumGradeRotbe.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumGradeRotbe.Name = "NumGradeRotbe"
        Me.NumGradeRotbe.ReadOnly = True
        Me.NumGradeRotbe.Size = New System.Drawing.Size(43, 22)
        Me.NumGradeRotbe.TabIndex = 4
        Me.NumGradeRotbe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumGradeRotbe.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTabagheh
        '
        Me.numTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTabagheh.Enabled = False
        Me.numTabagheh.Location = New System.Drawing.Point(586, 50)
        Me.numTabagheh.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numTabagheh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTabagheh.Name = "numTabagheh"
        Me.numTabagheh.ReadOnly = True
        Me.numTabagheh.Size = New System.Drawing.Size(43, 22)
        Me.numTabagheh.TabIndex = 4
        Me.numTabagheh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numTabagheh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblPost
        '
        Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPost.AutoSize = True
        Me.LblPost.Location = New System.Drawing.Point(907, 24)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(46, 14)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = " پست :"
        '
        'TxtPost
        '
        Me.TxtPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPost.Location = New System.Drawing.Point(754, 21)
        Me.TxtPost.Name = "TxtPost"
        Me.TxtPost.ReadOnly = True
        Me.TxtPost.Size = New System.Drawing.Size(149, 22)
        Me.TxtPost.TabIndex = 7
        '
        'CmbPerfectTalent
        '
        Me.CmbPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfectTalent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPerfectTalent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPerfectTalent.Enabled = False
        Me.CmbPerfectTalent.FormattingEnabled = True
        Me.CmbPerfectTalent.Location = New System.Drawing.Point(291, 75)
        Me.CmbPerfectTalent.Name = "CmbPerfectTalent"
        Me.CmbPerfectTalent.Size = New System.Drawing.Size(106, 22)
        Me.CmbPerfectTalent.TabIndex = 3
        '
        'CmbIsar
        '
        Me.CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbIsar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbIsar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIsar.Enabled = False
        Me.CmbIsar.FormattingEnabled = True
        Me.CmbIsar.Location = New System.Drawing.Point(292, 47)
        Me.CmbIsar.Name = "CmbIsar"
        Me.CmbIsar.Size = New System.Drawing.Size(106, 22)
        Me.CmbIsar.TabIndex = 3
        '
        'LblRaste
        '
        Me.LblRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRaste.AutoSize = True
        Me.LblRaste.Location = New System.Drawing.Point(407, 22)
        Me.LblRaste.Name = "LblRaste"
        Me.LblRaste.Size = New System.Drawing.Size(42, 14)
        Me.LblRaste.TabIndex = 0
        Me.LblRaste.Text = "رسته :"
        '
        'CmbRaste
        '
        Me.CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRaste.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRaste.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRaste.Enabled = False
        Me.CmbRaste.FormattingEnabled = True
        Me.CmbRaste.Location = New System.Drawing.Point(291, 19)
        Me.CmbRaste.Name = "CmbRaste"
        Me.CmbRaste.Size = New System.Drawing.Size(107, 22)
        Me.CmbRaste.TabIndex = 2
        '
        'LblDtEstekhdam
        '
        Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEstekhdam.AutoSize = True
        Me.LblDtEstekhdam.Location = New System.Drawing.Point(124, 47)
        Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
        Me.LblDtEstekhdam.Size = New System.Drawing.Size(89, 14)
        Me.LblDtEstekhdam.TabIndex = 0
        Me.LblDtEstekhdam.Text = " تاریخ استخدام :"
        '
        'LblEsrekhdam
        '
        Me.LblEsrekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEsrekhdam.AutoSize = True
        Me.LblEsrekhdam.Location = New System.Drawing.Point(907, 53)
        Me.LblEsrekhdam.Name = "LblEsrekhdam"
        Me.LblEsrekhdam.Size = New System.Drawing.Size(54, 14)
        Me.LblEsrekhdam.TabIndex = 0
        Me.LblEsrekhdam.Text = " صندوق :"
        '
        'TxtShMostakhdem
        '
        Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShMostakhdem.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtShMostakhdem.Location = New System.Drawing.Point(16, 16)
        Me.TxtShMostakhdem.Mask = "0000000000"
        Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
        Me.TxtShMostakhdem.ReadOnly = True
        Me.TxtShMostakhdem.Size = New System.Drawing.Size(102, 22)
        Me.TxtShMostakhdem.TabIndex = 5
        '
        'CmbBimebAZNESHASTEGI
        '
        Me.CmbBimebAZNESHASTEGI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbBimebAZNESHASTEGI.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBimebAZNESHASTEGI.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBimebAZNESHASTEGI.Enabled = False
        Me.CmbBimebAZNESHASTEGI.FormattingEnabled = True
        Me.CmbBimebAZNESHASTEGI.Location = New System.Drawing.Point(754, 50)
        Me.CmbBimebAZNESHASTEGI.Name = "CmbBimebAZNESHASTEGI"
        Me.CmbBimebAZNESHASTEGI.Size = New System.Drawing.Size(149, 22)
        Me.CmbBimebAZNESHASTEGI.TabIndex = 1
        '
        'LblshMostakhdem
        '
        Me.LblshMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblshMostakhdem.AutoSize = True
        Me.LblshMostakhdem.Location = New System.Drawing.Point(124, 19)
        Me.LblshMostakhdem.Name = "LblshMostakhdem"
        Me.LblshMostakhdem.Size = New System.Drawing.Size(97, 14)
        Me.LblshMostakhdem.TabIndex = 0
        Me.LblshMostakhdem.Text = "شماره مستخدم :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(406, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 14)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "وضعیت ایثارگری :"
        '
        'LblIsar
        '
        Me.LblIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIsar.AutoSize = True
        Me.LblIsar.Location = New System.Drawing.Point(407, 51)
        Me.LblIsar.Name = "LblIsar"
        Me.LblIsar.Size = New System.Drawing.Size(93, 14)
        Me.LblIsar.TabIndex = 0
        Me.LblIsar.Text = "وضعیت ایثارگری :"
        '
        'txtDtFot
        '
        Me.txtDtFot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtFot.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtFot.Location = New System.Drawing.Point(35, 478)
        Me.txtDtFot.Mask = "1000/00/00"
        Me.txtDtFot.Name = "txtDtFot"
        Me.txtDtFot.ReadOnly = True
        Me.txtDtFot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtFot.Size = New System.Drawing.Size(90, 22)
        Me.txtDtFot.TabIndex = 30
        '
        'GrpBank
        '
        Me.GrpBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBank.BackColor = System.Drawing.Color.Transparent
        Me.GrpBank.Controls.Add(Me.txtShHesab)
        Me.GrpBank.Controls.Add(Me.TxtCShobe)
        Me.GrpBank.Controls.Add(Me.LblShHesab)
        Me.GrpBank.Controls.Add(Me.LblcodeShobe)
        Me.GrpBank.Controls.Add(Me.CmbNbank)
        Me.GrpBank.Controls.Add(Me.LblNbank)
        Me.GrpBank.Controls.Add(Me.LblNameShobe)
        Me.GrpBank.Controls.Add(Me.TxtNshobe)
        Me.GrpBank.Location = New System.Drawing.Point(20, 248)
        Me.GrpBank.Name = "GrpBank"
        Me.GrpBank.Size = New System.Drawing.Size(696, 90)
        Me.GrpBank.TabIndex = 21
        Me.GrpBank.TabStop = False
        Me.GrpBank.Text = "اطلاعات حساب بانكی"
        '
        'txtShHesab
        '
        Me.txtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShHesab.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtShHesab.Location = New System.Drawing.Point(16, 58)
        Me.txtShHesab.Mask = "000000000000000"
        Me.txtShHesab.Name = "txtShHesab"
        Me.txtShHesab.ReadOnly = True
        Me.txtShHesab.Size = New System.Drawing.Size(567, 22)
        Me.txtShHesab.TabIndex = 3
        '
        'TxtCShobe
        '
        Me.TxtCShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCShobe.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtCShobe.Location = New System.Drawing.Point(291, 25)
        Me.TxtCShobe.Mask = "0000000000"
        Me.TxtCShobe.Name = "TxtCShobe"
        Me.TxtCShobe.ReadOnly = True
        Me.TxtCShobe.Size = New System.Drawing.Size(107, 22)
        Me.TxtCShobe.TabIndex = 2
        '
        'LblShHesab
        '
        Me.LblShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShHesab.AutoSize = True
        Me.LblShHesab.Location = New System.Drawing.Point(594, 63)
        Me.LblShHesab.Name = "LblShHesab"
        Me.LblShHesab.Size = New System.Drawing.Size(91, 14)
        Me.LblShHesab.TabIndex = 0
        Me.LblShHesab.Text = " شماره حساب :"
        '
        'LblcodeShobe
        '
        Me.LblcodeShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblcodeShobe.AutoSize = True
        Me.LblcodeShobe.Location = New System.Drawing.Point(399, 32)
        Me.LblcodeShobe.Name = "LblcodeShobe"
        Me.LblcodeShobe.Size = New System.Drawing.Size(65, 14)
        Me.LblcodeShobe.TabIndex = 0
        Me.LblcodeShobe.Text = " كد شعبه :"
        '
        'CmbNbank
        '
        Me.CmbNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNbank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNbank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNbank.Enabled = False
        Me.CmbNbank.FormattingEnabled = True
        Me.CmbNbank.Location = New System.Drawing.Point(536, 30)
        Me.CmbNbank.Name = "CmbNbank"
        Me.CmbNbank.Size = New System.Drawing.Size(93, 22)
        Me.CmbNbank.TabIndex = 0
        '
        'LblNbank
        '
        Me.LblNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNbank.AutoSize = True
        Me.LblNbank.Location = New System.Drawing.Point(630, 33)
        Me.LblNbank.Name = "LblNbank"
        Me.LblNbank.Size = New System.Drawing.Size(57, 14)
        Me.LblNbank.TabIndex = 0
        Me.LblNbank.Text = " نام بانك :"
        '
        'LblNameShobe
        '
        Me.LblNameShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameShobe.AutoSize = True
        Me.LblNameShobe.Location = New System.Drawing.Point(124, 28)
        Me.LblNameShobe.Name = "LblNameShobe"
        Me.LblNameShobe.Size = New System.Drawing.Size(66, 14)
        Me.LblNameShobe.TabIndex = 0
        Me.LblNameShobe.Text = " نام شعبه :"
        '
        'TxtNshobe
        '
        Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNshobe.Location = New System.Drawing.Point(16, 27)
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.ReadOnly = True
        Me.TxtNshobe.Size = New System.Drawing.Size(102, 22)
        Me.TxtNshobe.TabIndex = 1
        '
        'NumSanavat
        '
        Me.NumSanavat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSanavat.Enabled = False
        Me.NumSanavat.Location = New System.Drawing.Point(36, 354)
        Me.NumSanavat.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumSanavat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumSanavat.Name = "NumSanavat"
        Me.NumSanavat.ReadOnly = True
        Me.NumSanavat.Size = New System.Drawing.Size(43, 22)
        Me.NumSanavat.TabIndex = 24
        Me.NumSanavat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumSanavat.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(85, 388)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 14)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "ماه خدمت :"
        '
        'LblDtFot
        '
        Me.LblDtFot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtFot.AutoSize = True
        Me.LblDtFot.BackColor = System.Drawing.Color.Transparent
        Me.LblDtFot.Location = New System.Drawing.Point(131, 481)
        Me.LblDtFot.Name = "LblDtFot"
        Me.LblDtFot.Size = New System.Drawing.Size(61, 14)
        Me.LblDtFot.TabIndex = 15
        Me.LblDtFot.Text = "تاریخ فوت :"
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Enabled = False
        Me.NumMah.Location = New System.Drawing.Point(37, 386)
        Me.NumMah.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NumMah.Name = "NumMah"
        Me.NumMah.ReadOnly = True
        Me.NumMah.Size = New System.Drawing.Size(43, 22)
        Me.NumMah.TabIndex = 25
        Me.NumMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'LblDtBazneshastegi
        '
        Me.LblDtBazneshastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtBazneshastegi.AutoSize = True
        Me.LblDtBazneshastegi.BackColor = System.Drawing.Color.Transparent
        Me.LblDtBazneshastegi.Location = New System.Drawing.Point(131, 454)
        Me.LblDtBazneshastegi.Name = "LblDtBazneshastegi"
        Me.LblDtBazneshastegi.Size = New System.Drawing.Size(103, 14)
        Me.LblDtBazneshastegi.TabIndex = 17
        Me.LblDtBazneshastegi.Text = "تاریخ بازنشستگی :"
        '
        'txtDtBazneshastegi
        '
        Me.txtDtBazneshastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBazneshastegi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtBazneshastegi.Location = New System.Drawing.Point(36, 446)
        Me.txtDtBazneshastegi.Mask = "1000/00/00"
        Me.txtDtBazneshastegi.Name = "txtDtBazneshastegi"
        Me.txtDtBazneshastegi.ReadOnly = True
        Me.txtDtBazneshastegi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBazneshastegi.Size = New System.Drawing.Size(90, 22)
        Me.txtDtBazneshastegi.TabIndex = 28
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Enabled = False
        Me.NumRoz.Location = New System.Drawing.Point(36, 418)
        Me.NumRoz.Maximum = New Decimal(New Integer() {29, 0, 0, 0})
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.ReadOnly = True
        Me.NumRoz.Size = New System.Drawing.Size(43, 22)
        Me.NumRoz.TabIndex = 27
        Me.NumRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(85, 356)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "سال خدمت :"
        '
        'TbForm580
        '
        Me.TbForm580.Controls.Add(Me.grdinfo)
        Me.TbForm580.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TbForm580.Location = New System.Drawing.Point(1, 22)
        Me.TbForm580.Name = "TbForm580"
        Me.TbForm580.Size = New System.Drawing.Size(1022, 504)
        Me.TbForm580.TabStop = True
        Me.TbForm580.Text = "فرم 580"
        '
        'TbpBedehioKosor
        '
        Me.TbpBedehioKosor.Controls.Add(Me.GrdInfoBedehioKosor)
        Me.TbpBedehioKosor.Location = New System.Drawing.Point(1, 22)
        Me.TbpBedehioKosor.Name = "TbpBedehioKosor"
        Me.TbpBedehioKosor.Size = New System.Drawing.Size(1022, 504)
        Me.TbpBedehioKosor.TabStop = True
        Me.TbpBedehioKosor.Text = "بدهی و كسور بازنشستگی"
        '
        'GrdInfoBedehioKosor
        '
        Me.GrdInfoBedehioKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdInfoBedehioKosor.ColumnAutoResize = True
        GrdInfoBedehioKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoBedehioKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfoBedehioKosor.DesignTimeLayout = GrdInfoBedehioKosor_DesignTimeLayout
        Me.GrdInfoBedehioKosor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoBedehioKosor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GrdInfoBedehioKosor.GroupByBoxVisible = False
        Me.GrdInfoBedehioKosor.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoBedehioKosor.Name = "GrdInfoBedehioKosor"
        Me.GrdInfoBedehioKosor.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheck
        Me.GrdInfoBedehioKosor.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoBedehioKosor.Size = New System.Drawing.Size(1022, 504)
        Me.GrdInfoBedehioKosor.TabIndex = 51
        Me.GrdInfoBedehioKosor.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoBedehioKosor.UpdateMode = Janus.Windows.GridEX.UpdateMode.Dynamic
        Me.GrdInfoBedehioKosor.UseCompatibleTextRendering = True
        Me.GrdInfoBedehioKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpTakafol
        '
        Me.TbpTakafol.Controls.Add(Me.GrdinfoTakafol)
        Me.TbpTakafol.Location = New System.Drawing.Point(1, 22)
        Me.TbpTakafol.Name = "TbpTakafol"
        Me.TbpTakafol.Size = New System.Drawing.Size(1022, 504)
        Me.TbpTakafol.TabStop = True
        Me.TbpTakafol.Text = "افراد تحت تکفل"
        '
        'GrdinfoTakafol
        '
        Me.GrdinfoTakafol.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdinfoTakafol.ColumnAutoResize = True
        GrdinfoTakafol_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTakafol_DesignTimeLayout.LayoutString")
        Me.GrdinfoTakafol.DesignTimeLayout = GrdinfoTakafol_DesignTimeLayout
        Me.GrdinfoTakafol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdinfoTakafol.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoTakafol.GroupByBoxVisible = False
        Me.GrdinfoTakafol.Location = New System.Drawing.Point(0, 0)
        Me.GrdinfoTakafol.Name = "GrdinfoTakafol"
        Me.GrdinfoTakafol.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheck
        Me.GrdinfoTakafol.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoTakafol.Size = New System.Drawing.Size(1022, 504)
        Me.GrdinfoTakafol.TabIndex = 15
        Me.GrdinfoTakafol.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoTakafol.UpdateMode = Janus.Windows.GridEX.UpdateMode.Dynamic
        Me.GrdinfoTakafol.UseCompatibleTextRendering = True
        Me.GrdinfoTakafol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(30, 537)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(101, 23)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Text = "بستن پنجره"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'FrmInfobaz
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1040, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmInfobaz"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "فرم 580"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpMain.ResumeLayout(False)
        Me.TbpMain.PerformLayout()
        CType(Me.NumDarman, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpShenasnameh.ResumeLayout(False)
        Me.GrpShenasnameh.PerformLayout()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        Me.GrpConnect.ResumeLayout(False)
        Me.GrpConnect.PerformLayout()
        Me.GrpMadrak.ResumeLayout(False)
        Me.GrpMadrak.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumGradeRotbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBank.ResumeLayout(False)
        Me.GrpBank.PerformLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbForm580.ResumeLayout(False)
        Me.TbpBedehioKosor.ResumeLayout(False)
        CType(Me.GrdInfoBedehioKosor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpTakafol.ResumeLayout(False)
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
