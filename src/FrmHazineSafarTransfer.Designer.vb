<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHazineSafarTransfer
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
    Dim GrdInfo_Hokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHazineSafarTransfer))
    Me.OffMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
    Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
    Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
    Me.GrdInfo_Hokm = New Janus.Windows.GridEX.GridEX()
    Me.TxNameDestation = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.TxtFi_AppliancesHome = New Janus.Windows.GridEX.EditControls.NumericEditBox()
    Me.LblFi_AppliancesHome = New System.Windows.Forms.Label()
    Me.TxtFi_Safar = New Janus.Windows.GridEX.EditControls.NumericEditBox()
    Me.LblFi_Safar = New System.Windows.Forms.Label()
    Me.NumDistance = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
    Me.NumTahtTakafol = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
    Me.LblNameDestation = New System.Windows.Forms.Label()
    Me.LblDistance = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.TxtDt = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.LblDt = New System.Windows.Forms.Label()
    Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.LblSn = New System.Windows.Forms.Label()
    Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
    Me.BtnNext = New Janus.Windows.EditControls.UIButton()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
    Me.SptSanavat = New System.Windows.Forms.SplitContainer()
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
    Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
    CType(Me.OffMain, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpBack.SuspendLayout()
    Me.SplitContainer2.Panel1.SuspendLayout()
    Me.SplitContainer2.Panel2.SuspendLayout()
    Me.SplitContainer2.SuspendLayout()
    CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SptSanavat.SuspendLayout()
    CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UiGroupBox1.SuspendLayout()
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
    Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ImageFrame
    Me.GrpBack.Controls.Add(Me.SplitContainer2)
    Me.GrpBack.Controls.Add(Me.TxtDt)
    Me.GrpBack.Controls.Add(Me.LblDt)
    Me.GrpBack.Controls.Add(Me.TxtSn)
    Me.GrpBack.Controls.Add(Me.LblSn)
    Me.GrpBack.Controls.Add(Me.BtnCancel)
    Me.GrpBack.Controls.Add(Me.BtnNext)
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
    Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
    '
    'SplitContainer2
    '
    Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
    Me.SplitContainer2.Location = New System.Drawing.Point(3, 36)
    Me.SplitContainer2.Name = "SplitContainer2"
    Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
    '
    'SplitContainer2.Panel1
    '
    Me.SplitContainer2.Panel1.Controls.Add(Me.GrdInfo_Hokm)
    Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    '
    'SplitContainer2.Panel2
    '
    Me.SplitContainer2.Panel2.AutoScroll = True
    Me.SplitContainer2.Panel2.Controls.Add(Me.UiGroupBox1)
    Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.SplitContainer2.Size = New System.Drawing.Size(923, 442)
    Me.SplitContainer2.SplitterDistance = 364
    Me.SplitContainer2.SplitterWidth = 8
    Me.SplitContainer2.TabIndex = 24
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
    Me.GrdInfo_Hokm.Size = New System.Drawing.Size(923, 364)
    Me.GrdInfo_Hokm.TabIndex = 1
    Me.GrdInfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
    Me.GrdInfo_Hokm.UpdateOnLeave = False
    Me.GrdInfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'TxNameDestation
    '
    Me.TxNameDestation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxNameDestation.Location = New System.Drawing.Point(338, 11)
    Me.TxNameDestation.MaxLength = 200
    Me.TxNameDestation.Name = "TxNameDestation"
    Me.TxNameDestation.Size = New System.Drawing.Size(196, 21)
    Me.TxNameDestation.TabIndex = 16
    Me.TxNameDestation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'TxtFi_AppliancesHome
    '
    Me.TxtFi_AppliancesHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtFi_AppliancesHome.DecimalDigits = 0
    Me.TxtFi_AppliancesHome.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.Currency
    Me.TxtFi_AppliancesHome.Location = New System.Drawing.Point(13, 38)
    Me.TxtFi_AppliancesHome.Name = "TxtFi_AppliancesHome"
    Me.TxtFi_AppliancesHome.ReadOnly = True
    Me.TxtFi_AppliancesHome.Size = New System.Drawing.Size(270, 21)
    Me.TxtFi_AppliancesHome.TabIndex = 15
    Me.TxtFi_AppliancesHome.Text = "0ريال"
    Me.TxtFi_AppliancesHome.Value = New Decimal(New Integer() {0, 0, 0, 0})
    Me.TxtFi_AppliancesHome.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'LblFi_AppliancesHome
    '
    Me.LblFi_AppliancesHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblFi_AppliancesHome.AutoSize = True
    Me.LblFi_AppliancesHome.BackColor = System.Drawing.Color.Transparent
    Me.LblFi_AppliancesHome.Location = New System.Drawing.Point(289, 42)
    Me.LblFi_AppliancesHome.Name = "LblFi_AppliancesHome"
    Me.LblFi_AppliancesHome.Size = New System.Drawing.Size(160, 13)
    Me.LblFi_AppliancesHome.TabIndex = 0
    Me.LblFi_AppliancesHome.Text = "هزینه حمل وسائل واثاثیه زندگی :"
    '
    'TxtFi_Safar
    '
    Me.TxtFi_Safar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtFi_Safar.DecimalDigits = 0
    Me.TxtFi_Safar.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.Currency
    Me.TxtFi_Safar.Location = New System.Drawing.Point(523, 38)
    Me.TxtFi_Safar.Name = "TxtFi_Safar"
    Me.TxtFi_Safar.ReadOnly = True
    Me.TxtFi_Safar.Size = New System.Drawing.Size(277, 21)
    Me.TxtFi_Safar.TabIndex = 15
    Me.TxtFi_Safar.Text = "0ريال"
    Me.TxtFi_Safar.Value = New Decimal(New Integer() {0, 0, 0, 0})
    Me.TxtFi_Safar.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'LblFi_Safar
    '
    Me.LblFi_Safar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblFi_Safar.AutoSize = True
    Me.LblFi_Safar.BackColor = System.Drawing.Color.Transparent
    Me.LblFi_Safar.Location = New System.Drawing.Point(806, 42)
    Me.LblFi_Safar.Name = "LblFi_Safar"
    Me.LblFi_Safar.Size = New System.Drawing.Size(80, 13)
    Me.LblFi_Safar.TabIndex = 0
    Me.LblFi_Safar.Text = "هزینه جابحایی :"
    '
    'NumDistance
    '
    Me.NumDistance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumDistance.Location = New System.Drawing.Point(13, 11)
    Me.NumDistance.Maximum = 2000
    Me.NumDistance.Name = "NumDistance"
    Me.NumDistance.Size = New System.Drawing.Size(57, 21)
    Me.NumDistance.TabIndex = 1
    Me.NumDistance.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'NumTahtTakafol
    '
    Me.NumTahtTakafol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumTahtTakafol.Location = New System.Drawing.Point(669, 11)
    Me.NumTahtTakafol.Maximum = 20
    Me.NumTahtTakafol.Name = "NumTahtTakafol"
    Me.NumTahtTakafol.Size = New System.Drawing.Size(36, 21)
    Me.NumTahtTakafol.TabIndex = 1
    Me.NumTahtTakafol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'LblNameDestation
    '
    Me.LblNameDestation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblNameDestation.AutoSize = True
    Me.LblNameDestation.BackColor = System.Drawing.Color.Transparent
    Me.LblNameDestation.Location = New System.Drawing.Point(540, 16)
    Me.LblNameDestation.Name = "LblNameDestation"
    Me.LblNameDestation.Size = New System.Drawing.Size(111, 13)
    Me.LblNameDestation.TabIndex = 0
    Me.LblNameDestation.Text = "نام شهر مقصد انتقال :"
    Me.LblNameDestation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'LblDistance
    '
    Me.LblDistance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblDistance.AutoSize = True
    Me.LblDistance.BackColor = System.Drawing.Color.Transparent
    Me.LblDistance.Location = New System.Drawing.Point(76, 16)
    Me.LblDistance.Name = "LblDistance"
    Me.LblDistance.Size = New System.Drawing.Size(143, 13)
    Me.LblDistance.TabIndex = 0
    Me.LblDistance.Text = "مسافت تا شهر مقصد انتقال :"
    Me.LblDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Location = New System.Drawing.Point(714, 14)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(205, 13)
    Me.Label6.TabIndex = 0
    Me.Label6.Text = "تعداد افراد تحت تکفل به غیر از خود پرسنل :"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
    Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
    '
    'BtnNext
    '
    Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnNext.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Default
    Me.BtnNext.Location = New System.Drawing.Point(98, 484)
    Me.BtnNext.Name = "BtnNext"
    Me.BtnNext.Size = New System.Drawing.Size(75, 23)
    Me.BtnNext.TabIndex = 2
    Me.BtnNext.Text = "تایید"
    Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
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
    Me.SptSanavat.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.SptSanavat.Panel1MinSize = 200
    '
    'SptSanavat.Panel2
    '
    Me.SptSanavat.Panel2.AutoScroll = True
    Me.SptSanavat.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.SptSanavat.Size = New System.Drawing.Size(924, 421)
    Me.SptSanavat.SplitterDistance = 282
    Me.SptSanavat.SplitterWidth = 10
    Me.SptSanavat.TabIndex = 2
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
    Me.CmdMng.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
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
    'UiGroupBox1
    '
    Me.UiGroupBox1.Controls.Add(Me.TxNameDestation)
    Me.UiGroupBox1.Controls.Add(Me.NumTahtTakafol)
    Me.UiGroupBox1.Controls.Add(Me.TxtFi_AppliancesHome)
    Me.UiGroupBox1.Controls.Add(Me.Label6)
    Me.UiGroupBox1.Controls.Add(Me.LblFi_AppliancesHome)
    Me.UiGroupBox1.Controls.Add(Me.LblDistance)
    Me.UiGroupBox1.Controls.Add(Me.TxtFi_Safar)
    Me.UiGroupBox1.Controls.Add(Me.LblNameDestation)
    Me.UiGroupBox1.Controls.Add(Me.LblFi_Safar)
    Me.UiGroupBox1.Controls.Add(Me.NumDistance)
    Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
    Me.UiGroupBox1.Name = "UiGroupBox1"
    Me.UiGroupBox1.Size = New System.Drawing.Size(923, 70)
    Me.UiGroupBox1.TabIndex = 17
    '
    'FrmHazineSafarTransfer
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.BtnCancel
    Me.ClientSize = New System.Drawing.Size(929, 511)
    Me.Controls.Add(Me.GrpBack)
    Me.Controls.Add(Me.TopRebar1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.MinimizeBox = False
    Me.Name = "FrmHazineSafarTransfer"
    Me.ShowIcon = False
    CType(Me.OffMain, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpBack.ResumeLayout(False)
    Me.GrpBack.PerformLayout()
    Me.SplitContainer2.Panel1.ResumeLayout(False)
    Me.SplitContainer2.Panel2.ResumeLayout(False)
    Me.SplitContainer2.ResumeLayout(False)
    CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SptSanavat.ResumeLayout(False)
    CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UiGroupBox1.ResumeLayout(False)
    Me.UiGroupBox1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents OffMain As Janus.Windows.Ribbon.OfficeFormAdorner
  Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
  Friend WithEvents GrdInfo_Hokm As Janus.Windows.GridEX.GridEX
  Friend WithEvents SptSanavat As System.Windows.Forms.SplitContainer
  Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
  Friend WithEvents CmdMng As Janus.Windows.UI.CommandBars.UICommandManager
  Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
  Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
  Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
  Friend WithEvents BtnNext As Janus.Windows.EditControls.UIButton
  Friend WithEvents CntMnu As Janus.Windows.UI.CommandBars.UIContextMenu
  Friend WithEvents BtnReload As Janus.Windows.UI.CommandBars.UICommand
  Friend WithEvents BtnReceiveHokm As Janus.Windows.UI.CommandBars.UICommand
  Friend WithEvents BtnReload1 As Janus.Windows.UI.CommandBars.UICommand
  Friend WithEvents BtnReceiveHokm1 As Janus.Windows.UI.CommandBars.UICommand
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents TxtFamily As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
  Friend WithEvents LblFi_Safar As System.Windows.Forms.Label
  Friend WithEvents TxtFi_Safar As Janus.Windows.GridEX.EditControls.NumericEditBox
  Friend WithEvents TxtDt As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents LblDt As System.Windows.Forms.Label
  Friend WithEvents TxtSn As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents LblSn As System.Windows.Forms.Label
  Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents NumTahtTakafol As Janus.Windows.GridEX.EditControls.IntegerUpDown
  Friend WithEvents TxNameDestation As Janus.Windows.GridEX.EditControls.EditBox
  Friend WithEvents LblNameDestation As System.Windows.Forms.Label
  Friend WithEvents LblDistance As System.Windows.Forms.Label
  Friend WithEvents NumDistance As Janus.Windows.GridEX.EditControls.IntegerUpDown
  Friend WithEvents TxtFi_AppliancesHome As Janus.Windows.GridEX.EditControls.NumericEditBox
  Friend WithEvents LblFi_AppliancesHome As System.Windows.Forms.Label
  Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
End Class
