Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim UIStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel2 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel3 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel4 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel5 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel6 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel7 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel8 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Dim UIStatusBarPanel9 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel()
        Me.stbMain = New Janus.Windows.UI.StatusBar.UIStatusBar()
        Me.Tmr_Message = New System.Windows.Forms.Timer(Me.components)
        Me.RbnMain = New Janus.Windows.Ribbon.Ribbon()
        Me.ImlMain = New System.Windows.Forms.ImageList(Me.components)
        Me.RbtInfo = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgInfo = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnInfo = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnInsertInfo = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnEditInfo = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnDeleteInfoPrs = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtHokm = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgHokm = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnPishHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnDeletePishHokms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnOKHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintOKHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintHesab = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnDeleteOkHokms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPishEditHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtForms = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgAction = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnPishFormsTajamoei = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPishFormsTajamoei_Padash = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPishForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnDeletePishForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnOkForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnDeleteForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnForm580 = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPishEditHokmBaz = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgPrintForms = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnPrintHistoryForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bazneshastegi = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_Fot = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Fot_Shaghel = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Vares = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_Bedehi = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402 = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_Bedehi_All = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiFormAzKarOftadegi = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintTajamoeiPadashPaianKhedmat = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiZakhireMorkhasi = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiFormHazineSafar = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiMoafiatAzKosor = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiForms_History_Gangzade = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintHokmAFive = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintHokmAFour = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintHesabdari = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintRizKosor = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintFormFiveOne = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnPrintFormFiveOne_CurrentHokm = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintFormFiveOne_VaghfeKhedmati = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintFormFiveOne_BedehiKosor = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintPishForms = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintTakafol = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintInsurance = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrintInsuranceLive = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RtbCalrorio = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgRegisterCalrorio = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnRegisterCalrorio = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRegisterCalrorio_PlanB = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnViewCalrorio = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRegisterCalrorio_PlanC = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgOtherCalrorio = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnMatch_Post_Xpost = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtExport = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgData = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnReciveInfo = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveHokm_Form580_DeleteHistory = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveHokm_Form580_UpdateHistory = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveTajmiHokmTatbigh = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveForm502 = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveTajmiHokmFull = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReciveHokm_BedehiKosor_UpdateAll = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgSendReciveOther = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnRecieveInsurance = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRecieveTempTakafol = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgSendReciveCalrorio = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnRecieveCalrorio = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPrepareCalrorio = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RtbSendDataOstan = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbGExport = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnExportPrs = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnExportTakafol = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgRegion = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnSendForm580ToSite = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRecive_Data_From_Lower = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnSend_Data_To_Upper = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtDataBase = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgdataBase = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnBackUp = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRestore = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnRepareDatabaseForDemo = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgUpdateDatabase = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnUpdate = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnConvert = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtOptions = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgOption = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnOptionAll = New Janus.Windows.Ribbon.ButtonCommand()
        Me.Btn_Form580_Options = New Janus.Windows.Ribbon.ButtonCommand()
        Me.Btn_BedehiKosor_Options = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnOKBedehi = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnSakhtiKarPost = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnFoghadeModiriatPost = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnViewPost = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnViewReshtehShoghli = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnOption_Calrorio = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnEditUser = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnConnectPrsPajohesh = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnOptionsDabirkhane = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgAdmin = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnUser = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnPermision = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgDetailOptionSystem = New Janus.Windows.Ribbon.RibbonGroup()
        Me.CkbViewInfoForm580 = New Janus.Windows.Ribbon.CheckBoxCommand()
        Me.CkbViewHoghoghForm580 = New Janus.Windows.Ribbon.CheckBoxCommand()
        Me.CkbPrintOkForm580 = New Janus.Windows.Ribbon.CheckBoxCommand()
        Me.CkbPrintOkBedehi = New Janus.Windows.Ribbon.CheckBoxCommand()
        Me.RbgDabirkhane = New Janus.Windows.Ribbon.RibbonGroup()
        Me.CkbSnDabirkhane = New Janus.Windows.Ribbon.CheckBoxCommand()
        Me.RbTxtStartSnDabirkhane = New Janus.Windows.Ribbon.TextBoxCommand()
        Me.RbTxtEndSnDabirkhane = New Janus.Windows.Ribbon.TextBoxCommand()
        Me.RbLblDabirkhane = New Janus.Windows.Ribbon.LabelCommand()
        Me.RbTxtPishDabirkhane = New Janus.Windows.Ribbon.TextBoxCommand()
        Me.RbTxtPassDabirkhane = New Janus.Windows.Ribbon.TextBoxCommand()
        Me.RbtReport = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgReportBuilder = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnReportBuilder = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgReportSystem = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnAmalKardeBedehiKosor = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReportForm580 = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReportPadashPaianKhedmat = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReportBedehiKosor_Estesnai = New Janus.Windows.Ribbon.DropDownCommand()
        Me.BtnReportBedehiKosor_Estesnai_InputData = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReportBedehiKosor_Estesnai_Form580Data = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnReportVige_1400_1401 = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbtSupport = New Janus.Windows.Ribbon.RibbonTab()
        Me.RbgUpdate = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnUpdateSoftware = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnUpdateReport = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnUpdateInfoModiran = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgSupport = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnSupport = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnHelp = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgAbout = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnAbout = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnChange = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgConnect = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnConnect = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RbgAdministrator = New Janus.Windows.Ribbon.RibbonGroup()
        Me.BtnDefineRegion = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnLicense = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnKey = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnLicenseFromSite = New Janus.Windows.Ribbon.ButtonCommand()
        Me.BtnMainDataBaseLocal = New Janus.Windows.Ribbon.ButtonCommand()
        Me.PnlContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.Pnl = New Janus.Windows.UI.Dock.UIPanel()
        Me.PngMain = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.WbrDateTime = New System.Windows.Forms.WebBrowser()
        Me.Tmr_CheckDate = New System.Windows.Forms.Timer(Me.components)
        Me.TmrCheckUpdateSoftware = New System.Windows.Forms.Timer(Me.components)
        Me.WbrUpdateSoftware = New System.Windows.Forms.WebBrowser()
        CType(Me.RbnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pnl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl.SuspendLayout()
        CType(Me.PngMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 727)
        Me.stbMain.Name = "stbMain"
        UIStatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        UIStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        UIStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel1.Key = "StbIView"
        UIStatusBarPanel1.ProgressBarValue = 0
        UIStatusBarPanel1.Text = "StbIView"
        UIStatusBarPanel1.Width = 608
        UIStatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel2.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel2.Key = "StbIBuilder"
        UIStatusBarPanel2.ProgressBarValue = 0
        UIStatusBarPanel2.Text = "StbIBuilder"
        UIStatusBarPanel2.Width = 67
        UIStatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel3.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel3.Key = "StblTypeDataBase"
        UIStatusBarPanel3.ProgressBarValue = 0
        UIStatusBarPanel3.Width = 10
        UIStatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel4.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel4.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel4.DrawBorder = False
        UIStatusBarPanel4.Key = "StbICaptionVersionSoftware"
        UIStatusBarPanel4.MinWidth = 1
        UIStatusBarPanel4.ProgressBarValue = 0
        UIStatusBarPanel4.Text = "به روزرسانی خودکار نرم افزا"
        UIStatusBarPanel4.Width = 141
        UIStatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel5.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel5.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel5.Key = "StbIVersion"
        UIStatusBarPanel5.MinWidth = 1
        UIStatusBarPanel5.ProgressBarValue = 0
        UIStatusBarPanel5.Text = "StbIVersion"
        UIStatusBarPanel5.Width = 70
        UIStatusBarPanel6.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel6.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel6.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel6.Key = "StbIUser"
        UIStatusBarPanel6.ProgressBarValue = 0
        UIStatusBarPanel6.Width = 10
        UIStatusBarPanel7.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel7.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel7.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel7.Key = "StbIHour"
        UIStatusBarPanel7.ProgressBarValue = 0
        UIStatusBarPanel7.Text = "StbIHour"
        UIStatusBarPanel7.Width = 58
        UIStatusBarPanel8.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel8.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel8.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel8.Key = "StbIDate"
        UIStatusBarPanel8.ProgressBarValue = 0
        UIStatusBarPanel8.Text = "StbIDate"
        UIStatusBarPanel8.Width = 58
        UIStatusBarPanel9.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel9.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UIStatusBarPanel9.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel9.Key = "StbIMantahge"
        UIStatusBarPanel9.ProgressBarValue = 0
        UIStatusBarPanel9.Text = "StbIMantahge"
        UIStatusBarPanel9.Width = 83
        Me.stbMain.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UIStatusBarPanel1, UIStatusBarPanel2, UIStatusBarPanel3, UIStatusBarPanel4, UIStatusBarPanel5, UIStatusBarPanel6, UIStatusBarPanel7, UIStatusBarPanel8, UIStatusBarPanel9})
        Me.stbMain.PanelsBorderColor = System.Drawing.Color.Transparent
        Me.stbMain.Size = New System.Drawing.Size(1142, 23)
        Me.stbMain.TabIndex = 0
        Me.stbMain.TabStop = False
        Me.stbMain.UseCompatibleTextRendering = False
        Me.stbMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RbnMain
        '
        Me.RbnMain.AllowMinimize = False
        Me.RbnMain.BackstageMenuData = "<?xml version=""1.0"" encoding=""utf-8""?><BackstageMenu><ImageKey /><Key /><Text>" & _
    "File</Text></BackstageMenu>"
        Me.RbnMain.ControlBoxDoubleClickAction = Janus.Windows.Ribbon.ControlBoxDoubleClickAction.Minimize
        Me.RbnMain.ControlBoxIcon = CType(resources.GetObject("RbnMain.ControlBoxIcon"), System.Drawing.Icon)
        Me.RbnMain.ControlBoxMode = Janus.Windows.Ribbon.ControlBoxMode.HideForm
        Me.RbnMain.FirstTabOffset = 1
        Me.RbnMain.HelpButton.Image = CType(resources.GetObject("RbnMain.HelpButton.Image"), System.Drawing.Image)
        Me.RbnMain.HelpButton.Key = "HelpButton"
        Me.RbnMain.ImageList = Me.ImlMain
        Me.RbnMain.Location = New System.Drawing.Point(0, 0)
        Me.RbnMain.Name = "RbnMain"
        Me.RbnMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RbnMain.SettingsKey = "RbnMain"
        Me.RbnMain.ShowCustomizeButton = False
        Me.RbnMain.ShowQuickCustomizeMenu = False
        Me.RbnMain.Size = New System.Drawing.Size(1142, 144)
        Me.RbnMain.SuperTipComponent.AutoPopDelay = 900
        Me.RbnMain.SuperTipComponent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbnMain.SuperTipComponent.ImageList = Me.ImlMain
        Me.RbnMain.SuperTipComponent.InitialDelay = 100
        Me.RbnMain.TabIndex = 0
        Me.RbnMain.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.RbtInfo, Me.RbtHokm, Me.RbtForms, Me.RtbCalrorio, Me.RbtExport, Me.RtbSendDataOstan, Me.RbtDataBase, Me.RbtOptions, Me.RbtReport, Me.RbtSupport})
        Me.RbnMain.Text = ""
        Me.RbnMain.TitleBarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbnMain.UseCompatibleTextRendering = False
        Me.RbnMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'ImlMain
        '
        Me.ImlMain.ImageStream = CType(resources.GetObject("ImlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlMain.Images.SetKeyName(0, "86.png")
        Me.ImlMain.Images.SetKeyName(1, "115.png")
        Me.ImlMain.Images.SetKeyName(2, "223.png")
        Me.ImlMain.Images.SetKeyName(3, "Control Panel.png")
        Me.ImlMain.Images.SetKeyName(4, "edit.png")
        Me.ImlMain.Images.SetKeyName(5, "envelope_B_back.png")
        Me.ImlMain.Images.SetKeyName(6, "ese_suite_documents.png")
        Me.ImlMain.Images.SetKeyName(7, "excel.ico")
        Me.ImlMain.Images.SetKeyName(8, "External Drive.png")
        Me.ImlMain.Images.SetKeyName(9, "folder_clean.png")
        Me.ImlMain.Images.SetKeyName(10, "Hard Drive.png")
        Me.ImlMain.Images.SetKeyName(11, "Leopard Icon (75).png")
        Me.ImlMain.Images.SetKeyName(12, "Main.png")
        Me.ImlMain.Images.SetKeyName(13, "MSN Messenger - Conversation 2.png")
        Me.ImlMain.Images.SetKeyName(14, "new.png")
        Me.ImlMain.Images.SetKeyName(15, "Panel Setting.png")
        Me.ImlMain.Images.SetKeyName(16, "Printer.png")
        Me.ImlMain.Images.SetKeyName(17, "Search.png")
        Me.ImlMain.Images.SetKeyName(18, "text_edit.png")
        Me.ImlMain.Images.SetKeyName(19, "Trust.png")
        Me.ImlMain.Images.SetKeyName(20, "User.png")
        Me.ImlMain.Images.SetKeyName(21, "Validé.png")
        Me.ImlMain.Images.SetKeyName(22, "Acces.png")
        Me.ImlMain.Images.SetKeyName(23, "Main.png")
        Me.ImlMain.Images.SetKeyName(24, "Control Panel 3.png")
        Me.ImlMain.Images.SetKeyName(25, "Actualiser.png")
        Me.ImlMain.Images.SetKeyName(26, "Fleche droite rouge.png")
        Me.ImlMain.Images.SetKeyName(27, "Fleche gauche vert.png")
        Me.ImlMain.Images.SetKeyName(28, "Drive Connected.png")
        Me.ImlMain.Images.SetKeyName(29, "PixOS_AIM_Folder.png")
        Me.ImlMain.Images.SetKeyName(30, "helpcenter.png")
        Me.ImlMain.Images.SetKeyName(31, "Management (رسانیکا).png")
        Me.ImlMain.Images.SetKeyName(32, "Support (رسانیکا).png")
        Me.ImlMain.Images.SetKeyName(33, "refresh.png")
        '
        'RbtInfo
        '
        Me.RbtInfo.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgInfo})
        Me.RbtInfo.Key = "RbtInfo"
        Me.RbtInfo.Name = "RbtInfo"
        Me.RbtInfo.Text = "پرسنل"
        '
        'RbgInfo
        '
        Me.RbgInfo.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnInfo, Me.BtnInsertInfo, Me.BtnEditInfo, Me.BtnDeleteInfoPrs})
        Me.RbgInfo.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgInfo
        Me.RbgInfo.Key = "RbgInfo"
        Me.RbgInfo.Name = "RbgInfo"
        Me.RbgInfo.SupertipSettingsData = resources.GetString("RbgInfo.SupertipSettingsData")
        Me.RbgInfo.Text = "پرسنل"
        '
        'BtnInfo
        '
        Me.BtnInfo.ImageIndex = 29
        Me.BtnInfo.Key = "BtnInfo"
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>نمایش اطلاعا" & _
    "ت</HeaderText><Text>مشاهده سابقه های مربوط به صدور فرم های  پرسنل </Text></SupertipSettin" & _
    "gs>"
        Me.BtnInfo.Text = "نمایش اطلاعات"
        '
        'BtnInsertInfo
        '
        Me.BtnInsertInfo.ImageIndex = 13
        Me.BtnInsertInfo.Key = "BtnInsertInfo"
        Me.BtnInsertInfo.Name = "BtnInsertInfo"
        Me.BtnInsertInfo.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>ثبت اطلاعات<" & _
    "/HeaderText><Text>ثبت اطلاعات هویتی پرسنل جدید</Text></SupertipSettings>"
        Me.BtnInsertInfo.Text = "ثبت اطلاعات"
        '
        'BtnEditInfo
        '
        Me.BtnEditInfo.ImageIndex = 9
        Me.BtnEditInfo.Key = "BtnEditInfo"
        Me.BtnEditInfo.Name = "BtnEditInfo"
        Me.BtnEditInfo.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تغییر اطلاعا" & _
    "ت</HeaderText><Text>ویرایش اطلاعات هویتی پرسنل</Text></SupertipSettings>"
        Me.BtnEditInfo.Text = "تغییر اطلاعات"
        '
        'BtnDeleteInfoPrs
        '
        Me.BtnDeleteInfoPrs.ImageIndex = 2
        Me.BtnDeleteInfoPrs.Key = "BtnDeleteInfoPrs"
        Me.BtnDeleteInfoPrs.Name = "BtnDeleteInfoPrs"
        Me.BtnDeleteInfoPrs.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حذف اطلاعات پر" & _
    "سنل</HeaderText><Text>حذف اطلاعات پرسنل</Text></SupertipSettings>"
        Me.BtnDeleteInfoPrs.Text = "حذف اطلاعات"
        '
        'RbtHokm
        '
        Me.RbtHokm.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgHokm})
        Me.RbtHokm.Key = "RbtHokm"
        Me.RbtHokm.Name = "RbtHokm"
        Me.RbtHokm.Text = "حکم ها"
        '
        'RbgHokm
        '
        Me.RbgHokm.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPishHokm, Me.BtnDeletePishHokms, Me.BtnOKHokm, Me.BtnPrintOKHokm, Me.BtnPrintHesab, Me.BtnDeleteOkHokms, Me.BtnPishEditHokm})
        Me.RbgHokm.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgHokm
        Me.RbgHokm.Key = "RbgHokm"
        Me.RbgHokm.Name = "RbgHokm"
        Me.RbgHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>احکام پرسنلی" & _
    "</HeaderText><Text>صدور و حذف و چاپ حکم های مصوب</Text></SupertipSettings>"
        Me.RbgHokm.Text = "حکم های پرسنلی"
        '
        'BtnPishHokm
        '
        Me.BtnPishHokm.ImageIndex = 18
        Me.BtnPishHokm.Key = "BtnPishHokm"
        Me.BtnPishHokm.Name = "BtnPishHokm"
        Me.BtnPishHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>صدور پیش نوی" & _
    "س حکم</HeaderText><Text>صدور پیش نویس حکم های مصوب</Text></SupertipSettings>"
        Me.BtnPishHokm.Text = "صدور پیش نویس "
        '
        'BtnDeletePishHokms
        '
        Me.BtnDeletePishHokms.ImageIndex = 2
        Me.BtnDeletePishHokms.Key = "BtnDeletePishHokms"
        Me.BtnDeletePishHokms.Name = "BtnDeletePishHokms"
        Me.BtnDeletePishHokms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حذف پیش نوی" & _
    "س حکم</HeaderText><Text> حذف پیش نویس حکم های مصوب</Text></SupertipSettings>"
        Me.BtnDeletePishHokms.Text = "حذف پیش نویس"
        '
        'BtnOKHokm
        '
        Me.BtnOKHokm.ImageIndex = 21
        Me.BtnOKHokm.Key = "BtnOKHokm"
        Me.BtnOKHokm.Name = "BtnOKHokm"
        Me.BtnOKHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تایید پیش نوی" & _
    "س حکم</HeaderText><Text>تایید پیش نویس حکم های مصوب  </Text></SupertipSettings>"
        Me.BtnOKHokm.Text = "تایید پیش نویس "
        '
        'BtnPrintOKHokm
        '
        Me.BtnPrintOKHokm.ImageIndex = 16
        Me.BtnPrintOKHokm.Key = "BtnPrintOKHokm"
        Me.BtnPrintOKHokm.Name = "BtnPrintOKHokm"
        Me.BtnPrintOKHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ حکم</Head" & _
    "erText><Text>چاپ حکم های مصوب تایید شده</Text></SupertipSettings>"
        Me.BtnPrintOKHokm.Text = "چاپ"
        '
        'BtnPrintHesab
        '
        Me.BtnPrintHesab.ImageIndex = 15
        Me.BtnPrintHesab.Key = "BtnPrintHesab"
        Me.BtnPrintHesab.Name = "BtnPrintHesab"
        Me.BtnPrintHesab.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم حسابدار" & _
    "ی</HeaderText><Text>نمایش ریز پرداخت حکم های صادره </Text></SupertipSettings>"
        Me.BtnPrintHesab.Text = "فرم حسابداری"
        '
        'BtnDeleteOkHokms
        '
        Me.BtnDeleteOkHokms.ImageIndex = 2
        Me.BtnDeleteOkHokms.Key = "BtnDeleteOkHokms"
        Me.BtnDeleteOkHokms.Name = "BtnDeleteOkHokms"
        Me.BtnDeleteOkHokms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حذف حکم های ت" & _
    "ایید شده</HeaderText><Text>حذف حکم های مصوب  تایید شده</Text></SupertipSettings>"
        Me.BtnDeleteOkHokms.Text = "حذف حکم های تایید شده"
        '
        'BtnPishEditHokm
        '
        Me.BtnPishEditHokm.ImageIndex = 18
        Me.BtnPishEditHokm.Key = "BtnPishEditHokm"
        Me.BtnPishEditHokm.Name = "BtnPishEditHokm"
        Me.BtnPishEditHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>صدور پیش نوی" & _
    "س حکم های نیازمند اصلاح</HeaderText><Text>صدور پیش نویس  حکم های مصوب نیازمند اصلاح</" & _
    "Text></SupertipSettings>"
        Me.BtnPishEditHokm.Text = "صدور پیش نویس حکم های نیازمند اصلاح"
        '
        'RbtForms
        '
        Me.RbtForms.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgAction, Me.RbgPrintForms})
        Me.RbtForms.Key = "RbtForms"
        Me.RbtForms.Name = "RbtForms"
        Me.RbtForms.Text = "فرم های بازنشستگی"
        '
        'RbgAction
        '
        Me.RbgAction.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPishFormsTajamoei, Me.BtnPishForms, Me.BtnDeletePishForms, Me.BtnOkForms, Me.BtnDeleteForms, Me.BtnForm580, Me.BtnPishEditHokmBaz})
        Me.RbgAction.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgAction
        Me.RbgAction.Key = "RbgAction"
        Me.RbgAction.Name = "RbgAction"
        Me.RbgAction.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم های بازن" & _
    "شستگی</HeaderText><Text>صدور و حذف و چاپ فرم ها</Text></SupertipSettings>"
        Me.RbgAction.Text = "فرم های بازنشستگی"
        '
        'BtnPishFormsTajamoei
        '
        Me.BtnPishFormsTajamoei.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPishFormsTajamoei_Padash})
        Me.BtnPishFormsTajamoei.ImageIndex = 15
        Me.BtnPishFormsTajamoei.Key = "BtnPishFormsTajamoei"
        Me.BtnPishFormsTajamoei.Name = "BtnPishFormsTajamoei"
        Me.BtnPishFormsTajamoei.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>صدور تجمعی پیش نویس" & _
    " فرم ها</Text></SupertipSettings>"
        Me.BtnPishFormsTajamoei.Text = "صدور تجمعی پیش نویس"
        '
        'BtnPishFormsTajamoei_Padash
        '
        Me.BtnPishFormsTajamoei_Padash.ImageIndex = 18
        Me.BtnPishFormsTajamoei_Padash.Key = "BtnPishFormsTajamoei_Padash"
        Me.BtnPishFormsTajamoei_Padash.Name = "BtnPishFormsTajamoei_Padash"
        Me.BtnPishFormsTajamoei_Padash.Text = "پاداش پایان خدمت و ذخیره مرخصی"
        '
        'BtnPishForms
        '
        Me.BtnPishForms.ImageIndex = 18
        Me.BtnPishForms.Key = "BtnPishForms"
        Me.BtnPishForms.Name = "BtnPishForms"
        Me.BtnPishForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>صدور پیش نوی" & _
    "س فرم ها</HeaderText><Text>صدور پیش نویس فرم ها</Text></SupertipSettings>"
        Me.BtnPishForms.Text = "صدور پیش نویس"
        '
        'BtnDeletePishForms
        '
        Me.BtnDeletePishForms.ImageIndex = 2
        Me.BtnDeletePishForms.Key = "BtnDeletePishForms"
        Me.BtnDeletePishForms.Name = "BtnDeletePishForms"
        Me.BtnDeletePishForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حذف فرم های پی" & _
    "ش نویس</HeaderText><Text> حذف پیش نویس فرم های</Text></SupertipSettings>"
        Me.BtnDeletePishForms.Text = "حذف فرم های پیش نویس"
        '
        'BtnOkForms
        '
        Me.BtnOkForms.ImageIndex = 21
        Me.BtnOkForms.Key = "BtnOKForms"
        Me.BtnOkForms.Name = "BtnOkForms"
        Me.BtnOkForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تایید فرم های " & _
    "پیش نویس</HeaderText><Text>تایید پیش نویس فرم ها</Text></SupertipSettings>"
        Me.BtnOkForms.Text = "تایید پیش نویس"
        '
        'BtnDeleteForms
        '
        Me.BtnDeleteForms.ImageIndex = 2
        Me.BtnDeleteForms.Key = "BtnDeleteForms"
        Me.BtnDeleteForms.Name = "BtnDeleteForms"
        Me.BtnDeleteForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حذف فرم های ت" & _
    "ایید شده</HeaderText><Text>حذف فرم های تایید شده </Text></SupertipSettings>"
        Me.BtnDeleteForms.Text = "حذف فرم های تایید شده"
        '
        'BtnForm580
        '
        Me.BtnForm580.ImageIndex = 0
        Me.BtnForm580.Key = "BtnForm580"
        Me.BtnForm580.Name = "BtnForm580"
        Me.BtnForm580.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم 580</Heade" & _
    "rText><Text>صدور  فرم 580  </Text></SupertipSettings>"
        Me.BtnForm580.Text = "فرم 580"
        '
        'BtnPishEditHokmBaz
        '
        Me.BtnPishEditHokmBaz.ImageIndex = 18
        Me.BtnPishEditHokmBaz.Key = "BtnPishEditHokmBaz"
        Me.BtnPishEditHokmBaz.Name = "BtnPishEditHokmBaz"
        Me.BtnPishEditHokmBaz.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حکم های نیاز ب" & _
    "ه اصلاح</HeaderText><Text>صدور پیش نویس مجدد حکم های نیازمند به اصلاح</Text></SupertipS" & _
    "ettings>"
        Me.BtnPishEditHokmBaz.Text = "حکم های نیاز به اصلاح"
        '
        'RbgPrintForms
        '
        Me.RbgPrintForms.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintHistoryForms, Me.BtnPrintTajamoeiForms, Me.BtnPrintPishForms, Me.BtnPrintTakafol, Me.BtnPrintInsurance, Me.BtnPrintInsuranceLive})
        Me.RbgPrintForms.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgPrintForms
        Me.RbgPrintForms.Key = "RbgPrintForms"
        Me.RbgPrintForms.Name = "RbgPrintForms"
        Me.RbgPrintForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ</HeaderTex" & _
    "t><Text>چاپ فرم های تایید شده</Text></SupertipSettings>"
        Me.RbgPrintForms.Text = "چاپ"
        '
        'BtnPrintHistoryForms
        '
        Me.BtnPrintHistoryForms.ImageIndex = 16
        Me.BtnPrintHistoryForms.Key = "BtnPrintHistoryForms"
        Me.BtnPrintHistoryForms.Name = "BtnPrintHistoryForms"
        Me.BtnPrintHistoryForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تاریخچه فرم" & _
    " های صادره</HeaderText><Text>چاپ همه فرم های تایید شده به تفکیک پرسنل</Text></Supertip" & _
    "Settings>"
        Me.BtnPrintHistoryForms.Text = "تاریخچه فرم های صادره"
        '
        'BtnPrintTajamoeiForms
        '
        Me.BtnPrintTajamoeiForms.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintTajamoeiForms_Bazneshastegi, Me.BtnPrintTajamoeiForms_Fot, Me.BtnPrintTajamoeiForms_Vares, Me.BtnPrintTajamoeiForms_Bedehi, Me.BtnPrintTajamoeiFormAzKarOftadegi, Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi, Me.BtnPrintTajamoeiFormHazineSafar, Me.BtnPrintTajamoeiMoafiatAzKosor, Me.BtnPrintTajamoeiForms_History_FogholadeModiriat, Me.BtnPrintTajamoeiForms_History_Gangzade, Me.BtnPrintTajamoeiHokm, Me.BtnPrintTajamoeiHokmVaghfeKhedmati, Me.BtnPrintHesabdari, Me.BtnPrintRizKosor, Me.BtnPrintFormFiveOne})
        Me.BtnPrintTajamoeiForms.ImageIndex = 16
        Me.BtnPrintTajamoeiForms.Key = "BtnPrintTajamoeiForms"
        Me.BtnPrintTajamoeiForms.Name = "BtnPrintTajamoeiForms"
        Me.BtnPrintTajamoeiForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ تجمعی آخر" & _
    "ین فرم صادره</HeaderText><Text>چاپ آخرین فرم های تایید شده پرسنل به تفکیک فرم</Text></" & _
    "SupertipSettings>"
        Me.BtnPrintTajamoeiForms.Text = "چاپ تجمعی آخرین فرم صادره"
        '
        'BtnPrintTajamoeiForms_Bazneshastegi
        '
        Me.BtnPrintTajamoeiForms_Bazneshastegi.Enabled = False
        Me.BtnPrintTajamoeiForms_Bazneshastegi.Key = "BtnPrintTajamoeiForms_Bazneshastegi"
        Me.BtnPrintTajamoeiForms_Bazneshastegi.Name = "BtnPrintTajamoeiForms_Bazneshastegi"
        Me.BtnPrintTajamoeiForms_Bazneshastegi.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>چاپ آخرین فرم های " & _
    "580 بازنشستگی  تایید شده </Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Bazneshastegi.Text = "بازنشستگی"
        '
        'BtnPrintTajamoeiForms_Fot
        '
        Me.BtnPrintTajamoeiForms_Fot.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintTajamoeiForms_Fot_Shaghel, Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh})
        Me.BtnPrintTajamoeiForms_Fot.Enabled = False
        Me.BtnPrintTajamoeiForms_Fot.Key = "BtnPrintTajamoeiForms_Fot"
        Me.BtnPrintTajamoeiForms_Fot.Name = "BtnPrintTajamoeiForms_Fot"
        Me.BtnPrintTajamoeiForms_Fot.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>چاپ آخرین فرم های 5" & _
    "80 فوت تایید شده</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Fot.Text = "فوت"
        '
        'BtnPrintTajamoeiForms_Fot_Shaghel
        '
        Me.BtnPrintTajamoeiForms_Fot_Shaghel.Enabled = False
        Me.BtnPrintTajamoeiForms_Fot_Shaghel.Key = "BtnPrintTajamoeiForms_Fot_Shaghel"
        Me.BtnPrintTajamoeiForms_Fot_Shaghel.Name = "BtnPrintTajamoeiForms_Fot_Shaghel"
        Me.BtnPrintTajamoeiForms_Fot_Shaghel.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فوت پرسنل شاغل<" & _
    "/HeaderText><Text>چاپ آخرین فرم های 580 فوت تایید شده  شاغلین</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Fot_Shaghel.Text = "شاغل"
        '
        'BtnPrintTajamoeiForms_Fot_Bazneshasteh
        '
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh.Enabled = False
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh.Key = "BtnPrintTajamoeiForms_Fot_Bazneshasteh"
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh.Name = "BtnPrintTajamoeiForms_Fot_Bazneshasteh"
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فوت پرسنل باز" & _
    "نشسته</HeaderText><Text>چاپ آخرین فرم های 580 فوت تایید شده بازنشستگان</Text></Superti" & _
    "pSettings>"
        Me.BtnPrintTajamoeiForms_Fot_Bazneshasteh.Text = "بازنشسته"
        '
        'BtnPrintTajamoeiForms_Vares
        '
        Me.BtnPrintTajamoeiForms_Vares.Enabled = False
        Me.BtnPrintTajamoeiForms_Vares.Key = "BtnPrintTajamoeiForms_Vares"
        Me.BtnPrintTajamoeiForms_Vares.Name = "BtnPrintTajamoeiForms_Vares"
        Me.BtnPrintTajamoeiForms_Vares.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>چاپ آخرین فرم های 5" & _
    "80 تغییر وراث تایید شده </Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Vares.Text = "تعیین و تغییر ورارث"
        '
        'BtnPrintTajamoeiForms_Bedehi
        '
        Me.BtnPrintTajamoeiForms_Bedehi.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi, Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght, Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii, Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande, Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi, Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan, Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402, Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat, Me.BtnPrintTajamoeiForms_Bedehi_All})
        Me.BtnPrintTajamoeiForms_Bedehi.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi.Key = "BtnPrintTajamoeiForms_Bedehi"
        Me.BtnPrintTajamoeiForms_Bedehi.Name = "BtnPrintTajamoeiForms_Bedehi"
        Me.BtnPrintTajamoeiForms_Bedehi.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>بدهی کسور</Heade" & _
    "rText><Text>چاپ آخرین فرم های بدهی کسور تایید شده پرسنل</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Bedehi.Text = "بدهی کسور "
        '
        'BtnPrintTajamoeiForms_Bedehi_GhirRasmi
        '
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Key = "BtnPrintTajamoeiForms_Bedehi_GhirRasmi"
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Name = "BtnPrintTajamoeiForms_Bedehi_GhirRasmi"
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_GhirRasmi.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi.Text = "سنوات غیر رسمی - تمام وقت"
        '
        'BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght
        '
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Key = "BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght"
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Name = "BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght"
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_HaghoTadrisParehVaght.Text = " سنوات غیر رسمی - حق التدریس پاره وقت"
        '
        'BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii
        '
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Key = "BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii"
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Name = "BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii"
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEstesnaii.Text = "سنوات ارفاقی استثنایی"
        '
        'BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande
        '
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Key = "BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande"
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Name = "BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande"
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Text = "سنوات ارفاقی رزمندگان موضوع ماده 27 قانون جامع ایثارگران"
        '
        'BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi
        '
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.Key = "BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi"
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.Name = "BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi"
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_GhirRasmi_Sarbazi.Text = "سنوات غیر رسمی خدمت نظام وظیفه"
        '
        'BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan
        '
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Enabled = False
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Key = "BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan"
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Name = "BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan"
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan.Text = "سنوات ارفاقی جانبازان و همسر و فرزندان شهدا"
        '
        'BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402
        '
        Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.Key = "BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402"
        Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.Name = "BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402"
        Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.Text = "سنوات غیر رسمی - نهضت سوادآموزی - فرم صادره از سال 1402"
        '
        'BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat
        '
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.Key = "BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat"
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.Name = "BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat"
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>سنوات ارفاقی " & _
    "اسارت</HeaderText><Text>چاپ آخرین فرم های بدهی کسور تایید شده مربوط به سنوات ارفاقی " & _
    "اسارت </Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.Text = "سنوات ارفاقی اسارت"
        '
        'BtnPrintTajamoeiForms_Bedehi_All
        '
        Me.BtnPrintTajamoeiForms_Bedehi_All.Key = "BtnPrintTajamoeiForms_Bedehi_All"
        Me.BtnPrintTajamoeiForms_Bedehi_All.Name = "BtnPrintTajamoeiForms_Bedehi_All"
        Me.BtnPrintTajamoeiForms_Bedehi_All.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiForms_Bedehi_All.SupertipSettingsData")
        Me.BtnPrintTajamoeiForms_Bedehi_All.Text = "فرم بدهی کسور تجمعی"
        '
        'BtnPrintTajamoeiFormAzKarOftadegi
        '
        Me.BtnPrintTajamoeiFormAzKarOftadegi.Enabled = False
        Me.BtnPrintTajamoeiFormAzKarOftadegi.Key = "BtnPrintTajamoeiFormAzKarOftadegi"
        Me.BtnPrintTajamoeiFormAzKarOftadegi.Name = "BtnPrintTajamoeiFormAzKarOftadegi"
        Me.BtnPrintTajamoeiFormAzKarOftadegi.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم از کار اف" & _
    "تادگی</HeaderText><Text>چاپ آخرین فرم های از کارافتادگی تایید شده </Text></SupertipSet" & _
    "tings>"
        Me.BtnPrintTajamoeiFormAzKarOftadegi.Text = "فرم از کار افتادگی"
        '
        'BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi
        '
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintTajamoeiPadashPaianKhedmat, Me.BtnPrintTajamoeiZakhireMorkhasi, Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both})
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Key = "BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi"
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Name = "BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi"
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.SupertipSettingsData")
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi.Text = "پاداش پایان خدمت و وجه مرخصی های ذخیره شده"
        '
        'BtnPrintTajamoeiPadashPaianKhedmat
        '
        Me.BtnPrintTajamoeiPadashPaianKhedmat.Key = "BtnPrintTajamoeiPadashPaianKhedmat"
        Me.BtnPrintTajamoeiPadashPaianKhedmat.Name = "BtnPrintTajamoeiPadashPaianKhedmat"
        Me.BtnPrintTajamoeiPadashPaianKhedmat.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>پاداش پایان خ" & _
    "دمت</HeaderText><Text>چاپ آخرین فرم های پاداش پایان خدمت تایید شده</Text></SupertipSe" & _
    "ttings>"
        Me.BtnPrintTajamoeiPadashPaianKhedmat.Text = "پاداش پایان خدمت"
        '
        'BtnPrintTajamoeiZakhireMorkhasi
        '
        Me.BtnPrintTajamoeiZakhireMorkhasi.Key = "BtnPrintTajamoeiZakhireMorkhasi"
        Me.BtnPrintTajamoeiZakhireMorkhasi.Name = "BtnPrintTajamoeiZakhireMorkhasi"
        Me.BtnPrintTajamoeiZakhireMorkhasi.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>وجه مرخصی ذخیر" & _
    "ه </HeaderText><Text>چاپ آخرین فرم های وجه مرخصی ذخیره تایید شده</Text></SupertipSetti" & _
    "ngs>"
        Me.BtnPrintTajamoeiZakhireMorkhasi.Text = "وجه ذخیره مرخصی"
        '
        'BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both
        '
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.Key = "BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both"
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.Name = "BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both"
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.SupertipSettingsData")
        Me.BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.Text = "پاداش پایان خدمت و ذخیره مرخصی"
        '
        'BtnPrintTajamoeiFormHazineSafar
        '
        Me.BtnPrintTajamoeiFormHazineSafar.Enabled = False
        Me.BtnPrintTajamoeiFormHazineSafar.Key = "BtnPrintTajamoeiFormHazineSafar"
        Me.BtnPrintTajamoeiFormHazineSafar.Name = "BtnPrintTajamoeiFormHazineSafar"
        Me.BtnPrintTajamoeiFormHazineSafar.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>هزینه سفر</Head" & _
    "erText><Text>چاپ آخرین فرم های هزینه سفر تایید شده</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiFormHazineSafar.Text = "هزینه سفر"
        '
        'BtnPrintTajamoeiMoafiatAzKosor
        '
        Me.BtnPrintTajamoeiMoafiatAzKosor.Enabled = False
        Me.BtnPrintTajamoeiMoafiatAzKosor.Key = "BtnPrintTajamoeiMoafiatAzKosor"
        Me.BtnPrintTajamoeiMoafiatAzKosor.Name = "BtnPrintTajamoeiMoafiatAzKosor"
        Me.BtnPrintTajamoeiMoafiatAzKosor.SupertipSettingsData = resources.GetString("BtnPrintTajamoeiMoafiatAzKosor.SupertipSettingsData")
        Me.BtnPrintTajamoeiMoafiatAzKosor.Text = "معافیت از پرداخت کسوز بازنشستگی سهم کارمند"
        '
        'BtnPrintTajamoeiForms_History_FogholadeModiriat
        '
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat.Enabled = False
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat.Key = "BtnPrintTajamoeiForms_History_FogholadeModiriat"
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat.Name = "BtnPrintTajamoeiForms_History_FogholadeModiriat"
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>سوابق مدیریتی" & _
    "</HeaderText><Text>چاپ آخرین فرم های سوابق مدیریتی تایید شده</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiForms_History_FogholadeModiriat.Text = "سوابق مدیریتی"
        '
        'BtnPrintTajamoeiForms_History_Gangzade
        '
        Me.BtnPrintTajamoeiForms_History_Gangzade.Enabled = False
        Me.BtnPrintTajamoeiForms_History_Gangzade.Key = "BtnPrintTajamoeiForms_History_Gangzade"
        Me.BtnPrintTajamoeiForms_History_Gangzade.Name = "BtnPrintTajamoeiForms_History_Gangzade"
        Me.BtnPrintTajamoeiForms_History_Gangzade.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>خدمت در مناط" & _
    "ق جنگ زده</HeaderText><Text>چاپ آخرین فرم های خدمت در مناطق جنگ زده تایید شده</Text><" & _
    "/SupertipSettings>"
        Me.BtnPrintTajamoeiForms_History_Gangzade.Text = "خدمت در مناطق جنگ زده"
        '
        'BtnPrintTajamoeiHokm
        '
        Me.BtnPrintTajamoeiHokm.Enabled = False
        Me.BtnPrintTajamoeiHokm.Key = "BtnPrintTajamoeiHokm"
        Me.BtnPrintTajamoeiHokm.Name = "BtnPrintTajamoeiHokm"
        Me.BtnPrintTajamoeiHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حکم</HeaderText><" & _
    "Text>چاپ آخرین حکم تایید شده</Text></SupertipSettings>"
        Me.BtnPrintTajamoeiHokm.Text = "حکم"
        '
        'BtnPrintTajamoeiHokmVaghfeKhedmati
        '
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintHokmAFive, Me.BtnPrintHokmAFour})
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.Enabled = False
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.Key = "BtnPrintTajamoeiHokmVaghfeKhedmati"
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.Name = "BtnPrintTajamoeiHokmVaghfeKhedmati"
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>حکم نظام هما" & _
    "هنگ پرداخت</HeaderText><Text>چاپ آخرین حکم های نظام هماهنگ پرداخت تایید شده</Text></Su" & _
    "pertipSettings>"
        Me.BtnPrintTajamoeiHokmVaghfeKhedmati.Text = "حکم نظام هماهنگ پرداخت"
        '
        'BtnPrintHokmAFive
        '
        Me.BtnPrintHokmAFive.Enabled = False
        Me.BtnPrintHokmAFive.Key = "BtnPrintHokmAFive"
        Me.BtnPrintHokmAFive.Name = "BtnPrintHokmAFive"
        Me.BtnPrintHokmAFive.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>در قالب آ پن" & _
    "چ</HeaderText><Text>چاپ آخرین حکم های نظام هماهنگ پرداخت تایید شده پرسنل در قالب کاغذ" & _
    " آ پنج</Text></SupertipSettings>"
        Me.BtnPrintHokmAFive.Text = "A5"
        '
        'BtnPrintHokmAFour
        '
        Me.BtnPrintHokmAFour.Enabled = False
        Me.BtnPrintHokmAFour.Key = "BtnPrintHokmAFour"
        Me.BtnPrintHokmAFour.Name = "BtnPrintHokmAFour"
        Me.BtnPrintHokmAFour.SupertipSettingsData = resources.GetString("BtnPrintHokmAFour.SupertipSettingsData")
        Me.BtnPrintHokmAFour.Text = "A4"
        '
        'BtnPrintHesabdari
        '
        Me.BtnPrintHesabdari.Enabled = False
        Me.BtnPrintHesabdari.Key = "BtnPrintHesabdari"
        Me.BtnPrintHesabdari.Name = "BtnPrintHesabdari"
        Me.BtnPrintHesabdari.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>چاپ آخرین فرم حسا" & _
    "بداری بر حسب ریز پرداخت حکم های نظام هماهنگ پرداخت تایید شده </Text></SupertipSetting" & _
    "s>"
        Me.BtnPrintHesabdari.Text = "فرم حسابداری"
        '
        'BtnPrintRizKosor
        '
        Me.BtnPrintRizKosor.Enabled = False
        Me.BtnPrintRizKosor.Key = "BtnPrintRizKosor"
        Me.BtnPrintRizKosor.Name = "BtnPrintRizKosor"
        Me.BtnPrintRizKosor.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>ریز کسور حسا" & _
    "بداری</HeaderText><Text>چاپ آخرین فرم حسابداری بر حسب ریز کسور</Text></SupertipSetting" & _
    "s>"
        Me.BtnPrintRizKosor.Text = "فرم ریز کسور"
        '
        'BtnPrintFormFiveOne
        '
        Me.BtnPrintFormFiveOne.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnPrintFormFiveOne_CurrentHokm, Me.BtnPrintFormFiveOne_VaghfeKhedmati, Me.BtnPrintFormFiveOne_BedehiKosor})
        Me.BtnPrintFormFiveOne.Enabled = False
        Me.BtnPrintFormFiveOne.Key = "BtnPrintFormFiveOne"
        Me.BtnPrintFormFiveOne.Name = "BtnPrintFormFiveOne"
        Me.BtnPrintFormFiveOne.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم پنج یک</H" & _
    "eaderText><Text>چاپ آخرین فرم پنج یک تایید شده </Text></SupertipSettings>"
        Me.BtnPrintFormFiveOne.Text = "فرم پنج یک"
        '
        'BtnPrintFormFiveOne_CurrentHokm
        '
        Me.BtnPrintFormFiveOne_CurrentHokm.Key = "BtnPrintFormFiveOne_CurrentHokm"
        Me.BtnPrintFormFiveOne_CurrentHokm.Name = "BtnPrintFormFiveOne_CurrentHokm"
        Me.BtnPrintFormFiveOne_CurrentHokm.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>فرم پنج یک بر ح" & _
    "سب احکام جاری</HeaderText><Text>چاپ آخرین فرم پنج یک تایید شده پرسنل بر حسب حکم های ج" & _
    "اری</Text></SupertipSettings>"
        Me.BtnPrintFormFiveOne_CurrentHokm.Text = "فرم پنج یک احکام جاری"
        '
        'BtnPrintFormFiveOne_VaghfeKhedmati
        '
        Me.BtnPrintFormFiveOne_VaghfeKhedmati.Key = "BtnPrintFormFiveOne_VaghfeKhedmati"
        Me.BtnPrintFormFiveOne_VaghfeKhedmati.Name = "BtnPrintFormFiveOne_VaghfeKhedmati"
        Me.BtnPrintFormFiveOne_VaghfeKhedmati.SupertipSettingsData = resources.GetString("BtnPrintFormFiveOne_VaghfeKhedmati.SupertipSettingsData")
        Me.BtnPrintFormFiveOne_VaghfeKhedmati.Text = "فرم پنج یک احکام وقفه خدمتی"
        '
        'BtnPrintFormFiveOne_BedehiKosor
        '
        Me.BtnPrintFormFiveOne_BedehiKosor.Key = "BtnPrintFormFiveOne_BedehiKosor"
        Me.BtnPrintFormFiveOne_BedehiKosor.Name = "BtnPrintFormFiveOne_BedehiKosor"
        Me.BtnPrintFormFiveOne_BedehiKosor.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>چاپ آخرین فرم پنج یک" & _
    " بر حسب فرم های بدهی کسور تایید شده</Text></SupertipSettings>"
        Me.BtnPrintFormFiveOne_BedehiKosor.Text = "فرم پنج یک بدهی کسور"
        '
        'BtnPrintPishForms
        '
        Me.BtnPrintPishForms.ImageIndex = 16
        Me.BtnPrintPishForms.Key = "BtnPrintPishForms"
        Me.BtnPrintPishForms.Name = "BtnPrintPishForms"
        Me.BtnPrintPishForms.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ فرم های پی" & _
    "ش نویس</HeaderText><Text>چاپ فرم های پیش نویس</Text></SupertipSettings>"
        Me.BtnPrintPishForms.Text = "چاپ فرم های پیش نویس"
        '
        'BtnPrintTakafol
        '
        Me.BtnPrintTakafol.ImageIndex = 16
        Me.BtnPrintTakafol.Key = "BtnPrintTakafol"
        Me.BtnPrintTakafol.Name = "BtnPrintTakafol"
        Me.BtnPrintTakafol.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ فرم افرا" & _
    "د تحت تکفل</HeaderText><Text>چاپ فرم اطلاعات افراد تحت تکفل</Text></SupertipSettings>"
        Me.BtnPrintTakafol.Text = "چاپ فرم افراد تحت تکفل"
        '
        'BtnPrintInsurance
        '
        Me.BtnPrintInsurance.ImageIndex = 16
        Me.BtnPrintInsurance.Key = "BtnPrintInsurance"
        Me.BtnPrintInsurance.Name = "BtnPrintInsurance"
        Me.BtnPrintInsurance.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ فرم بیمه" & _
    " خدمات درمانی</HeaderText><Text>چاپ فرم بیمه خدمات درمانی</Text></SupertipSettings>"
        Me.BtnPrintInsurance.Text = "چاپ فرم بیمه خدمات درمانی"
        '
        'BtnPrintInsuranceLive
        '
        Me.BtnPrintInsuranceLive.ImageIndex = 16
        Me.BtnPrintInsuranceLive.Key = "BtnPrintInsuranceLive"
        Me.BtnPrintInsuranceLive.Name = "BtnPrintInsuranceLive"
        Me.BtnPrintInsuranceLive.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>چاپ فرم بیمه ع" & _
    "مر</HeaderText><Text>چاپ فرم بیمه عمر</Text></SupertipSettings>"
        Me.BtnPrintInsuranceLive.Text = "چاپ فرم بیمه عمر"
        '
        'RtbCalrorio
        '
        Me.RtbCalrorio.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgRegisterCalrorio, Me.RbgOtherCalrorio})
        Me.RtbCalrorio.Key = "RtbCalrorio"
        Me.RtbCalrorio.Name = "RtbCalrorio"
        Me.RtbCalrorio.Text = "سایت صندوق بازنشستگی کشوری"
        '
        'RbgRegisterCalrorio
        '
        Me.RbgRegisterCalrorio.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnRegisterCalrorio, Me.BtnRegisterCalrorio_PlanB, Me.BtnViewCalrorio, Me.BtnRegisterCalrorio_PlanC})
        Me.RbgRegisterCalrorio.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgRegisterCalrorio
        Me.RbgRegisterCalrorio.Key = "RbgRegisterCalrorio"
        Me.RbgRegisterCalrorio.Name = "RbgRegisterCalrorio"
        Me.RbgRegisterCalrorio.SupertipSettingsData = resources.GetString("RbgRegisterCalrorio.SupertipSettingsData")
        Me.RbgRegisterCalrorio.Text = "صندوق بازنشستگی کشوری"
        '
        'BtnRegisterCalrorio
        '
        Me.BtnRegisterCalrorio.ImageIndex = 24
        Me.BtnRegisterCalrorio.Key = "BtnRegisterCalrorio"
        Me.BtnRegisterCalrorio.Name = "BtnRegisterCalrorio"
        Me.BtnRegisterCalrorio.SupertipSettingsData = resources.GetString("BtnRegisterCalrorio.SupertipSettingsData")
        Me.BtnRegisterCalrorio.Text = "ثبت اولیه اطلاعات فرم 580 در سامانه جمع آوری اطلاعات برقراری حقوق "
        '
        'BtnRegisterCalrorio_PlanB
        '
        Me.BtnRegisterCalrorio_PlanB.ImageIndex = 25
        Me.BtnRegisterCalrorio_PlanB.Key = "BtnRegisterCalrorio_PlanB"
        Me.BtnRegisterCalrorio_PlanB.Name = "BtnRegisterCalrorio_PlanB"
        Me.BtnRegisterCalrorio_PlanB.SupertipSettingsData = resources.GetString("BtnRegisterCalrorio_PlanB.SupertipSettingsData")
        Me.BtnRegisterCalrorio_PlanB.Text = "ثبت اطلاعات در سامانه بازنشستگی"
        '
        'BtnViewCalrorio
        '
        Me.BtnViewCalrorio.ImageIndex = 23
        Me.BtnViewCalrorio.Key = "BtnViewCalrorio"
        Me.BtnViewCalrorio.Name = "BtnViewCalrorio"
        Me.BtnViewCalrorio.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>نمایش اطلاعا" & _
    "ت آخرین فرم های 580</HeaderText><Text> نمایش اطلاعات آخرین فرم های 580 بازنشستگی </T" & _
    "ext></SupertipSettings>"
        Me.BtnViewCalrorio.Text = "نمایش اطلاعات فرم 580 جهت ثبت در سامانه جمع آوری اطلاعات برقراری حقوق"
        '
        'BtnRegisterCalrorio_PlanC
        '
        Me.BtnRegisterCalrorio_PlanC.ImageIndex = 28
        Me.BtnRegisterCalrorio_PlanC.Key = "BtnRegisterCalrorio_PlanC"
        Me.BtnRegisterCalrorio_PlanC.Name = "BtnRegisterCalrorio_PlanC"
        Me.BtnRegisterCalrorio_PlanC.SupertipSettingsData = resources.GetString("BtnRegisterCalrorio_PlanC.SupertipSettingsData")
        Me.BtnRegisterCalrorio_PlanC.Text = "گزینه کمکی ثبت اولیه اطلاعات"
        '
        'RbgOtherCalrorio
        '
        Me.RbgOtherCalrorio.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnMatch_Post_Xpost})
        Me.RbgOtherCalrorio.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgOtherCalrorio
        Me.RbgOtherCalrorio.Key = "RbgOtherCalrorio"
        Me.RbgOtherCalrorio.Name = "RbgOtherCalrorio"
        Me.RbgOtherCalrorio.SupertipSettingsData = resources.GetString("RbgOtherCalrorio.SupertipSettingsData")
        Me.RbgOtherCalrorio.Text = "سایر"
        '
        'BtnMatch_Post_Xpost
        '
        Me.BtnMatch_Post_Xpost.ImageIndex = 20
        Me.BtnMatch_Post_Xpost.Key = "BtnMatch_Post_Xpost"
        Me.BtnMatch_Post_Xpost.Name = "BtnMatch_Post_Xpost"
        Me.BtnMatch_Post_Xpost.SupertipSettingsData = resources.GetString("BtnMatch_Post_Xpost.SupertipSettingsData")
        Me.BtnMatch_Post_Xpost.Text = "مرتبط کردن پست های سیستم  پرسنلی پژوهش با  پست های سایت صندوق بازنشستگی کشوری"
        '
        'RbtExport
        '
        Me.RbtExport.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgData, Me.RbgSendReciveOther, Me.RbgSendReciveCalrorio})
        Me.RbtExport.Key = "RbtExport"
        Me.RbtExport.Name = "RbtExport"
        Me.RbtExport.Text = "دریافت و ارسال"
        '
        'RbgData
        '
        Me.RbgData.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnReciveInfo, Me.BtnReciveHokm_Form580_DeleteHistory, Me.BtnReciveHokm_Form580_UpdateHistory, Me.BtnReciveTajmiHokmTatbigh, Me.BtnReciveForm502, Me.BtnReciveTajmiHokmFull, Me.BtnReciveHokm_BedehiKosor_DeleteHistory, Me.BtnReciveHokm_BedehiKosor_UpdateAll})
        Me.RbgData.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgData
        Me.RbgData.Key = "RbgData"
        Me.RbgData.Name = "RbgData"
        Me.RbgData.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>دریافت اطلاع" & _
    "ات مورد نیاز فرم 580</HeaderText><Text>تغذیه اطلاعات مورد نیاز نرم افزار برای تنظیم ف" & _
    "رم ها  </Text></SupertipSettings>"
        Me.RbgData.Text = "دریافت اطلاعات موردنیاز فرم ها"
        '
        'BtnReciveInfo
        '
        Me.BtnReciveInfo.ImageIndex = 7
        Me.BtnReciveInfo.Key = "BtnReciveInfo"
        Me.BtnReciveInfo.Name = "BtnReciveInfo"
        Me.BtnReciveInfo.SupertipSettingsData = resources.GetString("BtnReciveInfo.SupertipSettingsData")
        Me.BtnReciveInfo.Text = "دریافت اطلاعات هویتی پرسنل"
        '
        'BtnReciveHokm_Form580_DeleteHistory
        '
        Me.BtnReciveHokm_Form580_DeleteHistory.ImageIndex = 7
        Me.BtnReciveHokm_Form580_DeleteHistory.Key = "BtnReciveHokm_Form580_DeleteHistory"
        Me.BtnReciveHokm_Form580_DeleteHistory.Name = "BtnReciveHokm_Form580_DeleteHistory"
        Me.BtnReciveHokm_Form580_DeleteHistory.SupertipSettingsData = resources.GetString("BtnReciveHokm_Form580_DeleteHistory.SupertipSettingsData")
        Me.BtnReciveHokm_Form580_DeleteHistory.Text = "دریافت حکم های فرم 580 با حذف حکم های قبل"
        '
        'BtnReciveHokm_Form580_UpdateHistory
        '
        Me.BtnReciveHokm_Form580_UpdateHistory.ImageIndex = 7
        Me.BtnReciveHokm_Form580_UpdateHistory.Key = "BtnReciveHokm_Form580_UpdateHistory"
        Me.BtnReciveHokm_Form580_UpdateHistory.Name = "BtnReciveHokm_Form580_UpdateHistory"
        Me.BtnReciveHokm_Form580_UpdateHistory.SupertipSettingsData = resources.GetString("BtnReciveHokm_Form580_UpdateHistory.SupertipSettingsData")
        Me.BtnReciveHokm_Form580_UpdateHistory.Text = "دریافت حکم های فرم 580 با روزرسانی حکم های قبل"
        '
        'BtnReciveTajmiHokmTatbigh
        '
        Me.BtnReciveTajmiHokmTatbigh.ImageIndex = 7
        Me.BtnReciveTajmiHokmTatbigh.Key = "BtnReciveTajmiHokmTatbigh"
        Me.BtnReciveTajmiHokmTatbigh.Name = "BtnReciveTajmiHokmTatbigh"
        Me.BtnReciveTajmiHokmTatbigh.SupertipSettingsData = resources.GetString("BtnReciveTajmiHokmTatbigh.SupertipSettingsData")
        Me.BtnReciveTajmiHokmTatbigh.Text = "دریافت احکام تفاوت تطبیق فرم 580"
        '
        'BtnReciveForm502
        '
        Me.BtnReciveForm502.ImageIndex = 7
        Me.BtnReciveForm502.Key = "BtnReciveForm502"
        Me.BtnReciveForm502.Name = "BtnReciveForm502"
        Me.BtnReciveForm502.SupertipSettingsData = resources.GetString("BtnReciveForm502.SupertipSettingsData")
        Me.BtnReciveForm502.Text = "دریافت اطلاعات فرم دو"
        '
        'BtnReciveTajmiHokmFull
        '
        Me.BtnReciveTajmiHokmFull.ImageIndex = 7
        Me.BtnReciveTajmiHokmFull.Key = "BtnReciveTajmiHokmFull"
        Me.BtnReciveTajmiHokmFull.Name = "BtnReciveTajmiHokmFull"
        Me.BtnReciveTajmiHokmFull.SupertipSettingsData = resources.GetString("BtnReciveTajmiHokmFull.SupertipSettingsData")
        Me.BtnReciveTajmiHokmFull.Text = "همه اطلاعات تجمعی احکام"
        '
        'BtnReciveHokm_BedehiKosor_DeleteHistory
        '
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.Description = "فایل متنی خروجی گزارش های شماره 7 و 8 و 9 بخش گزارش ساز سیستم پرسنلی پژوهش جهت ا" & _
    "حتساب احکام موثر در محاسبه بدهی کسور در این بخش تغذیه می شود "
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.ImageIndex = 7
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.Key = "BtnReciveHokm_BedehiKosor_DeleteHistory"
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.Name = "BtnReciveHokm_BedehiKosor_DeleteHistory"
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.SupertipSettingsData = resources.GetString("BtnReciveHokm_BedehiKosor_DeleteHistory.SupertipSettingsData")
        Me.BtnReciveHokm_BedehiKosor_DeleteHistory.Text = "دریافت حکم های موثر در محاسبه بدهی کسور با حذف حکم های قبل"
        '
        'BtnReciveHokm_BedehiKosor_UpdateAll
        '
        Me.BtnReciveHokm_BedehiKosor_UpdateAll.ImageIndex = 7
        Me.BtnReciveHokm_BedehiKosor_UpdateAll.Key = "BtnReciveHokm_BedehiKosor_UpdateAll"
        Me.BtnReciveHokm_BedehiKosor_UpdateAll.Name = "BtnReciveHokm_BedehiKosor_UpdateAll"
        Me.BtnReciveHokm_BedehiKosor_UpdateAll.SupertipSettingsData = resources.GetString("BtnReciveHokm_BedehiKosor_UpdateAll.SupertipSettingsData")
        Me.BtnReciveHokm_BedehiKosor_UpdateAll.Text = "دریافت احکام موثر در محاسبه بدهی کسور با به روزرسانی حکم های قبل"
        '
        'RbgSendReciveOther
        '
        Me.RbgSendReciveOther.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnRecieveInsurance, Me.BtnRecieveTempTakafol})
        Me.RbgSendReciveOther.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgSendReciveOther
        Me.RbgSendReciveOther.Key = "RbgSendReciveOther"
        Me.RbgSendReciveOther.Name = "RbgSendReciveOther"
        Me.RbgSendReciveOther.SupertipSettingsData = resources.GetString("RbgSendReciveOther.SupertipSettingsData")
        Me.RbgSendReciveOther.Text = "سایر"
        '
        'BtnRecieveInsurance
        '
        Me.BtnRecieveInsurance.ImageIndex = 7
        Me.BtnRecieveInsurance.Key = "BtnRecieveInsurance"
        Me.BtnRecieveInsurance.Name = "BtnRecieveInsurance"
        Me.BtnRecieveInsurance.SupertipSettingsData = resources.GetString("BtnRecieveInsurance.SupertipSettingsData")
        Me.BtnRecieveInsurance.Text = "دریافت اطلاعات بیمه"
        '
        'BtnRecieveTempTakafol
        '
        Me.BtnRecieveTempTakafol.ImageIndex = 7
        Me.BtnRecieveTempTakafol.Key = "BtnRecieveTempTakafol"
        Me.BtnRecieveTempTakafol.Name = "BtnRecieveTempTakafol"
        Me.BtnRecieveTempTakafol.SupertipSettingsData = resources.GetString("BtnRecieveTempTakafol.SupertipSettingsData")
        Me.BtnRecieveTempTakafol.Text = "دریافت افراد تحت تکفل"
        '
        'RbgSendReciveCalrorio
        '
        Me.RbgSendReciveCalrorio.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnRecieveCalrorio, Me.BtnPrepareCalrorio})
        Me.RbgSendReciveCalrorio.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgSendReciveCalrorio
        Me.RbgSendReciveCalrorio.Key = "RbgSendReciveCalrorio"
        Me.RbgSendReciveCalrorio.Name = "RbgSendReciveCalrorio"
        Me.RbgSendReciveCalrorio.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>اطلاعات پایه<" & _
    "/HeaderText><Text>اطلاعات موردنیاز اطلاعات پایه در این بخش در نرم افزار تغذیه می گردد" & _
    ".</Text></SupertipSettings>"
        Me.RbgSendReciveCalrorio.Text = "اطلاعات پایه"
        '
        'BtnRecieveCalrorio
        '
        Me.BtnRecieveCalrorio.ImageIndex = 7
        Me.BtnRecieveCalrorio.Key = "BtnRecieveCalrorio"
        Me.BtnRecieveCalrorio.Name = "BtnRecieveCalrorio"
        Me.BtnRecieveCalrorio.SupertipSettingsData = resources.GetString("BtnRecieveCalrorio.SupertipSettingsData")
        Me.BtnRecieveCalrorio.Text = "به روز رسانی جداول پایه"
        '
        'BtnPrepareCalrorio
        '
        Me.BtnPrepareCalrorio.ImageIndex = 7
        Me.BtnPrepareCalrorio.Key = "BtnPrepareCalrorio"
        Me.BtnPrepareCalrorio.Name = "BtnPrepareCalrorio"
        Me.BtnPrepareCalrorio.SupertipSettingsData = resources.GetString("BtnPrepareCalrorio.SupertipSettingsData")
        Me.BtnPrepareCalrorio.Text = "ساخت فایل جدول های پایه"
        '
        'RtbSendDataOstan
        '
        Me.RtbSendDataOstan.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbGExport, Me.RbgRegion})
        Me.RtbSendDataOstan.Key = "RtbSendDataOstan"
        Me.RtbSendDataOstan.Name = "RtbSendDataOstan"
        Me.RtbSendDataOstan.Text = "ارسال اطلاعات به استان"
        '
        'RbGExport
        '
        Me.RbGExport.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnExportPrs, Me.BtnExportTakafol})
        Me.RbGExport.DialogButtonSuperTipSettings.ImageListProvider = Me.RbGExport
        Me.RbGExport.Key = "RbGExport"
        Me.RbGExport.Name = "RbGExport"
        Me.RbGExport.Text = "ارسال به سیستم حقوق"
        '
        'BtnExportPrs
        '
        Me.BtnExportPrs.ImageIndex = 7
        Me.BtnExportPrs.Key = "BtnExportPrs"
        Me.BtnExportPrs.Name = "BtnExportPrs"
        Me.BtnExportPrs.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>اطلاعات بیمه " & _
    "بازنشستگان</HeaderText><Text>تهیه فایل خروجی از اطلاعات بیمه بازنشستگان بر حسب تنظیما" & _
    "ت کاربر</Text></SupertipSettings>"
        Me.BtnExportPrs.Text = "اطلاعات بیمه بازنشستگان"
        '
        'BtnExportTakafol
        '
        Me.BtnExportTakafol.ImageIndex = 7
        Me.BtnExportTakafol.Key = "BtnExportTakafol"
        Me.BtnExportTakafol.Name = "BtnExportTakafol"
        Me.BtnExportTakafol.SupertipSettingsData = resources.GetString("BtnExportTakafol.SupertipSettingsData")
        Me.BtnExportTakafol.Text = "مشخصات افراد تحت تکفل"
        '
        'RbgRegion
        '
        Me.RbgRegion.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnSendForm580ToSite, Me.BtnRecive_Data_From_Lower, Me.BtnSend_Data_To_Upper})
        Me.RbgRegion.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgRegion
        Me.RbgRegion.Key = "RbgRegion"
        Me.RbgRegion.Name = "RbgRegion"
        '
        'BtnSendForm580ToSite
        '
        Me.BtnSendForm580ToSite.ImageIndex = 28
        Me.BtnSendForm580ToSite.Key = "BtnSendForm580ToSite"
        Me.BtnSendForm580ToSite.Name = "BtnSendForm580ToSite"
        Me.BtnSendForm580ToSite.SupertipSettingsData = resources.GetString("BtnSendForm580ToSite.SupertipSettingsData")
        Me.BtnSendForm580ToSite.Text = "تهیه فایل صندوق بازنشستگی کشوری"
        '
        'BtnRecive_Data_From_Lower
        '
        Me.BtnRecive_Data_From_Lower.ImageIndex = 27
        Me.BtnRecive_Data_From_Lower.Key = "BtnRecive_Data_From_Lower"
        Me.BtnRecive_Data_From_Lower.Name = "BtnRecive_Data_From_Lower"
        Me.BtnRecive_Data_From_Lower.SupertipSettingsData = resources.GetString("BtnRecive_Data_From_Lower.SupertipSettingsData")
        Me.BtnRecive_Data_From_Lower.Text = "دریافت اطلاعات بازنشستگان"
        '
        'BtnSend_Data_To_Upper
        '
        Me.BtnSend_Data_To_Upper.ImageIndex = 26
        Me.BtnSend_Data_To_Upper.Key = "BtnSend_Data_To_Upper"
        Me.BtnSend_Data_To_Upper.Name = "BtnSend_Data_To_Upper"
        Me.BtnSend_Data_To_Upper.SupertipSettingsData = resources.GetString("BtnSend_Data_To_Upper.SupertipSettingsData")
        Me.BtnSend_Data_To_Upper.Text = "ارسال اطلاعات بازنشستگان "
        '
        'RbtDataBase
        '
        Me.RbtDataBase.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgdataBase, Me.RbgUpdateDatabase})
        Me.RbtDataBase.Key = "RbtDataBase"
        Me.RbtDataBase.Name = "RbtDataBase"
        Me.RbtDataBase.Text = "پایگاه اطلاعات"
        '
        'RbgdataBase
        '
        Me.RbgdataBase.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnBackUp, Me.BtnRestore, Me.BtnRepareDatabaseForDemo})
        Me.RbgdataBase.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgdataBase
        Me.RbgdataBase.Key = "RbgdataBase"
        Me.RbgdataBase.Name = "RbgdataBase"
        Me.RbgdataBase.SupertipSettingsData = resources.GetString("RbgdataBase.SupertipSettingsData")
        Me.RbgdataBase.Text = "پشتبان گیری"
        '
        'BtnBackUp
        '
        Me.BtnBackUp.ImageIndex = 8
        Me.BtnBackUp.Key = "BtnBackUp"
        Me.BtnBackUp.Name = "BtnBackUp"
        Me.BtnBackUp.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تهیه فایل پ" & _
    "شتیبان</HeaderText><Text>تهیه فایل پشتیبان از نرم افزار </Text></SupertipSettings>"
        Me.BtnBackUp.Text = "تهیه فایل پشتیبان "
        '
        'BtnRestore
        '
        Me.BtnRestore.ImageIndex = 11
        Me.BtnRestore.Key = "BtnRestore"
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>بازگرداندن اط" & _
    "لاعات از فایل پشتیبان</HeaderText><Text>بازگرداندن اطلاعات از فایل پشتیبان به نرم افزا" & _
    "ر </Text></SupertipSettings>"
        Me.BtnRestore.Text = "بازگردان اطلاعات از فایل پشتیبان"
        '
        'BtnRepareDatabaseForDemo
        '
        Me.BtnRepareDatabaseForDemo.Key = "BtnRepareDatabaseForDemo"
        Me.BtnRepareDatabaseForDemo.Name = "BtnRepareDatabaseForDemo"
        Me.BtnRepareDatabaseForDemo.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>آماده سازی بانک برا" & _
    "ی دمو</Text></SupertipSettings>"
        Me.BtnRepareDatabaseForDemo.Text = "آماده سازی بانک پرسنلی برای دمو"
        '
        'RbgUpdateDatabase
        '
        Me.RbgUpdateDatabase.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnUpdate, Me.BtnConvert})
        Me.RbgUpdateDatabase.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgUpdateDatabase
        Me.RbgUpdateDatabase.Key = "RbgUpdateDatabase"
        Me.RbgUpdateDatabase.Name = "RbgUpdateDatabase"
        Me.RbgUpdateDatabase.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><Text>آماده سازی</Text></S" & _
    "upertipSettings>"
        Me.RbgUpdateDatabase.Text = "آماده سازی "
        '
        'BtnUpdate
        '
        Me.BtnUpdate.ImageIndex = 25
        Me.BtnUpdate.Key = "BtnUpdate"
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.SupertipSettingsData = resources.GetString("BtnUpdate.SupertipSettingsData")
        Me.BtnUpdate.Text = "آماده سازی پایگاه اطلاعات"
        '
        'BtnConvert
        '
        Me.BtnConvert.ImageIndex = 10
        Me.BtnConvert.Key = "BtnConvert"
        Me.BtnConvert.Name = "BtnConvert"
        Me.BtnConvert.SupertipSettingsData = resources.GetString("BtnConvert.SupertipSettingsData")
        Me.BtnConvert.Text = "انتقال اطلاعات به نسخه چند کاربره"
        '
        'RbtOptions
        '
        Me.RbtOptions.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgOption, Me.RbgAdmin, Me.RbgDetailOptionSystem, Me.RbgDabirkhane})
        Me.RbtOptions.Key = "RbtOptions"
        Me.RbtOptions.Name = "RbtOptions"
        Me.RbtOptions.Text = "تنظیمات"
        '
        'RbgOption
        '
        Me.RbgOption.AllowAutoSizeItems = False
        Me.RbgOption.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnOptionAll, Me.Btn_Form580_Options, Me.Btn_BedehiKosor_Options, Me.BtnOKBedehi, Me.BtnSakhtiKarPost, Me.BtnFoghadeModiriatPost, Me.BtnViewPost, Me.BtnViewReshtehShoghli, Me.BtnOption_Calrorio, Me.BtnEditUser, Me.BtnConnectPrsPajohesh, Me.BtnOptionsDabirkhane})
        Me.RbgOption.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgOption
        Me.RbgOption.Key = "RbgUser"
        Me.RbgOption.Name = "RbgOption"
        Me.RbgOption.SupertipSettingsData = resources.GetString("RbgOption.SupertipSettingsData")
        Me.RbgOption.Text = "تنظیمات"
        '
        'BtnOptionAll
        '
        Me.BtnOptionAll.Description = "تنظیمات نرم افزار"
        Me.BtnOptionAll.ImageIndex = 3
        Me.BtnOptionAll.Key = "BtnOptionAll"
        Me.BtnOptionAll.KeyTip = "تنظیمات نرم افزار"
        Me.BtnOptionAll.Name = "BtnOptionAll"
        Me.BtnOptionAll.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnOptionAll.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تنظیمات نرم اف" & _
    "زار</HeaderText><Text>تنظیمات همه بخش های نرم افزار جهت تولید فرم ها </Text></Supertip" & _
    "Settings>"
        Me.BtnOptionAll.Text = "تنظیمات نرم افزار"
        '
        'Btn_Form580_Options
        '
        Me.Btn_Form580_Options.ImageIndex = 3
        Me.Btn_Form580_Options.Key = "Btn_Form580_Options"
        Me.Btn_Form580_Options.Name = "Btn_Form580_Options"
        Me.Btn_Form580_Options.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Small
        Me.Btn_Form580_Options.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.Btn_Form580_Options.SupertipSettingsData = resources.GetString("Btn_Form580_Options.SupertipSettingsData")
        Me.Btn_Form580_Options.Text = "تنظیمات فرم 580 "
        '
        'Btn_BedehiKosor_Options
        '
        Me.Btn_BedehiKosor_Options.ImageIndex = 3
        Me.Btn_BedehiKosor_Options.Key = "Btn_BedehiKosor_Options"
        Me.Btn_BedehiKosor_Options.Name = "Btn_BedehiKosor_Options"
        Me.Btn_BedehiKosor_Options.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Small
        Me.Btn_BedehiKosor_Options.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.Btn_BedehiKosor_Options.SupertipSettingsData = resources.GetString("Btn_BedehiKosor_Options.SupertipSettingsData")
        Me.Btn_BedehiKosor_Options.Text = "تنظیمات فرم بدهی كسور صندوق بازنشستگی كشوری"
        '
        'BtnOKBedehi
        '
        Me.BtnOKBedehi.Description = "مشخصات مسئولین تایید فرم های بدهی كسور بازنشستگی"
        Me.BtnOKBedehi.ImageIndex = 15
        Me.BtnOKBedehi.Key = "BtnOKBedehi"
        Me.BtnOKBedehi.KeyTip = "مشخصات مسئولین تایید فرم های بدهی كسور بازنشستگی"
        Me.BtnOKBedehi.Name = "BtnOKBedehi"
        Me.BtnOKBedehi.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnOKBedehi.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnOKBedehi.SupertipSettingsData = resources.GetString("BtnOKBedehi.SupertipSettingsData")
        Me.BtnOKBedehi.Text = "مشخصات مسئولین تایید فرم های بدهی كسور بازنشستگی"
        '
        'BtnSakhtiKarPost
        '
        Me.BtnSakhtiKarPost.Description = "تعیین امتیاز فوق العاده سختی کار پست ها"
        Me.BtnSakhtiKarPost.ImageIndex = 3
        Me.BtnSakhtiKarPost.Key = "BtnSakhtiKarPost"
        Me.BtnSakhtiKarPost.KeyTip = "تعیین امتیاز فوق العاده سختی کار پست ها"
        Me.BtnSakhtiKarPost.Name = "BtnSakhtiKarPost"
        Me.BtnSakhtiKarPost.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnSakhtiKarPost.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnSakhtiKarPost.SupertipSettingsData = resources.GetString("BtnSakhtiKarPost.SupertipSettingsData")
        Me.BtnSakhtiKarPost.Text = "تعیین امتیاز فوق العاده سختی کار پست ها"
        '
        'BtnFoghadeModiriatPost
        '
        Me.BtnFoghadeModiriatPost.Description = "تعیین امتیاز فوق العاده مدیریت پست ها"
        Me.BtnFoghadeModiriatPost.ImageIndex = 3
        Me.BtnFoghadeModiriatPost.Key = "BtnFoghadeModiriatPost"
        Me.BtnFoghadeModiriatPost.KeyTip = "تعیین امتیاز فوق العاده مدیریت پست ها"
        Me.BtnFoghadeModiriatPost.Name = "BtnFoghadeModiriatPost"
        Me.BtnFoghadeModiriatPost.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnFoghadeModiriatPost.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnFoghadeModiriatPost.SupertipSettingsData = resources.GetString("BtnFoghadeModiriatPost.SupertipSettingsData")
        Me.BtnFoghadeModiriatPost.Text = "تعیین امتیاز فوق العاده مدیریت پست ها"
        '
        'BtnViewPost
        '
        Me.BtnViewPost.ImageIndex = 3
        Me.BtnViewPost.Key = "BtnViewPost"
        Me.BtnViewPost.KeyTip = "تغییر و ثبت پست های سازمانی"
        Me.BtnViewPost.Name = "BtnViewPost"
        Me.BtnViewPost.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnViewPost.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnViewPost.SupertipSettingsData = resources.GetString("BtnViewPost.SupertipSettingsData")
        Me.BtnViewPost.Text = "تغییر و ثبت پست های سازمانی"
        '
        'BtnViewReshtehShoghli
        '
        Me.BtnViewReshtehShoghli.Description = "تغییر و ثبت رشته های شغلی"
        Me.BtnViewReshtehShoghli.ImageIndex = 3
        Me.BtnViewReshtehShoghli.Key = "BtnViewReshtehShoghli"
        Me.BtnViewReshtehShoghli.KeyTip = "تغییر و ثبت رشته های شغلی"
        Me.BtnViewReshtehShoghli.Name = "BtnViewReshtehShoghli"
        Me.BtnViewReshtehShoghli.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnViewReshtehShoghli.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnViewReshtehShoghli.SupertipSettingsData = resources.GetString("BtnViewReshtehShoghli.SupertipSettingsData")
        Me.BtnViewReshtehShoghli.Text = "تغییر و ثبت رشته های شغلی"
        '
        'BtnOption_Calrorio
        '
        Me.BtnOption_Calrorio.Description = "ارتباط با سایت بازنشستگی"
        Me.BtnOption_Calrorio.ImageIndex = 3
        Me.BtnOption_Calrorio.Key = "BtnOption_Calrorio"
        Me.BtnOption_Calrorio.KeyTip = "ارتباط با سایت بازنشستگی"
        Me.BtnOption_Calrorio.Name = "BtnOption_Calrorio"
        Me.BtnOption_Calrorio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnOption_Calrorio.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnOption_Calrorio.SupertipSettingsData = resources.GetString("BtnOption_Calrorio.SupertipSettingsData")
        Me.BtnOption_Calrorio.Text = "ارتباط با سایت بازنشستگی"
        '
        'BtnEditUser
        '
        Me.BtnEditUser.Description = "تغییر رمز"
        Me.BtnEditUser.ImageIndex = 22
        Me.BtnEditUser.Key = "BtnEditUser"
        Me.BtnEditUser.KeyTip = "تغییر رمز"
        Me.BtnEditUser.Name = "BtnEditUser"
        Me.BtnEditUser.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnEditUser.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnEditUser.SupertipSettingsData = resources.GetString("BtnEditUser.SupertipSettingsData")
        Me.BtnEditUser.Text = "تغییر رمز"
        '
        'BtnConnectPrsPajohesh
        '
        Me.BtnConnectPrsPajohesh.Description = "ارتباط با سیستم پرسنلی پژوهش"
        Me.BtnConnectPrsPajohesh.ImageIndex = 3
        Me.BtnConnectPrsPajohesh.Key = "BtnConnectPrsPajohesh"
        Me.BtnConnectPrsPajohesh.KeyTip = "ارتباط با سیستم پرسنلی پژوهش"
        Me.BtnConnectPrsPajohesh.Name = "BtnConnectPrsPajohesh"
        Me.BtnConnectPrsPajohesh.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnConnectPrsPajohesh.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnConnectPrsPajohesh.SupertipSettingsData = resources.GetString("BtnConnectPrsPajohesh.SupertipSettingsData")
        Me.BtnConnectPrsPajohesh.Text = "ارتباط با سیستم پرسنلی پژوهش"
        '
        'BtnOptionsDabirkhane
        '
        Me.BtnOptionsDabirkhane.Description = "دبیرخانه"
        Me.BtnOptionsDabirkhane.ImageIndex = 3
        Me.BtnOptionsDabirkhane.Key = "BtnOptionsDabirkhane"
        Me.BtnOptionsDabirkhane.KeyTip = "دبیرخانه"
        Me.BtnOptionsDabirkhane.Name = "BtnOptionsDabirkhane"
        Me.BtnOptionsDabirkhane.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnOptionsDabirkhane.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.BtnOptionsDabirkhane.SupertipSettingsData = resources.GetString("BtnOptionsDabirkhane.SupertipSettingsData")
        Me.BtnOptionsDabirkhane.Text = "دبیرخانه"
        '
        'RbgAdmin
        '
        Me.RbgAdmin.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnUser, Me.BtnPermision})
        Me.RbgAdmin.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgAdmin
        Me.RbgAdmin.Key = "RbgAdmin"
        Me.RbgAdmin.Name = "RbgAdmin"
        Me.RbgAdmin.SupertipSettingsData = resources.GetString("RbgAdmin.SupertipSettingsData")
        Me.RbgAdmin.Text = "کاربران و دسترسی ها"
        '
        'BtnUser
        '
        Me.BtnUser.ImageIndex = 20
        Me.BtnUser.Key = "BtnUser"
        Me.BtnUser.Name = "BtnUser"
        Me.BtnUser.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>کاربران</Header" & _
    "Text><Text>جهت ثبت و ویرایش یا حذف کاربران نرم افزار از این گزینه استفاده می نماییم<" & _
    "/Text></SupertipSettings>"
        Me.BtnUser.Text = "كاربران"
        '
        'BtnPermision
        '
        Me.BtnPermision.ImageIndex = 23
        Me.BtnPermision.Key = "BtnPermision"
        Me.BtnPermision.Name = "BtnPermision"
        Me.BtnPermision.SupertipSettingsData = resources.GetString("BtnPermision.SupertipSettingsData")
        Me.BtnPermision.Text = "دسترسی ها"
        '
        'RbgDetailOptionSystem
        '
        Me.RbgDetailOptionSystem.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.CkbViewInfoForm580, Me.CkbViewHoghoghForm580, Me.CkbPrintOkForm580, Me.CkbPrintOkBedehi})
        Me.RbgDetailOptionSystem.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgDetailOptionSystem
        Me.RbgDetailOptionSystem.Key = "RbgDetailOptionSystem"
        Me.RbgDetailOptionSystem.Name = "RbgDetailOptionSystem"
        Me.RbgDetailOptionSystem.Text = "جزئیات تنظیمات نرم افزار"
        Me.RbgDetailOptionSystem.Visible = False
        '
        'CkbViewInfoForm580
        '
        Me.CkbViewInfoForm580.CheckBox.AutoSize = True
        Me.CkbViewInfoForm580.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CkbViewInfoForm580.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CkbViewInfoForm580.CheckBox.Location = New System.Drawing.Point(752, 62)
        Me.CkbViewInfoForm580.CheckBox.Name = ""
        Me.CkbViewInfoForm580.CheckBox.ShowFocusRectangle = False
        Me.CkbViewInfoForm580.CheckBox.Size = New System.Drawing.Size(21, 18)
        Me.CkbViewInfoForm580.CheckBox.TabIndex = 1
        Me.CkbViewInfoForm580.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        Me.CkbViewInfoForm580.CheckOnClick = True
        Me.CkbViewInfoForm580.ControlWidth = 20
        Me.CkbViewInfoForm580.Key = "CkbViewInfoForm580"
        Me.CkbViewInfoForm580.Name = "CkbViewInfoForm580"
        Me.CkbViewInfoForm580.Text = "نمایش اطلاعات پرسنل در فرم شماره دو 580"
        '
        'CkbViewHoghoghForm580
        '
        Me.CkbViewHoghoghForm580.CheckBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.CkbViewHoghoghForm580.CheckBox.AutoSize = True
        Me.CkbViewHoghoghForm580.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CkbViewHoghoghForm580.CheckBox.Checked = True
        Me.CkbViewHoghoghForm580.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbViewHoghoghForm580.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CkbViewHoghoghForm580.CheckBox.Location = New System.Drawing.Point(752, 84)
        Me.CkbViewHoghoghForm580.CheckBox.Name = ""
        Me.CkbViewHoghoghForm580.CheckBox.ShowFocusRectangle = False
        Me.CkbViewHoghoghForm580.CheckBox.Size = New System.Drawing.Size(21, 18)
        Me.CkbViewHoghoghForm580.CheckBox.TabIndex = 0
        Me.CkbViewHoghoghForm580.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        Me.CkbViewHoghoghForm580.Checked = True
        Me.CkbViewHoghoghForm580.CheckOnClick = True
        Me.CkbViewHoghoghForm580.ControlWidth = 20
        Me.CkbViewHoghoghForm580.Key = "CkbViewHoghoghForm580"
        Me.CkbViewHoghoghForm580.Name = "CkbViewHoghoghForm580"
        Me.CkbViewHoghoghForm580.Style = Janus.Windows.Ribbon.CommandStyle.Text
        Me.CkbViewHoghoghForm580.Text = "نمایش حقوق در فرم شماره یك 580"
        '
        'CkbPrintOkForm580
        '
        Me.CkbPrintOkForm580.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CkbPrintOkForm580.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CkbPrintOkForm580.CheckBox.Location = New System.Drawing.Point(752, 104)
        Me.CkbPrintOkForm580.CheckBox.Name = ""
        Me.CkbPrintOkForm580.CheckBox.ShowFocusRectangle = False
        Me.CkbPrintOkForm580.CheckBox.Size = New System.Drawing.Size(20, 22)
        Me.CkbPrintOkForm580.CheckBox.TabIndex = 2
        Me.CkbPrintOkForm580.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        Me.CkbPrintOkForm580.CheckOnClick = True
        Me.CkbPrintOkForm580.ControlWidth = 20
        Me.CkbPrintOkForm580.Key = "CkbPrintOkForm580"
        Me.CkbPrintOkForm580.Name = "CkbPrintOkForm580"
        Me.CkbPrintOkForm580.Text = "چاپ فرم 580 در زمان تایید نهایی"
        '
        'CkbPrintOkBedehi
        '
        Me.CkbPrintOkBedehi.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CkbPrintOkBedehi.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CkbPrintOkBedehi.CheckBox.Location = New System.Drawing.Point(1005, 60)
        Me.CkbPrintOkBedehi.CheckBox.Name = ""
        Me.CkbPrintOkBedehi.CheckBox.ShowFocusRectangle = False
        Me.CkbPrintOkBedehi.CheckBox.Size = New System.Drawing.Size(100, 22)
        Me.CkbPrintOkBedehi.CheckBox.TabIndex = 3
        Me.CkbPrintOkBedehi.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        Me.CkbPrintOkBedehi.Key = "CkbPrintOkBedehi"
        Me.CkbPrintOkBedehi.Name = "CkbPrintOkBedehi"
        Me.CkbPrintOkBedehi.Text = "چاپ فرم نهایی بدهی كسور بازنشستگی كشور "
        '
        'RbgDabirkhane
        '
        Me.RbgDabirkhane.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.CkbSnDabirkhane, Me.RbTxtStartSnDabirkhane, Me.RbTxtEndSnDabirkhane, Me.RbLblDabirkhane, Me.RbTxtPishDabirkhane, Me.RbTxtPassDabirkhane})
        Me.RbgDabirkhane.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgDabirkhane
        Me.RbgDabirkhane.Key = "RbgDabirkhane"
        Me.RbgDabirkhane.Name = "RbgDabirkhane"
        Me.RbgDabirkhane.Text = "دبیرخانه"
        Me.RbgDabirkhane.Visible = False
        '
        'CkbSnDabirkhane
        '
        Me.CkbSnDabirkhane.CheckBox.AutoSize = True
        Me.CkbSnDabirkhane.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CkbSnDabirkhane.CheckBox.Checked = True
        Me.CkbSnDabirkhane.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbSnDabirkhane.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CkbSnDabirkhane.CheckBox.Location = New System.Drawing.Point(1041, 62)
        Me.CkbSnDabirkhane.CheckBox.Name = ""
        Me.CkbSnDabirkhane.CheckBox.ShowFocusRectangle = False
        Me.CkbSnDabirkhane.CheckBox.Size = New System.Drawing.Size(21, 18)
        Me.CkbSnDabirkhane.CheckBox.TabIndex = 3
        Me.CkbSnDabirkhane.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        Me.CkbSnDabirkhane.Checked = True
        Me.CkbSnDabirkhane.CheckOnClick = True
        Me.CkbSnDabirkhane.ControlWidth = 20
        Me.CkbSnDabirkhane.Key = "CkbSnDabirkhane"
        Me.CkbSnDabirkhane.Name = "CkbSnDabirkhane"
        Me.CkbSnDabirkhane.Text = "نمایش شماره دبیرخانه در فرم ها"
        '
        'RbTxtStartSnDabirkhane
        '
        Me.RbTxtStartSnDabirkhane.Key = "RbTxtStartSnDabirkhane"
        Me.RbTxtStartSnDabirkhane.Name = "RbTxtStartSnDabirkhane"
        Me.RbTxtStartSnDabirkhane.Text = "شماره شروع اندیكاتور"
        Me.RbTxtStartSnDabirkhane.TextBox.Location = New System.Drawing.Point(961, 83)
        Me.RbTxtStartSnDabirkhane.TextBox.Name = ""
        Me.RbTxtStartSnDabirkhane.TextBox.TabIndex = 4
        '
        'RbTxtEndSnDabirkhane
        '
        Me.RbTxtEndSnDabirkhane.Key = "RbTxtEndSnDabirkhane"
        Me.RbTxtEndSnDabirkhane.Name = "RbTxtEndSnDabirkhane"
        Me.RbTxtEndSnDabirkhane.Text = "شماره پایانی اندیكاتور"
        Me.RbTxtEndSnDabirkhane.TextBox.Location = New System.Drawing.Point(961, 105)
        Me.RbTxtEndSnDabirkhane.TextBox.Name = ""
        Me.RbTxtEndSnDabirkhane.TextBox.ReadOnly = True
        Me.RbTxtEndSnDabirkhane.TextBox.TabIndex = 5
        '
        'RbLblDabirkhane
        '
        Me.RbLblDabirkhane.Key = "RbLblDabirkhane"
        Me.RbLblDabirkhane.Name = "RbLblDabirkhane"
        '
        'RbTxtPishDabirkhane
        '
        Me.RbTxtPishDabirkhane.Key = "RbTxtPishDabirkhane"
        Me.RbTxtPishDabirkhane.Name = "RbTxtPishDabirkhane"
        Me.RbTxtPishDabirkhane.Text = "پیشوند اندیكاتور "
        Me.RbTxtPishDabirkhane.TextBox.Location = New System.Drawing.Point(1148, 83)
        Me.RbTxtPishDabirkhane.TextBox.Name = ""
        Me.RbTxtPishDabirkhane.TextBox.ReadOnly = True
        Me.RbTxtPishDabirkhane.TextBox.TabIndex = 6
        '
        'RbTxtPassDabirkhane
        '
        Me.RbTxtPassDabirkhane.Key = "RbTxtPassDabirkhane"
        Me.RbTxtPassDabirkhane.Name = "RbTxtPassDabirkhane"
        Me.RbTxtPassDabirkhane.Text = "پسوند اندیكاتور"
        Me.RbTxtPassDabirkhane.TextBox.Location = New System.Drawing.Point(1148, 105)
        Me.RbTxtPassDabirkhane.TextBox.Name = ""
        Me.RbTxtPassDabirkhane.TextBox.ReadOnly = True
        Me.RbTxtPassDabirkhane.TextBox.TabIndex = 7
        '
        'RbtReport
        '
        Me.RbtReport.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgReportBuilder, Me.RbgReportSystem})
        Me.RbtReport.Key = "RbtReport"
        Me.RbtReport.Name = "RbtReport"
        Me.RbtReport.Text = "گزارش"
        '
        'RbgReportBuilder
        '
        Me.RbgReportBuilder.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnReportBuilder})
        Me.RbgReportBuilder.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgReportBuilder
        Me.RbgReportBuilder.Key = "RbgReportBuilder"
        Me.RbgReportBuilder.Name = "RbgReportBuilder"
        Me.RbgReportBuilder.Text = "گزارش ساز"
        '
        'BtnReportBuilder
        '
        Me.BtnReportBuilder.Key = "BtnReportBuilder"
        Me.BtnReportBuilder.Name = "BtnReportBuilder"
        Me.BtnReportBuilder.Text = "گزارش ساز"
        '
        'RbgReportSystem
        '
        Me.RbgReportSystem.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnAmalKardeBedehiKosor, Me.BtnReportForm580, Me.BtnReportPadashPaianKhedmat, Me.BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei, Me.BtnReportBedehiKosor_Estesnai, Me.BtnReportVige_1400_1401})
        Me.RbgReportSystem.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgReportSystem
        Me.RbgReportSystem.Key = "RbgReportSystem"
        Me.RbgReportSystem.Name = "RbgReportSystem"
        Me.RbgReportSystem.Text = "گزارش های آماده"
        '
        'BtnAmalKardeBedehiKosor
        '
        Me.BtnAmalKardeBedehiKosor.ImageIndex = 14
        Me.BtnAmalKardeBedehiKosor.Key = "BtnAmalKardeBedehiKosor"
        Me.BtnAmalKardeBedehiKosor.Name = "BtnAmalKardeBedehiKosor"
        Me.BtnAmalKardeBedehiKosor.Text = "عملكرد صدور بدهی كسور"
        '
        'BtnReportForm580
        '
        Me.BtnReportForm580.Key = "BtnReportForm580"
        Me.BtnReportForm580.Name = "BtnReportForm580"
        Me.BtnReportForm580.Text = "عملکرد صدور فرم 580"
        '
        'BtnReportPadashPaianKhedmat
        '
        Me.BtnReportPadashPaianKhedmat.Key = "BtnReportPadashPaianKhedmat"
        Me.BtnReportPadashPaianKhedmat.Name = "BtnReportPadashPaianKhedmat"
        Me.BtnReportPadashPaianKhedmat.Text = "پاداش پایان خدمت"
        '
        'BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei
        '
        Me.BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei.Key = "BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei"
        Me.BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei.Name = "BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei"
        Me.BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei.Text = "مرخصی بدون حقوق خویش فرمایی ثبت شده در فرم دو 580"
        '
        'BtnReportBedehiKosor_Estesnai
        '
        Me.BtnReportBedehiKosor_Estesnai.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnReportBedehiKosor_Estesnai_InputData, Me.BtnReportBedehiKosor_Estesnai_Form580Data})
        Me.BtnReportBedehiKosor_Estesnai.Key = "BtnReportBedehiKosor_Estesnai"
        Me.BtnReportBedehiKosor_Estesnai.Name = "BtnReportBedehiKosor_Estesnai"
        Me.BtnReportBedehiKosor_Estesnai.Text = "بدهی کسور سنوات ارفاقی استثنایی"
        '
        'BtnReportBedehiKosor_Estesnai_InputData
        '
        Me.BtnReportBedehiKosor_Estesnai_InputData.Key = "BtnReportBedehiKosor_Estesnai_InputData"
        Me.BtnReportBedehiKosor_Estesnai_InputData.Name = "BtnReportBedehiKosor_Estesnai_InputData"
        Me.BtnReportBedehiKosor_Estesnai_InputData.Text = "برحسب اطلاعات خام ورودی "
        '
        'BtnReportBedehiKosor_Estesnai_Form580Data
        '
        Me.BtnReportBedehiKosor_Estesnai_Form580Data.Key = "BtnReportBedehiKosor_Estesnai_Form580Data"
        Me.BtnReportBedehiKosor_Estesnai_Form580Data.Name = "BtnReportBedehiKosor_Estesnai_Form580Data"
        Me.BtnReportBedehiKosor_Estesnai_Form580Data.Text = "بر حسب اطلاعات فرم 580"
        '
        'BtnReportVige_1400_1401
        '
        Me.BtnReportVige_1400_1401.Key = "BtnReportVige_1400_1401"
        Me.BtnReportVige_1400_1401.Name = "BtnReportVige_1400_1401"
        Me.BtnReportVige_1400_1401.Text = "مغایرت فوق العاده ویژه 1400 و 1404"
        '
        'RbtSupport
        '
        Me.RbtSupport.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RbgUpdate, Me.RbgSupport, Me.RbgAbout, Me.RbgConnect, Me.RbgAdministrator})
        Me.RbtSupport.Key = "RbtSupport"
        Me.RbtSupport.Name = "RbtSupport"
        Me.RbtSupport.Text = "به روز رسانی و پشتیبانی"
        '
        'RbgUpdate
        '
        Me.RbgUpdate.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnUpdateSoftware, Me.BtnUpdateReport, Me.BtnUpdateInfoModiran})
        Me.RbgUpdate.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgUpdate
        Me.RbgUpdate.Key = "RbgUpdate"
        Me.RbgUpdate.Name = "RbgUpdate"
        Me.RbgUpdate.SupertipSettingsData = resources.GetString("RbgUpdate.SupertipSettingsData")
        Me.RbgUpdate.Text = "به روز رسانی"
        '
        'BtnUpdateSoftware
        '
        Me.BtnUpdateSoftware.ImageIndex = 33
        Me.BtnUpdateSoftware.Key = "BtnUpdateSoftware"
        Me.BtnUpdateSoftware.Name = "BtnUpdateSoftware"
        Me.BtnUpdateSoftware.SupertipSettingsData = resources.GetString("BtnUpdateSoftware.SupertipSettingsData")
        Me.BtnUpdateSoftware.Text = "به روز رسانی نرم افزار"
        '
        'BtnUpdateReport
        '
        Me.BtnUpdateReport.ImageIndex = 25
        Me.BtnUpdateReport.Key = "BtnUpdateReport"
        Me.BtnUpdateReport.Name = "BtnUpdateReport"
        Me.BtnUpdateReport.SupertipSettingsData = resources.GetString("BtnUpdateReport.SupertipSettingsData")
        Me.BtnUpdateReport.Text = "به روز رسانی گزارش های استخراج اطلاعات سیستم پرسنلی پژوهش"
        '
        'BtnUpdateInfoModiran
        '
        Me.BtnUpdateInfoModiran.ImageIndex = 31
        Me.BtnUpdateInfoModiran.Key = "BtnUpdateInfoModiran"
        Me.BtnUpdateInfoModiran.Name = "BtnUpdateInfoModiran"
        Me.BtnUpdateInfoModiran.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Small
        Me.BtnUpdateInfoModiran.SupertipSettingsData = resources.GetString("BtnUpdateInfoModiran.SupertipSettingsData")
        Me.BtnUpdateInfoModiran.Text = "به روز رسانی اطلاعات مدیران"
        '
        'RbgSupport
        '
        Me.RbgSupport.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnSupport, Me.BtnHelp})
        Me.RbgSupport.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgSupport
        Me.RbgSupport.Key = "RbgSupport"
        Me.RbgSupport.Name = "RbgSupport"
        Me.RbgSupport.SupertipSettingsData = resources.GetString("RbgSupport.SupertipSettingsData")
        Me.RbgSupport.Text = "پشتیبانی"
        '
        'BtnSupport
        '
        Me.BtnSupport.ImageIndex = 32
        Me.BtnSupport.Key = "BtnSupport"
        Me.BtnSupport.Name = "BtnSupport"
        Me.BtnSupport.SupertipSettingsData = resources.GetString("BtnSupport.SupertipSettingsData")
        Me.BtnSupport.Text = "ارسال اطلاعات خطا به پشتیبان"
        '
        'BtnHelp
        '
        Me.BtnHelp.ImageIndex = 30
        Me.BtnHelp.Key = "BtnHelp"
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.SupertipSettingsData = resources.GetString("BtnHelp.SupertipSettingsData")
        Me.BtnHelp.Text = "راهنمای کاربران"
        '
        'RbgAbout
        '
        Me.RbgAbout.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnAbout, Me.BtnChange})
        Me.RbgAbout.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgAbout
        Me.RbgAbout.Key = "RbgAbout"
        Me.RbgAbout.Name = "RbgAbout"
        Me.RbgAbout.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>درباره نرم اف" & _
    "زار</HeaderText><Text>در این قسمت شما با تاریخچه و تغییرات نرم افزار آشنا می شوید</Te" & _
    "xt></SupertipSettings>"
        Me.RbgAbout.Text = "درباره نرم افزار"
        '
        'BtnAbout
        '
        Me.BtnAbout.ImageIndex = 24
        Me.BtnAbout.Key = "BtnAbout"
        Me.BtnAbout.Name = "BtnAbout"
        Me.BtnAbout.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تاریخچه</Head" & _
    "erText><Text>با انتخاب این گزینه شما با تاریخچه  آشنا می شوید</Text></SupertipSettings" & _
    ">"
        Me.BtnAbout.Text = "تاریخچه"
        '
        'BtnChange
        '
        Me.BtnChange.ImageIndex = 4
        Me.BtnChange.Key = "BtnChange"
        Me.BtnChange.Name = "BtnChange"
        Me.BtnChange.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>تغییرات</H" & _
    "eaderText><Text>با انتخاب این گزینه شما با تغییرات نرم افزار آشنا می شوید</Text></Supe" & _
    "rtipSettings>"
        Me.BtnChange.Text = "تغییرات"
        '
        'RbgConnect
        '
        Me.RbgConnect.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnConnect})
        Me.RbgConnect.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgConnect
        Me.RbgConnect.Key = "RbgConnect"
        Me.RbgConnect.Name = "RbgConnect"
        Me.RbgConnect.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>ارتباط با ما</" & _
    "HeaderText><Text>در این قسمت شما با راه های ارتباط با ما آشنا می شوید</Text></Superti" & _
    "pSettings>"
        '
        'BtnConnect
        '
        Me.BtnConnect.ImageIndex = 5
        Me.BtnConnect.Key = "BtnConnect"
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.SupertipSettingsData = "<?xml version=""1.0"" encoding=""utf-8""?><SupertipSettings><HeaderText>ارتباط با ما<" & _
    "/HeaderText><Text>با انتخاب این گزینه شما با راه های ارتباط با ما آشنا می شوید</Text><" & _
    "/SupertipSettings>"
        Me.BtnConnect.Text = "ارتباط با ما"
        '
        'RbgAdministrator
        '
        Me.RbgAdministrator.AllowAddToQuickAccessBar = False
        Me.RbgAdministrator.AllowAutoSizeItems = False
        Me.RbgAdministrator.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.BtnDefineRegion, Me.BtnLicense, Me.BtnKey, Me.BtnLicenseFromSite, Me.BtnMainDataBaseLocal})
        Me.RbgAdministrator.DialogButtonSuperTipSettings.ImageListProvider = Me.RbgAdministrator
        Me.RbgAdministrator.Key = "RbgAdministrator"
        Me.RbgAdministrator.Name = "RbgAdministrator"
        Me.RbgAdministrator.Text = "مدیر اصلی"
        '
        'BtnDefineRegion
        '
        Me.BtnDefineRegion.Key = "BtnDefineRegion"
        Me.BtnDefineRegion.Name = "BtnDefineRegion"
        Me.BtnDefineRegion.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnDefineRegion.Text = "تنظیمات مناطق"
        '
        'BtnLicense
        '
        Me.BtnLicense.Key = "BtnLicense"
        Me.BtnLicense.Name = "BtnLicense"
        Me.BtnLicense.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnLicense.Text = "مجوز محلی"
        '
        'BtnKey
        '
        Me.BtnKey.Key = "BtnKey"
        Me.BtnKey.Name = "BtnKey"
        Me.BtnKey.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnKey.Text = "اطلاعات سیستم محلی"
        '
        'BtnLicenseFromSite
        '
        Me.BtnLicenseFromSite.Key = "BtnLicenseFromSite"
        Me.BtnLicenseFromSite.Name = "BtnLicenseFromSite"
        Me.BtnLicenseFromSite.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnLicenseFromSite.Text = "مجوزهای سایت"
        '
        'BtnMainDataBaseLocal
        '
        Me.BtnMainDataBaseLocal.Key = "BtnMainDataBaseLocal"
        Me.BtnMainDataBaseLocal.Name = "BtnMainDataBaseLocal"
        Me.BtnMainDataBaseLocal.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.BtnMainDataBaseLocal.Text = "بانک محلی"
        '
        'PnlContainer
        '
        Me.PnlContainer.Location = New System.Drawing.Point(0, 0)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Size = New System.Drawing.Size(200, 375)
        Me.PnlContainer.TabIndex = 0
        '
        'Pnl
        '
        Me.Pnl.AutoHide = True
        Me.Pnl.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.Pnl.Closed = True
        Me.Pnl.InnerContainer = Me.PnlContainer
        Me.Pnl.Location = New System.Drawing.Point(3, 197)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Size = New System.Drawing.Size(200, 375)
        Me.Pnl.TabIndex = 4
        Me.Pnl.Text = "امكانات نرم افزار"
        Me.Pnl.TextAlignment = Janus.Windows.UI.Dock.PanelTextAlignment.Far
        '
        'PngMain
        '
        Me.PngMain.AllowPanelDrag = False
        Me.PngMain.AllowPanelDrop = False
        Me.PngMain.ContainerControl = Me
        Me.PngMain.TabbedMdi = True
        Me.PngMain.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'WbrDateTime
        '
        Me.WbrDateTime.AllowWebBrowserDrop = False
        Me.WbrDateTime.Location = New System.Drawing.Point(0, 150)
        Me.WbrDateTime.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrDateTime.Name = "WbrDateTime"
        Me.WbrDateTime.ScriptErrorsSuppressed = True
        Me.WbrDateTime.Size = New System.Drawing.Size(20, 20)
        Me.WbrDateTime.TabIndex = 0
        Me.WbrDateTime.TabStop = False
        Me.WbrDateTime.Url = New System.Uri("https://www.bahesab.ir/time/today/", System.UriKind.Absolute)
        Me.WbrDateTime.Visible = False
        Me.WbrDateTime.WebBrowserShortcutsEnabled = False
        '
        'Tmr_CheckDate
        '
        Me.Tmr_CheckDate.Enabled = True
        Me.Tmr_CheckDate.Interval = 900000
        '
        'TmrCheckUpdateSoftware
        '
        Me.TmrCheckUpdateSoftware.Enabled = True
        Me.TmrCheckUpdateSoftware.Interval = 900000
        '
        'WbrUpdateSoftware
        '
        Me.WbrUpdateSoftware.AllowWebBrowserDrop = False
        Me.WbrUpdateSoftware.Location = New System.Drawing.Point(0, 176)
        Me.WbrUpdateSoftware.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrUpdateSoftware.Name = "WbrUpdateSoftware"
        Me.WbrUpdateSoftware.ScriptErrorsSuppressed = True
        Me.WbrUpdateSoftware.Size = New System.Drawing.Size(20, 20)
        Me.WbrUpdateSoftware.TabIndex = 5
        Me.WbrUpdateSoftware.TabStop = False
        Me.WbrUpdateSoftware.Url = New System.Uri("http://vendor.example/mojavez", System.UriKind.Absolute)
        Me.WbrUpdateSoftware.Visible = False
        Me.WbrUpdateSoftware.WebBrowserShortcutsEnabled = False
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(1142, 750)
        Me.Controls.Add(Me.WbrUpdateSoftware)
        Me.Controls.Add(Me.WbrDateTime)
        Me.Controls.Add(Me.RbnMain)
        Me.Controls.Add(Me.stbMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "FrmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RbnMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pnl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl.ResumeLayout(False)
        CType(Me.PngMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
