Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars


Partial Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBedhiOKosorStage))
        Dim GrdinfoHokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.TbMain = New Janus.Windows.UI.Tab.UITab
        Me.TbpSavabegh = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX
        Me.TbpFirstHokm = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtSodorHokm = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.TxtEjraHokm = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.CmbMaghta = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTypeEstestekhdam = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTaahol = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbeHerfei = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRank = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbe = New Janus.Windows.EditControls.UIComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LblRank = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbReshtehShoghli = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRasteh = New Janus.Windows.EditControls.UIComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.GrdinfoHokm = New Janus.Windows.GridEX.GridEX
        Me.BtnHesab = New Janus.Windows.EditControls.UIButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.NumBedhiDol = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NumBedhiMos = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.LblGoroh = New System.Windows.Forms.Label
        Me.NumMabna = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtPost = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtReshteMadrak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtHBedehiDol = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtHBedehiMos = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.numPaye = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumRotbe = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumGoroh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtDtBorn = New System.Windows.Forms.MaskedTextBox
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtMborn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtMSodor = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtShSh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtNFather = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnStage = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Cmdmng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnPrint1 = New Janus.Windows.UI.CommandBars.UICommand("BtnPrint")
        Me.CntuHokm = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnReload1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReciveHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReciveHokm")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnPrint = New Janus.Windows.UI.CommandBars.UICommand("BtnPrint")
        Me.BtnReload = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReciveHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnReciveHokm")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MaskedEditBox1 = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.MaskedEditBox2 = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.UiComboBox1 = New Janus.Windows.EditControls.UIComboBox
        Me.UiComboBox2 = New Janus.Windows.EditControls.UIComboBox
        Me.UiComboBox3 = New Janus.Windows.EditControls.UIComboBox
        Me.UiComboBox4 = New Janus.Windows.EditControls.UIComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.UiComboBox5 = New Janus.Windows.EditControls.UIComboBox
        Me.UiComboBox6 = New Janus.Windows.EditControls.UIComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.UiComboBox7 = New Janus.Windows.EditControls.UIComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.UiComboBox8 = New Janus.Windows.EditControls.UIComboBox
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.EditBox1 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.EditBox2 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.EditBox3 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.EditBox4 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.EditBox5 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.IntegerUpDown1 = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.IntegerUpDown2 = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpSavabegh.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFirstHokm.SuspendLayout()
        CType(Me.GrdinfoHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntuHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.UiGroupBox2)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnStage)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(923, 631)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(12, 103)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(892, 496)
        Me.TbMain.TabIndex = 6
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpSavabegh, Me.TbpFirstHokm})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.OfficeXP
        '
        'TbpSavabegh
        '
        Me.TbpSavabegh.Controls.Add(Me.GrdInfo)
        Me.TbpSavabegh.Location = New System.Drawing.Point(1, 21)
        Me.TbpSavabegh.Name = "TbpSavabegh"
        Me.TbpSavabegh.Size = New System.Drawing.Size(890, 474)
        Me.TbpSavabegh.TabStop = True
        Me.TbpSavabegh.Text = "سوابق قابل احتساب"
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfo.ColumnAutoResize = True
        Me.Cmdmng.SetContextMenu(Me.GrdInfo, Me.CntMnu)
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(12, 16)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.Size = New System.Drawing.Size(869, 444)
        Me.GrdInfo.TabIndex = 5
        Me.GrdInfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.TableSpacing = 5
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpFirstHokm
        '
        Me.TbpFirstHokm.Controls.Add(Me.TxtSodorHokm)
        Me.TbpFirstHokm.Controls.Add(Me.TxtEjraHokm)
        Me.TbpFirstHokm.Controls.Add(Me.CmbMaghta)
        Me.TbpFirstHokm.Controls.Add(Me.CmbTypeEstestekhdam)
        Me.TbpFirstHokm.Controls.Add(Me.CmbTaahol)
        Me.TbpFirstHokm.Controls.Add(Me.CmbRotbeHerfei)
        Me.TbpFirstHokm.Controls.Add(Me.CmbRank)
        Me.TbpFirstHokm.Controls.Add(Me.CmbRotbe)
        Me.TbpFirstHokm.Controls.Add(Me.Label18)
        Me.TbpFirstHokm.Controls.Add(Me.Label45)
        Me.TbpFirstHokm.Controls.Add(Me.Label20)
        Me.TbpFirstHokm.Controls.Add(Me.LblRank)
        Me.TbpFirstHokm.Controls.Add(Me.Label24)
        Me.TbpFirstHokm.Controls.Add(Me.Label19)
        Me.TbpFirstHokm.Controls.Add(Me.CmbReshtehShoghli)
        Me.TbpFirstHokm.Controls.Add(Me.CmbRasteh)
        Me.TbpFirstHokm.Controls.Add(Me.Label25)
        Me.TbpFirstHokm.Controls.Add(Me.Label17)
        Me.TbpFirstHokm.Controls.Add(Me.Label15)
        Me.TbpFirstHokm.Controls.Add(Me.CmbMadrak)
        Me.TbpFirstHokm.Controls.Add(Me.GrdinfoHokm)
        Me.TbpFirstHokm.Controls.Add(Me.BtnHesab)
        Me.TbpFirstHokm.Controls.Add(Me.Label23)
        Me.TbpFirstHokm.Controls.Add(Me.NumBedhiDol)
        Me.TbpFirstHokm.Controls.Add(Me.NumBedhiMos)
        Me.TbpFirstHokm.Controls.Add(Me.Label44)
        Me.TbpFirstHokm.Controls.Add(Me.LblGoroh)
        Me.TbpFirstHokm.Controls.Add(Me.NumMabna)
        Me.TbpFirstHokm.Controls.Add(Me.Label1)
        Me.TbpFirstHokm.Controls.Add(Me.TxtPost)
        Me.TbpFirstHokm.Controls.Add(Me.TxtReshteMadrak)
        Me.TbpFirstHokm.Controls.Add(Me.Label43)
        Me.TbpFirstHokm.Controls.Add(Me.Label7)
        Me.TbpFirstHokm.Controls.Add(Me.TxtHBedehiDol)
        Me.TbpFirstHokm.Controls.Add(Me.Label42)
        Me.TbpFirstHokm.Controls.Add(Me.Label5)
        Me.TbpFirstHokm.Controls.Add(Me.TxtHBedehiMos)
        Me.TbpFirstHokm.Controls.Add(Me.Label4)
        Me.TbpFirstHokm.Controls.Add(Me.TxtSnHokm)
        Me.TbpFirstHokm.Controls.Add(Me.Label22)
        Me.TbpFirstHokm.Controls.Add(Me.Label3)
        Me.TbpFirstHokm.Controls.Add(Me.Label6)
        Me.TbpFirstHokm.Controls.Add(Me.numPaye)
        Me.TbpFirstHokm.Controls.Add(Me.Label14)
        Me.TbpFirstHokm.Controls.Add(Me.NumRotbe)
        Me.TbpFirstHokm.Controls.Add(Me.NumGoroh)
        Me.TbpFirstHokm.Location = New System.Drawing.Point(1, 21)
        Me.TbpFirstHokm.Name = "TbpFirstHokm"
        Me.TbpFirstHokm.Size = New System.Drawing.Size(890, 474)
        Me.TbpFirstHokm.TabStop = True
        Me.TbpFirstHokm.Text = "اطلاعات حکم موثر در احتساب تعیین بدهی"
        '
        'TxtSodorHokm
        '
        Me.TxtSodorHokm.Location = New System.Drawing.Point(676, 75)
        Me.TxtSodorHokm.Mask = "1000/00/00"
        Me.TxtSodorHokm.MaxLength = 10
        Me.TxtSodorHokm.Name = "TxtSodorHokm"
        Me.TxtSodorHokm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSodorHokm.Size = New System.Drawing.Size(100, 21)
        Me.TxtSodorHokm.TabIndex = 2
        Me.TxtSodorHokm.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.TxtSodorHokm.UseCompatibleTextRendering = False
        Me.TxtSodorHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtEjraHokm
        '
        Me.TxtEjraHokm.Location = New System.Drawing.Point(676, 21)
        Me.TxtEjraHokm.Mask = "13_/_/_"
        Me.TxtEjraHokm.MaxLength = 10
        Me.TxtEjraHokm.Name = "TxtEjraHokm"
        Me.TxtEjraHokm.Numeric = True
        Me.TxtEjraHokm.Size = New System.Drawing.Size(100, 21)
        Me.TxtEjraHokm.TabIndex = 0
        Me.TxtEjraHokm.TextAlignment = Janus.Windows.GridEX.TextAlignment.[Near]
        Me.TxtEjraHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbMaghta
        '
        Me.CmbMaghta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMaghta.Enabled = False
        Me.CmbMaghta.Location = New System.Drawing.Point(606, 372)
        Me.CmbMaghta.Name = "CmbMaghta"
        Me.CmbMaghta.ReadOnly = True
        Me.CmbMaghta.Size = New System.Drawing.Size(170, 21)
        Me.CmbMaghta.TabIndex = 12
        Me.CmbMaghta.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTypeEstestekhdam
        '
        Me.CmbTypeEstestekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeEstestekhdam.Enabled = False
        Me.CmbTypeEstestekhdam.Location = New System.Drawing.Point(606, 399)
        Me.CmbTypeEstestekhdam.Name = "CmbTypeEstestekhdam"
        Me.CmbTypeEstestekhdam.ReadOnly = True
        Me.CmbTypeEstestekhdam.Size = New System.Drawing.Size(170, 21)
        Me.CmbTypeEstestekhdam.TabIndex = 42
        Me.CmbTypeEstestekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaahol.Enabled = False
        Me.CmbTaahol.Location = New System.Drawing.Point(606, 426)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.ReadOnly = True
        Me.CmbTaahol.Size = New System.Drawing.Size(170, 21)
        Me.CmbTaahol.TabIndex = 42
        Me.CmbTaahol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRotbeHerfei
        '
        Me.CmbRotbeHerfei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeHerfei.Enabled = False
        Me.CmbRotbeHerfei.Location = New System.Drawing.Point(606, 318)
        Me.CmbRotbeHerfei.Name = "CmbRotbeHerfei"
        Me.CmbRotbeHerfei.ReadOnly = True
        Me.CmbRotbeHerfei.Size = New System.Drawing.Size(170, 21)
        Me.CmbRotbeHerfei.TabIndex = 11
        Me.CmbRotbeHerfei.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRank
        '
        Me.CmbRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRank.Enabled = False
        Me.CmbRank.Location = New System.Drawing.Point(606, 454)
        Me.CmbRank.Name = "CmbRank"
        Me.CmbRank.ReadOnly = True
        Me.CmbRank.Size = New System.Drawing.Size(170, 21)
        Me.CmbRank.TabIndex = 10
        Me.CmbRank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.Enabled = False
        Me.CmbRotbe.Location = New System.Drawing.Point(606, 291)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.ReadOnly = True
        Me.CmbRotbe.Size = New System.Drawing.Size(170, 21)
        Me.CmbRotbe.TabIndex = 10
        Me.CmbRotbe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(779, 375)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "مقطع محل خدمت :"
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(786, 431)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(73, 13)
        Me.Label45.TabIndex = 39
        Me.Label45.Text = "وضعیت تاهل :"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(779, 323)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "رتبه شغلی حرفه ای :"
        '
        'LblRank
        '
        Me.LblRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRank.AutoSize = True
        Me.LblRank.BackColor = System.Drawing.Color.Transparent
        Me.LblRank.Location = New System.Drawing.Point(779, 459)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(58, 13)
        Me.LblRank.TabIndex = 38
        Me.LblRank.Text = "رتبه معلم :"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(782, 404)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 13)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "نوع استخدام :"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(779, 296)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "رتبه شغلی :"
        '
        'CmbReshtehShoghli
        '
        Me.CmbReshtehShoghli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbReshtehShoghli.Enabled = False
        Me.CmbReshtehShoghli.Location = New System.Drawing.Point(606, 264)
        Me.CmbReshtehShoghli.Name = "CmbReshtehShoghli"
        Me.CmbReshtehShoghli.ReadOnly = True
        Me.CmbReshtehShoghli.Size = New System.Drawing.Size(170, 21)
        Me.CmbReshtehShoghli.TabIndex = 9
        Me.CmbReshtehShoghli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRasteh
        '
        Me.CmbRasteh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRasteh.Enabled = False
        Me.CmbRasteh.Location = New System.Drawing.Point(606, 237)
        Me.CmbRasteh.Name = "CmbRasteh"
        Me.CmbRasteh.ReadOnly = True
        Me.CmbRasteh.Size = New System.Drawing.Size(170, 21)
        Me.CmbRasteh.TabIndex = 8
        Me.CmbRasteh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(779, 242)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "رسته :"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(779, 267)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "رشته شغلی :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(779, 213)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "پست  :"
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.Enabled = False
        Me.CmbMadrak.Location = New System.Drawing.Point(606, 156)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.ReadOnly = True
        Me.CmbMadrak.Size = New System.Drawing.Size(170, 21)
        Me.CmbMadrak.TabIndex = 5
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrdinfoHokm
        '
        Me.GrdinfoHokm.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoHokm.AlternatingColors = True
        Me.GrdinfoHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoHokm.AutoEdit = True
        Me.GrdinfoHokm.ColumnAutoResize = True
        Me.Cmdmng.SetContextMenu(Me.GrdinfoHokm, Me.CntuHokm)
        GrdinfoHokm_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoHokm_DesignTimeLayout.LayoutString")
        Me.GrdinfoHokm.DesignTimeLayout = GrdinfoHokm_DesignTimeLayout
        Me.GrdinfoHokm.GroupByBoxVisible = False
        Me.GrdinfoHokm.Location = New System.Drawing.Point(7, 21)
        Me.GrdinfoHokm.Name = "GrdinfoHokm"
        Me.GrdinfoHokm.Size = New System.Drawing.Size(585, 251)
        Me.GrdinfoHokm.TabIndex = 30
        Me.GrdinfoHokm.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoHokm.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.GrdinfoHokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdinfoHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnHesab
        '
        Me.BtnHesab.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnHesab.Location = New System.Drawing.Point(18, 432)
        Me.BtnHesab.Name = "BtnHesab"
        Me.BtnHesab.Size = New System.Drawing.Size(132, 21)
        Me.BtnHesab.TabIndex = 16
        Me.BtnHesab.Text = "ثبت حكم"
        Me.BtnHesab.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(779, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "شماره حكم : "
        '
        'NumBedhiDol
        '
        Me.NumBedhiDol.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NumBedhiDol.Enabled = False
        Me.NumBedhiDol.Location = New System.Drawing.Point(199, 380)
        Me.NumBedhiDol.Name = "NumBedhiDol"
        Me.NumBedhiDol.ReadOnly = True
        Me.NumBedhiDol.Size = New System.Drawing.Size(151, 21)
        Me.NumBedhiDol.TabIndex = 14
        Me.NumBedhiDol.Text = "0"
        Me.NumBedhiDol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumBedhiMos
        '
        Me.NumBedhiMos.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NumBedhiMos.Enabled = False
        Me.NumBedhiMos.Location = New System.Drawing.Point(199, 327)
        Me.NumBedhiMos.Name = "NumBedhiMos"
        Me.NumBedhiMos.ReadOnly = True
        Me.NumBedhiMos.Size = New System.Drawing.Size(151, 21)
        Me.NumBedhiMos.TabIndex = 14
        Me.NumBedhiMos.Text = "0"
        Me.NumBedhiMos.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(779, 351)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(31, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "رتبه :"
        '
        'LblGoroh
        '
        Me.LblGoroh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGoroh.AutoSize = True
        Me.LblGoroh.BackColor = System.Drawing.Color.Transparent
        Me.LblGoroh.ForeColor = System.Drawing.Color.Black
        Me.LblGoroh.Location = New System.Drawing.Point(779, 107)
        Me.LblGoroh.Name = "LblGoroh"
        Me.LblGoroh.Size = New System.Drawing.Size(34, 13)
        Me.LblGoroh.TabIndex = 0
        Me.LblGoroh.Text = "گروه :"
        '
        'NumMabna
        '
        Me.NumMabna.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NumMabna.Enabled = False
        Me.NumMabna.Location = New System.Drawing.Point(199, 299)
        Me.NumMabna.Name = "NumMabna"
        Me.NumMabna.ReadOnly = True
        Me.NumMabna.Size = New System.Drawing.Size(151, 21)
        Me.NumMabna.TabIndex = 13
        Me.NumMabna.Text = "0"
        Me.NumMabna.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(356, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "مبنای محاسبه :"
        '
        'TxtPost
        '
        Me.TxtPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPost.Enabled = False
        Me.TxtPost.Location = New System.Drawing.Point(606, 210)
        Me.TxtPost.Name = "TxtPost"
        Me.TxtPost.ReadOnly = True
        Me.TxtPost.Size = New System.Drawing.Size(170, 21)
        Me.TxtPost.TabIndex = 6
        Me.TxtPost.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Enabled = False
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(606, 183)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(170, 21)
        Me.TxtReshteMadrak.TabIndex = 6
        Me.TxtReshteMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(356, 411)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(220, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "میزان بدهی ( سهم دولت ) به حروف (به ریال ):"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(356, 358)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(239, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "میزان بدهی ( سهم مستخدم ) به حروف (به ریال ):"
        '
        'TxtHBedehiDol
        '
        Me.TxtHBedehiDol.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.TxtHBedehiDol.Enabled = False
        Me.TxtHBedehiDol.Location = New System.Drawing.Point(7, 407)
        Me.TxtHBedehiDol.Name = "TxtHBedehiDol"
        Me.TxtHBedehiDol.ReadOnly = True
        Me.TxtHBedehiDol.Size = New System.Drawing.Size(343, 21)
        Me.TxtHBedehiDol.TabIndex = 15
        Me.TxtHBedehiDol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(356, 385)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(138, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "میزان بدهی ( سهم دولت ) :"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(356, 332)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "میزان بدهی ( سهم مستخدم ) :"
        '
        'TxtHBedehiMos
        '
        Me.TxtHBedehiMos.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.TxtHBedehiMos.Enabled = False
        Me.TxtHBedehiMos.Location = New System.Drawing.Point(7, 354)
        Me.TxtHBedehiMos.Name = "TxtHBedehiMos"
        Me.TxtHBedehiMos.ReadOnly = True
        Me.TxtHBedehiMos.Size = New System.Drawing.Size(343, 21)
        Me.TxtHBedehiMos.TabIndex = 15
        Me.TxtHBedehiMos.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(782, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "پایه :"
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Enabled = False
        Me.TxtSnHokm.Location = New System.Drawing.Point(676, 48)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.ReadOnly = True
        Me.TxtSnHokm.Size = New System.Drawing.Size(100, 21)
        Me.TxtSnHokm.TabIndex = 1
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(779, 156)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "مدرك تحصیلی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(779, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "تاریخ اجرا حكم :"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(779, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "تاریخ صدور حكم :"
        '
        'numPaye
        '
        Me.numPaye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPaye.Enabled = False
        Me.numPaye.Location = New System.Drawing.Point(732, 129)
        Me.numPaye.Maximum = 120000000
        Me.numPaye.Name = "numPaye"
        Me.numPaye.ReadOnly = True
        Me.numPaye.Size = New System.Drawing.Size(44, 21)
        Me.numPaye.TabIndex = 4
        Me.numPaye.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numPaye.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(779, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "رشته تحصیلی :"
        '
        'NumRotbe
        '
        Me.NumRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRotbe.Enabled = False
        Me.NumRotbe.Location = New System.Drawing.Point(732, 346)
        Me.NumRotbe.Maximum = 20
        Me.NumRotbe.Name = "NumRotbe"
        Me.NumRotbe.ReadOnly = True
        Me.NumRotbe.Size = New System.Drawing.Size(44, 21)
        Me.NumRotbe.TabIndex = 3
        Me.NumRotbe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumRotbe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumGoroh
        '
        Me.NumGoroh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGoroh.Enabled = False
        Me.NumGoroh.Location = New System.Drawing.Point(732, 102)
        Me.NumGoroh.Maximum = 20
        Me.NumGoroh.Name = "NumGoroh"
        Me.NumGoroh.ReadOnly = True
        Me.NumGoroh.Size = New System.Drawing.Size(44, 21)
        Me.NumGoroh.TabIndex = 3
        Me.NumGoroh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumGoroh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Office2003
        Me.UiGroupBox2.Controls.Add(Me.TxtDtBorn)
        Me.UiGroupBox2.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox2.Controls.Add(Me.TxtName)
        Me.UiGroupBox2.Controls.Add(Me.TxtMborn)
        Me.UiGroupBox2.Controls.Add(Me.TxtMSodor)
        Me.UiGroupBox2.Controls.Add(Me.TxtShSh)
        Me.UiGroupBox2.Controls.Add(Me.TxtNFather)
        Me.UiGroupBox2.Controls.Add(Me.TxtCode)
        Me.UiGroupBox2.Controls.Add(Me.Label2)
        Me.UiGroupBox2.Controls.Add(Me.Label16)
        Me.UiGroupBox2.Controls.Add(Me.Label13)
        Me.UiGroupBox2.Controls.Add(Me.Label12)
        Me.UiGroupBox2.Controls.Add(Me.Label8)
        Me.UiGroupBox2.Controls.Add(Me.Label11)
        Me.UiGroupBox2.Controls.Add(Me.Label9)
        Me.UiGroupBox2.Controls.Add(Me.Label10)
        Me.UiGroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(892, 85)
        Me.UiGroupBox2.TabIndex = 3
        Me.UiGroupBox2.Text = "مشخصات پرسنل"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtDtBorn
        '
        Me.TxtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtBorn.Enabled = False
        Me.TxtDtBorn.Location = New System.Drawing.Point(702, 50)
        Me.TxtDtBorn.Mask = "1000/00/00"
        Me.TxtDtBorn.Name = "TxtDtBorn"
        Me.TxtDtBorn.ReadOnly = True
        Me.TxtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtBorn.Size = New System.Drawing.Size(75, 21)
        Me.TxtDtBorn.TabIndex = 43
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Enabled = False
        Me.TxtFamily.Location = New System.Drawing.Point(251, 24)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(100, 21)
        Me.TxtFamily.TabIndex = 4
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(471, 24)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(100, 21)
        Me.TxtName.TabIndex = 4
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Enabled = False
        Me.TxtMborn.Location = New System.Drawing.Point(63, 51)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.ReadOnly = True
        Me.TxtMborn.Size = New System.Drawing.Size(100, 21)
        Me.TxtMborn.TabIndex = 4
        Me.TxtMborn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtMSodor
        '
        Me.TxtMSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMSodor.Enabled = False
        Me.TxtMSodor.Location = New System.Drawing.Point(251, 51)
        Me.TxtMSodor.Name = "TxtMSodor"
        Me.TxtMSodor.ReadOnly = True
        Me.TxtMSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtMSodor.TabIndex = 4
        Me.TxtMSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtShSh
        '
        Me.TxtShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShSh.Enabled = False
        Me.TxtShSh.Location = New System.Drawing.Point(471, 51)
        Me.TxtShSh.Name = "TxtShSh"
        Me.TxtShSh.ReadOnly = True
        Me.TxtShSh.Size = New System.Drawing.Size(100, 21)
        Me.TxtShSh.TabIndex = 4
        Me.TxtShSh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Enabled = False
        Me.TxtNFather.Location = New System.Drawing.Point(63, 24)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(100, 21)
        Me.TxtNFather.TabIndex = 4
        Me.TxtNFather.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Enabled = False
        Me.TxtCode.Location = New System.Drawing.Point(677, 21)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 4
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(169, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "محل تولد :"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(783, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "تاریخ تولد :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(167, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "نام پدر :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(357, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "محل صدور :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(783, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "شماره پرسنلی :"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(577, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "شماره شناسنامه :"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(357, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "نام خانوادگی :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(577, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "نام :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(37, 605)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnStage
        '
        Me.BtnStage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnStage.Location = New System.Drawing.Point(138, 605)
        Me.BtnStage.Name = "BtnStage"
        Me.BtnStage.Size = New System.Drawing.Size(75, 23)
        Me.BtnStage.TabIndex = 1
        Me.BtnStage.Text = "&تایید"
        Me.BtnStage.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(239, 605)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'Cmdmng
        '
        Me.Cmdmng.BottomRebar = Me.BottomRebar1
        Me.Cmdmng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnPrint, Me.BtnReload, Me.BtnReciveHokm})
        Me.Cmdmng.ContainerControl = Me
        Me.Cmdmng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu, Me.CntuHokm})
        Me.Cmdmng.EditContextMenu.Key = ""
        Me.Cmdmng.Id = New System.Guid("63f6835e-208c-42f7-afd8-75ce835d992c")
        Me.Cmdmng.LeftRebar = Me.LeftRebar1
        Me.Cmdmng.RightRebar = Me.RightRebar1
        Me.Cmdmng.TopRebar = Me.TopRebar1
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.Cmdmng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.Separator1, Me.BtnPrint1})
        Me.CntMnu.Key = "CntMnu"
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
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'BtnPrint1
        '
        Me.BtnPrint1.Key = "BtnPrint"
        Me.BtnPrint1.Name = "BtnPrint1"
        '
        'CntuHokm
        '
        Me.CntuHokm.CommandManager = Me.Cmdmng
        Me.CntuHokm.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnReload1, Me.BtnReciveHokm1})
        Me.CntuHokm.Key = "CntuHokm"
        '
        'BtnReload1
        '
        Me.BtnReload1.Key = "BtnReload"
        Me.BtnReload1.Name = "BtnReload1"
        '
        'BtnReciveHokm1
        '
        Me.BtnReciveHokm1.Key = "BtnReciveHokm"
        Me.BtnReciveHokm1.Name = "BtnReciveHokm1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.Cmdmng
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
        'BtnPrint
        '
        Me.BtnPrint.Key = "BtnPrint"
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Text = "چاپ"
        '
        'BtnReload
        '
        Me.BtnReload.Key = "BtnReload"
        Me.BtnReload.Name = "BtnReload"
        Me.BtnReload.Text = "دریافت مجدد حکم"
        '
        'BtnReciveHokm
        '
        Me.BtnReciveHokm.Key = "BtnReciveHokm"
        Me.BtnReciveHokm.Name = "BtnReciveHokm"
        Me.BtnReciveHokm.Text = "تغذیه مجدد احکام از طریق فایل"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.Cmdmng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.Cmdmng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.Cmdmng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(923, 0)
        '
        'MaskedEditBox1
        '
        Me.MaskedEditBox1.Location = New System.Drawing.Point(669, 68)
        Me.MaskedEditBox1.Mask = "1000/00/00"
        Me.MaskedEditBox1.MaxLength = 10
        Me.MaskedEditBox1.Name = "MaskedEditBox1"
        Me.MaskedEditBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaskedEditBox1.Size = New System.Drawing.Size(100, 20)
        Me.MaskedEditBox1.TabIndex = 55
        Me.MaskedEditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.MaskedEditBox1.UseCompatibleTextRendering = False
        Me.MaskedEditBox1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'MaskedEditBox2
        '
        Me.MaskedEditBox2.Location = New System.Drawing.Point(669, 14)
        Me.MaskedEditBox2.Mask = "13_/_/_"
        Me.MaskedEditBox2.MaxLength = 10
        Me.MaskedEditBox2.Name = "MaskedEditBox2"
        Me.MaskedEditBox2.Numeric = True
        Me.MaskedEditBox2.Size = New System.Drawing.Size(100, 20)
        Me.MaskedEditBox2.TabIndex = 49
        Me.MaskedEditBox2.TextAlignment = Janus.Windows.GridEX.TextAlignment.[Near]
        Me.MaskedEditBox2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiComboBox1
        '
        Me.UiComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox1.Enabled = False
        Me.UiComboBox1.Location = New System.Drawing.Point(599, 338)
        Me.UiComboBox1.Name = "UiComboBox1"
        Me.UiComboBox1.ReadOnly = True
        Me.UiComboBox1.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox1.TabIndex = 65
        Me.UiComboBox1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiComboBox2
        '
        Me.UiComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox2.Enabled = False
        Me.UiComboBox2.Location = New System.Drawing.Point(707, 365)
        Me.UiComboBox2.Name = "UiComboBox2"
        Me.UiComboBox2.ReadOnly = True
        Me.UiComboBox2.Size = New System.Drawing.Size(62, 20)
        Me.UiComboBox2.TabIndex = 78
        Me.UiComboBox2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiComboBox3
        '
        Me.UiComboBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox3.Enabled = False
        Me.UiComboBox3.Location = New System.Drawing.Point(599, 311)
        Me.UiComboBox3.Name = "UiComboBox3"
        Me.UiComboBox3.ReadOnly = True
        Me.UiComboBox3.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox3.TabIndex = 64
        Me.UiComboBox3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiComboBox4
        '
        Me.UiComboBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox4.Enabled = False
        Me.UiComboBox4.Location = New System.Drawing.Point(599, 284)
        Me.UiComboBox4.Name = "UiComboBox4"
        Me.UiComboBox4.ReadOnly = True
        Me.UiComboBox4.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox4.TabIndex = 63
        Me.UiComboBox4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(772, 341)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "مقطع محل خدمت :"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(772, 316)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 13)
        Me.Label26.TabIndex = 74
        Me.Label26.Text = "رتبه شغلی حرفه ای :"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(772, 369)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 76
        Me.Label27.Text = "وضعیت تاهل :"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(772, 289)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 13)
        Me.Label28.TabIndex = 75
        Me.Label28.Text = "رتبه شغلی :"
        '
        'UiComboBox5
        '
        Me.UiComboBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox5.Enabled = False
        Me.UiComboBox5.Location = New System.Drawing.Point(599, 257)
        Me.UiComboBox5.Name = "UiComboBox5"
        Me.UiComboBox5.ReadOnly = True
        Me.UiComboBox5.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox5.TabIndex = 62
        Me.UiComboBox5.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiComboBox6
        '
        Me.UiComboBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox6.Enabled = False
        Me.UiComboBox6.Location = New System.Drawing.Point(599, 230)
        Me.UiComboBox6.Name = "UiComboBox6"
        Me.UiComboBox6.ReadOnly = True
        Me.UiComboBox6.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox6.TabIndex = 61
        Me.UiComboBox6.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(772, 235)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 13)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = "رسته :"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(772, 260)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 13)
        Me.Label30.TabIndex = 73
        Me.Label30.Text = "رشته شغلی :"
        '
        'UiComboBox7
        '
        Me.UiComboBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox7.Enabled = False
        Me.UiComboBox7.Location = New System.Drawing.Point(599, 203)
        Me.UiComboBox7.Name = "UiComboBox7"
        Me.UiComboBox7.ReadOnly = True
        Me.UiComboBox7.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox7.TabIndex = 60
        Me.UiComboBox7.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(772, 206)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 13)
        Me.Label31.TabIndex = 71
        Me.Label31.Text = "پست  :"
        '
        'UiComboBox8
        '
        Me.UiComboBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiComboBox8.Enabled = False
        Me.UiComboBox8.Location = New System.Drawing.Point(599, 149)
        Me.UiComboBox8.Name = "UiComboBox8"
        Me.UiComboBox8.ReadOnly = True
        Me.UiComboBox8.Size = New System.Drawing.Size(170, 20)
        Me.UiComboBox8.TabIndex = 58
        Me.UiComboBox8.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GridEX1
        '
        Me.GridEX1.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX1.AutoEdit = True
        Me.GridEX1.ColumnAutoResize = True
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(11, 14)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(500, 234)
        Me.GridEX1.TabIndex = 70
        Me.GridEX1.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX1.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEX1.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiButton1
        '
        Me.UiButton1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.UiButton1.Location = New System.Drawing.Point(11, 356)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Size = New System.Drawing.Size(132, 21)
        Me.UiButton1.TabIndex = 69
        Me.UiButton1.Text = "ثبت حكم"
        Me.UiButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(772, 46)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 13)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "شماره حكم : "
        '
        'EditBox1
        '
        Me.EditBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.EditBox1.Enabled = False
        Me.EditBox1.Location = New System.Drawing.Point(203, 299)
        Me.EditBox1.Name = "EditBox1"
        Me.EditBox1.ReadOnly = True
        Me.EditBox1.Size = New System.Drawing.Size(151, 20)
        Me.EditBox1.TabIndex = 67
        Me.EditBox1.Text = "0"
        Me.EditBox1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(772, 100)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 13)
        Me.Label33.TabIndex = 48
        Me.Label33.Text = "گروه :"
        '
        'EditBox2
        '
        Me.EditBox2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.EditBox2.Enabled = False
        Me.EditBox2.Location = New System.Drawing.Point(203, 271)
        Me.EditBox2.Name = "EditBox2"
        Me.EditBox2.ReadOnly = True
        Me.EditBox2.Size = New System.Drawing.Size(151, 20)
        Me.EditBox2.TabIndex = 66
        Me.EditBox2.Text = "0"
        Me.EditBox2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(360, 276)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 13)
        Me.Label34.TabIndex = 46
        Me.Label34.Text = "مبنای محاسبه :"
        '
        'EditBox3
        '
        Me.EditBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBox3.Enabled = False
        Me.EditBox3.Location = New System.Drawing.Point(599, 176)
        Me.EditBox3.Name = "EditBox3"
        Me.EditBox3.ReadOnly = True
        Me.EditBox3.Size = New System.Drawing.Size(170, 20)
        Me.EditBox3.TabIndex = 59
        Me.EditBox3.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(360, 331)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(149, 13)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "میزان بدهی به حروف (به ریال ):"
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(360, 304)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(66, 13)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "میزان بدهی :"
        '
        'EditBox4
        '
        Me.EditBox4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.EditBox4.Enabled = False
        Me.EditBox4.Location = New System.Drawing.Point(11, 326)
        Me.EditBox4.Name = "EditBox4"
        Me.EditBox4.ReadOnly = True
        Me.EditBox4.Size = New System.Drawing.Size(343, 20)
        Me.EditBox4.TabIndex = 68
        Me.EditBox4.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(775, 127)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(30, 13)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "پایه :"
        '
        'EditBox5
        '
        Me.EditBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBox5.Enabled = False
        Me.EditBox5.Location = New System.Drawing.Point(669, 41)
        Me.EditBox5.Name = "EditBox5"
        Me.EditBox5.ReadOnly = True
        Me.EditBox5.Size = New System.Drawing.Size(100, 20)
        Me.EditBox5.TabIndex = 54
        Me.EditBox5.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(772, 149)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(76, 13)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "مدرك تحصیلی :"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(772, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(81, 13)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "تاریخ اجرا حكم :"
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(772, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 13)
        Me.Label40.TabIndex = 53
        Me.Label40.Text = "تاریخ صدور حكم :"
        '
        'IntegerUpDown1
        '
        Me.IntegerUpDown1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IntegerUpDown1.Enabled = False
        Me.IntegerUpDown1.Location = New System.Drawing.Point(725, 122)
        Me.IntegerUpDown1.Maximum = 120000000
        Me.IntegerUpDown1.Name = "IntegerUpDown1"
        Me.IntegerUpDown1.ReadOnly = True
        Me.IntegerUpDown1.Size = New System.Drawing.Size(44, 20)
        Me.IntegerUpDown1.TabIndex = 57
        Me.IntegerUpDown1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(772, 181)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 51
        Me.Label41.Text = "رشته تحصیلی :"
        '
        'IntegerUpDown2
        '
        Me.IntegerUpDown2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IntegerUpDown2.Enabled = False
        Me.IntegerUpDown2.Location = New System.Drawing.Point(725, 95)
        Me.IntegerUpDown2.Maximum = 120000000
        Me.IntegerUpDown2.Name = "IntegerUpDown2"
        Me.IntegerUpDown2.ReadOnly = True
        Me.IntegerUpDown2.Size = New System.Drawing.Size(44, 20)
        Me.IntegerUpDown2.TabIndex = 56
        Me.IntegerUpDown2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'FrmBedhiOKosorStage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(923, 631)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBedhiOKosorStage"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "فرم محاسبه بدهی و كسور"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpSavabegh.ResumeLayout(False)
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFirstHokm.ResumeLayout(False)
        Me.TbpFirstHokm.PerformLayout()
        CType(Me.GrdinfoHokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntuHokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
