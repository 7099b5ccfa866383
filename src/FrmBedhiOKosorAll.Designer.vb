Partial Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBedhiOKosorAll))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.TbMain = New Janus.Windows.UI.Tab.UITab
        Me.TbpDetail = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdInfo_History = New Janus.Windows.GridEX.GridEX
        Me.TbpHokm = New Janus.Windows.UI.Tab.UITabPage
        Me.Grdinfo_Hokm = New Janus.Windows.GridEX.GridEX
        Me.TbpBedehi = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdInfo_Bedhi = New Janus.Windows.GridEX.GridEX
        Me.TxtDtSodor = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblSn = New System.Windows.Forms.Label
        Me.LblDtSodor = New System.Windows.Forms.Label
        Me.GrpInfo = New Janus.Windows.EditControls.UIGroupBox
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
        Me.BtnBefore = New Janus.Windows.EditControls.UIButton
        Me.BtnNext = New Janus.Windows.EditControls.UIButton
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Cmdmng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.SplrHokm = New Janus.Windows.UI.CommandBars.UICommand("SplrHokm")
        Me.BtnReload1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnRecive_By_Delete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRecive_By_Delete")
        Me.BrnReceive_Update1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReceive_Update")
        Me.SplrBedehi = New Janus.Windows.UI.CommandBars.UICommand("SplrBedehi")
        Me.Btn_CalcBedehi_Again2 = New Janus.Windows.UI.CommandBars.UICommand("Btn_CalcBedehi_Again")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnPrint = New Janus.Windows.UI.CommandBars.UICommand("BtnPrint")
        Me.BtnReload = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnRecive_By_Delete = New Janus.Windows.UI.CommandBars.UICommand("BtnRecive_By_Delete")
        Me.BtnReceive_Update = New Janus.Windows.UI.CommandBars.UICommand("BtnReceive_Update")
        Me.Btn_CalcBedehi_Again = New Janus.Windows.UI.CommandBars.UICommand("Btn_CalcBedehi_Again")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnNew2 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit2 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete2 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpDetail.SuspendLayout()
        CType(Me.GrdInfo_History, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpHokm.SuspendLayout()
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpBedehi.SuspendLayout()
        CType(Me.GrdInfo_Bedhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.TxtDtSodor)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.LblSn)
        Me.GrpBack.Controls.Add(Me.LblDtSodor)
        Me.GrpBack.Controls.Add(Me.GrpInfo)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnBefore)
        Me.GrpBack.Controls.Add(Me.BtnNext)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(923, 634)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(12, 107)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(900, 494)
        Me.TbMain.TabIndex = 37
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpDetail, Me.TbpHokm, Me.TbpBedehi})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.OneNote2003
        '
        'TbpDetail
        '
        Me.TbpDetail.Controls.Add(Me.GrdInfo_History)
        Me.TbpDetail.Location = New System.Drawing.Point(1, 21)
        Me.TbpDetail.Name = "TbpDetail"
        Me.TbpDetail.Size = New System.Drawing.Size(898, 472)
        Me.TbpDetail.TabStop = True
        Me.TbpDetail.Text = "اطلاعات سابقه"
        '
        'GrdInfo_History
        '
        Me.GrdInfo_History.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo_History.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo_History.ColumnAutoResize = True
        Me.Cmdmng.SetContextMenu(Me.GrdInfo_History, Me.CntMnu)
        GridEXLayout1.LayoutString = resources.GetString("GrdInfo_History_DesignTimeLayout.LayoutString")
        Me.GrdInfo_History.DesignTimeLayout = GridEXLayout1
        Me.GrdInfo_History.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_History.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfo_History.GroupByBoxVisible = False
        Me.GrdInfo_History.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_History.Name = "GrdInfo_History"
        Me.GrdInfo_History.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowIndex
        Me.GrdInfo_History.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo_History.Size = New System.Drawing.Size(898, 472)
        Me.GrdInfo_History.TabIndex = 36
        Me.GrdInfo_History.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo_History.TableSpacing = 5
        Me.GrdInfo_History.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpHokm
        '
        Me.TbpHokm.Controls.Add(Me.Grdinfo_Hokm)
        Me.TbpHokm.Location = New System.Drawing.Point(1, 21)
        Me.TbpHokm.Name = "TbpHokm"
        Me.TbpHokm.Size = New System.Drawing.Size(898, 472)
        Me.TbpHokm.TabStop = True
        Me.TbpHokm.Text = "مشخصات احکام استخدامی مورد استناد در تعیین بدهی "
        '
        'Grdinfo_Hokm
        '
        Me.Grdinfo_Hokm.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.Grdinfo_Hokm.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.Grdinfo_Hokm.AlternatingColors = True
        Me.Grdinfo_Hokm.AutoEdit = True
        Me.Grdinfo_Hokm.ColumnAutoResize = True
        Me.Cmdmng.SetContextMenu(Me.Grdinfo_Hokm, Me.CntMnu)
        GridEXLayout2.LayoutString = resources.GetString("Grdinfo_Hokm_DesignTimeLayout.LayoutString")
        Me.Grdinfo_Hokm.DesignTimeLayout = GridEXLayout2
        Me.Grdinfo_Hokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grdinfo_Hokm.GroupByBoxVisible = False
        Me.Grdinfo_Hokm.Location = New System.Drawing.Point(0, 0)
        Me.Grdinfo_Hokm.Name = "Grdinfo_Hokm"
        Me.Grdinfo_Hokm.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowIndex
        Me.Grdinfo_Hokm.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.Grdinfo_Hokm.ScrollBars = Janus.Windows.GridEX.ScrollBars.Both
        Me.Grdinfo_Hokm.Size = New System.Drawing.Size(898, 472)
        Me.Grdinfo_Hokm.TabIndex = 31
        Me.Grdinfo_Hokm.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.Grdinfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.Grdinfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpBedehi
        '
        Me.TbpBedehi.Controls.Add(Me.GrdInfo_Bedhi)
        Me.TbpBedehi.Location = New System.Drawing.Point(1, 21)
        Me.TbpBedehi.Name = "TbpBedehi"
        Me.TbpBedehi.Size = New System.Drawing.Size(898, 472)
        Me.TbpBedehi.TabStop = True
        Me.TbpBedehi.Text = "تعیین مقدار بدهی"
        '
        'GrdInfo_Bedhi
        '
        Me.Cmdmng.SetContextMenu(Me.GrdInfo_Bedhi, Me.CntMnu)
        GridEXLayout3.LayoutString = resources.GetString("GrdInfo_Bedhi_DesignTimeLayout.LayoutString")
        Me.GrdInfo_Bedhi.DesignTimeLayout = GridEXLayout3
        Me.GrdInfo_Bedhi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_Bedhi.GroupByBoxVisible = False
        Me.GrdInfo_Bedhi.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_Bedhi.Name = "GrdInfo_Bedhi"
        Me.GrdInfo_Bedhi.Size = New System.Drawing.Size(898, 472)
        Me.GrdInfo_Bedhi.TabIndex = 0
        Me.GrdInfo_Bedhi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.Location = New System.Drawing.Point(578, 607)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.Size = New System.Drawing.Size(74, 21)
        Me.TxtDtSodor.TabIndex = 33
        Me.TxtDtSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(735, 607)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(114, 21)
        Me.TxtSn.TabIndex = 34
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblSn
        '
        Me.LblSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSn.AutoSize = True
        Me.LblSn.BackColor = System.Drawing.Color.Transparent
        Me.LblSn.ForeColor = System.Drawing.Color.Black
        Me.LblSn.Location = New System.Drawing.Point(852, 612)
        Me.LblSn.Name = "LblSn"
        Me.LblSn.Size = New System.Drawing.Size(44, 13)
        Me.LblSn.TabIndex = 31
        Me.LblSn.Text = "شماره :"
        '
        'LblDtSodor
        '
        Me.LblDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtSodor.AutoSize = True
        Me.LblDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblDtSodor.ForeColor = System.Drawing.Color.Black
        Me.LblDtSodor.Location = New System.Drawing.Point(658, 612)
        Me.LblDtSodor.Name = "LblDtSodor"
        Me.LblDtSodor.Size = New System.Drawing.Size(62, 13)
        Me.LblDtSodor.TabIndex = 32
        Me.LblDtSodor.Text = "تاریخ صدور :"
        '
        'GrpInfo
        '
        Me.GrpInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfo.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Header
        Me.GrpInfo.Controls.Add(Me.TxtDtBorn)
        Me.GrpInfo.Controls.Add(Me.TxtFamily)
        Me.GrpInfo.Controls.Add(Me.TxtName)
        Me.GrpInfo.Controls.Add(Me.TxtMborn)
        Me.GrpInfo.Controls.Add(Me.TxtMSodor)
        Me.GrpInfo.Controls.Add(Me.TxtShSh)
        Me.GrpInfo.Controls.Add(Me.TxtNFather)
        Me.GrpInfo.Controls.Add(Me.TxtCode)
        Me.GrpInfo.Controls.Add(Me.Label2)
        Me.GrpInfo.Controls.Add(Me.Label16)
        Me.GrpInfo.Controls.Add(Me.Label13)
        Me.GrpInfo.Controls.Add(Me.Label12)
        Me.GrpInfo.Controls.Add(Me.Label8)
        Me.GrpInfo.Controls.Add(Me.Label11)
        Me.GrpInfo.Controls.Add(Me.Label9)
        Me.GrpInfo.Controls.Add(Me.Label10)
        Me.GrpInfo.Location = New System.Drawing.Point(12, 12)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(900, 85)
        Me.GrpInfo.TabIndex = 3
        Me.GrpInfo.Text = "مشخصات پرسنل"
        Me.GrpInfo.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtDtBorn
        '
        Me.TxtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtBorn.Enabled = False
        Me.TxtDtBorn.Location = New System.Drawing.Point(710, 50)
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
        Me.TxtFamily.Location = New System.Drawing.Point(259, 24)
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
        Me.TxtName.Location = New System.Drawing.Point(479, 24)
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
        Me.TxtMborn.Location = New System.Drawing.Point(71, 51)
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
        Me.TxtMSodor.Location = New System.Drawing.Point(259, 51)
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
        Me.TxtShSh.Location = New System.Drawing.Point(479, 51)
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
        Me.TxtNFather.Location = New System.Drawing.Point(71, 24)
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
        Me.TxtCode.Location = New System.Drawing.Point(685, 21)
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
        Me.Label2.Location = New System.Drawing.Point(177, 56)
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
        Me.Label16.Location = New System.Drawing.Point(791, 53)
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
        Me.Label13.Location = New System.Drawing.Point(175, 29)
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
        Me.Label12.Location = New System.Drawing.Point(365, 56)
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
        Me.Label8.Location = New System.Drawing.Point(791, 26)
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
        Me.Label11.Location = New System.Drawing.Point(585, 56)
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
        Me.Label9.Location = New System.Drawing.Point(365, 29)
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
        Me.Label10.Location = New System.Drawing.Point(585, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "نام :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(37, 608)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnBefore
        '
        Me.BtnBefore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBefore.Location = New System.Drawing.Point(126, 608)
        Me.BtnBefore.Name = "BtnBefore"
        Me.BtnBefore.Size = New System.Drawing.Size(75, 23)
        Me.BtnBefore.TabIndex = 2
        Me.BtnBefore.Text = "مرحله &قبل"
        Me.BtnBefore.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.Location = New System.Drawing.Point(217, 608)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(75, 23)
        Me.BtnNext.TabIndex = 2
        Me.BtnNext.Text = "&مرحله بعد"
        Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'Cmdmng
        '
        Me.Cmdmng.BottomRebar = Me.BottomRebar1
        Me.Cmdmng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnPrint, Me.BtnReload, Me.BtnRecive_By_Delete, Me.BtnReceive_Update, Me.Btn_CalcBedehi_Again})
        Me.Cmdmng.ContainerControl = Me
        Me.Cmdmng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu})
        Me.Cmdmng.EditContextMenu.Key = ""
        Me.Cmdmng.Id = New System.Guid("63f6835e-208c-42f7-afd8-75ce835d992c")
        Me.Cmdmng.LeftRebar = Me.LeftRebar1
        Me.Cmdmng.RightRebar = Me.RightRebar1
        Me.Cmdmng.TopRebar = Me.TopRebar1
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.Cmdmng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.SplrHokm, Me.BtnReload1, Me.BtnRecive_By_Delete1, Me.BrnReceive_Update1, Me.SplrBedehi, Me.Btn_CalcBedehi_Again2})
        Me.CntMnu.Key = "CntMnu"
        Me.CntMnu.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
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
        'SplrHokm
        '
        Me.SplrHokm.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.SplrHokm.Key = "SplrHokm"
        Me.SplrHokm.Name = "SplrHokm"
        '
        'BtnReload1
        '
        Me.BtnReload1.Key = "BtnReload"
        Me.BtnReload1.Name = "BtnReload1"
        '
        'BtnRecive_By_Delete1
        '
        Me.BtnRecive_By_Delete1.Key = "BtnRecive_By_Delete"
        Me.BtnRecive_By_Delete1.Name = "BtnRecive_By_Delete1"
        '
        'BrnReceive_Update1
        '
        Me.BrnReceive_Update1.Key = "BtnReceive_Update"
        Me.BrnReceive_Update1.Name = "BrnReceive_Update1"
        '
        'SplrBedehi
        '
        Me.SplrBedehi.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.SplrBedehi.Key = "SplrBedehi"
        Me.SplrBedehi.Name = "SplrBedehi"
        '
        'Btn_CalcBedehi_Again2
        '
        Me.Btn_CalcBedehi_Again2.Key = "Btn_CalcBedehi_Again"
        Me.Btn_CalcBedehi_Again2.Name = "Btn_CalcBedehi_Again2"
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
        'BtnRecive_By_Delete
        '
        Me.BtnRecive_By_Delete.Key = "BtnRecive_By_Delete"
        Me.BtnRecive_By_Delete.Name = "BtnRecive_By_Delete"
        Me.BtnRecive_By_Delete.Text = "تغذیه مجدد حکم های موردنیاز با حذف حکم های تغذیه شده قبل"
        '
        'BtnReceive_Update
        '
        Me.BtnReceive_Update.Key = "BtnReceive_Update"
        Me.BtnReceive_Update.Name = "BtnReceive_Update"
        Me.BtnReceive_Update.Text = "تغذیه مجدد حکم های موردنیاز با به روزرسانی حکم های تغذیه شده قبل"
        '
        'Btn_CalcBedehi_Again
        '
        Me.Btn_CalcBedehi_Again.Key = "Btn_CalcBedehi_Again"
        Me.Btn_CalcBedehi_Again.Name = "Btn_CalcBedehi_Again"
        Me.Btn_CalcBedehi_Again.Text = "محاسبه مجدد بدهی"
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
        'BtnNew2
        '
        Me.BtnNew2.Key = "BtnNew"
        Me.BtnNew2.Name = "BtnNew2"
        '
        'BtnEdit2
        '
        Me.BtnEdit2.Key = "BtnEdit"
        Me.BtnEdit2.Name = "BtnEdit2"
        '
        'BtnDelete2
        '
        Me.BtnDelete2.Key = "BtnDelete"
        Me.BtnDelete2.Name = "BtnDelete2"
        '
        'FrmBedhiOKosorAll
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(923, 634)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmBedhiOKosorAll"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "فرم محاسبه بدهی و كسور بازنشستگی"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpDetail.ResumeLayout(False)
        CType(Me.GrdInfo_History, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpHokm.ResumeLayout(False)
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpBedehi.ResumeLayout(False)
        CType(Me.GrdInfo_Bedhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
