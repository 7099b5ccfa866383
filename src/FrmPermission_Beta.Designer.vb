<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPermission_Beta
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
        Dim GrdinfoPermission_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPermission_Beta))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش اطلاعات")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ثبت اطلاعات")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ویرایش اطلاعات")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حذف اطلاعات")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("پرسنل", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("صدور پیش نویس")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حذف پیش نویس")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تایید پیش نویس")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("چاپ پیش نویس")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم حسابداری")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حذف حکم های تایید شده")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("صدور پیش نویس احکام نیازمند اصلاح")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احکام", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12})
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("صدور تجمعی فرم های پیش نویس")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("صدور فرم های پیش نویس")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حذف فرم های پیش نویس")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تایید فرم های پیش نویس")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("حذف فرم های تایید شده")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("عملیات", New System.Windows.Forms.TreeNode() {TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تاریخچه فرم ها")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بازنشستگی")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("شاغل")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بازنشسته")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فوت", New System.Windows.Forms.TreeNode() {TreeNode22, TreeNode23})
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تعیین و تغییر وراث")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات غیر رسمی تمام وقت")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات غیر رسمی حق التدریس پاره وقت")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات ارفاقی رزمندگان ماده 27 قانون جامع ایثارگران")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات غیر رسمی خدمت نظام وظیفه")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم صادره سنوات غیر رسمی نهضت سواد آموزی از سال 1402")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات ارفاقی استثنائی")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات ارفاقی جانبازان و همسر و فرزندان شاهد")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات ارفاقی اسارت")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سنوات ارفاقی", New System.Windows.Forms.TreeNode() {TreeNode31, TreeNode32, TreeNode33})
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بدهی کسور تجمعی")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بدهی کسور", New System.Windows.Forms.TreeNode() {TreeNode26, TreeNode27, TreeNode28, TreeNode29, TreeNode30, TreeNode34, TreeNode35})
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم از کار افتادگی")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("پاداش پایان خدمت")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("وجه ذخیره مرخصی")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم تجمیه پاداش پایان خدمت و ذخیره مرخصی ")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("پاداش پایان خدمت و ذخیره مرخصی", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode39, TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم هزینه سفر و نقل مکان")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم سوابق مدیریتی")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم خدمت در مناطق جنگ زده")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احکام پرسنلی")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم حسابداری")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم ریز کسور")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احکام جاری")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("احکام وقفه خدمتی")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("بدهی کسور")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم پنج یک", New System.Windows.Forms.TreeNode() {TreeNode48, TreeNode49, TreeNode50})
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("آخرین فرم ها", New System.Windows.Forms.TreeNode() {TreeNode21, TreeNode24, TreeNode25, TreeNode36, TreeNode37, TreeNode41, TreeNode42, TreeNode43, TreeNode44, TreeNode45, TreeNode46, TreeNode47, TreeNode51})
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("چاپ", New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode52})
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("فرم های بازنشستگی", New System.Windows.Forms.TreeNode() {TreeNode19, TreeNode53})
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ثبت اطلاعات در سامانه بازنشستگی")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("نمایش اطلاعات فرم های 580 صادره مطابق سایت صندوق بازنشستگی کشوری")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("مرتبط کردن پست های سیستم پرسنلی پژوهش با سایت صندوق بازنشستگی کشوری")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("سایت صندوق بازنشستگی", New System.Windows.Forms.TreeNode() {TreeNode55, TreeNode56, TreeNode57})
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("دریافت مشخصات پرسنل")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node57")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node58")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node59")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node60")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node61")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node62")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("دریافت و ارسال", New System.Windows.Forms.TreeNode() {TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65})
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ارسال اطلاعات به استان")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("پایگاه اطلاعات")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("تنظیمات")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("گزارش ها")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("به روز رسانی")
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpGridView = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrdinfoPermission = New Janus.Windows.GridEX.GridEX()
        Me.TbpList = New Janus.Windows.UI.Tab.UITabPage()
        Me.TrwPermission = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUser = New Janus.Windows.EditControls.UIComboBox()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpGridView.SuspendLayout()
        CType(Me.GrdinfoPermission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpList.SuspendLayout()
        Me.SuspendLayout()
        'GrpBack
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.cmbUser)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(845, 540)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        'TbMain
        Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(0, 39)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(845, 501)
        Me.TbMain.TabIndex = 16
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpGridView, Me.TbpList})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        'TbpGridView
        Me.TbpGridView.Controls.Add(Me.GrdinfoPermission)
        Me.TbpGridView.Location = New System.Drawing.Point(1, 21)
        Me.TbpGridView.Name = "TbpGridView"
        Me.TbpGridView.Size = New System.Drawing.Size(843, 479)
        Me.TbpGridView.TabStop = True
        Me.TbpGridView.Text = "نمایش در قالب جدول"
        'GrdinfoPermission
        Me.GrdinfoPermission.AlternatingColors = True
        Me.GrdinfoPermission.ColumnAutoResize = True
        Me.GrdinfoPermission.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        GrdinfoPermission_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoPermission_DesignTimeLayout.LayoutString")
        Me.GrdinfoPermission.DesignTimeLayout = GrdinfoPermission_DesignTimeLayout
        Me.GrdinfoPermission.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdinfoPermission.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GrdinfoPermission.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrdinfoPermission.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoPermission.GroupByBoxVisible = False
        Me.GrdinfoPermission.Location = New System.Drawing.Point(0, 0)
        Me.GrdinfoPermission.Name = "GrdinfoPermission"
        Me.GrdinfoPermission.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoPermission.Size = New System.Drawing.Size(843, 479)
        Me.GrdinfoPermission.TabIndex = 12
        Me.GrdinfoPermission.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoPermission.UpdateMode = Janus.Windows.GridEX.UpdateMode.Inplace
        Me.GrdinfoPermission.UpdateOnLeave = False
        Me.GrdinfoPermission.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        'TbpList
        Me.TbpList.Controls.Add(Me.TrwPermission)
        Me.TbpList.Location = New System.Drawing.Point(1, 21)
        Me.TbpList.Name = "TbpList"
        Me.TbpList.Size = New System.Drawing.Size(843, 479)
        Me.TbpList.TabStop = True
        Me.TbpList.Text = "نمایش در قالب لیست"
        'TrwPermission
        Me.TrwPermission.CheckBoxes = True
        Me.TrwPermission.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrwPermission.HideSelection = False
        Me.TrwPermission.LabelEdit = True
        Me.TrwPermission.Location = New System.Drawing.Point(0, 0)
        Me.TrwPermission.Name = "TrwPermission"
        TreeNode1.Name = "TrnInfoPrs"
        TreeNode1.Text = "نمایش اطلاعات"
        TreeNode2.Name = "TrnNewPrs"
        TreeNode2.Text = "ثبت اطلاعات"
        TreeNode3.Name = "TrnEditPrs"
        TreeNode3.Text = "ویرایش اطلاعات"
        TreeNode4.Name = "TrnDeletePrs"
        TreeNode4.Text = "حذف اطلاعات"
        TreeNode5.Name = "FPrs"
        TreeNode5.Text = "پرسنل"
        TreeNode6.Name = "TrnSodorPishHokm"
        TreeNode6.Text = "صدور پیش نویس"
        TreeNode7.Name = "TrnDeletePishHokm"
        TreeNode7.Text = "حذف پیش نویس"
        TreeNode8.Name = "TrnOKPishHokm"
        TreeNode8.Text = "تایید پیش نویس"
        TreeNode9.Name = "TrnPrintPishHokm"
        TreeNode9.Text = "چاپ پیش نویس"
        TreeNode10.Name = "TrnHesabdariHokm"
        TreeNode10.Text = "فرم حسابداری"
        TreeNode11.Name = "TrnDeleteOKHokm"
        TreeNode11.Text = "حذف حکم های تایید شده"
        TreeNode12.Name = "TrnSodorPishEditHokm"
        TreeNode12.Text = "صدور پیش نویس احکام نیازمند اصلاح"
        TreeNode13.Name = "FAhkam"
        TreeNode13.Text = "احکام"
        TreeNode14.Name = "TrnSodorPishTajammoiBazneshastegi"
        TreeNode14.Text = "صدور تجمعی فرم های پیش نویس"
        TreeNode15.Name = "TrnSodorPishBazneshastegi"
        TreeNode15.Text = "صدور فرم های پیش نویس"
        TreeNode16.Name = "TrnDeletePishBazneshastegi"
        TreeNode16.Text = "حذف فرم های پیش نویس"
        TreeNode17.Name = "TrnOKPishBazneshastegi"
        TreeNode17.Text = "تایید فرم های پیش نویس"
        TreeNode18.Name = "TrnDeleteOKBazneshastegi"
        TreeNode18.Text = "حذف فرم های تایید شده"
        TreeNode19.Name = "TrnOperateBazneshastegi"
        TreeNode19.Text = "عملیات"
        TreeNode20.Name = "TrnPrintHistoryBazneshastegi"
        TreeNode20.Text = "تاریخچه فرم ها"
        TreeNode21.Name = "TrnPrintBazBazneshastegi"
        TreeNode21.Text = "بازنشستگی"
        TreeNode22.Name = "TrnPrintFotShaghelBazneshastegi"
        TreeNode22.Text = "شاغل"
        TreeNode23.Name = "TrnPrintFotBazneshasteBazneshastegi"
        TreeNode23.Text = "بازنشسته"
        TreeNode24.Name = "TrnPrintFotBazneshastegi"
        TreeNode24.Text = "فوت"
        TreeNode25.Name = "TrnPrintVaresBazneshastegi"
        TreeNode25.Text = "تعیین و تغییر وراث"
        TreeNode26.Name = "TrnPrintBedehiKosorTamamVaghtBazneshastegi"
        TreeNode26.Text = "سنوات غیر رسمی تمام وقت"
        TreeNode27.Name = "TrnPrintBedehiKosorHagholtadrisPareVaghtBazneshastegi"
        TreeNode27.Text = "سنوات غیر رسمی حق التدریس پاره وقت"
        TreeNode28.Name = "TrnPrintBedehiKosorErfaghiJebheMade27Bazneshastegi"
        TreeNode28.Text = "سنوات ارفاقی رزمندگان ماده 27 قانون جامع ایثارگران"
        TreeNode29.Name = "TrnPrintBedehiKosorNezamVazifeBazneshastegi"
        TreeNode29.Text = "سنوات غیر رسمی خدمت نظام وظیفه"
        TreeNode30.Name = "TrnPrintBedehiKosorNehzatAfter1402Bazneshastegi"
        TreeNode30.Text = "فرم صادره سنوات غیر رسمی نهضت سواد آموزی از سال 1402"
        TreeNode31.Name = "TrnPrintBedehiKosorErfaghiEstesnaiiBazneshastegi"
        TreeNode31.Text = "سنوات ارفاقی استثنائی"
        TreeNode32.Name = "TrnPrintBedehiKosorErfaghiJanbazanBazneshastegi"
        TreeNode32.Text = "سنوات ارفاقی جانبازان و همسر و فرزندان شاهد"
        TreeNode33.Name = "TrnPrintBedehiKosorErfaghiEsaratBazneshastegi"
        TreeNode33.Text = "سنوات ارفاقی اسارت"
        TreeNode34.Name = "TrnPrintBedehiKosorErfaghiBazneshastegi"
        TreeNode34.Text = "سنوات ارفاقی"
        TreeNode35.Name = "TrnPrintBedehiKosorTajamoeiBazneshastegi"
        TreeNode35.Text = "بدهی کسور تجمعی"
        TreeNode36.Name = "TrnPrintBedehiKosorBazneshastegi"
        TreeNode36.Text = "بدهی کسور"
        TreeNode37.Name = "TrnPrintAzKarOftadegiBazneshastegi"
        TreeNode37.Text = "فرم از کار افتادگی"
        TreeNode38.Name = "TrnPrintPadashZakhirePadashBazneshastegi"
        TreeNode38.Text = "پاداش پایان خدمت"
        TreeNode39.Name = "TrnPrintPadashZakhireZakhireBazneshastegi"
        TreeNode39.Text = "وجه ذخیره مرخصی"
        TreeNode40.Name = "TrnPrintPadashZakhireTajmieBazneshastegi"
        TreeNode40.Text = "فرم تجمیه پاداش پایان خدمت و ذخیره مرخصی "
        TreeNode41.Name = "TrnPrintPadashZakhireBazneshastegi"
        TreeNode41.Text = "پاداش پایان خدمت و ذخیره مرخصی"
        TreeNode42.Name = "TrnPrintHazineSafarBazneshastegi"
        TreeNode42.Text = "فرم هزینه سفر و نقل مکان"
        TreeNode43.Name = "TrnPrintSavabeghModiriatiBazneshastegi"
        TreeNode43.Text = "فرم سوابق مدیریتی"
        TreeNode44.Name = "TrnPrintKhedmatDarManateghGangZadeBazneshastegi"
        TreeNode44.Text = "فرم خدمت در مناطق جنگ زده"
        TreeNode45.Name = "TrnPrintHokmBazneshastegi"
        TreeNode45.Text = "احکام پرسنلی"
        TreeNode46.Name = "TrnPrintFormHesabdariBazneshastegi"
        TreeNode46.Text = "فرم حسابداری"
        TreeNode47.Name = "TrnPrintRizKosorBazneshastegi"
        TreeNode47.Text = "فرم ریز کسور"
        TreeNode48.Name = "TrnPrintFormFiveOneCurrentHokmBazneshastegi"
        TreeNode48.Text = "احکام جاری"
        TreeNode49.Name = "TrnPrintFormFiveOneVaghfeKhedmatiHokmBazneshastegi"
        TreeNode49.Text = "احکام وقفه خدمتی"
        TreeNode50.Name = "TrnPrintFormFiveOneBedehiKosorBazneshastegi"
        TreeNode50.Text = "بدهی کسور"
        TreeNode51.Name = "TrnPrintFormFiveOneBazneshastegi"
        TreeNode51.Text = "فرم پنج یک"
        TreeNode52.Name = "TrnPrintLastBazneshastegi"
        TreeNode52.Text = "آخرین فرم ها"
        TreeNode53.Name = "TrnPrintBazneshastegi"
        TreeNode53.Text = "چاپ"
        TreeNode54.Name = "FFormBazneshastegi"
        TreeNode54.Text = "فرم های بازنشستگی"
        TreeNode55.Name = "TrnRegisterInfoCalrorio"
        TreeNode55.Text = "ثبت اطلاعات در سامانه بازنشستگی"
        TreeNode56.Name = "TrnViewInfoCalrorio"
        TreeNode56.Text = "نمایش اطلاعات فرم های 580 صادره مطابق سایت صندوق بازنشستگی کشوری"
        TreeNode57.Name = "TrnPostCalrorio"
        TreeNode57.Text = "مرتبط کردن پست های سیستم پرسنلی پژوهش با سایت صندوق بازنشستگی کشوری"
        TreeNode58.Name = "FCalrorio"
        TreeNode58.Text = "سایت صندوق بازنشستگی"
        TreeNode59.Name = "TrnPrsSendRecieve"
        TreeNode59.Text = "دریافت مشخصات پرسنل"
        TreeNode60.Name = "Node57"
        TreeNode60.Text = "Node57"
        TreeNode61.Name = "Node58"
        TreeNode61.Text = "Node58"
        TreeNode62.Name = "Node59"
        TreeNode62.Text = "Node59"
        TreeNode63.Name = "Node60"
        TreeNode63.Text = "Node60"
        TreeNode64.Name = "Node61"
        TreeNode64.Text = "Node61"
        TreeNode65.Name = "Node62"
        TreeNode65.Text = "Node62"
        TreeNode66.Name = "FSendRecieve"
        TreeNode66.Text = "دریافت و ارسال"
        TreeNode67.Name = "FSendDataToOstan"
        TreeNode67.Text = "ارسال اطلاعات به استان"
        TreeNode68.Name = "FDataBase"
        TreeNode68.Text = "پایگاه اطلاعات"
        TreeNode69.Name = "FOption"
        TreeNode69.Text = "تنظیمات"
        TreeNode70.Name = "FReport"
        TreeNode70.Text = "گزارش ها"
        TreeNode71.Name = "FUpdate"
        TreeNode71.Text = "به روز رسانی"
        Me.TrwPermission.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode13, TreeNode54, TreeNode58, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70, TreeNode71})
        Me.TrwPermission.RightToLeftLayout = True
        Me.TrwPermission.ShowLines = False
        Me.TrwPermission.ShowPlusMinus = False
        Me.TrwPermission.ShowRootLines = False
        Me.TrwPermission.Size = New System.Drawing.Size(843, 479)
        Me.TrwPermission.TabIndex = 0
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(763, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "نام کاربری :"
        'cmbUser
        Me.cmbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUser.Location = New System.Drawing.Point(453, 12)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(304, 21)
        Me.cmbUser.TabIndex = 14
        Me.cmbUser.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        'FrmPermission_Beta
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 540)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPermission_Beta"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpGridView.ResumeLayout(False)
        CType(Me.GrdinfoPermission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CntMain As Janus.Windows.Ribbon.RibbonContextMenu
    Friend WithEvents BtnNew As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnEdit As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents BtnDelete As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents GrdinfoPermission As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUser As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TbMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpGridView As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpList As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TrwPermission As System.Windows.Forms.TreeView
End Class
