<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHelp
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
        Dim TvnSetupSoftware As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نصب نرم افزار")
        Dim TvnAlertEdtionSoftwre As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("هشدار نصب نگارش")
        Dim TvnSetupEdtionSoftware As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نصب نگارش های نرم افزار")
        Dim TvnBackup As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تهیه فایل پشتیبان")
        Dim TvnRestore As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بازگردانی فایل پشتیبان")
        Dim TvnUser As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ایجاد و تغییر مشخصات نام کاربری")
        Dim TvnPermission As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تخصیص و تغییر دسترسی کاربران")
        Dim TvnReportRequirement As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("پیش نیازها")
        Dim TvnReportSetup As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نصب گزارش های استخراج اطلاعات در سیستم پرسنلی پژوهش")
        Dim TvnReportRecieve As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تغذیه اطلاعات ")
        Dim TvnHeaderReport As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اطلاعات مورد نیاز صدور فرم ها", New System.Windows.Forms.TreeNode() {TvnReportRequirement, TvnReportSetup, TvnReportRecieve})
        Dim TvnOptionsDefineNoskheForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعریف نسخه های چاپی فرم ها")
        Dim TvnOptionsViewinfoPrsInFormTwo580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش یا عدم نمایش مشخصات پرسنل در فرم دو")
        Dim TvnOptionsViewBand26And33InForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش یا عدم نمایش حقوق بازنشستگی در فرم یک")
        Dim TvnOptionsViewSnDtDabirkhane As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش یا عدم نمایش شماره اندیکاتور و تاریخ صدور دبیرخانه در فرم یک")
        Dim TvnOptionsViewPrintOnOkForm As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش پنجره چاپ فرم 580 در زمان تایید نهائی آن")
        Dim TvnOptionsReplaceRotbeShoghliByRotbe As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه رفع مغایرت رتبه شغلی با رتبه نظام رتبه بندی معلمان")
        Dim TvnPrintForms580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم 580", New System.Windows.Forms.TreeNode() {TvnOptionsViewinfoPrsInFormTwo580, TvnOptionsViewBand26And33InForm580, TvnOptionsViewSnDtDabirkhane, TvnOptionsViewPrintOnOkForm, TvnOptionsReplaceRotbeShoghliByRotbe})
        Dim TvnPrintForms As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("چاپ فرم ها", New System.Windows.Forms.TreeNode() {TvnOptionsDefineNoskheForm580, TvnPrintForms580})
        Dim TvnOptionsViewAtoumateSanavat As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه سنوات در فرم دو")
        Dim TvnOptionsCalcSanvat As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال سنوات خدمت یا بیمه پردازی در محاسبه حقوق فرم 580")
        Dim TvnOptionsScoreFogholadeSakhtiKar As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("محاسبه مجدد امتیاز فوق العاده سختی کار فارغ از امتیاز آن در حکم")
        Dim TvnOptionsScoreFogholadeModiriat As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("محاسبه مجدد امتیاز فوق العاده مدیریت فارغ از امتیاز آن در حکم")
        Dim TvnOptionsScoreFogholadeIsargariMade51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب فوق العاده ایثارگری ماده 51 قانون جامع ایثارگران در فرم 580")
        Dim TvnOptionsViewVertical As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش اطلاعات احکام به صورت ستونی در زمان محاسبه حقوق فرم یک 580")
        Dim TvnOptionsViewOnlyNoZeroFi As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("عدم نمایش ستون هایی که مبلغ آن ها در همه ردیف های فرم 580 صفر می باشد")
        Dim TvnOptionsHedeaghalDaryafti As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب مبلغ حداقل دریافتی در همه ردیف های 580 با حداقل دریافتی سال بازنشستگی")
        Dim TvnOptionsHistoryForms As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش تاریخچه فرم های پرسنل در زمان صدور پیش نویس")
        Dim TvnOptionsViewCalrorio As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش فرم ثبت اطلاعات فرم 580 در سایت صندوق بازنشستگی کشوری")
        Dim TvnOptionsCalcSchoolForEdari230 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال مزایای اشتغال در مدرسه برای نیروهای 230 شاغل در اداره")
        Dim TvnOptionsScoreFiShaghel As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه حق شاغل در فرم 580 در صورت عدم تطابق امتیاز و مبلغ آن در حکم")
        Dim TvnOptionsNoMatchPostHeaderForm580AndLastHokm As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تطبیق خودکار اطلاعات سربرگ فرم یک 580 با آخرین حکم")
        Dim TvnOptionsCalcFiShaghel As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری حق شاغل در فرم 580")
        Dim TvnOptionsCalcFiFogholadeShaghel As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری فوق العاده مدیریت در فرم 580")
        Dim TvnOptionsCalcFiFogholadeIsargari As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری فوق العاده ایثارگری در فرم 580")
        Dim TvnOptionsCalcFiAverageForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری میانگین و حقوق در فرم 580")
        Dim TvnCalcByZaribOneForAll As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب حق شغل با ضریب یک برای همه پرسنل")
        Dim TvnCalcByZaribOneFor230 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب حق شغل با ضریب یک برای پرسنل 230")
        Dim TvnCalcByZaribOneForCalcFogholadeVige230 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب حق شغل با ضریب یک برای پرسنل 230 در محاسبه فوق العاده ویژه")
        Dim TvnCalcByZaribOneAndOneForCalcFogholadeRotbeBandi230 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب حق شغل با ضریب یک و یک دهم برای پرسنل 230 در محاسبه فوق العاده رتبه بندی")
        Dim TvnCalcByZaribOneAndOneForKhadamat As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب حق شغل با ضریب یک و یک دهم برای پرسنل خدمات شاغل در مدارس")
        Dim TvnOptionsCalcFiHaghShoghlForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری حق شغل در فرم 580")
        Dim TvnOptionsCalcScoreHaghShoghlForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری امتیاز حق شغل در فرم 580")
        Dim TvnHeaderHaghShoghl As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حق شغل", New System.Windows.Forms.TreeNode() {TvnCalcByZaribOneForAll, TvnCalcByZaribOneFor230, TvnCalcByZaribOneForCalcFogholadeVige230, TvnCalcByZaribOneAndOneForCalcFogholadeRotbeBandi230, TvnCalcByZaribOneAndOneForKhadamat, TvnOptionsCalcFiHaghShoghlForm580, TvnOptionsCalcScoreHaghShoghlForm580})
        Dim TvnTafavotTatbigh88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال تفاوت تطبیق حکم 1388 در فرم 580")
        Dim TvnTafavotTatbighIsargaranModoriat As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال بند تفاوت تطبیق مدیریت و ایثارگران در فرم 580")
        Dim TvnTafavotTatbighCalcInFogholadeVige As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال تفاوت تطبیق در محاسبه فوق العاده ویژه فرم 580")
        Dim TvnHeaderTafavotTatbigh As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تفاوت تطبیق", New System.Windows.Forms.TreeNode() {TvnTafavotTatbigh88, TvnTafavotTatbighIsargaranModoriat, TvnTafavotTatbighCalcInFogholadeVige})
        Dim TvnFogholadeVigeAutomate As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه فوق العاده ویژه به صورت خودکار یا توسط کاربر")
        Dim TvnFogholadeVigeCalcHaghShoghl As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه حق شغل در محاسبه فوق العاده ویژه")
        Dim TvnFogholadeVigeCalcTafavotTatbigh As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه تفاوت تطبیق در محاسبه فوق العاده ویژه")
        Dim TvnFogholadeVigeTamimZarib99 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعمیم ضریب فوق العاده ویژه مصوب سال 1399 به حکم های سال های بعد از سال 1399")
        Dim TvnFogholadeVigeCalcKhGang As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه فوق العاده خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه")
        Dim TvnFogholadeVigeCalcHaghShoghlByFogholadeRotbeBandi As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه حق شغل پرسنل 230 دارای فوق العاده رتبه بندی در محاسبه فوق العاده ویژه")
        Dim TvnFogholadeVigeCalcMaxMadares As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین محاسبه فوق العاده ویژه با حداکثر مقدار مصوب برای نیروهای شاغل در مدارس")
        Dim TvnFogholadeVigeCalcTarmim As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه ترمیم حقوق در محاسبه فوق العاده ویژه")
        Dim TvnFogholadeVigeCalcTarmimByDate As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین نحوه محاسبه ترمیم حقوق در محاسبه فوق العاده ویژه با تاریخ")
        Dim TvnOptionsCalcFiFogholadeVigeForm580 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نحوه اعمال مقادیر اعشاری فوق العاده ویژه در فرم 580")
        Dim TvnHeaderFogholadeVige As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فوق العاده ویژه", New System.Windows.Forms.TreeNode() {TvnFogholadeVigeAutomate, TvnFogholadeVigeCalcHaghShoghl, TvnFogholadeVigeCalcTafavotTatbigh, TvnFogholadeVigeTamimZarib99, TvnFogholadeVigeCalcKhGang, TvnFogholadeVigeCalcHaghShoghlByFogholadeRotbeBandi, TvnFogholadeVigeCalcMaxMadares, TvnFogholadeVigeCalcTarmim, TvnFogholadeVigeCalcTarmimByDate, TvnOptionsCalcFiFogholadeVigeForm580})
        Dim TvnTarmimView As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش یا عدم نمایش ترمیم حقوق در فرم 580")
        Dim TvnTarmimViewByDate As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش یا عدم نمایش ترمیم حقوق در فرم 580 از تاریخ معین")
        Dim TvnTarmimCalcInHaddeaghalHoghoghYearly As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب ترمیم حقوق در محاسبه حداقل حقوق سالیانه در فرم 580 در بازه مهر تا پایان اسفند 1401")
        Dim TvnTarmimCalcInFogholadeVige As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب ترمیم حقوق  در محاسبه فوق العاده ویژه در فرم 580")
        Dim TvnTarmimCalcInFogholadeVigeByDate As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب ترمیم حقوق  در محاسبه فوق العاده ویژه در فرم 580 از تاریخ خاص")
        Dim TvnHeaderTarmim As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ترمیم حقوق", New System.Windows.Forms.TreeNode() {TvnTarmimView, TvnTarmimViewByDate, TvnTarmimCalcInHaddeaghalHoghoghYearly, TvnTarmimCalcInFogholadeVige, TvnTarmimCalcInFogholadeVigeByDate})
        Dim TvnTadilCalcLastZarib As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 بر حسب ضریب سال بازنشستگی در فرم 580")
        Dim TvnTadilCalcAutomate As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 به صورت خودکار یا توسط کاربر در فرم 580")
        Dim TvnTadilCalcByScore97 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احتساب تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 با امتیاز استخراجی حکم سال 1397 کاربر در فرم 580")
        Dim TvnTadilCalcByMaxValueHokm As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین سقف")
        Dim TvnTadilCalcByZarib As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین ضریب محاسبه تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397")
        Dim TvnTadilByTafavotTatbigh As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("اعمال تفاوت تطبیق در محاسبات")
        Dim Node40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node40")
        Dim Node41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node41")
        Dim TvnHeaderTadil As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397", New System.Windows.Forms.TreeNode() {TvnTadilCalcLastZarib, TvnTadilCalcAutomate, TvnTadilCalcByScore97, TvnTadilCalcByMaxValueHokm, TvnTadilCalcByZarib, TvnTadilByTafavotTatbigh, Node40, Node41})
        Dim TvnHeaderTafavotBandYe98 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تفاوت بند (ی) تبصره 12 ق.ب 98")
        Dim TvnHeaderFogholadeRobeBandi As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فوق العاده رتبه بندی")
        Dim TvnHeaderOptions As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم 580", New System.Windows.Forms.TreeNode() {TvnHeaderHaghShoghl, TvnHeaderTafavotTatbigh, TvnHeaderFogholadeVige, TvnHeaderTarmim, TvnHeaderTadil, TvnHeaderTafavotBandYe98, TvnHeaderFogholadeRobeBandi})
        Dim Node14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node14")
        Dim Node26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node26")
        Dim Node37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node37")
        Dim Node49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node49")
        Dim Node8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node8")
        Me.OFAMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpTest = New Janus.Windows.UI.Tab.UITabPage()
        Me.SptMain = New System.Windows.Forms.SplitContainer()
        Me.TrwMain = New System.Windows.Forms.TreeView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TbpMain = New Janus.Windows.UI.Tab.UITabPage()
        Me.WbrMain = New System.Windows.Forms.WebBrowser()
        CType(Me.OFAMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpTest.SuspendLayout()
        Me.SptMain.Panel1.SuspendLayout()
        Me.SptMain.Panel2.SuspendLayout()
        Me.SptMain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'OFAMain
        '
        Me.OFAMain.Form = Me
        Me.OFAMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(830, 414)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2010
        '
        'TbMain
        '
        Me.TbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbMain.Location = New System.Drawing.Point(0, 0)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(830, 414)
        Me.TbMain.TabIndex = 1
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpTest, Me.TbpMain})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2010
        '
        'TbpTest
        '
        Me.TbpTest.Controls.Add(Me.SptMain)
        Me.TbpTest.Key = "TbpTest"
        Me.TbpTest.Location = New System.Drawing.Point(1, 21)
        Me.TbpTest.Name = "TbpTest"
        Me.TbpTest.Size = New System.Drawing.Size(828, 392)
        Me.TbpTest.TabStop = True
        Me.TbpTest.Text = "صفحه آزمایشی"
        '
        'SptMain
        '
        Me.SptMain.BackColor = System.Drawing.Color.Transparent
        Me.SptMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SptMain.Location = New System.Drawing.Point(0, 0)
        Me.SptMain.Name = "SptMain"
        '
        'SptMain.Panel1
        '
        Me.SptMain.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SptMain.Panel1.Controls.Add(Me.TrwMain)
        Me.SptMain.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SptMain.Panel2
        '
        Me.SptMain.Panel2.Controls.Add(Me.PictureBox1)
        Me.SptMain.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SptMain.Size = New System.Drawing.Size(828, 392)
        Me.SptMain.SplitterDistance = 299
        Me.SptMain.TabIndex = 0
        '
        'TrwMain
        '
        Me.TrwMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrwMain.HideSelection = False
        Me.TrwMain.Location = New System.Drawing.Point(0, 0)
        Me.TrwMain.Name = "TrwMain"
        TvnSetupSoftware.Name = "TvnSetupSoftware"
        TvnSetupSoftware.Text = "نصب نرم افزار"
        TvnAlertEdtionSoftwre.Name = "TvnAlertEdtionSoftwre"
        TvnAlertEdtionSoftwre.Text = "هشدار نصب نگارش"
        TvnSetupEdtionSoftware.Name = "TvnSetupEdtionSoftware"
        TvnSetupEdtionSoftware.Text = "نصب نگارش های نرم افزار"
        TvnBackup.Name = "TvnBackup"
        TvnBackup.Text = "تهیه فایل پشتیبان"
        TvnRestore.Name = "TvnRestore"
        TvnRestore.Text = "بازگردانی فایل پشتیبان"
        TvnUser.Name = "TvnUser"
        TvnUser.Text = "ایجاد و تغییر مشخصات نام کاربری"
        TvnPermission.Name = "TvnPermission"
        TvnPermission.Text = "تخصیص و تغییر دسترسی کاربران"
        TvnReportRequirement.Name = "TvnReportRequirement"
        TvnReportRequirement.Text = "پیش نیازها"
        TvnReportSetup.Name = "TvnReportSetup"
        TvnReportSetup.Text = "نصب گزارش های استخراج اطلاعات در سیستم پرسنلی پژوهش"
        TvnReportRecieve.Name = "TvnReportRecieve"
        TvnReportRecieve.Text = "تغذیه اطلاعات "
        TvnHeaderReport.Name = "TvnHeaderReport"
        TvnHeaderReport.Text = "نحوه اطلاعات مورد نیاز صدور فرم ها"
        TvnOptionsDefineNoskheForm580.Name = "TvnOptionsDefineNoskheForm580"
        TvnOptionsDefineNoskheForm580.Text = "تعریف نسخه های چاپی فرم ها"
        TvnOptionsViewinfoPrsInFormTwo580.BackColor = System.Drawing.Color.Transparent
        TvnOptionsViewinfoPrsInFormTwo580.Name = "TvnOptionsViewinfoPrsInFormTwo580"
        TvnOptionsViewinfoPrsInFormTwo580.Text = "نمایش یا عدم نمایش مشخصات پرسنل در فرم دو"
        TvnOptionsViewBand26And33InForm580.Name = "TvnOptionsViewBand26And33InForm580"
        TvnOptionsViewBand26And33InForm580.Text = "نمایش یا عدم نمایش حقوق بازنشستگی در فرم یک"
        TvnOptionsViewSnDtDabirkhane.Name = "TvnOptionsViewSnDtDabirkhane"
        TvnOptionsViewSnDtDabirkhane.Text = "نمایش یا عدم نمایش شماره اندیکاتور و تاریخ صدور دبیرخانه در فرم یک"
        TvnOptionsViewPrintOnOkForm.Name = "TvnOptionsViewPrintOnOkForm"
        TvnOptionsViewPrintOnOkForm.Text = "نمایش پنجره چاپ فرم 580 در زمان تایید نهائی آن"
        TvnOptionsReplaceRotbeShoghliByRotbe.Name = "TvnOptionsReplaceRotbeShoghliByRotbe"
        TvnOptionsReplaceRotbeShoghliByRotbe.Text = "نحوه رفع مغایرت رتبه شغلی با رتبه نظام رتبه بندی معلمان"
        TvnPrintForms580.Name = "TvnPrintForms580"
        TvnPrintForms580.Text = "فرم 580"
        TvnPrintForms.Name = "TvnPrintForms"
        TvnPrintForms.Text = "چاپ فرم ها"
        TvnOptionsViewAtoumateSanavat.Name = "TvnOptionsViewAtoumateSanavat"
        TvnOptionsViewAtoumateSanavat.Tag = ""
        TvnOptionsViewAtoumateSanavat.Text = "تعیین نحوه محاسبه سنوات در فرم دو"
        TvnOptionsCalcSanvat.Name = "TvnOptionsCalcSanvat"
        TvnOptionsCalcSanvat.Text = "اعمال سنوات خدمت یا بیمه پردازی در محاسبه حقوق فرم 580"
        TvnOptionsScoreFogholadeSakhtiKar.Name = "TvnOptionsScoreFogholadeSakhtiKar"
        TvnOptionsScoreFogholadeSakhtiKar.Text = "محاسبه مجدد امتیاز فوق العاده سختی کار فارغ از امتیاز آن در حکم"
        TvnOptionsScoreFogholadeModiriat.Name = "TvnOptionsScoreFogholadeModiriat"
        TvnOptionsScoreFogholadeModiriat.Text = "محاسبه مجدد امتیاز فوق العاده مدیریت فارغ از امتیاز آن در حکم"
        TvnOptionsScoreFogholadeIsargariMade51.Name = "TvnOptionsScoreFogholadeIsargariMade51"
        TvnOptionsScoreFogholadeIsargariMade51.Text = "احتساب فوق العاده ایثارگری ماده 51 قانون جامع ایثارگران در فرم 580"
        TvnOptionsViewVertical.Name = "TvnOptionsViewVertical"
        TvnOptionsViewVertical.Text = "نمایش اطلاعات احکام به صورت ستونی در زمان محاسبه حقوق فرم یک 580"
        TvnOptionsViewOnlyNoZeroFi.Name = "TvnOptionsViewOnlyNoZeroFi"
        TvnOptionsViewOnlyNoZeroFi.Text = "عدم نمایش ستون هایی که مبلغ آن ها در همه ردیف های فرم 580 صفر می باشد"
        TvnOptionsHedeaghalDaryafti.Name = "TvnOptionsHedeaghalDaryafti"
        TvnOptionsHedeaghalDaryafti.Text = "احتساب مبلغ حداقل دریافتی در همه ردیف های 580 با حداقل دریافتی سال بازنشستگی"
        TvnOptionsHistoryForms.Name = "TvnOptionsHistoryForms"
        TvnOptionsHistoryForms.Text = "نمایش تاریخچه فرم های پرسنل در زمان صدور پیش نویس"
        TvnOptionsViewCalrorio.Name = "TvnOptionsViewCalrorio"
        TvnOptionsViewCalrorio.Text = "نمایش فرم ثبت اطلاعات فرم 580 در سایت صندوق بازنشستگی کشوری"
        TvnOptionsCalcSchoolForEdari230.Name = "TvnOptionsCalcSchoolForEdari230"
        TvnOptionsCalcSchoolForEdari230.Text = "اعمال مزایای اشتغال در مدرسه برای نیروهای 230 شاغل در اداره"
        TvnOptionsScoreFiShaghel.Name = "TvnOptionsScoreFiShaghel"
        TvnOptionsScoreFiShaghel.Text = "تعیین نحوه محاسبه حق شاغل در فرم 580 در صورت عدم تطابق امتیاز و مبلغ آن در حکم"
        TvnOptionsNoMatchPostHeaderForm580AndLastHokm.Name = "TvnOptionsNoMatchPostHeaderForm580AndLastHokm"
        TvnOptionsNoMatchPostHeaderForm580AndLastHokm.Text = "تطبیق خودکار اطلاعات سربرگ فرم یک 580 با آخرین حکم"
        TvnOptionsCalcFiShaghel.Name = "TvnOptionsCalcFiShaghel"
        TvnOptionsCalcFiShaghel.Text = "نحوه اعمال مقادیر اعشاری حق شاغل در فرم 580"
        TvnOptionsCalcFiFogholadeShaghel.Name = "TvnOptionsCalcFiFogholadeShaghel"
        TvnOptionsCalcFiFogholadeShaghel.Text = "نحوه اعمال مقادیر اعشاری فوق العاده مدیریت در فرم 580"
        TvnOptionsCalcFiFogholadeIsargari.Name = "TvnOptionsCalcFiFogholadeIsargari"
        TvnOptionsCalcFiFogholadeIsargari.Text = "نحوه اعمال مقادیر اعشاری فوق العاده ایثارگری در فرم 580"
        TvnOptionsCalcFiAverageForm580.Name = "TvnOptionsCalcFiAverageForm580"
        TvnOptionsCalcFiAverageForm580.Text = "نحوه اعمال مقادیر اعشاری میانگین و حقوق در فرم 580"
        TvnCalcByZaribOneForAll.Name = "TvnCalcByZaribOneForAll"
        TvnCalcByZaribOneForAll.Text = "احتساب حق شغل با ضریب یک برای همه پرسنل"
        TvnCalcByZaribOneFor230.Name = "TvnCalcByZaribOneFor230"
        TvnCalcByZaribOneFor230.Text = "احتساب حق شغل با ضریب یک برای پرسنل 230"
        TvnCalcByZaribOneForCalcFogholadeVige230.Name = "TvnCalcByZaribOneForCalcFogholadeVige230"
        TvnCalcByZaribOneForCalcFogholadeVige230.Text = "احتساب حق شغل با ضریب یک برای پرسنل 230 در محاسبه فوق العاده ویژه"
        TvnCalcByZaribOneAndOneForCalcFogholadeRotbeBandi230.Name = "TvnCalcByZaribOneAndOneForCalcFogholadeRotbeBandi230"
        TvnCalcByZaribOneAndOneForCalcFogholadeRotbeBandi230.Text = "احتساب حق شغل با ضریب یک و یک دهم برای پرسنل 230 در محاسبه فوق العاده رتبه بندی"
        TvnCalcByZaribOneAndOneForKhadamat.Name = "TvnCalcByZaribOneAndOneForKhadamat"
        TvnCalcByZaribOneAndOneForKhadamat.Text = "احتساب حق شغل با ضریب یک و یک دهم برای پرسنل خدمات شاغل در مدارس"
        TvnOptionsCalcFiHaghShoghlForm580.Name = "TvnOptionsCalcFiHaghShoghlForm580"
        TvnOptionsCalcFiHaghShoghlForm580.Text = "نحوه اعمال مقادیر اعشاری حق شغل در فرم 580"
        TvnOptionsCalcScoreHaghShoghlForm580.Name = "TvnOptionsCalcScoreHaghShoghlForm580"
        TvnOptionsCalcScoreHaghShoghlForm580.Text = "نحوه اعمال مقادیر اعشاری امتیاز حق شغل در فرم 580"
        TvnHeaderHaghShoghl.Name = "TvnHeaderHaghShoghl"
        TvnHeaderHaghShoghl.Text = "حق شغل"
        TvnTafavotTatbigh88.Name = "TvnTafavotTatbigh88"
        TvnTafavotTatbigh88.Text = "اعمال تفاوت تطبیق حکم 1388 در فرم 580"
        TvnTafavotTatbighIsargaranModoriat.Name = "TvnTafavotTatbighIsargaranModoriat"
        TvnTafavotTatbighIsargaranModoriat.Text = "اعمال بند تفاوت تطبیق مدیریت و ایثارگران در فرم 580"
        TvnTafavotTatbighCalcInFogholadeVige.Name = "TvnTafavotTatbighCalcInFogholadeVige"
        TvnTafavotTatbighCalcInFogholadeVige.Text = "اعمال تفاوت تطبیق در محاسبه فوق العاده ویژه فرم 580"
        TvnHeaderTafavotTatbigh.Name = "TvnHeaderTafavotTatbigh"
        TvnHeaderTafavotTatbigh.Text = "تفاوت تطبیق"
        TvnFogholadeVigeAutomate.Name = "TvnFogholadeVigeAutomate"
        TvnFogholadeVigeAutomate.Text = "تعیین نحوه محاسبه فوق العاده ویژه به صورت خودکار یا توسط کاربر"
        TvnFogholadeVigeCalcHaghShoghl.Name = "TvnFogholadeVigeCalcHaghShoghl"
        TvnFogholadeVigeCalcHaghShoghl.Text = "تعیین نحوه محاسبه حق شغل در محاسبه فوق العاده ویژه"
        TvnFogholadeVigeCalcTafavotTatbigh.Name = "TvnFogholadeVigeCalcTafavotTatbigh"
        TvnFogholadeVigeCalcTafavotTatbigh.Text = "تعیین نحوه محاسبه تفاوت تطبیق در محاسبه فوق العاده ویژه"
        TvnFogholadeVigeTamimZarib99.Name = "TvnFogholadeVigeCalcTafavotTatbigh"
        TvnFogholadeVigeTamimZarib99.Text = "تعمیم ضریب فوق العاده ویژه مصوب سال 1399 به حکم های سال های بعد از سال 1399"
        TvnFogholadeVigeCalcKhGang.Name = "TvnFogholadeVigeCalcKhGang"
        TvnFogholadeVigeCalcKhGang.Text = "تعیین نحوه محاسبه فوق العاده خدمت در مناطق جنگ زده در محاسبه فوق العاده ویژه"
        TvnFogholadeVigeCalcHaghShoghlByFogholadeRotbeBandi.Name = "TvnFogholadeVigeCalcHaghShoghlByFogholadeRotbeBandi"
        TvnFogholadeVigeCalcHaghShoghlByFogholadeRotbeBandi.Text = "تعیین نحوه محاسبه حق شغل پرسنل 230 دارای فوق العاده رتبه بندی در محاسبه فوق العاده ویژه"
        TvnFogholadeVigeCalcMaxMadares.Name = "TvnFogholadeVigeCalcMaxMadares"
        TvnFogholadeVigeCalcMaxMadares.Text = "تعیین محاسبه فوق العاده ویژه با حداکثر مقدار مصوب برای نیروهای شاغل در مدارس"
        TvnFogholadeVigeCalcTarmim.Name = "TvnFogholadeVigeCalcTarmim"
        TvnFogholadeVigeCalcTarmim.Text = "تعیین نحوه محاسبه ترمیم حقوق در محاسبه فوق العاده ویژه"
        TvnFogholadeVigeCalcTarmimByDate.Name = "TvnFogholadeVigeCalcTarmimByDate"
        TvnFogholadeVigeCalcTarmimByDate.Text = "تعیین نحوه محاسبه ترمیم حقوق در محاسبه فوق العاده ویژه با تاریخ"
        TvnOptionsCalcFiFogholadeVigeForm580.Name = "TvnOptionsCalcFiFogholadeVigeForm580"
        TvnOptionsCalcFiFogholadeVigeForm580.Text = "نحوه اعمال مقادیر اعشاری فوق العاده ویژه در فرم 580"
        TvnHeaderFogholadeVige.Name = "TvnHeaderFogholadeVige"
        TvnHeaderFogholadeVige.Text = "فوق العاده ویژه"
        TvnTarmimView.Name = "TvnTarmimView"
        TvnTarmimView.Text = "نمایش یا عدم نمایش ترمیم حقوق در فرم 580"
        TvnTarmimViewByDate.Name = "TvnTarmimViewByDate"
        TvnTarmimViewByDate.Text = "نمایش یا عدم نمایش ترمیم حقوق در فرم 580 از تاریخ معین"
        TvnTarmimCalcInHaddeaghalHoghoghYearly.Name = "TvnTarmimCalcInHaddeaghalHoghoghYearly"
        TvnTarmimCalcInHaddeaghalHoghoghYearly.Text = "احتساب ترمیم حقوق در محاسبه حداقل حقوق سالیانه در فرم 580 در بازه مهر تا پایان اسفند 1401"
        TvnTarmimCalcInFogholadeVige.Name = "TvnTarmimCalcInFogholadeVige"
        TvnTarmimCalcInFogholadeVige.Text = "احتساب ترمیم حقوق  در محاسبه فوق العاده ویژه در فرم 580"
        TvnTarmimCalcInFogholadeVigeByDate.Name = "TvnTarmimCalcInFogholadeVigeByDate"
        TvnTarmimCalcInFogholadeVigeByDate.Text = "احتساب ترمیم حقوق  در محاسبه فوق العاده ویژه در فرم 580 از تاریخ خاص"
        TvnHeaderTarmim.Name = "TvnHeaderTarmim"
        TvnHeaderTarmim.Text = "ترمیم حقوق"
        TvnTadilCalcLastZarib.Name = "TvnTadilCalcLastZarib"
        TvnTadilCalcLastZarib.Text = "تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 بر حسب ضریب سال بازنشستگی در فرم 580"
        TvnTadilCalcAutomate.Name = "TvnTadilCalcAutomate"
        TvnTadilCalcAutomate.Text = "اعمال تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 به صورت خودکار یا توسط کاربر در فرم 580"
        TvnTadilCalcByScore97.Name = "TvnTadilCalcByScore97"
        TvnTadilCalcByScore97.Text = "احتساب تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397 با امتیاز استخراجی حکم سال 1397 کاربر در فرم 580"
        TvnTadilCalcByMaxValueHokm.Name = "TvnTadilCalcByMaxValueHokm"
        TvnTadilCalcByMaxValueHokm.Text = "تعیین سقف"
        TvnTadilCalcByZarib.Name = "TvnTadilCalcByZarib"
        TvnTadilCalcByZarib.Text = "تعیین ضریب محاسبه تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397"
        TvnTadilByTafavotTatbigh.Name = "TvnTadilByTafavotTatbigh"
        TvnTadilByTafavotTatbigh.Text = "اعمال تفاوت تطبیق در محاسبات"
        Node40.Name = "Node40"
        Node40.Text = "Node40"
        Node41.Name = "Node41"
        Node41.Text = "Node41"
        TvnHeaderTadil.Name = "TvnHeaderTadil"
        TvnHeaderTadil.Text = "تفاوت تعدیل 97 یا تفاوت جزء (۱) بند الف تبصره ۱۲ قانون بودجه سال 1397"
        TvnHeaderTafavotBandYe98.Name = "TvnHeaderTafavotBandYe98"
        TvnHeaderTafavotBandYe98.Text = "تفاوت بند (ی) تبصره 12 ق.ب 98"
        TvnHeaderFogholadeRobeBandi.Name = "TvnHeaderFogholadeRobeBandi"
        TvnHeaderFogholadeRobeBandi.Text = "فوق العاده رتبه بندی"
        TvnHeaderOptions.Name = "TvnHeaderOptions"
        TvnHeaderOptions.Text = "فرم 580"
        Node14.Name = "Node14"
        Node14.Text = "Node14"
        Node26.Name = "Node26"
        Node26.Text = "Node26"
        Node37.Name = "Node37"
        Node37.Text = "Node37"
        Node49.Name = "Node49"
        Node49.Text = "Node49"
        Node8.Name = "Node8"
        Node8.Text = "Node8"
        Me.TrwMain.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TvnSetupSoftware, TvnAlertEdtionSoftwre, TvnSetupEdtionSoftware, TvnBackup, TvnRestore, TvnUser, TvnPermission, TvnHeaderReport, TvnPrintForms, TvnOptionsViewAtoumateSanavat, TvnOptionsCalcSanvat, TvnOptionsScoreFogholadeSakhtiKar, TvnOptionsScoreFogholadeModiriat, TvnOptionsScoreFogholadeIsargariMade51, TvnOptionsViewVertical, TvnOptionsViewOnlyNoZeroFi, TvnOptionsHedeaghalDaryafti, TvnOptionsHistoryForms, TvnOptionsViewCalrorio, TvnOptionsCalcSchoolForEdari230, TvnOptionsScoreFiShaghel, TvnOptionsNoMatchPostHeaderForm580AndLastHokm, TvnOptionsCalcFiShaghel, TvnOptionsCalcFiFogholadeShaghel, TvnOptionsCalcFiFogholadeIsargari, TvnOptionsCalcFiAverageForm580, TvnHeaderOptions, Node14, Node26, Node37, Node49, Node8})
        Me.TrwMain.RightToLeftLayout = True
        Me.TrwMain.Size = New System.Drawing.Size(299, 392)
        Me.TrwMain.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.misarel.My.Resources.Resources.Trust
        Me.PictureBox1.Location = New System.Drawing.Point(66, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(386, 306)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TbpMain
        '
        Me.TbpMain.Controls.Add(Me.WbrMain)
        Me.TbpMain.Key = "TbpMain"
        Me.TbpMain.Location = New System.Drawing.Point(1, 21)
        Me.TbpMain.Name = "TbpMain"
        Me.TbpMain.Size = New System.Drawing.Size(828, 392)
        Me.TbpMain.TabStop = True
        Me.TbpMain.Text = "صفحه اصلی"
        '
        'WbrMain
        '
        Me.WbrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WbrMain.Location = New System.Drawing.Point(0, 0)
        Me.WbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrMain.Name = "WbrMain"
        Me.WbrMain.Size = New System.Drawing.Size(828, 392)
        Me.WbrMain.TabIndex = 0
        Me.WbrMain.Url = New System.Uri("https://help.example/help-jame", System.UriKind.Absolute)
        '
        'FrmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 414)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmHelp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "راهنمای نرم افزار"
        CType(Me.OFAMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpTest.ResumeLayout(False)
        Me.SptMain.Panel1.ResumeLayout(False)
        Me.SptMain.Panel2.ResumeLayout(False)
        Me.SptMain.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OFAMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SptMain As System.Windows.Forms.SplitContainer
    Friend WithEvents TrwMain As System.Windows.Forms.TreeView
    Friend WithEvents TbMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpTest As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpMain As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents WbrMain As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
