Partial Class FrmFormAzKarOftadegi
    Inherits System.Windows.Forms.Form

    'توجه: روال زير براي طراح فرم ويندوز نياز است
    'مي تواند با استفاده از طراح فرم ويندوز تغيير يابد.  
    'با ويرايشگر کد تغيير ندهيد.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GrdInfo_Hokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFormAzKarOftadegi))
        Dim GrdInfo_Savabegh_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfoCalcSavabegh_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.OffMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.NumBedonHoghogh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumEstehghaghi = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumEstelagi = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtDtBimari = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.TxtAddress = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtNazarMahalKhedmat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtNazarShora = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtTypeBimari = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CmbNazarMahalKhedmat = New Janus.Windows.EditControls.UIComboBox
        Me.GrpMade = New Janus.Windows.EditControls.UIGroupBox
        Me.Rdo80 = New Janus.Windows.EditControls.UIRadioButton
        Me.Rdo79 = New Janus.Windows.EditControls.UIRadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.CmbNazarShora = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTypeBimari = New Janus.Windows.EditControls.UIComboBox
        Me.TxtHoghogh = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTedadOlad = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.BtnSelectPost = New Janus.Windows.EditControls.UIButton
        Me.CmbNamePost = New Janus.Windows.EditControls.UIComboBox
        Me.GrpTaahol = New Janus.Windows.EditControls.UIGroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.RdoMojarrad = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoMotahel = New Janus.Windows.EditControls.UIRadioButton
        Me.CmbCodePost = New Janus.Windows.EditControls.UIComboBox
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.EditControls.UIGroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.NumDay = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMonth = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumYear = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GrdInfo_Hokm = New Janus.Windows.GridEX.GridEX
        Me.TxtDt = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDt = New System.Windows.Forms.Label
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblSn = New System.Windows.Forms.Label
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnNext = New Janus.Windows.EditControls.UIButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtMBorn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtDtBorn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtShSh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtNFather = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtCmeli = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SptSanavat = New System.Windows.Forms.SplitContainer
        Me.GrdInfo_Savabegh = New Janus.Windows.GridEX.GridEX
        Me.GrdInfoCalcSavabegh = New Janus.Windows.GridEX.GridEX
        Me.CmdMng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnReload1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReceiveHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReceiveHokm")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnReload = New Janus.Windows.UI.CommandBars.UICommand("BtnReload")
        Me.BtnReceiveHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnReceiveHokm")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX
        CType(Me.OffMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.GrpMade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMade.SuspendLayout()
        CType(Me.GrpTaahol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTaahol.SuspendLayout()
        CType(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.SuspendLayout()
        CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SptSanavat.Panel1.SuspendLayout()
        Me.SptSanavat.Panel2.SuspendLayout()
        Me.SptSanavat.SuspendLayout()
        CType(Me.GrdInfo_Savabegh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoCalcSavabegh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GrpBack.Controls.Add(Me.SplitContainer2)
        Me.GrpBack.Controls.Add(Me.TxtDt)
        Me.GrpBack.Controls.Add(Me.LblDt)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.LblSn)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnNext)
        Me.GrpBack.Controls.Add(Me.Label5)
        Me.GrpBack.Controls.Add(Me.Label4)
        Me.GrpBack.Controls.Add(Me.Label21)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.Label23)
        Me.GrpBack.Controls.Add(Me.Label16)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.TxtMBorn)
        Me.GrpBack.Controls.Add(Me.TxtDtBorn)
        Me.GrpBack.Controls.Add(Me.TxtShSh)
        Me.GrpBack.Controls.Add(Me.TxtNFather)
        Me.GrpBack.Controls.Add(Me.TxtCmeli)
        Me.GrpBack.Controls.Add(Me.TxtFamily)
        Me.GrpBack.Controls.Add(Me.TxtName)
        Me.GrpBack.Controls.Add(Me.TxtCode)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(929, 510)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 63)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UiGroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtDtBimari)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtAddress)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtNazarMahalKhedmat)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtNazarShora)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtTypeBimari)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CmbNazarMahalKhedmat)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GrpMade)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CmbNazarShora)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CmbTypeBimari)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TxtHoghogh)
        Me.SplitContainer2.Panel1.Controls.Add(Me.NumTedadOlad)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BtnSelectPost)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CmbNamePost)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GrpTaahol)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CmbCodePost)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label22)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label25)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.GrdInfo_Hokm)
        Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer2.Size = New System.Drawing.Size(923, 414)
        Me.SplitContainer2.SplitterDistance = 510
        Me.SplitContainer2.SplitterWidth = 8
        Me.SplitContainer2.TabIndex = 24
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox2.Controls.Add(Me.NumBedonHoghogh)
        Me.UiGroupBox2.Controls.Add(Me.NumEstehghaghi)
        Me.UiGroupBox2.Controls.Add(Me.NumEstelagi)
        Me.UiGroupBox2.Controls.Add(Me.Label12)
        Me.UiGroupBox2.Controls.Add(Me.Label13)
        Me.UiGroupBox2.Controls.Add(Me.Label14)
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(7, 345)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(494, 42)
        Me.UiGroupBox2.TabIndex = 2
        Me.UiGroupBox2.Text = "وضعیت مرخصی استفاده شده در رابطه با بیماری منجر به از کار افتادگی کارمند"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumBedonHoghogh
        '
        Me.NumBedonHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBedonHoghogh.Location = New System.Drawing.Point(3, 20)
        Me.NumBedonHoghogh.Maximum = 2000
        Me.NumBedonHoghogh.Name = "NumBedonHoghogh"
        Me.NumBedonHoghogh.Size = New System.Drawing.Size(56, 21)
        Me.NumBedonHoghogh.TabIndex = 1
        Me.NumBedonHoghogh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEstehghaghi
        '
        Me.NumEstehghaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEstehghaghi.Location = New System.Drawing.Point(181, 21)
        Me.NumEstehghaghi.Maximum = 2000
        Me.NumEstehghaghi.Name = "NumEstehghaghi"
        Me.NumEstehghaghi.Size = New System.Drawing.Size(56, 21)
        Me.NumEstehghaghi.TabIndex = 1
        Me.NumEstehghaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumEstelagi
        '
        Me.NumEstelagi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEstelagi.Location = New System.Drawing.Point(356, 21)
        Me.NumEstelagi.Maximum = 2000
        Me.NumEstelagi.Name = "NumEstelagi"
        Me.NumEstelagi.Size = New System.Drawing.Size(56, 21)
        Me.NumEstelagi.TabIndex = 1
        Me.NumEstelagi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(65, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "بدون حقوق"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(243, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "استحقاقی"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(418, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "استعلاجی"
        '
        'TxtDtBimari
        '
        Me.TxtDtBimari.Location = New System.Drawing.Point(7, 41)
        Me.TxtDtBimari.Mask = "0000/00/00"
        Me.TxtDtBimari.Name = "TxtDtBimari"
        Me.TxtDtBimari.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDtBimari.Size = New System.Drawing.Size(78, 21)
        Me.TxtDtBimari.TabIndex = 9
        Me.TxtDtBimari.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(7, 392)
        Me.TxtAddress.MaxLength = 4000
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(364, 21)
        Me.TxtAddress.TabIndex = 8
        Me.TxtAddress.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtNazarMahalKhedmat
        '
        Me.TxtNazarMahalKhedmat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNazarMahalKhedmat.Enabled = False
        Me.TxtNazarMahalKhedmat.Location = New System.Drawing.Point(7, 297)
        Me.TxtNazarMahalKhedmat.MaxLength = 4000
        Me.TxtNazarMahalKhedmat.Multiline = True
        Me.TxtNazarMahalKhedmat.Name = "TxtNazarMahalKhedmat"
        Me.TxtNazarMahalKhedmat.ReadOnly = True
        Me.TxtNazarMahalKhedmat.Size = New System.Drawing.Size(331, 42)
        Me.TxtNazarMahalKhedmat.TabIndex = 8
        Me.TxtNazarMahalKhedmat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(239, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "تعداد فرزند :"
        '
        'TxtNazarShora
        '
        Me.TxtNazarShora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNazarShora.Enabled = False
        Me.TxtNazarShora.Location = New System.Drawing.Point(7, 222)
        Me.TxtNazarShora.MaxLength = 4000
        Me.TxtNazarShora.Multiline = True
        Me.TxtNazarShora.Name = "TxtNazarShora"
        Me.TxtNazarShora.ReadOnly = True
        Me.TxtNazarShora.Size = New System.Drawing.Size(331, 42)
        Me.TxtNazarShora.TabIndex = 8
        Me.TxtNazarShora.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtTypeBimari
        '
        Me.TxtTypeBimari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTypeBimari.Enabled = False
        Me.TxtTypeBimari.Location = New System.Drawing.Point(7, 147)
        Me.TxtTypeBimari.MaxLength = 4000
        Me.TxtTypeBimari.Multiline = True
        Me.TxtTypeBimari.Name = "TxtTypeBimari"
        Me.TxtTypeBimari.ReadOnly = True
        Me.TxtTypeBimari.Size = New System.Drawing.Size(331, 42)
        Me.TxtTypeBimari.TabIndex = 8
        Me.TxtTypeBimari.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmbNazarMahalKhedmat
        '
        Me.CmbNazarMahalKhedmat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNazarMahalKhedmat.Location = New System.Drawing.Point(7, 270)
        Me.CmbNazarMahalKhedmat.Name = "CmbNazarMahalKhedmat"
        Me.CmbNazarMahalKhedmat.SelectInDataSource = True
        Me.CmbNazarMahalKhedmat.Size = New System.Drawing.Size(237, 21)
        Me.CmbNazarMahalKhedmat.TabIndex = 7
        Me.CmbNazarMahalKhedmat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpMade
        '
        Me.GrpMade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpMade.BackColor = System.Drawing.SystemColors.Control
        Me.GrpMade.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpMade.Controls.Add(Me.Rdo80)
        Me.GrpMade.Controls.Add(Me.Rdo79)
        Me.GrpMade.Controls.Add(Me.Label17)
        Me.GrpMade.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpMade.Location = New System.Drawing.Point(328, 96)
        Me.GrpMade.Name = "GrpMade"
        Me.GrpMade.Size = New System.Drawing.Size(168, 21)
        Me.GrpMade.TabIndex = 2
        Me.GrpMade.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Rdo80
        '
        Me.Rdo80.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rdo80.AutoSize = True
        Me.Rdo80.BackColor = System.Drawing.Color.Transparent
        Me.Rdo80.Location = New System.Drawing.Point(-4, 0)
        Me.Rdo80.Name = "Rdo80"
        Me.Rdo80.Size = New System.Drawing.Size(33, 18)
        Me.Rdo80.TabIndex = 0
        Me.Rdo80.Text = "80"
        Me.Rdo80.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Rdo79
        '
        Me.Rdo79.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rdo79.AutoSize = True
        Me.Rdo79.BackColor = System.Drawing.Color.Transparent
        Me.Rdo79.Location = New System.Drawing.Point(35, 0)
        Me.Rdo79.Name = "Rdo79"
        Me.Rdo79.Size = New System.Drawing.Size(33, 18)
        Me.Rdo79.TabIndex = 0
        Me.Rdo79.Text = "79"
        Me.Rdo79.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(74, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "ماده مورد استفاده :"
        '
        'CmbNazarShora
        '
        Me.CmbNazarShora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNazarShora.Location = New System.Drawing.Point(7, 195)
        Me.CmbNazarShora.Name = "CmbNazarShora"
        Me.CmbNazarShora.SelectInDataSource = True
        Me.CmbNazarShora.Size = New System.Drawing.Size(266, 21)
        Me.CmbNazarShora.TabIndex = 7
        Me.CmbNazarShora.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTypeBimari
        '
        Me.CmbTypeBimari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeBimari.Location = New System.Drawing.Point(7, 120)
        Me.CmbTypeBimari.Name = "CmbTypeBimari"
        Me.CmbTypeBimari.SelectInDataSource = True
        Me.CmbTypeBimari.Size = New System.Drawing.Size(331, 21)
        Me.CmbTypeBimari.TabIndex = 7
        Me.CmbTypeBimari.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtHoghogh
        '
        Me.TxtHoghogh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtHoghogh.DecimalDigits = 0
        Me.TxtHoghogh.Location = New System.Drawing.Point(7, 66)
        Me.TxtHoghogh.Name = "TxtHoghogh"
        Me.TxtHoghogh.Size = New System.Drawing.Size(194, 21)
        Me.TxtHoghogh.TabIndex = 6
        Me.TxtHoghogh.Text = "0"
        Me.TxtHoghogh.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtHoghogh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTedadOlad
        '
        Me.NumTedadOlad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTedadOlad.Location = New System.Drawing.Point(200, 41)
        Me.NumTedadOlad.Maximum = 20
        Me.NumTedadOlad.Name = "NumTedadOlad"
        Me.NumTedadOlad.Size = New System.Drawing.Size(36, 21)
        Me.NumTedadOlad.TabIndex = 1
        Me.NumTedadOlad.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnSelectPost
        '
        Me.BtnSelectPost.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.ImageAndText
        Me.BtnSelectPost.Location = New System.Drawing.Point(7, 14)
        Me.BtnSelectPost.Name = "BtnSelectPost"
        Me.BtnSelectPost.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectPost.TabIndex = 5
        Me.BtnSelectPost.Text = "انصراف"
        Me.BtnSelectPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbNamePost
        '
        Me.CmbNamePost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNamePost.Location = New System.Drawing.Point(34, 14)
        Me.CmbNamePost.Name = "CmbNamePost"
        Me.CmbNamePost.SelectInDataSource = True
        Me.CmbNamePost.Size = New System.Drawing.Size(256, 21)
        Me.CmbNamePost.TabIndex = 4
        Me.CmbNamePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpTaahol
        '
        Me.GrpTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpTaahol.BackColor = System.Drawing.SystemColors.Control
        Me.GrpTaahol.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpTaahol.Controls.Add(Me.Label18)
        Me.GrpTaahol.Controls.Add(Me.RdoMojarrad)
        Me.GrpTaahol.Controls.Add(Me.RdoMotahel)
        Me.GrpTaahol.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpTaahol.Location = New System.Drawing.Point(305, 41)
        Me.GrpTaahol.Name = "GrpTaahol"
        Me.GrpTaahol.Size = New System.Drawing.Size(192, 21)
        Me.GrpTaahol.TabIndex = 2
        Me.GrpTaahol.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(115, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "وضعیت تاهل :"
        '
        'RdoMojarrad
        '
        Me.RdoMojarrad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoMojarrad.AutoSize = True
        Me.RdoMojarrad.BackColor = System.Drawing.Color.Transparent
        Me.RdoMojarrad.Location = New System.Drawing.Point(6, 0)
        Me.RdoMojarrad.Name = "RdoMojarrad"
        Me.RdoMojarrad.Size = New System.Drawing.Size(44, 18)
        Me.RdoMojarrad.TabIndex = 0
        Me.RdoMojarrad.Text = "مجرد"
        Me.RdoMojarrad.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoMotahel
        '
        Me.RdoMotahel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoMotahel.AutoSize = True
        Me.RdoMotahel.BackColor = System.Drawing.Color.Transparent
        Me.RdoMotahel.Location = New System.Drawing.Point(56, 0)
        Me.RdoMotahel.Name = "RdoMotahel"
        Me.RdoMotahel.Size = New System.Drawing.Size(50, 18)
        Me.RdoMotahel.TabIndex = 0
        Me.RdoMotahel.Text = "متاهل"
        Me.RdoMotahel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbCodePost
        '
        Me.CmbCodePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodePost.Location = New System.Drawing.Point(296, 14)
        Me.CmbCodePost.Name = "CmbCodePost"
        Me.CmbCodePost.SelectInDataSource = True
        Me.CmbCodePost.Size = New System.Drawing.Size(80, 21)
        Me.CmbCodePost.TabIndex = 3
        Me.CmbCodePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.SystemColors.Control
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.Label20)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.Label19)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumDay)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumMonth)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.NumYear)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Controls.Add(Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(2, 93)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(321, 21)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 2
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(217, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "جمع سنوات خدمت :"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(180, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "سال :"
        '
        'NumDay
        '
        Me.NumDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumDay.Location = New System.Drawing.Point(11, 0)
        Me.NumDay.Maximum = 29
        Me.NumDay.Name = "NumDay"
        Me.NumDay.Size = New System.Drawing.Size(36, 21)
        Me.NumDay.TabIndex = 1
        Me.NumDay.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMonth
        '
        Me.NumMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMonth.Location = New System.Drawing.Point(77, 0)
        Me.NumMonth.Maximum = 11
        Me.NumMonth.Name = "NumMonth"
        Me.NumMonth.Size = New System.Drawing.Size(36, 21)
        Me.NumMonth.TabIndex = 1
        Me.NumMonth.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumYear
        '
        Me.NumYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumYear.Location = New System.Drawing.Point(144, 0)
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(36, 21)
        Me.NumYear.TabIndex = 1
        Me.NumYear.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(47, 5)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(27, 13)
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "روز :"
        '
        'LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.AutoSize = True
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.BackColor = System.Drawing.Color.Transparent
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Location = New System.Drawing.Point(113, 5)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Name = "LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Size = New System.Drawing.Size(28, 13)
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.TabIndex = 0
        Me.LblSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "ماه :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(371, 397)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "آدرس محل سکونت فعلی :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(250, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(249, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(279, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(222, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "متن نظریه کمیسیون یا شورای پزشکی استان :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(337, 297)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(164, 42)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "در صورت عدم مشاهده نوع نظر در لیست فوق عنوان آن را در این قسمت وارد نمایید :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(340, 222)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(164, 42)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "در صورت عدم مشاهده نوع نظر در لیست فوق عنوان آن را در این قسمت وارد نمایید :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(340, 147)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(164, 42)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "در صورت عدم مشاهده نوع بیماری در لیست فوق عنوان آن را در این قسمت وارد نمایید :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(340, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "نوع بیماری منجر به از کار افتادگی :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(209, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(291, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "میزان حقوق و فوق العاده های مندرج در آخرین حکم کارگزینی :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(382, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "عنوان پست سازمانی :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(91, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "تاریخ شروع بیماری :"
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
        Me.GrdInfo_Hokm.Size = New System.Drawing.Size(405, 414)
        Me.GrdInfo_Hokm.TabIndex = 1
        Me.GrdInfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdInfo_Hokm.UpdateOnLeave = False
        Me.GrdInfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDt
        '
        Me.TxtDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDt.Location = New System.Drawing.Point(486, 484)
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
        Me.LblDt.Location = New System.Drawing.Point(584, 488)
        Me.LblDt.Name = "LblDt"
        Me.LblDt.Size = New System.Drawing.Size(38, 13)
        Me.LblDt.TabIndex = 23
        Me.LblDt.Text = "تاریخ  :"
        Me.LblDt.Visible = False
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(708, 484)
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
        Me.LblSn.Location = New System.Drawing.Point(869, 487)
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
        Me.BtnCancel.Location = New System.Drawing.Point(17, 483)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnNext.Location = New System.Drawing.Point(98, 483)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(75, 23)
        Me.BtnNext.TabIndex = 2
        Me.BtnNext.Text = "تایید"
        Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(636, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "شماره شناسنامه :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(854, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "نام پدر :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(126, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "کد ملی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(368, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "نام خانوادگی :"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(126, 41)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "محل تولد :"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(368, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "تاریخ تولد :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(636, 14)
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
        'TxtMBorn
        '
        Me.TxtMBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMBorn.Location = New System.Drawing.Point(17, 36)
        Me.TxtMBorn.Name = "TxtMBorn"
        Me.TxtMBorn.ReadOnly = True
        Me.TxtMBorn.Size = New System.Drawing.Size(103, 21)
        Me.TxtMBorn.TabIndex = 3
        Me.TxtMBorn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtBorn
        '
        Me.TxtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtBorn.Location = New System.Drawing.Point(259, 36)
        Me.TxtDtBorn.Name = "TxtDtBorn"
        Me.TxtDtBorn.ReadOnly = True
        Me.TxtDtBorn.Size = New System.Drawing.Size(103, 21)
        Me.TxtDtBorn.TabIndex = 3
        Me.TxtDtBorn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtShSh
        '
        Me.TxtShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShSh.Location = New System.Drawing.Point(527, 36)
        Me.TxtShSh.Name = "TxtShSh"
        Me.TxtShSh.ReadOnly = True
        Me.TxtShSh.Size = New System.Drawing.Size(103, 21)
        Me.TxtShSh.TabIndex = 3
        Me.TxtShSh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(745, 36)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(103, 21)
        Me.TxtNFather.TabIndex = 3
        Me.TxtNFather.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(17, 9)
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.ReadOnly = True
        Me.TxtCmeli.Size = New System.Drawing.Size(103, 21)
        Me.TxtCmeli.TabIndex = 3
        Me.TxtCmeli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(259, 9)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(103, 21)
        Me.TxtFamily.TabIndex = 3
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(527, 9)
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
        Me.GrdInfo_Savabegh.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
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
        'FrmFormAzKarOftadegi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(929, 510)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MinimizeBox = False
        Me.Name = "FrmFormAzKarOftadegi"
        Me.ShowIcon = False
        CType(Me.OffMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.GrpMade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMade.ResumeLayout(False)
        Me.GrpMade.PerformLayout()
        CType(Me.GrpTaahol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTaahol.ResumeLayout(False)
        Me.GrpTaahol.PerformLayout()
        CType(Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.ResumeLayout(False)
        Me.GrpSumOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.PerformLayout()
        CType(Me.GrdInfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SptSanavat.Panel1.ResumeLayout(False)
        Me.SptSanavat.Panel2.ResumeLayout(False)
        Me.SptSanavat.ResumeLayout(False)
        CType(Me.GrdInfo_Savabegh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoCalcSavabegh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
