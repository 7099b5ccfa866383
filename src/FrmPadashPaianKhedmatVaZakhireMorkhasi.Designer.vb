Partial Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GrdInfo_Hokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdInfo_Savabegh_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdInfoCalcSavabegh_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPadashPaianKhedmatVaZakhireMorkhasi))
        Dim GrdInfoCalcPadash_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.OffMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtDt = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblDt = New System.Windows.Forms.Label()
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblSn = New System.Windows.Forms.Label()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnBefore = New Janus.Windows.EditControls.UIButton()
        Me.BtnNext = New Janus.Windows.EditControls.UIButton()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpSanavat = New Janus.Windows.UI.Tab.UITabPage()
        Me.SptSanavat = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_Savabegh = New Janus.Windows.GridEX.GridEX()
        Me.GrdInfoCalcSavabegh = New Janus.Windows.GridEX.GridEX()
        Me.TbpPadashPaianKhedmat = New Janus.Windows.UI.Tab.UITabPage()
        Me.SpltHokm = New System.Windows.Forms.SplitContainer()
        Me.SpltHeaderHokm = New System.Windows.Forms.SplitContainer()
        Me.GrdInfo_Hokm = New Janus.Windows.GridEX.GridEX()
        Me.TxtZakhirMorkhasi = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.TxtPadashPaianKhedmatFinal = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.TxtPadashPaianKhedmat = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblPadashPaianKhedmatFinal = New System.Windows.Forms.Label()
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblPadashPaianKhedmat = New System.Windows.Forms.Label()
        Me.LblZakhirMorkhasi = New System.Windows.Forms.Label()
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.EditControls.UIComboBox()
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label()
        Me.GrdInfoCalcPadash = New Janus.Windows.GridEX.GridEX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CmdMng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnReload1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReceiveHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReceiveHokm")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnReload = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReceiveHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnReceiveHokm")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.OffMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpSanavat.SuspendLayout()
        Me.SptSanavat.Panel1.SuspendLayout()
        Me.SptSanavat.Panel2.SuspendLayout()
        Me.SptSanavat.SuspendLayout()
        CType(Me.GrdInfo_Savabegh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoCalcSavabegh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpPadashPaianKhedmat.SuspendLayout()
        Me.SpltHokm.Panel1.SuspendLayout()
        Me.SpltHokm.Panel2.SuspendLayout()
        Me.SpltHokm.SuspendLayout()
        Me.SpltHeaderHokm.Panel1.SuspendLayout()
        Me.SpltHeaderHokm.Panel2.SuspendLayout()
        Me.SpltHeaderHokm.SuspendLayout()
        CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.SuspendLayout()
        CType(Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.SuspendLayout()
        CType(Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.SuspendLayout()
        CType(Me.GrdInfoCalcPadash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OffMain
        '
        Me.OffMain.Form = Me
        Me.OffMain.TitleBarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.OffMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TxtDt)
        Me.GrpBack.Controls.Add(Me.LblDt)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.LblSn)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnBefore)
        Me.GrpBack.Controls.Add(Me.BtnNext)
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.TxtFamily)
        Me.GrpBack.Controls.Add(Me.TxtName)
        Me.GrpBack.Controls.Add(Me.TxtCode)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(929, 511)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'TxtDt
        '
        Me.TxtDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDt.Location = New System.Drawing.Point(486, 485)
        Me.TxtDt.Name = "TxtDt"
        Me.TxtDt.Size = New System.Drawing.Size(92, 21)
        Me.TxtDt.TabIndex = 21
        Me.TxtDt.Visible = False
        Me.TxtDt.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblDt
        '
        Me.LblDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDt.AutoSize = True
        Me.LblDt.BackColor = System.Drawing.Color.Transparent
        Me.LblDt.Location = New System.Drawing.Point(584, 489)
        Me.LblDt.Name = "LblDt"
        Me.LblDt.Size = New System.Drawing.Size(38, 13)
        Me.LblDt.TabIndex = 23
        Me.LblDt.Text = "تاریخ  :"
        Me.LblDt.Visible = False
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(708, 485)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(155, 21)
        Me.TxtSn.TabIndex = 20
        Me.TxtSn.Visible = False
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSn
        '
        Me.LblSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSn.AutoSize = True
        Me.LblSn.BackColor = System.Drawing.Color.Transparent
        Me.LblSn.Location = New System.Drawing.Point(869, 488)
        Me.LblSn.Name = "LblSn"
        Me.LblSn.Size = New System.Drawing.Size(47, 13)
        Me.LblSn.TabIndex = 22
        Me.LblSn.Text = "شماره  :"
        Me.LblSn.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(17, 484)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnBefore
        '
        Me.BtnBefore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBefore.Location = New System.Drawing.Point(120, 485)
        Me.BtnBefore.Name = "BtnBefore"
        Me.BtnBefore.Size = New System.Drawing.Size(75, 23)
        Me.BtnBefore.TabIndex = 3
        Me.BtnBefore.Text = "مرحله قبل"
        Me.BtnBefore.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.PushButton
        Me.BtnNext.Location = New System.Drawing.Point(224, 485)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(75, 23)
        Me.BtnNext.TabIndex = 2
        Me.BtnNext.Text = "مرحله بعد"
        Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(0, 36)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(926, 443)
        Me.TbMain.TabIndex = 0
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpSanavat, Me.TbpPadashPaianKhedmat})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'TbpSanavat
        '
        Me.TbpSanavat.Controls.Add(Me.SptSanavat)
        Me.TbpSanavat.Key = "TbpSanavat"
        Me.TbpSanavat.Location = New System.Drawing.Point(1, 21)
        Me.TbpSanavat.Name = "TbpSanavat"
        Me.TbpSanavat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpSanavat.Size = New System.Drawing.Size(924, 421)
        Me.TbpSanavat.TabStop = True
        Me.TbpSanavat.Text = "تعیین سنوات قابل احتساب"
        '
        'SptSanavat
        '
        Me.SptSanavat.BackColor = System.Drawing.Color.Transparent
        Me.SptSanavat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SptSanavat.Location = New System.Drawing.Point(0, 0)
        Me.SptSanavat.Name = "SptSanavat"
        Me.SptSanavat.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SptSanavat.Panel1
        '
        Me.SptSanavat.Panel1.Controls.Add(Me.GrdInfo_Savabegh)
        Me.SptSanavat.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SptSanavat.Panel1MinSize = 200
        '
        'SptSanavat.Panel2
        '
        Me.SptSanavat.Panel2.AutoScroll = True
        Me.SptSanavat.Panel2.Controls.Add(Me.GrdInfoCalcSavabegh)
        Me.SptSanavat.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SptSanavat.Size = New System.Drawing.Size(924, 421)
        Me.SptSanavat.SplitterDistance = 282
        Me.SptSanavat.SplitterWidth = 10
        Me.SptSanavat.TabIndex = 2
        '
        'GrdInfo_Savabegh
        '
        Me.GrdInfo_Savabegh.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo_Savabegh.AlternatingColors = True
        Me.GrdInfo_Savabegh.AutomaticSort = False
        Me.GrdInfo_Savabegh.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdInfo_Savabegh, Me.CntMnu)
        GrdInfo_Savabegh_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_Savabegh_DesignTimeLayout.LayoutString")
        Me.GrdInfo_Savabegh.DesignTimeLayout = GrdInfo_Savabegh_DesignTimeLayout
        Me.GrdInfo_Savabegh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_Savabegh.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfo_Savabegh.GroupByBoxVisible = False
        Me.GrdInfo_Savabegh.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_Savabegh.Name = "GrdInfo_Savabegh"
        Me.GrdInfo_Savabegh.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrdInfo_Savabegh.Size = New System.Drawing.Size(924, 282)
        Me.GrdInfo_Savabegh.TabIndex = 1
        Me.GrdInfo_Savabegh.UpdateMode = Janus.Windows.GridEX.UpdateMode.WithDataSourceNotifications
        Me.GrdInfo_Savabegh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfoCalcSavabegh
        '
        Me.GrdInfoCalcSavabegh.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoCalcSavabegh.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdInfoCalcSavabegh, Me.CntMnu)
        GrdInfoCalcSavabegh_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoCalcSavabegh_DesignTimeLayout.LayoutString")
        Me.GrdInfoCalcSavabegh.DesignTimeLayout = GrdInfoCalcSavabegh_DesignTimeLayout
        Me.GrdInfoCalcSavabegh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoCalcSavabegh.GroupByBoxVisible = False
        Me.GrdInfoCalcSavabegh.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfoCalcSavabegh.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoCalcSavabegh.Name = "GrdInfoCalcSavabegh"
        Me.GrdInfoCalcSavabegh.Size = New System.Drawing.Size(924, 129)
        Me.GrdInfoCalcSavabegh.TabIndex = 3
        Me.GrdInfoCalcSavabegh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpPadashPaianKhedmat
        '
        Me.TbpPadashPaianKhedmat.Controls.Add(Me.SpltHokm)
        Me.TbpPadashPaianKhedmat.Key = "TbpPadashPaianKhedmat"
        Me.TbpPadashPaianKhedmat.Location = New System.Drawing.Point(1, 21)
        Me.TbpPadashPaianKhedmat.Name = "TbpPadashPaianKhedmat"
        Me.TbpPadashPaianKhedmat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpPadashPaianKhedmat.Size = New System.Drawing.Size(924, 421)
        Me.TbpPadashPaianKhedmat.TabStop = True
        Me.TbpPadashPaianKhedmat.Text = "محاسبه پایان خدمت و ذخیره مرخصی"
        '
        'SpltHokm
        '
        Me.SpltHokm.BackColor = System.Drawing.Color.Transparent
        Me.SpltHokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpltHokm.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SpltHokm.IsSplitterFixed = True
        Me.SpltHokm.Location = New System.Drawing.Point(0, 0)
        Me.SpltHokm.Name = "SpltHokm"
        Me.SpltHokm.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SpltHokm.Panel1
        '
        Me.SpltHokm.Panel1.Controls.Add(Me.SpltHeaderHokm)
        Me.SpltHokm.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltHokm.Panel2
        '
        Me.SpltHokm.Panel2.Controls.Add(Me.GrdInfoCalcPadash)
        Me.SpltHokm.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltHokm.Size = New System.Drawing.Size(924, 421)
        Me.SpltHokm.SplitterDistance = 226
        Me.SpltHokm.SplitterWidth = 8
        Me.SpltHokm.TabIndex = 9
        '
        'SpltHeaderHokm
        '
        Me.SpltHeaderHokm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SpltHeaderHokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpltHeaderHokm.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SpltHeaderHokm.IsSplitterFixed = True
        Me.SpltHeaderHokm.Location = New System.Drawing.Point(0, 0)
        Me.SpltHeaderHokm.Name = "SpltHeaderHokm"
        '
        'SpltHeaderHokm.Panel1
        '
        Me.SpltHeaderHokm.Panel1.Controls.Add(Me.GrdInfo_Hokm)
        Me.SpltHeaderHokm.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltHeaderHokm.Panel2
        '
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.TxtZakhirMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.TxtPadashPaianKhedmatFinal)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.TxtPadashPaianKhedmat)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.UiGroupBox1)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblPadashPaianKhedmatFinal)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblPadashPaianKhedmat)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblZakhirMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.Controls.Add(Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SpltHeaderHokm.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltHeaderHokm.Size = New System.Drawing.Size(924, 226)
        Me.SpltHeaderHokm.SplitterDistance = 656
        Me.SpltHeaderHokm.SplitterWidth = 8
        Me.SpltHeaderHokm.TabIndex = 0
        '
        'GrdInfo_Hokm
        '
        Me.GrdInfo_Hokm.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdInfo_Hokm, Me.CntMnu)
        GrdInfo_Hokm_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_Hokm_DesignTimeLayout.LayoutString")
        Me.GrdInfo_Hokm.DesignTimeLayout = GrdInfo_Hokm_DesignTimeLayout
        Me.GrdInfo_Hokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_Hokm.GroupByBoxVisible = False
        Me.GrdInfo_Hokm.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfo_Hokm.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_Hokm.Name = "GrdInfo_Hokm"
        Me.GrdInfo_Hokm.Size = New System.Drawing.Size(654, 224)
        Me.GrdInfo_Hokm.TabIndex = 1
        Me.GrdInfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.WithDataSourceNotifications
        Me.GrdInfo_Hokm.UpdateOnLeave = False
        Me.GrdInfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtZakhirMorkhasi
        '
        Me.TxtZakhirMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtZakhirMorkhasi.DecimalDigits = 0
        Me.TxtZakhirMorkhasi.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.Numeric
        Me.TxtZakhirMorkhasi.Location = New System.Drawing.Point(10, 350)
        Me.TxtZakhirMorkhasi.Name = "TxtZakhirMorkhasi"
        Me.TxtZakhirMorkhasi.ReadOnly = True
        Me.TxtZakhirMorkhasi.Size = New System.Drawing.Size(155, 21)
        Me.TxtZakhirMorkhasi.TabIndex = 15
        Me.TxtZakhirMorkhasi.Text = "0ريال"
        Me.TxtZakhirMorkhasi.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtZakhirMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtPadashPaianKhedmatFinal
        '
        Me.TxtPadashPaianKhedmatFinal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPadashPaianKhedmatFinal.DecimalDigits = 0
        Me.TxtPadashPaianKhedmatFinal.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.Numeric
        Me.TxtPadashPaianKhedmatFinal.Location = New System.Drawing.Point(10, 206)
        Me.TxtPadashPaianKhedmatFinal.Name = "TxtPadashPaianKhedmatFinal"
        Me.TxtPadashPaianKhedmatFinal.ReadOnly = True
        Me.TxtPadashPaianKhedmatFinal.Size = New System.Drawing.Size(155, 21)
        Me.TxtPadashPaianKhedmatFinal.TabIndex = 15
        Me.TxtPadashPaianKhedmatFinal.Text = "0ريال"
        Me.TxtPadashPaianKhedmatFinal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPadashPaianKhedmatFinal.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtPadashPaianKhedmat
        '
        Me.TxtPadashPaianKhedmat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPadashPaianKhedmat.DecimalDigits = 0
        Me.TxtPadashPaianKhedmat.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.Numeric
        Me.TxtPadashPaianKhedmat.Location = New System.Drawing.Point(10, 159)
        Me.TxtPadashPaianKhedmat.Name = "TxtPadashPaianKhedmat"
        Me.TxtPadashPaianKhedmat.ReadOnly = True
        Me.TxtPadashPaianKhedmat.Size = New System.Drawing.Size(155, 21)
        Me.TxtPadashPaianKhedmat.TabIndex = 15
        Me.TxtPadashPaianKhedmat.Text = "0ريال"
        Me.TxtPadashPaianKhedmat.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPadashPaianKhedmat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlGroup
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.UiGroupBox1.Controls.Add(Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.UiGroupBox1.Controls.Add(Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.UiGroupBox1.Controls.Add(Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Location = New System.Drawing.Point(10, 97)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(245, 56)
        Me.UiGroupBox1.TabIndex = 1
        Me.UiGroupBox1.Text = "ضریب محاسباتی در پاداش"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(127, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 26)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تنظیمات نرم افزار:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.DecimalDigits = 1
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(99, 27)
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.MaxLength = 3
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.ReadOnly = True
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(29, 21)
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 6
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "1.0"
        Me.TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = New Decimal(New Integer() {10, 0, 0, 65536})
        '
        'TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.DecimalDigits = 1
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(23, 27)
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.MaxLength = 3
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ReadOnly = True
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(27, 21)
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 6
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "1.0"
        Me.TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = New Decimal(New Integer() {10, 0, 0, 65536})
        '
        'LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(209, 22)
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(34, 26)
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "پیش فرض:"
        Me.LblZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.DecimalDigits = 1
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(179, 27)
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.MaxLength = 3
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.ReadOnly = True
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(29, 21)
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 6
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "1.0"
        Me.TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = New Decimal(New Integer() {10, 0, 0, 65536})
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(52, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 26)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "مورد تایید کارگزین:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 0)
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(245, 39)
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "بر حسب اطلاعات مورد تایید کارگزین دارای"
        '
        'LblPadashPaianKhedmatFinal
        '
        Me.LblPadashPaianKhedmatFinal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPadashPaianKhedmatFinal.AutoSize = True
        Me.LblPadashPaianKhedmatFinal.BackColor = System.Drawing.Color.Transparent
        Me.LblPadashPaianKhedmatFinal.Location = New System.Drawing.Point(134, 188)
        Me.LblPadashPaianKhedmatFinal.Name = "LblPadashPaianKhedmatFinal"
        Me.LblPadashPaianKhedmatFinal.Size = New System.Drawing.Size(121, 13)
        Me.LblPadashPaianKhedmatFinal.TabIndex = 0
        Me.LblPadashPaianKhedmatFinal.Text = "پاداش پایان خدمت نهایی:"
        '
        'GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.SystemColors.Control
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlGroup
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 42)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(245, 54)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "سنوات نهایی جهت پاداش"
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(25, 20)
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 29
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(36, 21)
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(92, 20)
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 11
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(36, 21)
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(165, 20)
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(36, 21)
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(62, 25)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(24, 13)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "روز:"
        '
        'LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(134, 25)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(25, 13)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "ماه:"
        '
        'LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(207, 25)
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(32, 13)
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "سال:"
        '
        'LblPadashPaianKhedmat
        '
        Me.LblPadashPaianKhedmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPadashPaianKhedmat.AutoSize = True
        Me.LblPadashPaianKhedmat.BackColor = System.Drawing.Color.Transparent
        Me.LblPadashPaianKhedmat.Location = New System.Drawing.Point(164, 164)
        Me.LblPadashPaianKhedmat.Name = "LblPadashPaianKhedmat"
        Me.LblPadashPaianKhedmat.Size = New System.Drawing.Size(92, 13)
        Me.LblPadashPaianKhedmat.TabIndex = 0
        Me.LblPadashPaianKhedmat.Text = "پاداش پایان خدمت:"
        '
        'LblZakhirMorkhasi
        '
        Me.LblZakhirMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblZakhirMorkhasi.AutoSize = True
        Me.LblZakhirMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblZakhirMorkhasi.Location = New System.Drawing.Point(171, 355)
        Me.LblZakhirMorkhasi.Name = "LblZakhirMorkhasi"
        Me.LblZakhirMorkhasi.Size = New System.Drawing.Size(78, 13)
        Me.LblZakhirMorkhasi.TabIndex = 13
        Me.LblZakhirMorkhasi.Text = "ذخیره مرخصی:"
        '
        'GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.SystemColors.Control
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlGroup
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 290)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(245, 54)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 7
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "مرخصی ذخیره تاییده شده جهت محاسبه"
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(25, 20)
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 7
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(36, 21)
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(119, 20)
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 2000
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(76, 21)
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(71, 25)
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(42, 13)
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "ساعت:"
        '
        'LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(197, 25)
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(24, 13)
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "روز:"
        '
        'TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 404)
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(155, 21)
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 12
        Me.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(171, 382)
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(34, 13)
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 10
        Me.LblNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "بانک :"
        '
        'CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 377)
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(155, 21)
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 11
        Me.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.SystemColors.Control
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlGroup
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(10, 231)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(245, 54)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 6
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "ذخیره مرخصی خام "
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(25, 19)
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 7
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(36, 21)
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(120, 20)
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 2000
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(75, 21)
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 1
        Me.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(71, 24)
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(42, 13)
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "ساعت:"
        '
        'LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(197, 24)
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(24, 13)
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "روز:"
        '
        'LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(171, 409)
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(78, 13)
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 9
        Me.LblShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "شماره حساب :"
        '
        'GrdInfoCalcPadash
        '
        Me.GrdInfoCalcPadash.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoCalcPadash.ColumnAutoResize = True
        Me.GrdInfoCalcPadash.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.AllCellsAndHeader
        Me.CmdMng.SetContextMenu(Me.GrdInfoCalcPadash, Me.CntMnu)
        GrdInfoCalcPadash_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoCalcPadash_DesignTimeLayout.LayoutString")
        Me.GrdInfoCalcPadash.DesignTimeLayout = GrdInfoCalcPadash_DesignTimeLayout
        Me.GrdInfoCalcPadash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoCalcPadash.GroupByBoxVisible = False
        Me.GrdInfoCalcPadash.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfoCalcPadash.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoCalcPadash.Name = "GrdInfoCalcPadash"
        Me.GrdInfoCalcPadash.Size = New System.Drawing.Size(924, 187)
        Me.GrdInfoCalcPadash.TabIndex = 4
        Me.GrdInfoCalcPadash.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(200, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "نام خانوادگی :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(527, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نام :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(854, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد پرسنلی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(91, 9)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(103, 21)
        Me.TxtFamily.TabIndex = 3
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(418, 9)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(103, 21)
        Me.TxtName.TabIndex = 3
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(745, 9)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(103, 21)
        Me.TxtCode.TabIndex = 3
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmdMng
        '
        Me.CmdMng.BottomRebar = Me.BottomRebar1
        Me.CmdMng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnReload, Me.BtnReceiveHokm})
        Me.CmdMng.ContainerControl = Me
        Me.CmdMng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu})
        Me.CmdMng.EditContextMenu.Key = ""
        Me.CmdMng.Id = New System.Guid("83a10ff3-bfc0-4162-860a-dd52456fd2c8")
        Me.CmdMng.LeftRebar = Me.LeftRebar1
        Me.CmdMng.RightRebar = Me.RightRebar1
        Me.CmdMng.TopRebar = Me.TopRebar1
        Me.CmdMng.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.CmdMng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnReload1, Me.BtnReceiveHokm1})
        Me.CntMnu.Key = "CntMnu"
        '
        'BtnReload1
        '
        Me.BtnReload1.Key = "BtnReload"
        Me.BtnReload1.Name = "BtnReload1"
        '
        'BtnReceiveHokm1
        '
        Me.BtnReceiveHokm1.Key = "BtnReceiveHokm"
        Me.BtnReceiveHokm1.Name = "BtnReceiveHokm1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmdMng
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 439)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(855, 0)
        '
        'BtnReload
        '
        Me.BtnReload.Key = "BtnReload"
        Me.BtnReload.Name = "BtnReload"
        Me.BtnReload.Text = "دریافت مجدد احکام از جدول احکام دریافتی"
        '
        'BtnReceiveHokm
        '
        Me.BtnReceiveHokm.Key = "BtnReceiveHokm"
        Me.BtnReceiveHokm.Name = "BtnReceiveHokm"
        Me.BtnReceiveHokm.Text = "تغذیه مجدد احکام با حذف سوابق قبل"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmdMng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 439)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmdMng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(855, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 439)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmdMng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(929, 0)
        '
        'GridEX1
        '
        Me.GridEX1.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GridEX1, Me.CntMnu)
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GridEX1.Location = New System.Drawing.Point(0, 0)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(732, 327)
        Me.GridEX1.TabIndex = 2
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GridEX2
        '
        Me.GridEX2.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX2.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GridEX2, Me.CntMnu)
        GridEX2_DesignTimeLayout.LayoutString = resources.GetString("GridEX2_DesignTimeLayout.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEX2_DesignTimeLayout
        Me.GridEX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GridEX2.Location = New System.Drawing.Point(0, 0)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.Size = New System.Drawing.Size(185, 327)
        Me.GridEX2.TabIndex = 5
        Me.GridEX2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(11, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridEX1)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(921, 327)
        Me.SplitContainer1.SplitterDistance = 732
        Me.SplitContainer1.TabIndex = 0
        '
        'FrmPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(929, 511)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MinimizeBox = False
        Me.Name = "FrmPadashPaianKhedmatVaZakhireMorkhasi"
        Me.ShowIcon = False
        CType(Me.OffMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpSanavat.ResumeLayout(False)
        Me.SptSanavat.Panel1.ResumeLayout(False)
        Me.SptSanavat.Panel2.ResumeLayout(False)
        Me.SptSanavat.ResumeLayout(False)
        CType(Me.GrdInfo_Savabegh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoCalcSavabegh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpPadashPaianKhedmat.ResumeLayout(False)
        Me.SpltHokm.Panel1.ResumeLayout(False)
        Me.SpltHokm.Panel2.ResumeLayout(False)
        Me.SpltHokm.ResumeLayout(False)
        Me.SpltHeaderHokm.Panel1.ResumeLayout(False)
        Me.SpltHeaderHokm.Panel2.ResumeLayout(False)
        Me.SpltHeaderHokm.Panel2.PerformLayout()
        Me.SpltHeaderHokm.ResumeLayout(False)
        CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ResumeLayout(False)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.PerformLayout()
        CType(Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.ResumeLayout(False)
        Me.GrpSum_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.PerformLayout()
        CType(Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ResumeLayout(False)
        Me.GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.PerformLayout()
        CType(Me.GrdInfoCalcPadash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
