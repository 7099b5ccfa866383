Partial Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLicenseKey))
        Me.TxtOstanhogh = New System.Windows.Forms.TextBox
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.LblTypeCodiing = New System.Windows.Forms.Label
        Me.cmbCodiing = New Janus.Windows.EditControls.UIComboBox
        Me.grdinfo = New Janus.Windows.GridEX.GridEX
        Me.OfCMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.CmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMain = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.splOther = New Janus.Windows.UI.CommandBars.UICommand("splOther")
        Me.BtnLoadFromFile1 = New Janus.Windows.UI.CommandBars.UICommand("BtnLoadFromFile")
        Me.BtnClearDupcicate1 = New Janus.Windows.UI.CommandBars.UICommand("BtnClearDupcicate")
        Me.BtnConfrimMainDataBaseByThisFile1 = New Janus.Windows.UI.CommandBars.UICommand("BtnConfrimMainDataBaseByThisFile")
        Me.BtnRegisterFullItemForAllSelected1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRegisterFullItemForAllSelected")
        Me.BtnRegisterCurrntVersionForAll1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRegisterCurrntVersionForAll")
        Me.BtnUpdate1 = New Janus.Windows.UI.CommandBars.UICommand("BtnUpdate")
        Me.BtnCreateLicenseFile1 = New Janus.Windows.UI.CommandBars.UICommand("BtnCreateLicenseFile")
        Me.BtnDescryptAll_Asc1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAll")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnConfrimMainDataBaseByThisFile = New Janus.Windows.UI.CommandBars.UICommand("BtnConfrimMainDataBaseByThisFile")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnRegisterCurrntVersionForAll = New Janus.Windows.UI.CommandBars.UICommand("BtnRegisterCurrntVersionForAll")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnLoadFromFile = New Janus.Windows.UI.CommandBars.UICommand("BtnLoadFromFile")
        Me.BtnUpdate = New Janus.Windows.UI.CommandBars.UICommand("BtnUpdate")
        Me.BtnClearDupcicate = New Janus.Windows.UI.CommandBars.UICommand("BtnClearDupcicate")
        Me.BtnDescryptAll = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAll")
        Me.BtnRegisterFullItemForAllSelected = New Janus.Windows.UI.CommandBars.UICommand("BtnRegisterFullItemForAllSelected")
        Me.BtnCreateLicenseFile = New Janus.Windows.UI.CommandBars.UICommand("BtnCreateLicenseFile")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.splDescrypt = New Janus.Windows.UI.CommandBars.UICommand("splDescrypt")
        Me.splSite = New Janus.Windows.UI.CommandBars.UICommand("splSite")
        Me.CntExportTextFileLicense = New Janus.Windows.UI.CommandBars.UICommand("CntExportTextFileLicense")
        Me.CntBlogskyLicense = New Janus.Windows.UI.CommandBars.UICommand("CntBlogskyLicense")
        Me.BtnDescryptAscBlogSkyLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogSkyLicense")
        Me.BtnDescryptAscWBlogSkyLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogSkyLicense")
        Me.CntBlogixLicense = New Janus.Windows.UI.CommandBars.UICommand("CntBlogixLicense")
        Me.BtnDescryptAscBlogixLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogixLicense")
        Me.BtnDescryptAscWBlogixLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogixLicense")
        Me.CntKgsoftirLicense = New Janus.Windows.UI.CommandBars.UICommand("CntKgsoftirLicense")
        Me.BtnDescryptAscKgsoftirLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscKgsoftirLicense")
        Me.BtnDescryptAscWKgsoftirLicense = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWKgsoftirLicense")
        Me.BtnDescryptAscBlogSkyLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogSkyLicense")
        Me.BtnDescryptAscWBlogSkyLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogSkyLicense")
        Me.BtnDescryptAscBlogixLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogixLicense")
        Me.BtnDescryptAscWBlogixLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogixLicense")
        Me.BtnDescryptAscKgsoftirLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscKgsoftirLicense")
        Me.BtnDescryptAscWKgsoftirLicense1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWKgsoftirLicense")
        Me.CntExportTextFileModiran = New Janus.Windows.UI.CommandBars.UICommand("CntExportTextFileModiran")
        Me.CntBlogskyModiran = New Janus.Windows.UI.CommandBars.UICommand("CntBlogskyModiran")
        Me.BtnDescryptAscBlogSkyModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogSkyModiran")
        Me.BtnDescryptAscBlogSkyModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogSkyModiran")
        Me.BtnDescryptAscWBlogSkyModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogSkyModiran")
        Me.BtnDescryptAscWBlogSkyModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogSkyModiran")
        Me.CntBlogskyModiran1 = New Janus.Windows.UI.CommandBars.UICommand("CntBlogskyModiran")
        Me.CntBlogixModiran = New Janus.Windows.UI.CommandBars.UICommand("CntBlogixModiran")
        Me.BtnDescryptAscBlogixModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogixModiran")
        Me.BtnDescryptAscBlogixModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscBlogixModiran")
        Me.BtnDescryptAscWBlogixModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogixModiran")
        Me.BtnDescryptAscWBlogixModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWBlogixModiran")
        Me.CntKgsoftirModiran = New Janus.Windows.UI.CommandBars.UICommand("CntKgsoftirModiran")
        Me.BtnDescryptAscKgsoftirModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscKgsoftirModiran")
        Me.BtnDescryptAscKgsoftirModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscKgsoftirModiran")
        Me.BtnDescryptAscWKgsoftirModiran = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWKgsoftirModiran")
        Me.BtnDescryptAscWKgsoftirModiran1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDescryptAscWKgsoftirModiran")
        Me.CntBlogixModiran1 = New Janus.Windows.UI.CommandBars.UICommand("CntBlogixModiran")
        Me.CntKgsoftirModiran1 = New Janus.Windows.UI.CommandBars.UICommand("CntKgsoftirModiran")
        Me.CntExportTextFileLicense1 = New Janus.Windows.UI.CommandBars.UICommand("CntExportTextFileLicense")
        Me.CntExportTextFileModiran1 = New Janus.Windows.UI.CommandBars.UICommand("CntExportTextFileModiran")
        Me.CntBlogskyLicense1 = New Janus.Windows.UI.CommandBars.UICommand("CntBlogskyLicense")
        Me.CntBlogixLicense1 = New Janus.Windows.UI.CommandBars.UICommand("CntBlogixLicense")
        Me.CntKgsoftirLicense1 = New Janus.Windows.UI.CommandBars.UICommand("CntKgsoftirLicense")
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfCMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtOstanhogh
        '
        Me.TxtOstanhogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOstanhogh.Location = New System.Drawing.Point(16, 27)
        Me.TxtOstanhogh.Name = "TxtOstanhogh"
        Me.TxtOstanhogh.Size = New System.Drawing.Size(221, 20)
        Me.TxtOstanhogh.TabIndex = 1
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.LblTypeCodiing)
        Me.GrpBack.Controls.Add(Me.cmbCodiing)
        Me.GrpBack.Controls.Add(Me.grdinfo)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(1046, 610)
        Me.GrpBack.TabIndex = 8
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblTypeCodiing
        '
        Me.LblTypeCodiing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTypeCodiing.AutoSize = True
        Me.LblTypeCodiing.BackColor = System.Drawing.Color.Transparent
        Me.LblTypeCodiing.Location = New System.Drawing.Point(968, 589)
        Me.LblTypeCodiing.Name = "LblTypeCodiing"
        Me.LblTypeCodiing.Size = New System.Drawing.Size(71, 13)
        Me.LblTypeCodiing.TabIndex = 52
        Me.LblTypeCodiing.Text = "نوع کدگذاری :"
        Me.LblTypeCodiing.Visible = False
        '
        'cmbCodiing
        '
        Me.cmbCodiing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCodiing.Location = New System.Drawing.Point(608, 586)
        Me.cmbCodiing.Name = "cmbCodiing"
        Me.cmbCodiing.Size = New System.Drawing.Size(353, 21)
        Me.cmbCodiing.TabIndex = 51
        Me.cmbCodiing.Visible = False
        Me.cmbCodiing.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'grdinfo
        '
        Me.grdinfo.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.AlternatingColors = True
        Me.grdinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdinfo.ColumnAutoResize = True
        Me.CmMain.SetContextMenu(Me.grdinfo, Me.CntMain)
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.DynamicFiltering = True
        Me.grdinfo.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdinfo.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.grdinfo.FilterRowUpdateMode = Janus.Windows.GridEX.FilterRowUpdateMode.WhenValueChanges
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.grdinfo.Location = New System.Drawing.Point(0, 0)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SelectCheckedItemRecords
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.Size = New System.Drawing.Size(1046, 582)
        Me.grdinfo.TabIndex = 50
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'OfCMain
        '
        Me.OfCMain.Form = Me
        Me.OfCMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'CmMain
        '
        Me.CmMain.BottomRebar = Me.BottomRebar1
        Me.CmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnConfrimMainDataBaseByThisFile, Me.BtnEdit, Me.BtnNew, Me.BtnRegisterCurrntVersionForAll, Me.BtnDelete, Me.BtnLoadFromFile, Me.BtnUpdate, Me.BtnClearDupcicate, Me.BtnDescryptAll, Me.BtnRegisterFullItemForAllSelected, Me.BtnCreateLicenseFile, Me.CntExportTextFileLicense, Me.CntBlogskyLicense, Me.BtnDescryptAscBlogSkyLicense, Me.BtnDescryptAscWBlogSkyLicense, Me.CntBlogixLicense, Me.BtnDescryptAscBlogixLicense, Me.BtnDescryptAscWBlogixLicense, Me.CntKgsoftirLicense, Me.BtnDescryptAscKgsoftirLicense, Me.BtnDescryptAscWKgsoftirLicense, Me.CntExportTextFileModiran, Me.CntBlogskyModiran, Me.BtnDescryptAscBlogSkyModiran, Me.BtnDescryptAscWBlogSkyModiran, Me.CntBlogixModiran, Me.BtnDescryptAscBlogixModiran, Me.BtnDescryptAscWBlogixModiran, Me.CntKgsoftirModiran, Me.BtnDescryptAscKgsoftirModiran, Me.BtnDescryptAscWKgsoftirModiran})
        Me.CmMain.ContainerControl = Me
        Me.CmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMain})
        Me.CmMain.EditContextMenu.Key = ""
        Me.CmMain.Id = New System.Guid("545ca8d5-7233-495a-8433-deed92d7c887")
        Me.CmMain.LeftRebar = Me.LeftRebar1
        Me.CmMain.RightRebar = Me.RightRebar1
        Me.CmMain.TopRebar = Me.TopRebar1
        Me.CmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CntMain
        '
        Me.CntMain.CommandManager = Me.CmMain
        Me.CntMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.splOther, Me.BtnLoadFromFile1, Me.BtnClearDupcicate1, Me.BtnConfrimMainDataBaseByThisFile1, Me.BtnRegisterFullItemForAllSelected1, Me.BtnRegisterCurrntVersionForAll1, Me.BtnUpdate1, Me.BtnCreateLicenseFile1, Me.splDescrypt, Me.CntExportTextFileLicense1, Me.CntExportTextFileModiran1, Me.splSite, Me.BtnDescryptAll_Asc1})
        Me.CntMain.Key = "CntMain"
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
        'splOther
        '
        Me.splOther.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.splOther.Key = "splOther"
        Me.splOther.Name = "splOther"
        Me.splOther.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnLoadFromFile1
        '
        Me.BtnLoadFromFile1.Key = "BtnLoadFromFile"
        Me.BtnLoadFromFile1.Name = "BtnLoadFromFile1"
        '
        'BtnClearDupcicate1
        '
        Me.BtnClearDupcicate1.Key = "BtnClearDupcicate"
        Me.BtnClearDupcicate1.Name = "BtnClearDupcicate1"
        '
        'BtnConfrimMainDataBaseByThisFile1
        '
        Me.BtnConfrimMainDataBaseByThisFile1.Key = "BtnConfrimMainDataBaseByThisFile"
        Me.BtnConfrimMainDataBaseByThisFile1.Name = "BtnConfrimMainDataBaseByThisFile1"
        '
        'BtnRegisterFullItemForAllSelected1
        '
        Me.BtnRegisterFullItemForAllSelected1.Key = "BtnRegisterFullItemForAllSelected"
        Me.BtnRegisterFullItemForAllSelected1.Name = "BtnRegisterFullItemForAllSelected1"
        '
        'BtnRegisterCurrntVersionForAll1
        '
        Me.BtnRegisterCurrntVersionForAll1.Key = "BtnRegisterCurrntVersionForAll"
        Me.BtnRegisterCurrntVersionForAll1.Name = "BtnRegisterCurrntVersionForAll1"
        '
        'BtnUpdate1
        '
        Me.BtnUpdate1.Key = "BtnUpdate"
        Me.BtnUpdate1.Name = "BtnUpdate1"
        '
        'BtnCreateLicenseFile1
        '
        Me.BtnCreateLicenseFile1.Key = "BtnCreateLicenseFile"
        Me.BtnCreateLicenseFile1.Name = "BtnCreateLicenseFile1"
        '
        'BtnDescryptAll_Asc1
        '
        Me.BtnDescryptAll_Asc1.Key = "BtnDescryptAll"
        Me.BtnDescryptAll_Asc1.Name = "BtnDescryptAll_Asc1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmMain
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 444)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(1046, 0)
        '
        'BtnConfrimMainDataBaseByThisFile
        '
        Me.BtnConfrimMainDataBaseByThisFile.Key = "BtnConfrimMainDataBaseByThisFile"
        Me.BtnConfrimMainDataBaseByThisFile.Name = "BtnConfrimMainDataBaseByThisFile"
        Me.BtnConfrimMainDataBaseByThisFile.Text = "اطلاعات بانک اصلی را با اطلاعات این فایل بازنشانی نمایید"
        Me.BtnConfrimMainDataBaseByThisFile.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnEdit
        '
        Me.BtnEdit.Key = "BtnEdit"
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Text = "ویرایش"
        Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnNew
        '
        Me.BtnNew.Key = "BtnNew"
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Text = "جدید"
        Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnRegisterCurrntVersionForAll
        '
        Me.BtnRegisterCurrntVersionForAll.Key = "BtnRegisterCurrntVersionForAll"
        Me.BtnRegisterCurrntVersionForAll.Name = "BtnRegisterCurrntVersionForAll"
        Me.BtnRegisterCurrntVersionForAll.Text = "اعمال نگارش حاضر برای همه مناطق"
        Me.BtnRegisterCurrntVersionForAll.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnDelete
        '
        Me.BtnDelete.Key = "BtnDelete"
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Text = "حذف"
        Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnLoadFromFile
        '
        Me.BtnLoadFromFile.Key = "BtnLoadFromFile"
        Me.BtnLoadFromFile.Name = "BtnLoadFromFile"
        Me.BtnLoadFromFile.Text = "دریافت اطلاعات از فایل"
        Me.BtnLoadFromFile.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Key = "BtnUpdate"
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Text = "به روزرسانی بانک اطلاعاتی جاری"
        Me.BtnUpdate.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnClearDupcicate
        '
        Me.BtnClearDupcicate.Key = "BtnClearDupcicate"
        Me.BtnClearDupcicate.Name = "BtnClearDupcicate"
        Me.BtnClearDupcicate.Text = "حذف اطلاعات تکراری"
        Me.BtnClearDupcicate.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnDescryptAll
        '
        Me.BtnDescryptAll.Key = "BtnDescryptAll"
        Me.BtnDescryptAll.Name = "BtnDescryptAll"
        Me.BtnDescryptAll.Text = "کد گذاری مجدد همه موارد "
        Me.BtnDescryptAll.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnRegisterFullItemForAllSelected
        '
        Me.BtnRegisterFullItemForAllSelected.Key = "BtnRegisterFullItemForAllSelected"
        Me.BtnRegisterFullItemForAllSelected.Name = "BtnRegisterFullItemForAllSelected"
        Me.BtnRegisterFullItemForAllSelected.Text = "اعمال تنظیمات برای همه ردیف های جدول "
        '
        'BtnCreateLicenseFile
        '
        Me.BtnCreateLicenseFile.Key = "BtnCreateLicenseFile"
        Me.BtnCreateLicenseFile.Name = "BtnCreateLicenseFile"
        Me.BtnCreateLicenseFile.Text = "ساخت فایل مجوز"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 444)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(1046, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 444)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(1046, 0)
        '
        'splDescrypt
        '
        Me.splDescrypt.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.splDescrypt.Key = "splDescrypt"
        Me.splDescrypt.Name = "splDescrypt"
        '
        'splSite
        '
        Me.splSite.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.splSite.Key = "splSite"
        Me.splSite.Name = "splSite"
        '
        'CntExportTextFileLicense
        '
        Me.CntExportTextFileLicense.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CntBlogskyLicense1, Me.CntBlogixLicense1, Me.CntKgsoftirLicense1})
        Me.CntExportTextFileLicense.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntExportTextFileLicense.Key = "CntExportTextFileLicense"
        Me.CntExportTextFileLicense.Name = "CntExportTextFileLicense"
        Me.CntExportTextFileLicense.Text = "فایل خروجی مجوز جهت بارگزاری در سایت"
        '
        'CntBlogskyLicense
        '
        Me.CntBlogskyLicense.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscBlogSkyLicense1, Me.BtnDescryptAscWBlogSkyLicense1})
        Me.CntBlogskyLicense.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntBlogskyLicense.Key = "CntBlogskyLicense"
        Me.CntBlogskyLicense.Name = "CntBlogskyLicense"
        Me.CntBlogskyLicense.Text = "بلاگ اسکای مجوز"
        '
        'BtnDescryptAscBlogSkyLicense
        '
        Me.BtnDescryptAscBlogSkyLicense.Key = "BtnDescryptAscBlogSkyLicense"
        Me.BtnDescryptAscBlogSkyLicense.Name = "BtnDescryptAscBlogSkyLicense"
        Me.BtnDescryptAscBlogSkyLicense.Text = "حرفی بلاگ اسکای مجوز"
        '
        'BtnDescryptAscWBlogSkyLicense
        '
        Me.BtnDescryptAscWBlogSkyLicense.Key = "BtnDescryptAscWBlogSkyLicense"
        Me.BtnDescryptAscWBlogSkyLicense.Name = "BtnDescryptAscWBlogSkyLicense"
        Me.BtnDescryptAscWBlogSkyLicense.Text = "لغتی بلاگ اسکای مجوز"
        '
        'CntBlogixLicense
        '
        Me.CntBlogixLicense.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscBlogixLicense1, Me.BtnDescryptAscWBlogixLicense1})
        Me.CntBlogixLicense.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntBlogixLicense.Key = "CntBlogixLicense"
        Me.CntBlogixLicense.Name = "CntBlogixLicense"
        Me.CntBlogixLicense.Text = "بلاگیس مجوز"
        '
        'BtnDescryptAscBlogixLicense
        '
        Me.BtnDescryptAscBlogixLicense.Key = "BtnDescryptAscBlogixLicense"
        Me.BtnDescryptAscBlogixLicense.Name = "BtnDescryptAscBlogixLicense"
        Me.BtnDescryptAscBlogixLicense.Text = "حرفی بلاگیس مجوز"
        '
        'BtnDescryptAscWBlogixLicense
        '
        Me.BtnDescryptAscWBlogixLicense.Key = "BtnDescryptAscWBlogixLicense"
        Me.BtnDescryptAscWBlogixLicense.Name = "BtnDescryptAscWBlogixLicense"
        Me.BtnDescryptAscWBlogixLicense.Text = "لغتی بلاگیس مجوز"
        '
        'CntKgsoftirLicense
        '
        Me.CntKgsoftirLicense.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscKgsoftirLicense1, Me.BtnDescryptAscWKgsoftirLicense1})
        Me.CntKgsoftirLicense.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntKgsoftirLicense.Key = "CntKgsoftirLicense"
        Me.CntKgsoftirLicense.Name = "CntKgsoftirLicense"
        Me.CntKgsoftirLicense.Text = "سایت نمونه مجوز"
        '
        'BtnDescryptAscKgsoftirLicense
        '
        Me.BtnDescryptAscKgsoftirLicense.Key = "BtnDescryptAscKgsoftirLicense"
        Me.BtnDescryptAscKgsoftirLicense.Name = "BtnDescryptAscKgsoftirLicense"
        Me.BtnDescryptAscKgsoftirLicense.Text = "حرفی سایت نمونه مجوز"
        '
        'BtnDescryptAscWKgsoftirLicense
        '
        Me.BtnDescryptAscWKgsoftirLicense.Key = "BtnDescryptAscWKgsoftirLicense"
        Me.BtnDescryptAscWKgsoftirLicense.Name = "BtnDescryptAscWKgsoftirLicense"
        Me.BtnDescryptAscWKgsoftirLicense.Text = "لغتی سایت نمونه مجوز"
        '
        'BtnDescryptAscBlogSkyLicense1
        '
        Me.BtnDescryptAscBlogSkyLicense1.Key = "BtnDescryptAscBlogSkyLicense"
        Me.BtnDescryptAscBlogSkyLicense1.Name = "BtnDescryptAscBlogSkyLicense1"
        Me.BtnDescryptAscBlogSkyLicense1.Text = "حرفی"
        '
        'BtnDescryptAscWBlogSkyLicense1
        '
        Me.BtnDescryptAscWBlogSkyLicense1.Key = "BtnDescryptAscWBlogSkyLicense"
        Me.BtnDescryptAscWBlogSkyLicense1.Name = "BtnDescryptAscWBlogSkyLicense1"
        Me.BtnDescryptAscWBlogSkyLicense1.Text = "لغتی"
        '
        'BtnDescryptAscBlogixLicense1
        '
        Me.BtnDescryptAscBlogixLicense1.Key = "BtnDescryptAscBlogixLicense"
        Me.BtnDescryptAscBlogixLicense1.Name = "BtnDescryptAscBlogixLicense1"
        Me.BtnDescryptAscBlogixLicense1.Text = "حرفی"
        '
        'BtnDescryptAscWBlogixLicense1
        '
        Me.BtnDescryptAscWBlogixLicense1.Key = "BtnDescryptAscWBlogixLicense"
        Me.BtnDescryptAscWBlogixLicense1.Name = "BtnDescryptAscWBlogixLicense1"
        Me.BtnDescryptAscWBlogixLicense1.Text = "لغتی"
        '
        'BtnDescryptAscKgsoftirLicense1
        '
        Me.BtnDescryptAscKgsoftirLicense1.Key = "BtnDescryptAscKgsoftirLicense"
        Me.BtnDescryptAscKgsoftirLicense1.Name = "BtnDescryptAscKgsoftirLicense1"
        Me.BtnDescryptAscKgsoftirLicense1.Text = "حرفی"
        '
        'BtnDescryptAscWKgsoftirLicense1
        '
        Me.BtnDescryptAscWKgsoftirLicense1.Key = "BtnDescryptAscWKgsoftirLicense"
        Me.BtnDescryptAscWKgsoftirLicense1.Name = "BtnDescryptAscWKgsoftirLicense1"
        Me.BtnDescryptAscWKgsoftirLicense1.Text = "لغتی"
        '
        'CntExportTextFileModiran
        '
        Me.CntExportTextFileModiran.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CntBlogskyModiran1, Me.CntBlogixModiran1, Me.CntKgsoftirModiran1})
        Me.CntExportTextFileModiran.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntExportTextFileModiran.Key = "CntExportTextFileModiran"
        Me.CntExportTextFileModiran.Name = "CntExportTextFileModiran"
        Me.CntExportTextFileModiran.Text = "فایل خروجی مدیران جهت بارگزاری در سایت"
        '
        'CntBlogskyModiran
        '
        Me.CntBlogskyModiran.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscBlogSkyModiran1, Me.BtnDescryptAscWBlogSkyModiran1})
        Me.CntBlogskyModiran.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntBlogskyModiran.Key = "CntBlogskyModiran"
        Me.CntBlogskyModiran.Name = "CntBlogskyModiran"
        Me.CntBlogskyModiran.Text = "بلاگ اسکای مدیران"
        '
        'BtnDescryptAscBlogSkyModiran
        '
        Me.BtnDescryptAscBlogSkyModiran.Key = "BtnDescryptAscBlogSkyModiran"
        Me.BtnDescryptAscBlogSkyModiran.Name = "BtnDescryptAscBlogSkyModiran"
        Me.BtnDescryptAscBlogSkyModiran.Text = "حرفی مدیران"
        '
        'BtnDescryptAscBlogSkyModiran1
        '
        Me.BtnDescryptAscBlogSkyModiran1.Key = "BtnDescryptAscBlogSkyModiran"
        Me.BtnDescryptAscBlogSkyModiran1.Name = "BtnDescryptAscBlogSkyModiran1"
        Me.BtnDescryptAscBlogSkyModiran1.Text = "حرفی"
        '
        'BtnDescryptAscWBlogSkyModiran
        '
        Me.BtnDescryptAscWBlogSkyModiran.Key = "BtnDescryptAscWBlogSkyModiran"
        Me.BtnDescryptAscWBlogSkyModiran.Name = "BtnDescryptAscWBlogSkyModiran"
        Me.BtnDescryptAscWBlogSkyModiran.Text = "لغتی مدیران"
        '
        'BtnDescryptAscWBlogSkyModiran1
        '
        Me.BtnDescryptAscWBlogSkyModiran1.Key = "BtnDescryptAscWBlogSkyModiran"
        Me.BtnDescryptAscWBlogSkyModiran1.Name = "BtnDescryptAscWBlogSkyModiran1"
        Me.BtnDescryptAscWBlogSkyModiran1.Text = "لغتی"
        '
        'CntBlogskyModiran1
        '
        Me.CntBlogskyModiran1.Key = "CntBlogskyModiran"
        Me.CntBlogskyModiran1.Name = "CntBlogskyModiran1"
        Me.CntBlogskyModiran1.Text = "بلاگ اسکای "
        '
        'CntBlogixModiran
        '
        Me.CntBlogixModiran.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscBlogixModiran1, Me.BtnDescryptAscWBlogixModiran1})
        Me.CntBlogixModiran.CommandType = Janus.Windows.UI.CommandBars.CommandType.Menu
        Me.CntBlogixModiran.Key = "CntBlogixModiran"
        Me.CntBlogixModiran.Name = "CntBlogixModiran"
        Me.CntBlogixModiran.Text = "بلاگیس مدیران"
        '
        'BtnDescryptAscBlogixModiran
        '
        Me.BtnDescryptAscBlogixModiran.Key = "BtnDescryptAscBlogixModiran"
        Me.BtnDescryptAscBlogixModiran.Name = "BtnDescryptAscBlogixModiran"
        Me.BtnDescryptAscBlogixModiran.Text = "حرفی بلاگیس مدیران"
        '
        'BtnDescryptAscBlogixModiran1
        '
        Me.BtnDescryptAscBlogixModiran1.Key = "BtnDescryptAscBlogixModiran"
        Me.BtnDescryptAscBlogixModiran1.Name = "BtnDescryptAscBlogixModiran1"
        Me.BtnDescryptAscBlogixModiran1.Text = "حرفی"
        '
        'BtnDescryptAscWBlogixModiran
        '
        Me.BtnDescryptAscWBlogixModiran.Key = "BtnDescryptAscWBlogixModiran"
        Me.BtnDescryptAscWBlogixModiran.Name = "BtnDescryptAscWBlogixModiran"
        Me.BtnDescryptAscWBlogixModiran.Text = "لغتی بلاگیس مدیران"
        '
        'BtnDescryptAscWBlogixModiran1
        '
        Me.BtnDescryptAscWBlogixModiran1.Key = "BtnDescryptAscWBlogixModiran"
        Me.BtnDescryptAscWBlogixModiran1.Name = "BtnDescryptAscWBlogixModiran1"
        Me.BtnDescryptAscWBlogixModiran1.Text = "لغتی"
        '
        'CntKgsoftirModiran
        '
        Me.CntKgsoftirModiran.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnDescryptAscKgsoftirModiran1, Me.BtnDescryptAscWKgsoftirModiran1})
        Me.CntKgsoftirModiran.Key = "CntKgsoftirModiran"
        Me.CntKgsoftirModiran.Name = "CntKgsoftirModiran"
        Me.CntKgsoftirModiran.Text = "سایت نمونه مدیران"
        '
        'BtnDescryptAscKgsoftirModiran
        '
        Me.BtnDescryptAscKgsoftirModiran.Key = "BtnDescryptAscKgsoftirModiran"
        Me.BtnDescryptAscKgsoftirModiran.Name = "BtnDescryptAscKgsoftirModiran"
        Me.BtnDescryptAscKgsoftirModiran.Text = "حرفی سایت نمونه مدیران"
        '
        'BtnDescryptAscKgsoftirModiran1
        '
        Me.BtnDescryptAscKgsoftirModiran1.Key = "BtnDescryptAscKgsoftirModiran"
        Me.BtnDescryptAscKgsoftirModiran1.Name = "BtnDescryptAscKgsoftirModiran1"
        Me.BtnDescryptAscKgsoftirModiran1.Text = "حرفی"
        '
        'BtnDescryptAscWKgsoftirModiran
        '
        Me.BtnDescryptAscWKgsoftirModiran.Key = "BtnDescryptAscWKgsoftirModiran"
        Me.BtnDescryptAscWKgsoftirModiran.Name = "BtnDescryptAscWKgsoftirModiran"
        Me.BtnDescryptAscWKgsoftirModiran.Text = "لغتی سایت نمونه مدیران"
        '
        'BtnDescryptAscWKgsoftirModiran1
        '
        Me.BtnDescryptAscWKgsoftirModiran1.Key = "BtnDescryptAscWKgsoftirModiran"
        Me.BtnDescryptAscWKgsoftirModiran1.Name = "BtnDescryptAscWKgsoftirModiran1"
        Me.BtnDescryptAscWKgsoftirModiran1.Text = "لغتی"
        '
        'CntBlogixModiran1
        '
        Me.CntBlogixModiran1.Key = "CntBlogixModiran"
        Me.CntBlogixModiran1.Name = "CntBlogixModiran1"
        Me.CntBlogixModiran1.Text = "بلاگیس "
        '
        'CntKgsoftirModiran1
        '
        Me.CntKgsoftirModiran1.Key = "CntKgsoftirModiran"
        Me.CntKgsoftirModiran1.Name = "CntKgsoftirModiran1"
        Me.CntKgsoftirModiran1.Text = "سایت نمونه"
        '
        'CntExportTextFileLicense1
        '
        Me.CntExportTextFileLicense1.Key = "CntExportTextFileLicense"
        Me.CntExportTextFileLicense1.Name = "CntExportTextFileLicense1"
        Me.CntExportTextFileLicense1.Text = "فایل خروجی مجوز جهت بارگزاری در سایت"
        '
        'CntExportTextFileModiran1
        '
        Me.CntExportTextFileModiran1.Key = "CntExportTextFileModiran"
        Me.CntExportTextFileModiran1.Name = "CntExportTextFileModiran1"
        '
        'CntBlogskyLicense1
        '
        Me.CntBlogskyLicense1.Key = "CntBlogskyLicense"
        Me.CntBlogskyLicense1.Name = "CntBlogskyLicense1"
        Me.CntBlogskyLicense1.Text = "بلاگ اسکای"
        '
        'CntBlogixLicense1
        '
        Me.CntBlogixLicense1.Key = "CntBlogixLicense"
        Me.CntBlogixLicense1.Name = "CntBlogixLicense1"
        Me.CntBlogixLicense1.Text = "بلاگیس"
        '
        'CntKgsoftirLicense1
        '
        Me.CntKgsoftirLicense1.Key = "CntKgsoftirLicense"
        Me.CntKgsoftirLicense1.Name = "CntKgsoftirLicense1"
        Me.CntKgsoftirLicense1.Text = "سایت نمونه"
        '
        'FrmLicenseKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 610)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "FrmLicenseKey"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfCMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
