Partial Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GrdInfoHokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStageFormFiveOne))
        Dim GrdInfoHokmItem_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfoRizKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdinfoFormFiveOne_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfoBedehiKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfoFiBedehiKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GrpBAck = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtDtEnd = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtDt = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtDtStart = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblDt = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.LblPerseneli = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblFamily = New System.Windows.Forms.Label()
        Me.TxtNFather = New System.Windows.Forms.TextBox()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.LblFather = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblSn = New System.Windows.Forms.Label()
        Me.LblDtEnd = New System.Windows.Forms.Label()
        Me.LblDtEjra = New System.Windows.Forms.Label()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpHokm = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrdInfoHokm = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfoHokmItem = New Janus.Windows.GridEX.GridEX()
        Me.TbpRizKosor = New Janus.Windows.UI.Tab.UITabPage()
        Me.TxtDtMoafiatKosor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrdInfoRizKosor = New Janus.Windows.GridEX.GridEX()
        Me.TbpFormFiveOne = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrdinfoFormFiveOne = New Janus.Windows.GridEX.GridEX()
        Me.TbpBedehiKosor = New Janus.Windows.UI.Tab.UITabPage()
        Me.BtnBefore = New Janus.Windows.EditControls.UIButton()
        Me.BtnNext = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.CmdmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CnmMain = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnCalcRetry1 = New Janus.Windows.UI.CommandBars.UICommand("BtnCalcRetry")
        Me.BtnRetryHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryHokm")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnCalcRetry = New Janus.Windows.UI.CommandBars.UICommand("BtnCalcRetry")
        Me.BtnRetryHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryHokm")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.ErrMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrdInfoBedehiKosor = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfoFiBedehiKosor = New Janus.Windows.GridEX.GridEX()
        CType(Me.GrpBAck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBAck.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpHokm.SuspendLayout()
        CType(Me.GrdInfoHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoHokmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpRizKosor.SuspendLayout()
        CType(Me.GrdInfoRizKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormFiveOne.SuspendLayout()
        CType(Me.GrdinfoFormFiveOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpBedehiKosor.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoBedehiKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoFiBedehiKosor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBAck
        '
        Me.GrpBAck.AutoScroll = True
        Me.GrpBAck.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBAck.Controls.Add(Me.TxtDtEnd)
        Me.GrpBAck.Controls.Add(Me.TxtDt)
        Me.GrpBAck.Controls.Add(Me.TxtSn)
        Me.GrpBAck.Controls.Add(Me.TxtDtStart)
        Me.GrpBAck.Controls.Add(Me.LblDt)
        Me.GrpBAck.Controls.Add(Me.UiGroupBox1)
        Me.GrpBAck.Controls.Add(Me.LblSn)
        Me.GrpBAck.Controls.Add(Me.LblDtEnd)
        Me.GrpBAck.Controls.Add(Me.LblDtEjra)
        Me.GrpBAck.Controls.Add(Me.TbMain)
        Me.GrpBAck.Controls.Add(Me.BtnBefore)
        Me.GrpBAck.Controls.Add(Me.BtnNext)
        Me.GrpBAck.Controls.Add(Me.BtnCancel)
        Me.GrpBAck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBAck.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBAck.Location = New System.Drawing.Point(0, 0)
        Me.GrpBAck.Name = "GrpBAck"
        Me.GrpBAck.Size = New System.Drawing.Size(1026, 494)
        Me.GrpBAck.TabIndex = 0
        Me.GrpBAck.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.Enabled = False
        Me.TxtDtEnd.Location = New System.Drawing.Point(682, 463)
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.ReadOnly = True
        Me.TxtDtEnd.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtEnd.TabIndex = 17
        Me.TxtDtEnd.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtDt
        '
        Me.TxtDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDt.Enabled = False
        Me.TxtDt.Location = New System.Drawing.Point(300, 461)
        Me.TxtDt.Name = "TxtDt"
        Me.TxtDt.ReadOnly = True
        Me.TxtDt.Size = New System.Drawing.Size(100, 21)
        Me.TxtDt.TabIndex = 17
        Me.TxtDt.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Enabled = False
        Me.TxtSn.Location = New System.Drawing.Point(477, 461)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.ReadOnly = True
        Me.TxtSn.Size = New System.Drawing.Size(100, 21)
        Me.TxtSn.TabIndex = 17
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.Enabled = False
        Me.TxtDtStart.Location = New System.Drawing.Point(851, 463)
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.ReadOnly = True
        Me.TxtDtStart.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtStart.TabIndex = 17
        Me.TxtDtStart.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDt
        '
        Me.LblDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDt.AutoSize = True
        Me.LblDt.BackColor = System.Drawing.Color.Transparent
        Me.LblDt.Location = New System.Drawing.Point(404, 466)
        Me.LblDt.Name = "LblDt"
        Me.LblDt.Size = New System.Drawing.Size(62, 13)
        Me.LblDt.TabIndex = 9
        Me.LblDt.Text = "تاریخ صدور :"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.LblPerseneli)
        Me.UiGroupBox1.Controls.Add(Me.TxtCode)
        Me.UiGroupBox1.Controls.Add(Me.LblName)
        Me.UiGroupBox1.Controls.Add(Me.LblFamily)
        Me.UiGroupBox1.Controls.Add(Me.TxtNFather)
        Me.UiGroupBox1.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox1.Controls.Add(Me.LblFather)
        Me.UiGroupBox1.Controls.Add(Me.TxtName)
        Me.UiGroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(1015, 51)
        Me.UiGroupBox1.TabIndex = 16
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.BackColor = System.Drawing.Color.Transparent
        Me.LblPerseneli.Location = New System.Drawing.Point(924, 20)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(69, 13)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(838, 17)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(85, 21)
        Me.TxtCode.TabIndex = 0
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.AutoSize = True
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.Location = New System.Drawing.Point(693, 19)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(27, 13)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.BackColor = System.Drawing.Color.Transparent
        Me.LblFamily.Location = New System.Drawing.Point(387, 20)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(75, 13)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(27, 17)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(111, 21)
        Me.TxtNFather.TabIndex = 3
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(270, 16)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(111, 21)
        Me.TxtFamily.TabIndex = 2
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.BackColor = System.Drawing.Color.Transparent
        Me.LblFather.Location = New System.Drawing.Point(144, 20)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(46, 13)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(576, 17)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(111, 21)
        Me.TxtName.TabIndex = 1
        '
        'LblSn
        '
        Me.LblSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSn.AutoSize = True
        Me.LblSn.BackColor = System.Drawing.Color.Transparent
        Me.LblSn.Location = New System.Drawing.Point(581, 466)
        Me.LblSn.Name = "LblSn"
        Me.LblSn.Size = New System.Drawing.Size(83, 13)
        Me.LblSn.TabIndex = 9
        Me.LblSn.Text = "شماره اندیکاتور :"
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(788, 468)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(57, 13)
        Me.LblDtEnd.TabIndex = 11
        Me.LblDtEnd.Text = "تاریخ پایان :"
        '
        'LblDtEjra
        '
        Me.LblDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEjra.AutoSize = True
        Me.LblDtEjra.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjra.Location = New System.Drawing.Point(955, 468)
        Me.LblDtEjra.Name = "LblDtEjra"
        Me.LblDtEjra.Size = New System.Drawing.Size(66, 13)
        Me.LblDtEjra.TabIndex = 9
        Me.LblDtEjra.Text = "تاریخ شروع :"
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(3, 58)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(1020, 395)
        Me.TbMain.TabIndex = 1
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpHokm, Me.TbpRizKosor, Me.TbpFormFiveOne, Me.TbpBedehiKosor})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpHokm
        '
        Me.TbpHokm.Controls.Add(Me.GrdInfoHokm)
        Me.TbpHokm.Controls.Add(Me.GrdInfoHokmItem)
        Me.TbpHokm.Location = New System.Drawing.Point(1, 21)
        Me.TbpHokm.Name = "TbpHokm"
        Me.TbpHokm.Size = New System.Drawing.Size(1018, 373)
        Me.TbpHokm.TabStop = True
        Me.TbpHokm.Text = "احکام پرسنلی"
        '
        'GrdInfoHokm
        '
        Me.GrdInfoHokm.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoHokm.AlternatingColors = True
        Me.GrdInfoHokm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoHokm.ColumnAutoResize = True
        Me.CmdmMain.SetContextMenu(Me.GrdInfoHokm, Me.CnmMain)
        GrdInfoHokm_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoHokm_DesignTimeLayout.LayoutString")
        Me.GrdInfoHokm.DesignTimeLayout = GrdInfoHokm_DesignTimeLayout
        Me.GrdInfoHokm.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoHokm.GroupByBoxVisible = False
        Me.GrdInfoHokm.Location = New System.Drawing.Point(604, 0)
        Me.GrdInfoHokm.Name = "GrdInfoHokm"
        Me.GrdInfoHokm.Size = New System.Drawing.Size(411, 374)
        Me.GrdInfoHokm.TabIndex = 7
        Me.GrdInfoHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GrdInfoHokmItem
        '
        Me.GrdInfoHokmItem.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoHokmItem.AlternatingColors = True
        Me.GrdInfoHokmItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoHokmItem.AutoEdit = True
        Me.GrdInfoHokmItem.ColumnAutoResize = True
        GrdInfoHokmItem_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoHokmItem_DesignTimeLayout.LayoutString")
        Me.GrdInfoHokmItem.DesignTimeLayout = GrdInfoHokmItem_DesignTimeLayout
        Me.GrdInfoHokmItem.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoHokmItem.GroupByBoxVisible = False
        Me.GrdInfoHokmItem.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoHokmItem.Name = "GrdInfoHokmItem"
        Me.GrdInfoHokmItem.Size = New System.Drawing.Size(598, 374)
        Me.GrdInfoHokmItem.TabIndex = 6
        Me.GrdInfoHokmItem.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoHokmItem.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpRizKosor
        '
        Me.TbpRizKosor.Controls.Add(Me.TxtDtMoafiatKosor)
        Me.TbpRizKosor.Controls.Add(Me.Label1)
        Me.TbpRizKosor.Controls.Add(Me.GrdInfoRizKosor)
        Me.TbpRizKosor.Location = New System.Drawing.Point(1, 21)
        Me.TbpRizKosor.Name = "TbpRizKosor"
        Me.TbpRizKosor.Size = New System.Drawing.Size(1018, 373)
        Me.TbpRizKosor.TabStop = True
        Me.TbpRizKosor.Text = "ریز کسورات متعلقه"
        '
        'TxtDtMoafiatKosor
        '
        Me.TxtDtMoafiatKosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtMoafiatKosor.Enabled = False
        Me.TxtDtMoafiatKosor.Location = New System.Drawing.Point(686, 4)
        Me.TxtDtMoafiatKosor.Name = "TxtDtMoafiatKosor"
        Me.TxtDtMoafiatKosor.ReadOnly = True
        Me.TxtDtMoafiatKosor.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtMoafiatKosor.TabIndex = 19
        Me.TxtDtMoafiatKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(792, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "تاریخ معافیت از پرداخت کسور سهم مستخدم  :"
        '
        'GrdInfoRizKosor
        '
        Me.GrdInfoRizKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoRizKosor.AlternatingColors = True
        Me.GrdInfoRizKosor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoRizKosor.AutoEdit = True
        Me.GrdInfoRizKosor.ColumnAutoResize = True
        Me.GrdInfoRizKosor.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        Me.CmdmMain.SetContextMenu(Me.GrdInfoRizKosor, Me.CnmMain)
        GrdInfoRizKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoRizKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfoRizKosor.DesignTimeLayout = GrdInfoRizKosor_DesignTimeLayout
        Me.GrdInfoRizKosor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoRizKosor.GroupByBoxVisible = False
        Me.GrdInfoRizKosor.Location = New System.Drawing.Point(0, 31)
        Me.GrdInfoRizKosor.Name = "GrdInfoRizKosor"
        Me.GrdInfoRizKosor.Size = New System.Drawing.Size(1018, 342)
        Me.GrdInfoRizKosor.TabIndex = 7
        Me.GrdInfoRizKosor.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoRizKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpFormFiveOne
        '
        Me.TbpFormFiveOne.Controls.Add(Me.GrdinfoFormFiveOne)
        Me.TbpFormFiveOne.Location = New System.Drawing.Point(1, 21)
        Me.TbpFormFiveOne.Name = "TbpFormFiveOne"
        Me.TbpFormFiveOne.Size = New System.Drawing.Size(1018, 373)
        Me.TbpFormFiveOne.TabStop = True
        Me.TbpFormFiveOne.Text = "فرم 5/1"
        '
        'GrdinfoFormFiveOne
        '
        Me.GrdinfoFormFiveOne.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoFormFiveOne.AlternatingColors = True
        Me.GrdinfoFormFiveOne.AutoEdit = True
        Me.GrdinfoFormFiveOne.ColumnAutoResize = True
        Me.CmdmMain.SetContextMenu(Me.GrdinfoFormFiveOne, Me.CnmMain)
        GrdinfoFormFiveOne_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoFormFiveOne_DesignTimeLayout.LayoutString")
        Me.GrdinfoFormFiveOne.DesignTimeLayout = GrdinfoFormFiveOne_DesignTimeLayout
        Me.GrdinfoFormFiveOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdinfoFormFiveOne.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoFormFiveOne.GroupByBoxVisible = False
        Me.GrdinfoFormFiveOne.Location = New System.Drawing.Point(0, 0)
        Me.GrdinfoFormFiveOne.Name = "GrdinfoFormFiveOne"
        Me.GrdinfoFormFiveOne.Size = New System.Drawing.Size(1018, 373)
        Me.GrdinfoFormFiveOne.TabIndex = 7
        Me.GrdinfoFormFiveOne.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoFormFiveOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpBedehiKosor
        '
        Me.TbpBedehiKosor.Controls.Add(Me.GrdInfoFiBedehiKosor)
        Me.TbpBedehiKosor.Controls.Add(Me.GrdInfoBedehiKosor)
        Me.TbpBedehiKosor.Key = "TbpBedehiKosor"
        Me.TbpBedehiKosor.Location = New System.Drawing.Point(1, 21)
        Me.TbpBedehiKosor.Name = "TbpBedehiKosor"
        Me.TbpBedehiKosor.Size = New System.Drawing.Size(1018, 373)
        Me.TbpBedehiKosor.TabStop = True
        Me.TbpBedehiKosor.Text = "بدهی کسور"
        '
        'BtnBefore
        '
        Me.BtnBefore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBefore.Location = New System.Drawing.Point(174, 461)
        Me.BtnBefore.Name = "BtnBefore"
        Me.BtnBefore.Size = New System.Drawing.Size(75, 23)
        Me.BtnBefore.TabIndex = 0
        Me.BtnBefore.Text = "مرحله قبل"
        Me.BtnBefore.Visible = False
        Me.BtnBefore.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.Location = New System.Drawing.Point(93, 461)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(75, 23)
        Me.BtnNext.TabIndex = 0
        Me.BtnNext.Text = "مرحله بعد"
        Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(12, 461)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'CmdmMain
        '
        Me.CmdmMain.BottomRebar = Me.BottomRebar1
        Me.CmdmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnCalcRetry, Me.BtnRetryHokm})
        Me.CmdmMain.ContainerControl = Me
        Me.CmdmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CnmMain})
        Me.CmdmMain.EditContextMenu.Key = ""
        Me.CmdmMain.Id = New System.Guid("35f49362-8442-4455-b3e6-db934c2d8f7e")
        Me.CmdmMain.LeftRebar = Me.LeftRebar1
        Me.CmdmMain.RightRebar = Me.RightRebar1
        Me.CmdmMain.TopRebar = Me.TopRebar1
        Me.CmdmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CnmMain
        '
        Me.CnmMain.CommandManager = Me.CmdmMain
        Me.CnmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.Separator1, Me.BtnCalcRetry1, Me.BtnRetryHokm1})
        Me.CnmMain.Key = "CnmMain"
        Me.CnmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnNew1
        '
        Me.BtnNew1.Key = "BtnNew"
        Me.BtnNew1.Name = "BtnNew1"
        '
        'BtnEdit1
        '
        Me.BtnEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.BtnEdit1.Key = "BtnEdit"
        Me.BtnEdit1.Name = "BtnEdit1"
        '
        'BtnDelete1
        '
        Me.BtnDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.BtnDelete1.Key = "BtnDelete"
        Me.BtnDelete1.Name = "BtnDelete1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'BtnCalcRetry1
        '
        Me.BtnCalcRetry1.Key = "BtnCalcRetry"
        Me.BtnCalcRetry1.Name = "BtnCalcRetry1"
        '
        'BtnRetryHokm1
        '
        Me.BtnRetryHokm1.Key = "BtnRetryHokm"
        Me.BtnRetryHokm1.Name = "BtnRetryHokm1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmdmMain
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 494)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(1026, 0)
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
        'BtnCalcRetry
        '
        Me.BtnCalcRetry.Key = "BtnCalcRetry"
        Me.BtnCalcRetry.Name = "BtnCalcRetry"
        Me.BtnCalcRetry.Text = "محاسبه مجدد"
        '
        'BtnRetryHokm
        '
        Me.BtnRetryHokm.Key = "BtnRetryHokm"
        Me.BtnRetryHokm.Name = "BtnRetryHokm"
        Me.BtnRetryHokm.Text = "دریافت مجدد احکام"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmdmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 494)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmdmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(1026, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 494)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmdmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(1026, 0)
        '
        'ErrMain
        '
        Me.ErrMain.ContainerControl = Me
        Me.ErrMain.RightToLeft = True
        '
        'GrdInfoBedehiKosor
        '
        Me.GrdInfoBedehiKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoBedehiKosor.AlternatingColors = True
        Me.GrdInfoBedehiKosor.ColumnAutoResize = True
        Me.CmdmMain.SetContextMenu(Me.GrdInfoBedehiKosor, Me.CnmMain)
        GrdInfoBedehiKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoBedehiKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfoBedehiKosor.DesignTimeLayout = GrdInfoBedehiKosor_DesignTimeLayout
        Me.GrdInfoBedehiKosor.Dock = System.Windows.Forms.DockStyle.Right
        Me.GrdInfoBedehiKosor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoBedehiKosor.GroupByBoxVisible = False
        Me.GrdInfoBedehiKosor.Location = New System.Drawing.Point(607, 0)
        Me.GrdInfoBedehiKosor.Name = "GrdInfoBedehiKosor"
        Me.GrdInfoBedehiKosor.Size = New System.Drawing.Size(411, 373)
        Me.GrdInfoBedehiKosor.TabIndex = 8
        Me.GrdInfoBedehiKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GrdInfoFiBedehiKosor
        '
        Me.GrdInfoFiBedehiKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoFiBedehiKosor.AlternatingColors = True
        Me.GrdInfoFiBedehiKosor.AutoEdit = True
        Me.GrdInfoFiBedehiKosor.ColumnAutoResize = True
        GrdInfoFiBedehiKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoFiBedehiKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfoFiBedehiKosor.DesignTimeLayout = GrdInfoFiBedehiKosor_DesignTimeLayout
        Me.GrdInfoFiBedehiKosor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoFiBedehiKosor.GroupByBoxVisible = False
        Me.GrdInfoFiBedehiKosor.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoFiBedehiKosor.Name = "GrdInfoFiBedehiKosor"
        Me.GrdInfoFiBedehiKosor.Size = New System.Drawing.Size(600, 374)
        Me.GrdInfoFiBedehiKosor.TabIndex = 9
        Me.GrdInfoFiBedehiKosor.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoFiBedehiKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'FrmStageFormFiveOne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 494)
        Me.Controls.Add(Me.GrpBAck)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "FrmStageFormFiveOne"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.GrpBAck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBAck.ResumeLayout(False)
        Me.GrpBAck.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpHokm.ResumeLayout(False)
        CType(Me.GrdInfoHokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoHokmItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpRizKosor.ResumeLayout(False)
        Me.TbpRizKosor.PerformLayout()
        CType(Me.GrdInfoRizKosor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormFiveOne.ResumeLayout(False)
        CType(Me.GrdinfoFormFiveOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpBedehiKosor.ResumeLayout(False)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoBedehiKosor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoFiBedehiKosor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
