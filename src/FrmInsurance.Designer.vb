Partial Class FrmInsurance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GrdinfoTakafol_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsurance))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.GrpBank = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtCshobe = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNshobe = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtShHesab = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GrpInsurance = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumThree_TbInsurance = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumTwo_TbInsurance = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumOne_TbInsurance = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumPrimary_TbInsurance = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmbStatusWife = New Janus.Windows.EditControls.UIComboBox()
        Me.GrpSokonat = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbRegionShahrdari_TbPrs = New Janus.Windows.EditControls.UIComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtAddress = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtkPosti = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtMob = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtTel = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.GrdinfoTakafol = New Janus.Windows.GridEX.GridEX()
        Me.GrpInfoPrs = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtDtBorn = New System.Windows.Forms.MaskedTextBox()
        Me.CmbIsar = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbStatus_Taahol = New Janus.Windows.EditControls.UIComboBox()
        Me.TxtSnDaftarKol = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCMeli = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CmbJensiat = New Janus.Windows.EditControls.UIComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblCode_TbPrs = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnOK = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CkbInsuranceOmr_TbPrs = New Janus.Windows.EditControls.UICheckBox()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.Khata = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CdmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CnmMain = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnRetry1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetry")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnRetry = New Janus.Windows.UI.CommandBars.UICommand("BtnRetry")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtNFather = New Janus.Windows.GridEX.EditControls.EditBox()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBank.SuspendLayout()
        CType(Me.GrpInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInsurance.SuspendLayout()
        CType(Me.GrpSokonat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSokonat.SuspendLayout()
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInfoPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfoPrs.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CdmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpBack.Controls.Add(Me.GrpBank)
        Me.GrpBack.Controls.Add(Me.GrpInsurance)
        Me.GrpBack.Controls.Add(Me.GrpSokonat)
        Me.GrpBack.Controls.Add(Me.GrdinfoTakafol)
        Me.GrpBack.Controls.Add(Me.GrpInfoPrs)
        Me.GrpBack.Controls.Add(Me.BtnOK)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.CkbInsuranceOmr_TbPrs)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(930, 573)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'GrpBank
        '
        Me.GrpBank.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBank.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpBank.Controls.Add(Me.TxtCshobe)
        Me.GrpBank.Controls.Add(Me.Label6)
        Me.GrpBank.Controls.Add(Me.TxtNshobe)
        Me.GrpBank.Controls.Add(Me.Label5)
        Me.GrpBank.Controls.Add(Me.TxtShHesab)
        Me.GrpBank.Controls.Add(Me.Label4)
        Me.GrpBank.Location = New System.Drawing.Point(12, 240)
        Me.GrpBank.Name = "GrpBank"
        Me.GrpBank.Size = New System.Drawing.Size(906, 50)
        Me.GrpBank.TabIndex = 2
        Me.GrpBank.Text = "اطلاعات حساب بانکی"
        Me.GrpBank.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'TxtCshobe
        '
        Me.TxtCshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCshobe.Location = New System.Drawing.Point(690, 20)
        Me.TxtCshobe.MaxLength = 10
        Me.TxtCshobe.Name = "TxtCshobe"
        Me.TxtCshobe.Size = New System.Drawing.Size(107, 21)
        Me.TxtCshobe.TabIndex = 0
        Me.TxtCshobe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(803, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "کد شعبه :"
        '
        'TxtNshobe
        '
        Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNshobe.Location = New System.Drawing.Point(383, 20)
        Me.TxtNshobe.MaxLength = 20
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.Size = New System.Drawing.Size(105, 21)
        Me.TxtNshobe.TabIndex = 1
        Me.TxtNshobe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(493, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "نام شعبه :"
        '
        'TxtShHesab
        '
        Me.TxtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShHesab.Location = New System.Drawing.Point(72, 20)
        Me.TxtShHesab.MaxLength = 13
        Me.TxtShHesab.Name = "TxtShHesab"
        Me.TxtShHesab.Size = New System.Drawing.Size(109, 21)
        Me.TxtShHesab.TabIndex = 2
        Me.TxtShHesab.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(187, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "شماره حساب :"
        '
        'GrpInsurance
        '
        Me.GrpInsurance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInsurance.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpInsurance.Controls.Add(Me.NumThree_TbInsurance)
        Me.GrpInsurance.Controls.Add(Me.NumTwo_TbInsurance)
        Me.GrpInsurance.Controls.Add(Me.NumOne_TbInsurance)
        Me.GrpInsurance.Controls.Add(Me.NumPrimary_TbInsurance)
        Me.GrpInsurance.Controls.Add(Me.Label18)
        Me.GrpInsurance.Controls.Add(Me.Label17)
        Me.GrpInsurance.Controls.Add(Me.Label16)
        Me.GrpInsurance.Controls.Add(Me.Label15)
        Me.GrpInsurance.Location = New System.Drawing.Point(12, 485)
        Me.GrpInsurance.Name = "GrpInsurance"
        Me.GrpInsurance.Size = New System.Drawing.Size(906, 50)
        Me.GrpInsurance.TabIndex = 6
        Me.GrpInsurance.Text = "اطلاعات افراد تحت پوشش بیمه سلامت مندرج در آخرین فیش حقوقی شاغلین"
        Me.GrpInsurance.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumThree_TbInsurance
        '
        Me.NumThree_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumThree_TbInsurance.Location = New System.Drawing.Point(72, 21)
        Me.NumThree_TbInsurance.Name = "NumThree_TbInsurance"
        Me.NumThree_TbInsurance.Size = New System.Drawing.Size(75, 21)
        Me.NumThree_TbInsurance.TabIndex = 3
        Me.NumThree_TbInsurance.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTwo_TbInsurance
        '
        Me.NumTwo_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTwo_TbInsurance.Location = New System.Drawing.Point(293, 21)
        Me.NumTwo_TbInsurance.Name = "NumTwo_TbInsurance"
        Me.NumTwo_TbInsurance.Size = New System.Drawing.Size(75, 21)
        Me.NumTwo_TbInsurance.TabIndex = 2
        Me.NumTwo_TbInsurance.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumOne_TbInsurance
        '
        Me.NumOne_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOne_TbInsurance.Location = New System.Drawing.Point(513, 21)
        Me.NumOne_TbInsurance.Name = "NumOne_TbInsurance"
        Me.NumOne_TbInsurance.Size = New System.Drawing.Size(75, 21)
        Me.NumOne_TbInsurance.TabIndex = 1
        Me.NumOne_TbInsurance.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumPrimary_TbInsurance
        '
        Me.NumPrimary_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPrimary_TbInsurance.Location = New System.Drawing.Point(766, 21)
        Me.NumPrimary_TbInsurance.Name = "NumPrimary_TbInsurance"
        Me.NumPrimary_TbInsurance.Size = New System.Drawing.Size(75, 21)
        Me.NumPrimary_TbInsurance.TabIndex = 0
        Me.NumPrimary_TbInsurance.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(153, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "تبعی سه :"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(370, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "تبعی دو :"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(594, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "تبعی یک :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(847, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "اصلی :"
        '
        'CmbStatusWife
        '
        Me.CmbStatusWife.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusWife.Location = New System.Drawing.Point(383, 114)
        Me.CmbStatusWife.Name = "CmbStatusWife"
        Me.CmbStatusWife.Size = New System.Drawing.Size(104, 21)
        Me.CmbStatusWife.TabIndex = 4
        Me.CmbStatusWife.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpSokonat
        '
        Me.GrpSokonat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSokonat.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpSokonat.Controls.Add(Me.CmbRegionShahrdari_TbPrs)
        Me.GrpSokonat.Controls.Add(Me.Label11)
        Me.GrpSokonat.Controls.Add(Me.TxtAddress)
        Me.GrpSokonat.Controls.Add(Me.Label9)
        Me.GrpSokonat.Controls.Add(Me.TxtkPosti)
        Me.GrpSokonat.Controls.Add(Me.Label10)
        Me.GrpSokonat.Controls.Add(Me.TxtMob)
        Me.GrpSokonat.Controls.Add(Me.Label7)
        Me.GrpSokonat.Controls.Add(Me.Label8)
        Me.GrpSokonat.Controls.Add(Me.TxtTel)
        Me.GrpSokonat.Location = New System.Drawing.Point(12, 151)
        Me.GrpSokonat.Name = "GrpSokonat"
        Me.GrpSokonat.Size = New System.Drawing.Size(906, 87)
        Me.GrpSokonat.TabIndex = 1
        Me.GrpSokonat.Text = "اطلاعات محل سکونت و تماس"
        Me.GrpSokonat.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'CmbRegionShahrdari_TbPrs
        '
        Me.CmbRegionShahrdari_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRegionShahrdari_TbPrs.Location = New System.Drawing.Point(699, 28)
        Me.CmbRegionShahrdari_TbPrs.Name = "CmbRegionShahrdari_TbPrs"
        Me.CmbRegionShahrdari_TbPrs.Size = New System.Drawing.Size(107, 21)
        Me.CmbRegionShahrdari_TbPrs.TabIndex = 0
        Me.CmbRegionShahrdari_TbPrs.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(812, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "منطقه شهرداری :"
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(72, 20)
        Me.TxtAddress.MaxLength = 200
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(415, 21)
        Me.TxtAddress.TabIndex = 1
        Me.TxtAddress.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(504, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "نشانی :"
        '
        'TxtkPosti
        '
        Me.TxtkPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtkPosti.Location = New System.Drawing.Point(72, 55)
        Me.TxtkPosti.MaxLength = 10
        Me.TxtkPosti.Name = "TxtkPosti"
        Me.TxtkPosti.Size = New System.Drawing.Size(105, 21)
        Me.TxtkPosti.TabIndex = 4
        Me.TxtkPosti.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(180, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "کد پستی :"
        '
        'TxtMob
        '
        Me.TxtMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMob.Location = New System.Drawing.Point(382, 55)
        Me.TxtMob.MaxLength = 11
        Me.TxtMob.Name = "TxtMob"
        Me.TxtMob.Size = New System.Drawing.Size(105, 21)
        Me.TxtMob.TabIndex = 3
        Me.TxtMob.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(493, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "تلفن همراه :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(812, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "تلفن ثابت :"
        '
        'TxtTel
        '
        Me.TxtTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTel.Location = New System.Drawing.Point(697, 55)
        Me.TxtTel.MaxLength = 11
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(109, 21)
        Me.TxtTel.TabIndex = 2
        Me.TxtTel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdinfoTakafol
        '
        Me.GrdinfoTakafol.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdinfoTakafol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoTakafol.ColumnAutoResize = True
        Me.CdmMain.SetContextMenu(Me.GrdinfoTakafol, Me.CnmMain)
        GrdinfoTakafol_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTakafol_DesignTimeLayout.LayoutString")
        Me.GrdinfoTakafol.DesignTimeLayout = GrdinfoTakafol_DesignTimeLayout
        Me.GrdinfoTakafol.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoTakafol.GroupByBoxVisible = False
        Me.GrdinfoTakafol.Location = New System.Drawing.Point(12, 326)
        Me.GrdinfoTakafol.Name = "GrdinfoTakafol"
        Me.GrdinfoTakafol.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.NoCascade
        Me.GrdinfoTakafol.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoTakafol.Size = New System.Drawing.Size(906, 155)
        Me.GrdinfoTakafol.TabIndex = 5
        Me.GrdinfoTakafol.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoTakafol.UpdateMode = Janus.Windows.GridEX.UpdateMode.Automatic
        Me.GrdinfoTakafol.UseCompatibleTextRendering = True
        Me.GrdinfoTakafol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpInfoPrs
        '
        Me.GrpInfoPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfoPrs.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.GrpInfoPrs.Controls.Add(Me.Label22)
        Me.GrpInfoPrs.Controls.Add(Me.TxtNFather)
        Me.GrpInfoPrs.Controls.Add(Me.txtDtBorn)
        Me.GrpInfoPrs.Controls.Add(Me.CmbIsar)
        Me.GrpInfoPrs.Controls.Add(Me.CmbStatusWife)
        Me.GrpInfoPrs.Controls.Add(Me.CmbStatus_Taahol)
        Me.GrpInfoPrs.Controls.Add(Me.TxtSnDaftarKol)
        Me.GrpInfoPrs.Controls.Add(Me.TxtCMeli)
        Me.GrpInfoPrs.Controls.Add(Me.CmbJensiat)
        Me.GrpInfoPrs.Controls.Add(Me.Label19)
        Me.GrpInfoPrs.Controls.Add(Me.Label20)
        Me.GrpInfoPrs.Controls.Add(Me.LblCode_TbPrs)
        Me.GrpInfoPrs.Controls.Add(Me.Label3)
        Me.GrpInfoPrs.Controls.Add(Me.TxtCode)
        Me.GrpInfoPrs.Controls.Add(Me.Label1)
        Me.GrpInfoPrs.Controls.Add(Me.TxtName)
        Me.GrpInfoPrs.Controls.Add(Me.Label13)
        Me.GrpInfoPrs.Controls.Add(Me.Label2)
        Me.GrpInfoPrs.Controls.Add(Me.TxtFamily)
        Me.GrpInfoPrs.Controls.Add(Me.Label21)
        Me.GrpInfoPrs.Controls.Add(Me.Label12)
        Me.GrpInfoPrs.Controls.Add(Me.Label14)
        Me.GrpInfoPrs.Location = New System.Drawing.Point(12, 8)
        Me.GrpInfoPrs.Name = "GrpInfoPrs"
        Me.GrpInfoPrs.Size = New System.Drawing.Size(906, 141)
        Me.GrpInfoPrs.TabIndex = 0
        Me.GrpInfoPrs.Text = "اطلاعات پرسنل"
        Me.GrpInfoPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.Location = New System.Drawing.Point(412, 55)
        Me.txtDtBorn.Mask = "1000/00/00"
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBorn.Size = New System.Drawing.Size(75, 21)
        Me.txtDtBorn.TabIndex = 4
        '
        'CmbIsar
        '
        Me.CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbIsar.Location = New System.Drawing.Point(72, 85)
        Me.CmbIsar.Name = "CmbIsar"
        Me.CmbIsar.Size = New System.Drawing.Size(106, 21)
        Me.CmbIsar.TabIndex = 8
        Me.CmbIsar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbStatus_Taahol
        '
        Me.CmbStatus_Taahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatus_Taahol.Location = New System.Drawing.Point(382, 85)
        Me.CmbStatus_Taahol.Name = "CmbStatus_Taahol"
        Me.CmbStatus_Taahol.Size = New System.Drawing.Size(105, 21)
        Me.CmbStatus_Taahol.TabIndex = 7
        Me.CmbStatus_Taahol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtSnDaftarKol
        '
        Me.TxtSnDaftarKol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnDaftarKol.Location = New System.Drawing.Point(382, 24)
        Me.TxtSnDaftarKol.MaxLength = 10
        Me.TxtSnDaftarKol.Name = "TxtSnDaftarKol"
        Me.TxtSnDaftarKol.Size = New System.Drawing.Size(105, 21)
        Me.TxtSnDaftarKol.TabIndex = 1
        Me.TxtSnDaftarKol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCMeli
        '
        Me.TxtCMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCMeli.Location = New System.Drawing.Point(72, 24)
        Me.TxtCMeli.MaxLength = 10
        Me.TxtCMeli.Name = "TxtCMeli"
        Me.TxtCMeli.Size = New System.Drawing.Size(105, 21)
        Me.TxtCMeli.TabIndex = 2
        Me.TxtCMeli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.Location = New System.Drawing.Point(72, 56)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(107, 21)
        Me.CmbJensiat.TabIndex = 5
        Me.CmbJensiat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(490, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "شماره دفتر کل :"
        '
        'LblCode_TbPrs
        '
        Me.LblCode_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCode_TbPrs.AutoSize = True
        Me.LblCode_TbPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblCode_TbPrs.Location = New System.Drawing.Point(812, 32)
        Me.LblCode_TbPrs.Name = "LblCode_TbPrs"
        Me.LblCode_TbPrs.Size = New System.Drawing.Size(66, 13)
        Me.LblCode_TbPrs.TabIndex = 0
        Me.LblCode_TbPrs.Text = "کد پرسنلی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(180, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "کد ملی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(699, 24)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(105, 21)
        Me.TxtCode.TabIndex = 0
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(812, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(699, 56)
        Me.TxtName.MaxLength = 20
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(107, 21)
        Me.TxtName.TabIndex = 3
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(493, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "نوع تاهل :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(812, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(699, 83)
        Me.TxtFamily.MaxLength = 30
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(107, 21)
        Me.TxtFamily.TabIndex = 6
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(493, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "تاریخ تولد :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(180, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "جنسیت :"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(180, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نوع ایثارگری :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(174, 545)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 7
        Me.BtnOK.Text = "ثبت"
        Me.BtnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(51, 545)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 8
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(493, 119)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "وضعیت همسر :"
        '
        'CkbInsuranceOmr_TbPrs
        '
        Me.CkbInsuranceOmr_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbInsuranceOmr_TbPrs.AutoSize = True
        Me.CkbInsuranceOmr_TbPrs.BackColor = System.Drawing.Color.Transparent
        Me.CkbInsuranceOmr_TbPrs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CkbInsuranceOmr_TbPrs.Location = New System.Drawing.Point(697, 299)
        Me.CkbInsuranceOmr_TbPrs.Name = "CkbInsuranceOmr_TbPrs"
        Me.CkbInsuranceOmr_TbPrs.Size = New System.Drawing.Size(221, 18)
        Me.CkbInsuranceOmr_TbPrs.TabIndex = 3
        Me.CkbInsuranceOmr_TbPrs.Text = "متقاضی بیمه عمر مکمل و حوادث می باشد"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        '
        'Khata
        '
        Me.Khata.ContainerControl = Me
        Me.Khata.RightToLeft = True
        '
        'CdmMain
        '
        Me.CdmMain.BottomRebar = Me.BottomRebar1
        Me.CdmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnRetry})
        Me.CdmMain.ContainerControl = Me
        Me.CdmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CnmMain})
        Me.CdmMain.EditContextMenu.Key = ""
        Me.CdmMain.Id = New System.Guid("8ac1af42-11a7-4206-bd62-59b54a1144e6")
        Me.CdmMain.LeftRebar = Me.LeftRebar1
        Me.CdmMain.RightRebar = Me.RightRebar1
        Me.CdmMain.TopRebar = Me.TopRebar1
        Me.CdmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CnmMain
        '
        Me.CnmMain.CommandManager = Me.CdmMain
        Me.CnmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.BtnRetry1})
        Me.CnmMain.Key = "CnmMain"
        Me.CnmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnNew1
        '
        Me.BtnNew1.Key = "BtnNew"
        Me.BtnNew1.Name = "BtnNew1"
        '
        'BtnEdit1
        '
        Me.BtnEdit1.Key = "BtnEdit"
        Me.BtnEdit1.Name = "BtnEdit1"
        '
        'BtnDelete1
        '
        Me.BtnDelete1.Key = "BtnDelete"
        Me.BtnDelete1.Name = "BtnDelete1"
        '
        'BtnRetry1
        '
        Me.BtnRetry1.Key = "BtnRetry"
        Me.BtnRetry1.Name = "BtnRetry1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CdmMain
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'BtnNew
        '
        Me.BtnNew.Key = "BtnNew"
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Text = "جدید"
        '
        'BtnEdit
        '
        Me.BtnEdit.Key = "BtnEdit"
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Text = "ویرایش"
        '
        'BtnDelete
        '
        Me.BtnDelete.Key = "BtnDelete"
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Text = "حذف"
        '
        'BtnRetry
        '
        Me.BtnRetry.Key = "BtnRetry"
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.Text = "دریافت مجدد"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CdmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CdmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CdmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(930, 0)
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(812, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(699, 110)
        Me.TxtNFather.MaxLength = 30
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(107, 21)
        Me.TxtNFather.TabIndex = 10
        Me.TxtNFather.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FrmInsurance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 573)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "FrmInsurance"
        Me.Text = "فرم افراد تحت تکفل و بیمه"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBank.ResumeLayout(False)
        Me.GrpBank.PerformLayout()
        CType(Me.GrpInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInsurance.ResumeLayout(False)
        Me.GrpInsurance.PerformLayout()
        CType(Me.GrpSokonat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSokonat.ResumeLayout(False)
        Me.GrpSokonat.PerformLayout()
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInfoPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfoPrs.ResumeLayout(False)
        Me.GrpInfoPrs.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CdmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
