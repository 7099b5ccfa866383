Partial Class FrmStage580
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GrdVares_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdInfoOne_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdinfoTakafol_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStage580))
        Dim GrdinfoFour_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdinfoThree_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdinfoTwo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.TbMain = New Janus.Windows.UI.Tab.UITab()
        Me.TbpInfo = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrpConnectPrs = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbRegionShahrdari_TbPrs = New System.Windows.Forms.ComboBox()
        Me.Txtmob = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtKPosti = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtTel = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtAddress = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblMob = New System.Windows.Forms.Label()
        Me.LblTel = New System.Windows.Forms.Label()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.LblKPosti = New System.Windows.Forms.Label()
        Me.GrpHesab = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnNbank = New Janus.Windows.EditControls.UIButton()
        Me.CmbNbank = New Janus.Windows.EditControls.UIComboBox()
        Me.LblNbank = New System.Windows.Forms.Label()
        Me.LblcodeShobe = New System.Windows.Forms.Label()
        Me.LblNameShobe = New System.Windows.Forms.Label()
        Me.txtShHesab = New System.Windows.Forms.TextBox()
        Me.LblShHesab = New System.Windows.Forms.Label()
        Me.TxtCshobe = New System.Windows.Forms.TextBox()
        Me.TxtNshobe = New System.Windows.Forms.TextBox()
        Me.BtnMsBargharari = New Janus.Windows.EditControls.UIButton()
        Me.NumRozTajil = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumMahTajil = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumSalTajil = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumGorohErfaghi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumGorohTashvighi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumTabagheTashvighi = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumChildNo = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumDarman = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.cmbMostanad = New Janus.Windows.EditControls.UIComboBox()
        Me.CkbDarman = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblChildNo = New System.Windows.Forms.Label()
        Me.grpMadrak = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnMadrak = New Janus.Windows.EditControls.UIButton()
        Me.BtnSelectXEduField = New Janus.Windows.EditControls.UIButton()
        Me.BtnSelectXMadrak = New Janus.Windows.EditControls.UIButton()
        Me.CmbReshteMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbCodeReshteMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbCodeMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.TxtReshteMadrak = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox()
        Me.LblMadrakCalrorio = New System.Windows.Forms.Label()
        Me.LblReshteMadrakCalrorio = New System.Windows.Forms.Label()
        Me.LblMadrak = New System.Windows.Forms.Label()
        Me.LblDtMadrak = New System.Windows.Forms.Label()
        Me.LblReshteMadrak = New System.Windows.Forms.Label()
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox()
        Me.GrpLastHokm = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnEstekhdam = New Janus.Windows.EditControls.UIButton()
        Me.BtnTypeEstekhdam = New Janus.Windows.EditControls.UIButton()
        Me.BtnSelectXPost = New Janus.Windows.EditControls.UIButton()
        Me.BtnSelectPost = New Janus.Windows.EditControls.UIButton()
        Me.CmbNamePost = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbCodePost = New Janus.Windows.EditControls.UIComboBox()
        Me.numTabagheh = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.CmbCodePostCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.NumGradeRotbe = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.CmbBimebAZNESHASTEGI = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbPostCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbRaste = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbRotbe = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbIsar = New Janus.Windows.EditControls.UIComboBox()
        Me.cmbRank = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbPerfectTalent = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbTypeEstekhdam = New Janus.Windows.EditControls.UIComboBox()
        Me.LblPerfectTalent = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblRotbe = New System.Windows.Forms.Label()
        Me.LblIsar = New System.Windows.Forms.Label()
        Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox()
        Me.LblTabaghe = New System.Windows.Forms.Label()
        Me.LblTypeEstekhdam = New System.Windows.Forms.Label()
        Me.LblEstekhdam = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LblPost = New System.Windows.Forms.Label()
        Me.LblDtEstekhdam = New System.Windows.Forms.Label()
        Me.LblRaste = New System.Windows.Forms.Label()
        Me.GrpShenasname = New Janus.Windows.EditControls.UIGroupBox()
        Me.CmbCodeMsodorCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.BtnSelectXCity = New Janus.Windows.EditControls.UIButton()
        Me.TxtSeriNumber = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtSerial = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CmbSeriHarf = New Janus.Windows.EditControls.UIComboBox()
        Me.CmbMsodorCalrorio = New Janus.Windows.EditControls.UIComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblSalTajil = New System.Windows.Forms.Label()
        Me.LblMsBargharari = New System.Windows.Forms.Label()
        Me.LblTabagheTashvighi = New System.Windows.Forms.Label()
        Me.LblMahTajil = New System.Windows.Forms.Label()
        Me.LblRozTajil = New System.Windows.Forms.Label()
        Me.LblGorohErfaghi = New System.Windows.Forms.Label()
        Me.LblGorohTashvighi = New System.Windows.Forms.Label()
        Me.TbpOther = New Janus.Windows.UI.Tab.UITabPage()
        Me.CmbStatusWife = New System.Windows.Forms.ComboBox()
        Me.GrpBimeSalamat = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumThree_TbInsurance = New System.Windows.Forms.NumericUpDown()
        Me.NumTwo_TbInsurance = New System.Windows.Forms.NumericUpDown()
        Me.NumOne_TbInsurance = New System.Windows.Forms.NumericUpDown()
        Me.NumPrimary_TbInsurance = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GrdinfoTakafol = New Janus.Windows.GridEX.GridEX()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CkbInsuranceOmr_TbPrs = New Janus.Windows.EditControls.UICheckBox()
        Me.TbpTwo = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrdinfoFour = New Janus.Windows.GridEX.GridEX()
        Me.GrdinfoThree = New Janus.Windows.GridEX.GridEX()
        Me.GrdinfoTwo = New Janus.Windows.GridEX.GridEX()
        Me.grdInfoOne = New Janus.Windows.GridEX.GridEX()
        Me.TbpOne = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrpBedehiJanbazan = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtSumBedehiHoghogh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtBedehiHoghogh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtBedehiKosor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtYearErfaghi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtMonthErfaghi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtDayErfaghi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtMabnaBedehiHoghogh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtMabnaBedehi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.grdinfo = New Janus.Windows.GridEX.GridEX()
        Me.GrpSanavat = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumSanavat = New System.Windows.Forms.NumericUpDown()
        Me.TxtAveHogh = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtSumPer = New System.Windows.Forms.TextBox()
        Me.NumMah = New System.Windows.Forms.NumericUpDown()
        Me.LblHoghogh = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumRoz = New System.Windows.Forms.NumericUpDown()
        Me.TxtHoghogh = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TbpThree = New Janus.Windows.UI.Tab.UITabPage()
        Me.GrdVares = New Janus.Windows.GridEX.GridEX()
        Me.TxtHoghogh109 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdMng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnInfo1 = New Janus.Windows.UI.CommandBars.UICommand("BtnInfo")
        Me.BtnInsertExcelHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnInsertExcelHokm")
        Me.AutoHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnAutoHokm")
        Me.BtnAuto5021 = New Janus.Windows.UI.CommandBars.UICommand("BtnAuto502")
        Me.BtnAddBedehi1 = New Janus.Windows.UI.CommandBars.UICommand("BtnAddBedehi")
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnRetryInfo1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryInfo")
        Me.BtnRecPrsHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRecPrsHokm")
        Me.BtnRecPrs5021 = New Janus.Windows.UI.CommandBars.UICommand("BtnRecPrs502")
        Me.BtnRetryReceiveForm502File1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveForm502File")
        Me.BtnRetryReceiveHokmFile1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveHokmFile_UpdateHistory")
        Me.BtnRetryReceiveHokmFile_DeleteHistory1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveHokmFile_DeleteHistory")
        Me.Splt1397_98 = New Janus.Windows.UI.CommandBars.UICommand("Splt1397_98")
        Me.BtnFirstYear13971 = New Janus.Windows.UI.CommandBars.UICommand("BtnFirstYear1397")
        Me.BtnLastYear13971 = New Janus.Windows.UI.CommandBars.UICommand("BtnLastYear1397")
        Me.BtnFirstYear13981 = New Janus.Windows.UI.CommandBars.UICommand("BtnFirstYear1398")
        Me.BtnLastYear13991 = New Janus.Windows.UI.CommandBars.UICommand("BtnLastYear1399")
        Me.CntMenuTakafol = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNewTakafol1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNewTakafol")
        Me.BtnEditTakafol1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEditTakafol")
        Me.BtnDeleteTakafol1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDeleteTakafol")
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnRecieveTakafol1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRecieveTakafol")
        Me.BtnRetyRecieveTakafol_File1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetyRecieveTakafol_File")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnInsertExcelHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnInsertExcelHokm")
        Me.BtnAutoHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnAutoHokm")
        Me.BtnAuto502 = New Janus.Windows.UI.CommandBars.UICommand("BtnAuto502")
        Me.BtnRetryInfo = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryInfo")
        Me.BtnInfo = New Janus.Windows.UI.CommandBars.UICommand("BtnInfo")
        Me.BtnAddBedehi = New Janus.Windows.UI.CommandBars.UICommand("BtnAddBedehi")
        Me.BtnRecPrsHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnRecPrsHokm")
        Me.BtnRecPrs502 = New Janus.Windows.UI.CommandBars.UICommand("BtnRecPrs502")
        Me.BtnFirstYear1397 = New Janus.Windows.UI.CommandBars.UICommand("BtnFirstYear1397")
        Me.BtnLastYear1397 = New Janus.Windows.UI.CommandBars.UICommand("BtnLastYear1397")
        Me.BtnFirstYear1398 = New Janus.Windows.UI.CommandBars.UICommand("BtnFirstYear1398")
        Me.BtnNewTakafol = New Janus.Windows.UI.CommandBars.UICommand("BtnNewTakafol")
        Me.BtnEditTakafol = New Janus.Windows.UI.CommandBars.UICommand("BtnEditTakafol")
        Me.BtnDeleteTakafol = New Janus.Windows.UI.CommandBars.UICommand("BtnDeleteTakafol")
        Me.BtnRecieveTakafol = New Janus.Windows.UI.CommandBars.UICommand("BtnRecieveTakafol")
        Me.BtnLastYear1399 = New Janus.Windows.UI.CommandBars.UICommand("BtnLastYear1399")
        Me.BtnRetryReceiveHokmFile_UpdateHistory = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveHokmFile_UpdateHistory")
        Me.BtnRetryReceiveForm502File = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveForm502File")
        Me.BtnRetryReceiveHokmFile_DeleteHistory = New Janus.Windows.UI.CommandBars.UICommand("BtnRetryReceiveHokmFile_DeleteHistory")
        Me.BtnRetyRecieveTakafol_File = New Janus.Windows.UI.CommandBars.UICommand("BtnRetyRecieveTakafol_File")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.GrpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.LblDtBorn = New System.Windows.Forms.Label()
        Me.CmbTaahol = New System.Windows.Forms.ComboBox()
        Me.LblTaahol = New System.Windows.Forms.Label()
        Me.LblMborn = New System.Windows.Forms.Label()
        Me.LblJensiat = New System.Windows.Forms.Label()
        Me.LblMsodor = New System.Windows.Forms.Label()
        Me.TxtMborn = New System.Windows.Forms.TextBox()
        Me.txtDtBorn = New System.Windows.Forms.TextBox()
        Me.TxtMsodor = New System.Windows.Forms.TextBox()
        Me.CmbJensiat = New System.Windows.Forms.ComboBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblshMostakhdem = New System.Windows.Forms.Label()
        Me.LblFamily = New System.Windows.Forms.Label()
        Me.TxtNFather = New System.Windows.Forms.TextBox()
        Me.LblShShenas = New System.Windows.Forms.Label()
        Me.TxtShMostakhdem = New System.Windows.Forms.TextBox()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.LblNFather = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtCmeli = New System.Windows.Forms.TextBox()
        Me.LblCMeli = New System.Windows.Forms.Label()
        Me.TxtShShenasname = New System.Windows.Forms.TextBox()
        Me.TxtDt = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblDt = New System.Windows.Forms.Label()
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblSn = New System.Windows.Forms.Label()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnBefore = New Janus.Windows.EditControls.UIButton()
        Me.BtnNext = New Janus.Windows.EditControls.UIButton()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.EditBox1 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox2 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox3 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox9 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox8 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox7 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox6 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox5 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EditBox4 = New Janus.Windows.GridEX.EditControls.EditBox()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpInfo.SuspendLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConnectPrs.SuspendLayout()
        CType(Me.GrpHesab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHesab.SuspendLayout()
        CType(Me.grpMadrak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMadrak.SuspendLayout()
        CType(Me.GrpLastHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLastHokm.SuspendLayout()
        CType(Me.GrpShenasname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpShenasname.SuspendLayout()
        Me.TbpOther.SuspendLayout()
        CType(Me.GrpBimeSalamat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBimeSalamat.SuspendLayout()
        CType(Me.NumThree_TbInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTwo_TbInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOne_TbInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPrimary_TbInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpTwo.SuspendLayout()
        CType(Me.GrdinfoFour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpOne.SuspendLayout()
        CType(Me.GrpBedehiJanbazan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBedehiJanbazan.SuspendLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSanavat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSanavat.SuspendLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpThree.SuspendLayout()
        CType(Me.GrdVares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMenuTakafol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(8, 84)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(935, 529)
        Me.TbMain.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.Dropdown
        Me.TbMain.TabIndex = 0
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpInfo, Me.TbpOther, Me.TbpTwo, Me.TbpOne, Me.TbpThree})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'TbpInfo
        '
        Me.TbpInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TbpInfo.AutoScroll = True
        Me.CmdMng.SetContextMenu(Me.TbpInfo, Me.CntMnu)
        Me.TbpInfo.Controls.Add(Me.GrpConnectPrs)
        Me.TbpInfo.Controls.Add(Me.GrpHesab)
        Me.TbpInfo.Controls.Add(Me.BtnMsBargharari)
        Me.TbpInfo.Controls.Add(Me.NumRozTajil)
        Me.TbpInfo.Controls.Add(Me.NumMahTajil)
        Me.TbpInfo.Controls.Add(Me.NumSalTajil)
        Me.TbpInfo.Controls.Add(Me.NumGorohErfaghi)
        Me.TbpInfo.Controls.Add(Me.NumGorohTashvighi)
        Me.TbpInfo.Controls.Add(Me.NumTabagheTashvighi)
        Me.TbpInfo.Controls.Add(Me.NumChildNo)
        Me.TbpInfo.Controls.Add(Me.NumDarman)
        Me.TbpInfo.Controls.Add(Me.cmbMostanad)
        Me.TbpInfo.Controls.Add(Me.CkbDarman)
        Me.TbpInfo.Controls.Add(Me.Label8)
        Me.TbpInfo.Controls.Add(Me.LblChildNo)
        Me.TbpInfo.Controls.Add(Me.grpMadrak)
        Me.TbpInfo.Controls.Add(Me.GrpLastHokm)
        Me.TbpInfo.Controls.Add(Me.GrpShenasname)
        Me.TbpInfo.Controls.Add(Me.LblSalTajil)
        Me.TbpInfo.Controls.Add(Me.LblMsBargharari)
        Me.TbpInfo.Controls.Add(Me.LblTabagheTashvighi)
        Me.TbpInfo.Controls.Add(Me.LblMahTajil)
        Me.TbpInfo.Controls.Add(Me.LblRozTajil)
        Me.TbpInfo.Controls.Add(Me.LblGorohErfaghi)
        Me.TbpInfo.Controls.Add(Me.LblGorohTashvighi)
        Me.TbpInfo.Key = "TbpInfo"
        Me.TbpInfo.Location = New System.Drawing.Point(1, 21)
        Me.TbpInfo.Name = "TbpInfo"
        Me.TbpInfo.Size = New System.Drawing.Size(933, 507)
        Me.TbpInfo.TabStop = True
        Me.TbpInfo.Text = "اطلاعات"
        '
        'GrpConnectPrs
        '
        Me.GrpConnectPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpConnectPrs.AutoScroll = True
        Me.GrpConnectPrs.BackColor = System.Drawing.Color.Transparent
        Me.CmdMng.SetContextMenu(Me.GrpConnectPrs, Me.CntMnu)
        Me.GrpConnectPrs.Controls.Add(Me.CmbRegionShahrdari_TbPrs)
        Me.GrpConnectPrs.Controls.Add(Me.Txtmob)
        Me.GrpConnectPrs.Controls.Add(Me.TxtKPosti)
        Me.GrpConnectPrs.Controls.Add(Me.TxtTel)
        Me.GrpConnectPrs.Controls.Add(Me.TxtAddress)
        Me.GrpConnectPrs.Controls.Add(Me.Label18)
        Me.GrpConnectPrs.Controls.Add(Me.LblMob)
        Me.GrpConnectPrs.Controls.Add(Me.LblTel)
        Me.GrpConnectPrs.Controls.Add(Me.LblAddress)
        Me.GrpConnectPrs.Controls.Add(Me.LblKPosti)
        Me.GrpConnectPrs.Location = New System.Drawing.Point(441, 319)
        Me.GrpConnectPrs.Name = "GrpConnectPrs"
        Me.GrpConnectPrs.Size = New System.Drawing.Size(484, 104)
        Me.GrpConnectPrs.TabIndex = 5
        Me.GrpConnectPrs.Text = "اطلاعات تماس"
        Me.GrpConnectPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'CmbRegionShahrdari_TbPrs
        '
        Me.CmbRegionShahrdari_TbPrs.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRegionShahrdari_TbPrs.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRegionShahrdari_TbPrs.FormattingEnabled = True
        Me.CmbRegionShahrdari_TbPrs.Location = New System.Drawing.Point(21, 74)
        Me.CmbRegionShahrdari_TbPrs.Name = "CmbRegionShahrdari_TbPrs"
        Me.CmbRegionShahrdari_TbPrs.Size = New System.Drawing.Size(132, 21)
        Me.CmbRegionShahrdari_TbPrs.TabIndex = 4
        '
        'Txtmob
        '
        Me.Txtmob.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.Location = New System.Drawing.Point(274, 72)
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.Size = New System.Drawing.Size(132, 21)
        Me.Txtmob.TabIndex = 3
        Me.Txtmob.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtKPosti
        '
        Me.TxtKPosti.Location = New System.Drawing.Point(21, 47)
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.Size = New System.Drawing.Size(132, 21)
        Me.TxtKPosti.TabIndex = 2
        Me.TxtKPosti.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtTel
        '
        Me.TxtTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTel.Location = New System.Drawing.Point(274, 47)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(132, 21)
        Me.TxtTel.TabIndex = 1
        Me.TxtTel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(21, 20)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(385, 21)
        Me.TxtAddress.TabIndex = 0
        Me.TxtAddress.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(159, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "منطقه شهرداری:"
        '
        'LblMob
        '
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.Location = New System.Drawing.Point(412, 78)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(66, 13)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.Location = New System.Drawing.Point(412, 51)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(35, 13)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(412, 25)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(39, 13)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        '
        'LblKPosti
        '
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.Location = New System.Drawing.Point(159, 52)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(58, 13)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        '
        'GrpHesab
        '
        Me.GrpHesab.AutoScroll = True
        Me.GrpHesab.BackColor = System.Drawing.Color.Transparent
        Me.CmdMng.SetContextMenu(Me.GrpHesab, Me.CntMnu)
        Me.GrpHesab.Controls.Add(Me.BtnNbank)
        Me.GrpHesab.Controls.Add(Me.CmbNbank)
        Me.GrpHesab.Controls.Add(Me.LblNbank)
        Me.GrpHesab.Controls.Add(Me.LblcodeShobe)
        Me.GrpHesab.Controls.Add(Me.LblNameShobe)
        Me.GrpHesab.Controls.Add(Me.txtShHesab)
        Me.GrpHesab.Controls.Add(Me.LblShHesab)
        Me.GrpHesab.Controls.Add(Me.TxtCshobe)
        Me.GrpHesab.Controls.Add(Me.TxtNshobe)
        Me.GrpHesab.Location = New System.Drawing.Point(24, 163)
        Me.GrpHesab.Name = "GrpHesab"
        Me.GrpHesab.Size = New System.Drawing.Size(411, 116)
        Me.GrpHesab.TabIndex = 2
        Me.GrpHesab.Text = "اطلاعات حساب واریز حقوق"
        Me.GrpHesab.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnNbank
        '
        Me.BtnNbank.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnNbank.Enabled = False
        Me.BtnNbank.Location = New System.Drawing.Point(20, 19)
        Me.BtnNbank.Name = "BtnNbank"
        Me.BtnNbank.Size = New System.Drawing.Size(21, 21)
        Me.BtnNbank.TabIndex = 1
        Me.BtnNbank.Text = "انصراف"
        Me.BtnNbank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbNbank
        '
        Me.CmbNbank.Location = New System.Drawing.Point(50, 19)
        Me.CmbNbank.Name = "CmbNbank"
        Me.CmbNbank.Size = New System.Drawing.Size(234, 21)
        Me.CmbNbank.TabIndex = 0
        Me.CmbNbank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LblNbank
        '
        Me.LblNbank.AutoSize = True
        Me.LblNbank.Location = New System.Drawing.Point(290, 24)
        Me.LblNbank.Name = "LblNbank"
        Me.LblNbank.Size = New System.Drawing.Size(51, 13)
        Me.LblNbank.TabIndex = 0
        Me.LblNbank.Text = " نام بانك :"
        '
        'LblcodeShobe
        '
        Me.LblcodeShobe.AutoSize = True
        Me.LblcodeShobe.Location = New System.Drawing.Point(290, 49)
        Me.LblcodeShobe.Name = "LblcodeShobe"
        Me.LblcodeShobe.Size = New System.Drawing.Size(58, 13)
        Me.LblcodeShobe.TabIndex = 0
        Me.LblcodeShobe.Text = " كد شعبه :"
        '
        'LblNameShobe
        '
        Me.LblNameShobe.AutoSize = True
        Me.LblNameShobe.Location = New System.Drawing.Point(126, 51)
        Me.LblNameShobe.Name = "LblNameShobe"
        Me.LblNameShobe.Size = New System.Drawing.Size(60, 13)
        Me.LblNameShobe.TabIndex = 0
        Me.LblNameShobe.Text = " نام شعبه :"
        '
        'txtShHesab
        '
        Me.txtShHesab.Location = New System.Drawing.Point(21, 74)
        Me.txtShHesab.MaxLength = 20
        Me.txtShHesab.Name = "txtShHesab"
        Me.txtShHesab.Size = New System.Drawing.Size(263, 21)
        Me.txtShHesab.TabIndex = 4
        '
        'LblShHesab
        '
        Me.LblShHesab.AutoSize = True
        Me.LblShHesab.Location = New System.Drawing.Point(289, 77)
        Me.LblShHesab.Name = "LblShHesab"
        Me.LblShHesab.Size = New System.Drawing.Size(81, 13)
        Me.LblShHesab.TabIndex = 0
        Me.LblShHesab.Text = " شماره حساب :"
        '
        'TxtCshobe
        '
        Me.TxtCshobe.Location = New System.Drawing.Point(192, 46)
        Me.TxtCshobe.Name = "TxtCshobe"
        Me.TxtCshobe.Size = New System.Drawing.Size(92, 21)
        Me.TxtCshobe.TabIndex = 2
        '
        'TxtNshobe
        '
        Me.TxtNshobe.Location = New System.Drawing.Point(20, 46)
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.Size = New System.Drawing.Size(100, 21)
        Me.TxtNshobe.TabIndex = 3
        '
        'BtnMsBargharari
        '
        Me.BtnMsBargharari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMsBargharari.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnMsBargharari.Enabled = False
        Me.BtnMsBargharari.Location = New System.Drawing.Point(37, 429)
        Me.BtnMsBargharari.Name = "BtnMsBargharari"
        Me.BtnMsBargharari.Size = New System.Drawing.Size(21, 21)
        Me.BtnMsBargharari.TabIndex = 8
        Me.BtnMsBargharari.Text = "انصراف"
        Me.BtnMsBargharari.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumRozTajil
        '
        Me.NumRozTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRozTajil.Enabled = False
        Me.NumRozTajil.Location = New System.Drawing.Point(37, 456)
        Me.NumRozTajil.Name = "NumRozTajil"
        Me.NumRozTajil.Size = New System.Drawing.Size(53, 21)
        Me.NumRozTajil.TabIndex = 15
        Me.NumRozTajil.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMahTajil
        '
        Me.NumMahTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMahTajil.Enabled = False
        Me.NumMahTajil.Location = New System.Drawing.Point(185, 456)
        Me.NumMahTajil.Name = "NumMahTajil"
        Me.NumMahTajil.Size = New System.Drawing.Size(53, 21)
        Me.NumMahTajil.TabIndex = 14
        Me.NumMahTajil.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumSalTajil
        '
        Me.NumSalTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSalTajil.Enabled = False
        Me.NumSalTajil.Location = New System.Drawing.Point(324, 456)
        Me.NumSalTajil.Name = "NumSalTajil"
        Me.NumSalTajil.Size = New System.Drawing.Size(53, 21)
        Me.NumSalTajil.TabIndex = 13
        Me.NumSalTajil.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumGorohErfaghi
        '
        Me.NumGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGorohErfaghi.Enabled = False
        Me.NumGorohErfaghi.Location = New System.Drawing.Point(470, 456)
        Me.NumGorohErfaghi.Name = "NumGorohErfaghi"
        Me.NumGorohErfaghi.Size = New System.Drawing.Size(53, 21)
        Me.NumGorohErfaghi.TabIndex = 12
        Me.NumGorohErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumGorohTashvighi
        '
        Me.NumGorohTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGorohTashvighi.Enabled = False
        Me.NumGorohTashvighi.Location = New System.Drawing.Point(603, 456)
        Me.NumGorohTashvighi.Name = "NumGorohTashvighi"
        Me.NumGorohTashvighi.Size = New System.Drawing.Size(53, 21)
        Me.NumGorohTashvighi.TabIndex = 11
        Me.NumGorohTashvighi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTabagheTashvighi
        '
        Me.NumTabagheTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabagheTashvighi.Enabled = False
        Me.NumTabagheTashvighi.Location = New System.Drawing.Point(756, 456)
        Me.NumTabagheTashvighi.Name = "NumTabagheTashvighi"
        Me.NumTabagheTashvighi.Size = New System.Drawing.Size(53, 21)
        Me.NumTabagheTashvighi.TabIndex = 10
        Me.NumTabagheTashvighi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumChildNo
        '
        Me.NumChildNo.Enabled = False
        Me.NumChildNo.Location = New System.Drawing.Point(45, 308)
        Me.NumChildNo.Maximum = 20
        Me.NumChildNo.MaxLength = 2
        Me.NumChildNo.Name = "NumChildNo"
        Me.NumChildNo.Size = New System.Drawing.Size(53, 21)
        Me.NumChildNo.TabIndex = 9
        Me.NumChildNo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumDarman
        '
        Me.NumDarman.Location = New System.Drawing.Point(255, 309)
        Me.NumDarman.Maximum = 20
        Me.NumDarman.MaxLength = 2
        Me.NumDarman.Name = "NumDarman"
        Me.NumDarman.Size = New System.Drawing.Size(53, 21)
        Me.NumDarman.TabIndex = 4
        Me.NumDarman.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'cmbMostanad
        '
        Me.cmbMostanad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMostanad.Location = New System.Drawing.Point(64, 429)
        Me.cmbMostanad.Name = "cmbMostanad"
        Me.cmbMostanad.Size = New System.Drawing.Size(625, 21)
        Me.cmbMostanad.TabIndex = 7
        Me.cmbMostanad.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CkbDarman
        '
        Me.CkbDarman.AutoSize = True
        Me.CkbDarman.BackColor = System.Drawing.Color.Transparent
        Me.CkbDarman.Location = New System.Drawing.Point(160, 286)
        Me.CkbDarman.Name = "CkbDarman"
        Me.CkbDarman.Size = New System.Drawing.Size(263, 17)
        Me.CkbDarman.TabIndex = 3
        Me.CkbDarman.Text = "متقاضی بهره مندی از بیمه تكمیلی درمان می باشم"
        Me.CkbDarman.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(311, 313)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "تعداد افراد واجد شرايط:"
        '
        'LblChildNo
        '
        Me.LblChildNo.AutoSize = True
        Me.LblChildNo.BackColor = System.Drawing.Color.Transparent
        Me.LblChildNo.Enabled = False
        Me.LblChildNo.Location = New System.Drawing.Point(104, 314)
        Me.LblChildNo.Name = "LblChildNo"
        Me.LblChildNo.Size = New System.Drawing.Size(113, 13)
        Me.LblChildNo.TabIndex = 57
        Me.LblChildNo.Text = "تعداد فرزندان مشمول :"
        '
        'grpMadrak
        '
        Me.grpMadrak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMadrak.AutoScroll = True
        Me.grpMadrak.BackColor = System.Drawing.Color.Transparent
        Me.CmdMng.SetContextMenu(Me.grpMadrak, Me.CntMnu)
        Me.grpMadrak.Controls.Add(Me.BtnMadrak)
        Me.grpMadrak.Controls.Add(Me.BtnSelectXEduField)
        Me.grpMadrak.Controls.Add(Me.BtnSelectXMadrak)
        Me.grpMadrak.Controls.Add(Me.CmbReshteMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.CmbCodeReshteMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.CmbCodeMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.CmbMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.TxtReshteMadrak)
        Me.grpMadrak.Controls.Add(Me.txtDtMadrak)
        Me.grpMadrak.Controls.Add(Me.LblMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.LblReshteMadrakCalrorio)
        Me.grpMadrak.Controls.Add(Me.LblMadrak)
        Me.grpMadrak.Controls.Add(Me.LblDtMadrak)
        Me.grpMadrak.Controls.Add(Me.LblReshteMadrak)
        Me.grpMadrak.Controls.Add(Me.CmbMadrak)
        Me.grpMadrak.Location = New System.Drawing.Point(441, 163)
        Me.grpMadrak.Name = "grpMadrak"
        Me.grpMadrak.Size = New System.Drawing.Size(484, 150)
        Me.grpMadrak.TabIndex = 1
        Me.grpMadrak.Text = "اطلاعات آخرین مدرک تحصیلی"
        Me.grpMadrak.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnMadrak
        '
        Me.BtnMadrak.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnMadrak.Enabled = False
        Me.BtnMadrak.Location = New System.Drawing.Point(32, 19)
        Me.BtnMadrak.Name = "BtnMadrak"
        Me.BtnMadrak.Size = New System.Drawing.Size(21, 21)
        Me.BtnMadrak.TabIndex = 1
        Me.BtnMadrak.Text = "انصراف"
        Me.BtnMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnSelectXEduField
        '
        Me.BtnSelectXEduField.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnSelectXEduField.Location = New System.Drawing.Point(32, 99)
        Me.BtnSelectXEduField.Name = "BtnSelectXEduField"
        Me.BtnSelectXEduField.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXEduField.TabIndex = 9
        Me.BtnSelectXEduField.Text = "انصراف"
        Me.BtnSelectXEduField.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnSelectXMadrak
        '
        Me.BtnSelectXMadrak.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnSelectXMadrak.Location = New System.Drawing.Point(32, 72)
        Me.BtnSelectXMadrak.Name = "BtnSelectXMadrak"
        Me.BtnSelectXMadrak.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXMadrak.TabIndex = 6
        Me.BtnSelectXMadrak.Text = "انصراف"
        Me.BtnSelectXMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbReshteMadrakCalrorio
        '
        Me.CmbReshteMadrakCalrorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbReshteMadrakCalrorio.Location = New System.Drawing.Point(55, 99)
        Me.CmbReshteMadrakCalrorio.Name = "CmbReshteMadrakCalrorio"
        Me.CmbReshteMadrakCalrorio.Size = New System.Drawing.Size(161, 21)
        Me.CmbReshteMadrakCalrorio.TabIndex = 7
        Me.CmbReshteMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbCodeReshteMadrakCalrorio
        '
        Me.CmbCodeReshteMadrakCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodeReshteMadrakCalrorio.Location = New System.Drawing.Point(222, 99)
        Me.CmbCodeReshteMadrakCalrorio.Name = "CmbCodeReshteMadrakCalrorio"
        Me.CmbCodeReshteMadrakCalrorio.Size = New System.Drawing.Size(74, 21)
        Me.CmbCodeReshteMadrakCalrorio.TabIndex = 8
        Me.CmbCodeReshteMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbCodeMadrakCalrorio
        '
        Me.CmbCodeMadrakCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodeMadrakCalrorio.Location = New System.Drawing.Point(222, 72)
        Me.CmbCodeMadrakCalrorio.Name = "CmbCodeMadrakCalrorio"
        Me.CmbCodeMadrakCalrorio.Size = New System.Drawing.Size(74, 21)
        Me.CmbCodeMadrakCalrorio.TabIndex = 5
        Me.CmbCodeMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbMadrakCalrorio
        '
        Me.CmbMadrakCalrorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrakCalrorio.Location = New System.Drawing.Point(55, 73)
        Me.CmbMadrakCalrorio.Name = "CmbMadrakCalrorio"
        Me.CmbMadrakCalrorio.Size = New System.Drawing.Size(161, 21)
        Me.CmbMadrakCalrorio.TabIndex = 4
        Me.CmbMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(30, 46)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(265, 21)
        Me.TxtReshteMadrak.TabIndex = 3
        Me.TxtReshteMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtDtMadrak
        '
        Me.txtDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtMadrak.Location = New System.Drawing.Point(222, 124)
        Me.txtDtMadrak.Mask = "1000/00/00"
        Me.txtDtMadrak.Name = "txtDtMadrak"
        Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDtMadrak.Size = New System.Drawing.Size(73, 21)
        Me.txtDtMadrak.TabIndex = 10
        '
        'LblMadrakCalrorio
        '
        Me.LblMadrakCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrakCalrorio.AutoSize = True
        Me.LblMadrakCalrorio.Location = New System.Drawing.Point(302, 77)
        Me.LblMadrakCalrorio.Name = "LblMadrakCalrorio"
        Me.LblMadrakCalrorio.Size = New System.Drawing.Size(173, 13)
        Me.LblMadrakCalrorio.TabIndex = 0
        Me.LblMadrakCalrorio.Text = " مدرك تحصیلی سایت بازنشستگی :"
        '
        'LblReshteMadrakCalrorio
        '
        Me.LblReshteMadrakCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrakCalrorio.AutoSize = True
        Me.LblReshteMadrakCalrorio.Location = New System.Drawing.Point(301, 103)
        Me.LblReshteMadrakCalrorio.Name = "LblReshteMadrakCalrorio"
        Me.LblReshteMadrakCalrorio.Size = New System.Drawing.Size(174, 13)
        Me.LblReshteMadrakCalrorio.TabIndex = 0
        Me.LblReshteMadrakCalrorio.Text = " رشته تحصیلی سایت بازنشستگی :"
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.Location = New System.Drawing.Point(301, 25)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(106, 13)
        Me.LblMadrak.TabIndex = 0
        Me.LblMadrak.Text = " مدرك تحصیلی حکم :"
        '
        'LblDtMadrak
        '
        Me.LblDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtMadrak.AutoSize = True
        Me.LblDtMadrak.Location = New System.Drawing.Point(300, 127)
        Me.LblDtMadrak.Name = "LblDtMadrak"
        Me.LblDtMadrak.Size = New System.Drawing.Size(125, 13)
        Me.LblDtMadrak.TabIndex = 0
        Me.LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.Location = New System.Drawing.Point(301, 51)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(104, 13)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = "رشته تحصیلی حکم :"
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.Location = New System.Drawing.Point(56, 19)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(239, 21)
        Me.CmbMadrak.TabIndex = 0
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GrpLastHokm
        '
        Me.GrpLastHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpLastHokm.AutoScroll = True
        Me.GrpLastHokm.BackColor = System.Drawing.Color.Transparent
        Me.CmdMng.SetContextMenu(Me.GrpLastHokm, Me.CntMnu)
        Me.GrpLastHokm.Controls.Add(Me.BtnEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.BtnTypeEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.BtnSelectXPost)
        Me.GrpLastHokm.Controls.Add(Me.BtnSelectPost)
        Me.GrpLastHokm.Controls.Add(Me.CmbNamePost)
        Me.GrpLastHokm.Controls.Add(Me.CmbCodePost)
        Me.GrpLastHokm.Controls.Add(Me.numTabagheh)
        Me.GrpLastHokm.Controls.Add(Me.CmbCodePostCalrorio)
        Me.GrpLastHokm.Controls.Add(Me.NumGradeRotbe)
        Me.GrpLastHokm.Controls.Add(Me.CmbBimebAZNESHASTEGI)
        Me.GrpLastHokm.Controls.Add(Me.CmbPostCalrorio)
        Me.GrpLastHokm.Controls.Add(Me.CmbRaste)
        Me.GrpLastHokm.Controls.Add(Me.CmbRotbe)
        Me.GrpLastHokm.Controls.Add(Me.CmbIsar)
        Me.GrpLastHokm.Controls.Add(Me.cmbRank)
        Me.GrpLastHokm.Controls.Add(Me.CmbPerfectTalent)
        Me.GrpLastHokm.Controls.Add(Me.CmbTypeEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.LblPerfectTalent)
        Me.GrpLastHokm.Controls.Add(Me.Label27)
        Me.GrpLastHokm.Controls.Add(Me.Label25)
        Me.GrpLastHokm.Controls.Add(Me.LblRotbe)
        Me.GrpLastHokm.Controls.Add(Me.LblIsar)
        Me.GrpLastHokm.Controls.Add(Me.txtDtEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.LblTabaghe)
        Me.GrpLastHokm.Controls.Add(Me.LblTypeEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.LblEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.Label15)
        Me.GrpLastHokm.Controls.Add(Me.LblPost)
        Me.GrpLastHokm.Controls.Add(Me.LblDtEstekhdam)
        Me.GrpLastHokm.Controls.Add(Me.LblRaste)
        Me.GrpLastHokm.Location = New System.Drawing.Point(24, 3)
        Me.GrpLastHokm.Name = "GrpLastHokm"
        Me.GrpLastHokm.Size = New System.Drawing.Size(901, 154)
        Me.GrpLastHokm.TabIndex = 0
        Me.GrpLastHokm.Text = "اطلاعات آخرين حكم كارگزيني"
        Me.GrpLastHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnEstekhdam
        '
        Me.BtnEstekhdam.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnEstekhdam.Enabled = False
        Me.BtnEstekhdam.Location = New System.Drawing.Point(21, 103)
        Me.BtnEstekhdam.Name = "BtnEstekhdam"
        Me.BtnEstekhdam.Size = New System.Drawing.Size(21, 21)
        Me.BtnEstekhdam.TabIndex = 18
        Me.BtnEstekhdam.Text = "انصراف"
        Me.BtnEstekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnTypeEstekhdam
        '
        Me.BtnTypeEstekhdam.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnTypeEstekhdam.Enabled = False
        Me.BtnTypeEstekhdam.Location = New System.Drawing.Point(449, 102)
        Me.BtnTypeEstekhdam.Name = "BtnTypeEstekhdam"
        Me.BtnTypeEstekhdam.Size = New System.Drawing.Size(21, 21)
        Me.BtnTypeEstekhdam.TabIndex = 9
        Me.BtnTypeEstekhdam.Text = "انصراف"
        Me.BtnTypeEstekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnSelectXPost
        '
        Me.BtnSelectXPost.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnSelectXPost.Location = New System.Drawing.Point(449, 48)
        Me.BtnSelectXPost.Name = "BtnSelectXPost"
        Me.BtnSelectXPost.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXPost.TabIndex = 5
        Me.BtnSelectXPost.Text = "انصراف"
        Me.BtnSelectXPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnSelectPost
        '
        Me.BtnSelectPost.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnSelectPost.Location = New System.Drawing.Point(449, 21)
        Me.BtnSelectPost.Name = "BtnSelectPost"
        Me.BtnSelectPost.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectPost.TabIndex = 2
        Me.BtnSelectPost.Text = "انصراف"
        Me.BtnSelectPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbNamePost
        '
        Me.CmbNamePost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNamePost.Location = New System.Drawing.Point(476, 21)
        Me.CmbNamePost.Name = "CmbNamePost"
        Me.CmbNamePost.SelectInDataSource = True
        Me.CmbNamePost.Size = New System.Drawing.Size(152, 21)
        Me.CmbNamePost.TabIndex = 1
        Me.CmbNamePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbCodePost
        '
        Me.CmbCodePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodePost.Location = New System.Drawing.Point(632, 21)
        Me.CmbCodePost.Name = "CmbCodePost"
        Me.CmbCodePost.SelectInDataSource = True
        Me.CmbCodePost.Size = New System.Drawing.Size(80, 21)
        Me.CmbCodePost.TabIndex = 0
        Me.CmbCodePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'numTabagheh
        '
        Me.numTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTabagheh.Location = New System.Drawing.Point(476, 75)
        Me.numTabagheh.Maximum = 16
        Me.numTabagheh.MaxLength = 2
        Me.numTabagheh.Name = "numTabagheh"
        Me.numTabagheh.Size = New System.Drawing.Size(53, 21)
        Me.numTabagheh.TabIndex = 7
        Me.numTabagheh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numTabagheh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmbCodePostCalrorio
        '
        Me.CmbCodePostCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodePostCalrorio.Location = New System.Drawing.Point(632, 48)
        Me.CmbCodePostCalrorio.Name = "CmbCodePostCalrorio"
        Me.CmbCodePostCalrorio.Size = New System.Drawing.Size(80, 21)
        Me.CmbCodePostCalrorio.TabIndex = 3
        Me.CmbCodePostCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumGradeRotbe
        '
        Me.NumGradeRotbe.Location = New System.Drawing.Point(21, 75)
        Me.NumGradeRotbe.Maximum = 5
        Me.NumGradeRotbe.MaxLength = 1
        Me.NumGradeRotbe.Name = "NumGradeRotbe"
        Me.NumGradeRotbe.Size = New System.Drawing.Size(37, 21)
        Me.NumGradeRotbe.TabIndex = 16
        Me.NumGradeRotbe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmbBimebAZNESHASTEGI
        '
        Me.CmbBimebAZNESHASTEGI.Location = New System.Drawing.Point(48, 102)
        Me.CmbBimebAZNESHASTEGI.Name = "CmbBimebAZNESHASTEGI"
        Me.CmbBimebAZNESHASTEGI.Size = New System.Drawing.Size(236, 21)
        Me.CmbBimebAZNESHASTEGI.TabIndex = 17
        Me.CmbBimebAZNESHASTEGI.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbPostCalrorio
        '
        Me.CmbPostCalrorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPostCalrorio.Location = New System.Drawing.Point(476, 48)
        Me.CmbPostCalrorio.Name = "CmbPostCalrorio"
        Me.CmbPostCalrorio.Size = New System.Drawing.Size(152, 21)
        Me.CmbPostCalrorio.TabIndex = 4
        Me.CmbPostCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRaste
        '
        Me.CmbRaste.Location = New System.Drawing.Point(21, 20)
        Me.CmbRaste.Name = "CmbRaste"
        Me.CmbRaste.Size = New System.Drawing.Size(263, 21)
        Me.CmbRaste.TabIndex = 12
        Me.CmbRaste.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.Location = New System.Drawing.Point(632, 75)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(80, 21)
        Me.CmbRotbe.TabIndex = 6
        Me.CmbRotbe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbIsar
        '
        Me.CmbIsar.Location = New System.Drawing.Point(21, 47)
        Me.CmbIsar.Name = "CmbIsar"
        Me.CmbIsar.Size = New System.Drawing.Size(263, 21)
        Me.CmbIsar.TabIndex = 14
        Me.CmbIsar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmbRank
        '
        Me.cmbRank.Location = New System.Drawing.Point(176, 75)
        Me.cmbRank.Name = "cmbRank"
        Me.cmbRank.Size = New System.Drawing.Size(108, 21)
        Me.cmbRank.TabIndex = 15
        Me.cmbRank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbPerfectTalent
        '
        Me.CmbPerfectTalent.Location = New System.Drawing.Point(21, 129)
        Me.CmbPerfectTalent.Name = "CmbPerfectTalent"
        Me.CmbPerfectTalent.Size = New System.Drawing.Size(263, 21)
        Me.CmbPerfectTalent.TabIndex = 20
        Me.CmbPerfectTalent.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbTypeEstekhdam
        '
        Me.CmbTypeEstekhdam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeEstekhdam.Location = New System.Drawing.Point(476, 102)
        Me.CmbTypeEstekhdam.Name = "CmbTypeEstekhdam"
        Me.CmbTypeEstekhdam.Size = New System.Drawing.Size(236, 21)
        Me.CmbTypeEstekhdam.TabIndex = 8
        Me.CmbTypeEstekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LblPerfectTalent
        '
        Me.LblPerfectTalent.AutoSize = True
        Me.LblPerfectTalent.Location = New System.Drawing.Point(290, 133)
        Me.LblPerfectTalent.Name = "LblPerfectTalent"
        Me.LblPerfectTalent.Size = New System.Drawing.Size(52, 13)
        Me.LblPerfectTalent.TabIndex = 0
        Me.LblPerfectTalent.Text = "استعداد :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(61, 79)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(109, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "رتبه (نظام رتبه بندی) :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(290, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = " رتبه معلم :"
        '
        'LblRotbe
        '
        Me.LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbe.AutoSize = True
        Me.LblRotbe.Location = New System.Drawing.Point(717, 75)
        Me.LblRotbe.Name = "LblRotbe"
        Me.LblRotbe.Size = New System.Drawing.Size(89, 13)
        Me.LblRotbe.TabIndex = 0
        Me.LblRotbe.Text = " رتبه كارشناسی :"
        '
        'LblIsar
        '
        Me.LblIsar.AutoSize = True
        Me.LblIsar.Location = New System.Drawing.Point(290, 52)
        Me.LblIsar.Name = "LblIsar"
        Me.LblIsar.Size = New System.Drawing.Size(88, 13)
        Me.LblIsar.TabIndex = 0
        Me.LblIsar.Text = "وضعیت ایثارگری :"
        '
        'txtDtEstekhdam
        '
        Me.txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEstekhdam.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtEstekhdam.Location = New System.Drawing.Point(644, 127)
        Me.txtDtEstekhdam.Mask = "1000/00/00"
        Me.txtDtEstekhdam.Name = "txtDtEstekhdam"
        Me.txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDtEstekhdam.Size = New System.Drawing.Size(67, 21)
        Me.txtDtEstekhdam.TabIndex = 10
        '
        'LblTabaghe
        '
        Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabaghe.AutoSize = True
        Me.LblTabaghe.Location = New System.Drawing.Point(535, 79)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(72, 13)
        Me.LblTabaghe.TabIndex = 1
        Me.LblTabaghe.Text = "طبقه شغلي :"
        '
        'LblTypeEstekhdam
        '
        Me.LblTypeEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTypeEstekhdam.AutoSize = True
        Me.LblTypeEstekhdam.Location = New System.Drawing.Point(717, 103)
        Me.LblTypeEstekhdam.Name = "LblTypeEstekhdam"
        Me.LblTypeEstekhdam.Size = New System.Drawing.Size(92, 13)
        Me.LblTypeEstekhdam.TabIndex = 0
        Me.LblTypeEstekhdam.Text = "وضعیت استخدام :"
        '
        'LblEstekhdam
        '
        Me.LblEstekhdam.AutoSize = True
        Me.LblEstekhdam.Location = New System.Drawing.Point(290, 107)
        Me.LblEstekhdam.Name = "LblEstekhdam"
        Me.LblEstekhdam.Size = New System.Drawing.Size(91, 13)
        Me.LblEstekhdam.TabIndex = 0
        Me.LblEstekhdam.Text = "قانون استخدامی :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(717, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "پست سایت بازنشستگی :"
        '
        'LblPost
        '
        Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPost.AutoSize = True
        Me.LblPost.Location = New System.Drawing.Point(717, 21)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(39, 13)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = "پست :"
        '
        'LblDtEstekhdam
        '
        Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEstekhdam.AutoSize = True
        Me.LblDtEstekhdam.Location = New System.Drawing.Point(717, 129)
        Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
        Me.LblDtEstekhdam.Size = New System.Drawing.Size(173, 13)
        Me.LblDtEstekhdam.TabIndex = 2
        Me.LblDtEstekhdam.Text = " تاریخ عضویت صندوق بازنشستگی :"
        '
        'LblRaste
        '
        Me.LblRaste.AutoSize = True
        Me.LblRaste.Location = New System.Drawing.Point(300, 27)
        Me.LblRaste.Name = "LblRaste"
        Me.LblRaste.Size = New System.Drawing.Size(39, 13)
        Me.LblRaste.TabIndex = 0
        Me.LblRaste.Text = "رسته :"
        '
        'GrpShenasname
        '
        Me.GrpShenasname.AutoScroll = True
        Me.GrpShenasname.BackColor = System.Drawing.Color.Transparent
        Me.CmdMng.SetContextMenu(Me.GrpShenasname, Me.CntMnu)
        Me.GrpShenasname.Controls.Add(Me.CmbCodeMsodorCalrorio)
        Me.GrpShenasname.Controls.Add(Me.BtnSelectXCity)
        Me.GrpShenasname.Controls.Add(Me.TxtSeriNumber)
        Me.GrpShenasname.Controls.Add(Me.TxtSerial)
        Me.GrpShenasname.Controls.Add(Me.CmbSeriHarf)
        Me.GrpShenasname.Controls.Add(Me.CmbMsodorCalrorio)
        Me.GrpShenasname.Controls.Add(Me.Label9)
        Me.GrpShenasname.Controls.Add(Me.Label10)
        Me.GrpShenasname.Controls.Add(Me.Label12)
        Me.GrpShenasname.Controls.Add(Me.Label13)
        Me.GrpShenasname.Location = New System.Drawing.Point(24, 336)
        Me.GrpShenasname.Name = "GrpShenasname"
        Me.GrpShenasname.Size = New System.Drawing.Size(411, 87)
        Me.GrpShenasname.TabIndex = 6
        Me.GrpShenasname.Text = "مشخصات شناسنامه"
        Me.GrpShenasname.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'CmbCodeMsodorCalrorio
        '
        Me.CmbCodeMsodorCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodeMsodorCalrorio.Location = New System.Drawing.Point(203, 47)
        Me.CmbCodeMsodorCalrorio.Name = "CmbCodeMsodorCalrorio"
        Me.CmbCodeMsodorCalrorio.Size = New System.Drawing.Size(80, 21)
        Me.CmbCodeMsodorCalrorio.TabIndex = 3
        Me.CmbCodeMsodorCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnSelectXCity
        '
        Me.BtnSelectXCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelectXCity.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.StackButton
        Me.BtnSelectXCity.Location = New System.Drawing.Point(13, 47)
        Me.BtnSelectXCity.Name = "BtnSelectXCity"
        Me.BtnSelectXCity.Size = New System.Drawing.Size(21, 21)
        Me.BtnSelectXCity.TabIndex = 5
        Me.BtnSelectXCity.Text = "انصراف"
        Me.BtnSelectXCity.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TxtSeriNumber
        '
        Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriNumber.Location = New System.Drawing.Point(102, 19)
        Me.TxtSeriNumber.Name = "TxtSeriNumber"
        Me.TxtSeriNumber.Size = New System.Drawing.Size(49, 21)
        Me.TxtSeriNumber.TabIndex = 1
        Me.TxtSeriNumber.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSerial
        '
        Me.TxtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerial.Location = New System.Drawing.Point(203, 20)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(80, 21)
        Me.TxtSerial.TabIndex = 0
        Me.TxtSerial.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'CmbSeriHarf
        '
        Me.CmbSeriHarf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSeriHarf.Location = New System.Drawing.Point(13, 20)
        Me.CmbSeriHarf.Name = "CmbSeriHarf"
        Me.CmbSeriHarf.Size = New System.Drawing.Size(75, 21)
        Me.CmbSeriHarf.TabIndex = 2
        Me.CmbSeriHarf.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbMsodorCalrorio
        '
        Me.CmbMsodorCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMsodorCalrorio.Location = New System.Drawing.Point(40, 47)
        Me.CmbMsodorCalrorio.Name = "CmbMsodorCalrorio"
        Me.CmbMsodorCalrorio.Size = New System.Drawing.Size(157, 21)
        Me.CmbMsodorCalrorio.TabIndex = 4
        Me.CmbMsodorCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(89, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "/"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(153, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "سري  :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(289, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = " سريال :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(289, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = " محل صدور :"
        '
        'LblSalTajil
        '
        Me.LblSalTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSalTajil.AutoSize = True
        Me.LblSalTajil.BackColor = System.Drawing.Color.Transparent
        Me.LblSalTajil.Enabled = False
        Me.LblSalTajil.Location = New System.Drawing.Point(384, 461)
        Me.LblSalTajil.Name = "LblSalTajil"
        Me.LblSalTajil.Size = New System.Drawing.Size(66, 13)
        Me.LblSalTajil.TabIndex = 55
        Me.LblSalTajil.Text = "سال تعجيل :"
        '
        'LblMsBargharari
        '
        Me.LblMsBargharari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsBargharari.AutoSize = True
        Me.LblMsBargharari.BackColor = System.Drawing.Color.Transparent
        Me.LblMsBargharari.Location = New System.Drawing.Point(695, 434)
        Me.LblMsBargharari.Name = "LblMsBargharari"
        Me.LblMsBargharari.Size = New System.Drawing.Size(221, 13)
        Me.LblMsBargharari.TabIndex = 52
        Me.LblMsBargharari.Text = " بازنشستگی و وظیفه  مستند يرقراري حقوق :"
        '
        'LblTabagheTashvighi
        '
        Me.LblTabagheTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabagheTashvighi.AutoSize = True
        Me.LblTabagheTashvighi.BackColor = System.Drawing.Color.Transparent
        Me.LblTabagheTashvighi.Enabled = False
        Me.LblTabagheTashvighi.Location = New System.Drawing.Point(815, 461)
        Me.LblTabagheTashvighi.Name = "LblTabagheTashvighi"
        Me.LblTabagheTashvighi.Size = New System.Drawing.Size(83, 13)
        Me.LblTabagheTashvighi.TabIndex = 53
        Me.LblTabagheTashvighi.Text = " طبقه تشويقي :"
        '
        'LblMahTajil
        '
        Me.LblMahTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMahTajil.AutoSize = True
        Me.LblMahTajil.BackColor = System.Drawing.Color.Transparent
        Me.LblMahTajil.Enabled = False
        Me.LblMahTajil.Location = New System.Drawing.Point(244, 461)
        Me.LblMahTajil.Name = "LblMahTajil"
        Me.LblMahTajil.Size = New System.Drawing.Size(59, 13)
        Me.LblMahTajil.TabIndex = 55
        Me.LblMahTajil.Text = "ماه تعجيل :"
        '
        'LblRozTajil
        '
        Me.LblRozTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRozTajil.AutoSize = True
        Me.LblRozTajil.BackColor = System.Drawing.Color.Transparent
        Me.LblRozTajil.Enabled = False
        Me.LblRozTajil.Location = New System.Drawing.Point(96, 461)
        Me.LblRozTajil.Name = "LblRozTajil"
        Me.LblRozTajil.Size = New System.Drawing.Size(58, 13)
        Me.LblRozTajil.TabIndex = 55
        Me.LblRozTajil.Text = "روز تعجيل :"
        '
        'LblGorohErfaghi
        '
        Me.LblGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGorohErfaghi.AutoSize = True
        Me.LblGorohErfaghi.BackColor = System.Drawing.Color.Transparent
        Me.LblGorohErfaghi.Enabled = False
        Me.LblGorohErfaghi.Location = New System.Drawing.Point(529, 461)
        Me.LblGorohErfaghi.Name = "LblGorohErfaghi"
        Me.LblGorohErfaghi.Size = New System.Drawing.Size(68, 13)
        Me.LblGorohErfaghi.TabIndex = 53
        Me.LblGorohErfaghi.Text = "گروه ارفاقي :"
        '
        'LblGorohTashvighi
        '
        Me.LblGorohTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGorohTashvighi.AutoSize = True
        Me.LblGorohTashvighi.BackColor = System.Drawing.Color.Transparent
        Me.LblGorohTashvighi.Enabled = False
        Me.LblGorohTashvighi.Location = New System.Drawing.Point(659, 461)
        Me.LblGorohTashvighi.Name = "LblGorohTashvighi"
        Me.LblGorohTashvighi.Size = New System.Drawing.Size(80, 13)
        Me.LblGorohTashvighi.TabIndex = 53
        Me.LblGorohTashvighi.Text = " گروه تشويقي :"
        '
        'TbpOther
        '
        Me.TbpOther.AutoScroll = True
        Me.TbpOther.Controls.Add(Me.CmbStatusWife)
        Me.TbpOther.Controls.Add(Me.GrpBimeSalamat)
        Me.TbpOther.Controls.Add(Me.GrdinfoTakafol)
        Me.TbpOther.Controls.Add(Me.Label24)
        Me.TbpOther.Controls.Add(Me.CkbInsuranceOmr_TbPrs)
        Me.TbpOther.Key = "TbpOther"
        Me.TbpOther.Location = New System.Drawing.Point(1, 21)
        Me.TbpOther.Name = "TbpOther"
        Me.TbpOther.Size = New System.Drawing.Size(933, 507)
        Me.TbpOther.TabStop = True
        Me.TbpOther.Text = "سایر"
        '
        'CmbStatusWife
        '
        Me.CmbStatusWife.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusWife.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatusWife.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatusWife.FormattingEnabled = True
        Me.CmbStatusWife.Location = New System.Drawing.Point(708, 473)
        Me.CmbStatusWife.Name = "CmbStatusWife"
        Me.CmbStatusWife.Size = New System.Drawing.Size(130, 21)
        Me.CmbStatusWife.TabIndex = 7
        '
        'GrpBimeSalamat
        '
        Me.GrpBimeSalamat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBimeSalamat.AutoScroll = True
        Me.GrpBimeSalamat.BackColor = System.Drawing.Color.Transparent
        Me.GrpBimeSalamat.Controls.Add(Me.NumThree_TbInsurance)
        Me.GrpBimeSalamat.Controls.Add(Me.NumTwo_TbInsurance)
        Me.GrpBimeSalamat.Controls.Add(Me.NumOne_TbInsurance)
        Me.GrpBimeSalamat.Controls.Add(Me.NumPrimary_TbInsurance)
        Me.GrpBimeSalamat.Controls.Add(Me.Label20)
        Me.GrpBimeSalamat.Controls.Add(Me.Label23)
        Me.GrpBimeSalamat.Controls.Add(Me.Label21)
        Me.GrpBimeSalamat.Controls.Add(Me.Label22)
        Me.GrpBimeSalamat.Location = New System.Drawing.Point(16, 446)
        Me.GrpBimeSalamat.Name = "GrpBimeSalamat"
        Me.GrpBimeSalamat.Size = New System.Drawing.Size(686, 58)
        Me.GrpBimeSalamat.TabIndex = 8
        Me.GrpBimeSalamat.Text = "اطلاعات افراد تحت پوشش بیمه سلامت"
        Me.GrpBimeSalamat.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'NumThree_TbInsurance
        '
        Me.NumThree_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumThree_TbInsurance.Location = New System.Drawing.Point(144, 28)
        Me.NumThree_TbInsurance.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumThree_TbInsurance.Name = "NumThree_TbInsurance"
        Me.NumThree_TbInsurance.Size = New System.Drawing.Size(42, 21)
        Me.NumThree_TbInsurance.TabIndex = 3
        Me.NumThree_TbInsurance.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumTwo_TbInsurance
        '
        Me.NumTwo_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTwo_TbInsurance.Location = New System.Drawing.Point(282, 27)
        Me.NumTwo_TbInsurance.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumTwo_TbInsurance.Name = "NumTwo_TbInsurance"
        Me.NumTwo_TbInsurance.Size = New System.Drawing.Size(43, 21)
        Me.NumTwo_TbInsurance.TabIndex = 2
        Me.NumTwo_TbInsurance.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumOne_TbInsurance
        '
        Me.NumOne_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOne_TbInsurance.Location = New System.Drawing.Point(428, 27)
        Me.NumOne_TbInsurance.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumOne_TbInsurance.Name = "NumOne_TbInsurance"
        Me.NumOne_TbInsurance.Size = New System.Drawing.Size(47, 21)
        Me.NumOne_TbInsurance.TabIndex = 1
        Me.NumOne_TbInsurance.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumPrimary_TbInsurance
        '
        Me.NumPrimary_TbInsurance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPrimary_TbInsurance.Location = New System.Drawing.Point(576, 27)
        Me.NumPrimary_TbInsurance.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumPrimary_TbInsurance.Name = "NumPrimary_TbInsurance"
        Me.NumPrimary_TbInsurance.Size = New System.Drawing.Size(44, 21)
        Me.NumPrimary_TbInsurance.TabIndex = 0
        Me.NumPrimary_TbInsurance.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(192, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "تبعی سه :"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(626, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "اصلی :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(331, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "تبعی دو :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(489, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "تبعی یک :"
        '
        'GrdinfoTakafol
        '
        Me.GrdinfoTakafol.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoTakafol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoTakafol.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdinfoTakafol, Me.CntMenuTakafol)
        GrdinfoTakafol_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTakafol_DesignTimeLayout.LayoutString")
        Me.GrdinfoTakafol.DesignTimeLayout = GrdinfoTakafol_DesignTimeLayout
        Me.GrdinfoTakafol.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoTakafol.GroupByBoxVisible = False
        Me.GrdinfoTakafol.Location = New System.Drawing.Point(11, 3)
        Me.GrdinfoTakafol.Name = "GrdinfoTakafol"
        Me.GrdinfoTakafol.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleClick
        Me.GrdinfoTakafol.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoTakafol.Size = New System.Drawing.Size(918, 437)
        Me.GrdinfoTakafol.TabIndex = 9
        Me.GrdinfoTakafol.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdinfoTakafol.UpdateMode = Janus.Windows.GridEX.UpdateMode.Never
        Me.GrdinfoTakafol.UseCompatibleTextRendering = True
        Me.GrdinfoTakafol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(844, 476)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(83, 13)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "وضعیت همسر :"
        '
        'CkbInsuranceOmr_TbPrs
        '
        Me.CkbInsuranceOmr_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbInsuranceOmr_TbPrs.AutoSize = True
        Me.CkbInsuranceOmr_TbPrs.BackColor = System.Drawing.Color.Transparent
        Me.CkbInsuranceOmr_TbPrs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CkbInsuranceOmr_TbPrs.Location = New System.Drawing.Point(708, 446)
        Me.CkbInsuranceOmr_TbPrs.Name = "CkbInsuranceOmr_TbPrs"
        Me.CkbInsuranceOmr_TbPrs.Size = New System.Drawing.Size(221, 18)
        Me.CkbInsuranceOmr_TbPrs.TabIndex = 6
        Me.CkbInsuranceOmr_TbPrs.Text = "متقاضی بیمه عمر مکمل و حوادث می باشد"
        '
        'TbpTwo
        '
        Me.TbpTwo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdMng.SetContextMenu(Me.TbpTwo, Me.CntMnu)
        Me.TbpTwo.Controls.Add(Me.GrdinfoFour)
        Me.TbpTwo.Controls.Add(Me.GrdinfoThree)
        Me.TbpTwo.Controls.Add(Me.GrdinfoTwo)
        Me.TbpTwo.Controls.Add(Me.grdInfoOne)
        Me.TbpTwo.Key = "TbpTwo"
        Me.TbpTwo.Location = New System.Drawing.Point(1, 21)
        Me.TbpTwo.Name = "TbpTwo"
        Me.TbpTwo.Size = New System.Drawing.Size(933, 507)
        Me.TbpTwo.TabStop = True
        Me.TbpTwo.Text = "سوابق خدمتی"
        '
        'GrdinfoFour
        '
        Me.GrdinfoFour.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoFour.AlternatingColors = True
        Me.GrdinfoFour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoFour.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdinfoFour, Me.CntMnu)
        GrdinfoFour_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoFour_DesignTimeLayout.LayoutString")
        Me.GrdinfoFour.DesignTimeLayout = GrdinfoFour_DesignTimeLayout
        Me.GrdinfoFour.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoFour.GroupByBoxVisible = False
        Me.GrdinfoFour.Location = New System.Drawing.Point(8, 378)
        Me.GrdinfoFour.Name = "GrdinfoFour"
        Me.GrdinfoFour.Size = New System.Drawing.Size(919, 126)
        Me.GrdinfoFour.TabIndex = 3
        Me.GrdinfoFour.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdinfoThree
        '
        Me.GrdinfoThree.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoThree.AlternatingColors = True
        Me.GrdinfoThree.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrdinfoThree.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdinfoThree, Me.CntMnu)
        GrdinfoThree_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoThree_DesignTimeLayout.LayoutString")
        Me.GrdinfoThree.DesignTimeLayout = GrdinfoThree_DesignTimeLayout
        Me.GrdinfoThree.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoThree.GroupByBoxVisible = False
        Me.GrdinfoThree.Location = New System.Drawing.Point(8, 191)
        Me.GrdinfoThree.Name = "GrdinfoThree"
        Me.GrdinfoThree.Size = New System.Drawing.Size(441, 150)
        Me.GrdinfoThree.TabIndex = 2
        Me.GrdinfoThree.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdinfoTwo
        '
        Me.GrdinfoTwo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoTwo.AlternatingColors = True
        Me.GrdinfoTwo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrdinfoTwo.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdinfoTwo, Me.CntMnu)
        GrdinfoTwo_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTwo_DesignTimeLayout.LayoutString")
        Me.GrdinfoTwo.DesignTimeLayout = GrdinfoTwo_DesignTimeLayout
        Me.GrdinfoTwo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoTwo.GroupByBoxVisible = False
        Me.GrdinfoTwo.Location = New System.Drawing.Point(455, 191)
        Me.GrdinfoTwo.Name = "GrdinfoTwo"
        Me.GrdinfoTwo.Size = New System.Drawing.Size(472, 150)
        Me.GrdinfoTwo.TabIndex = 1
        Me.GrdinfoTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grdInfoOne
        '
        Me.grdInfoOne.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdInfoOne.AlternatingColors = True
        Me.grdInfoOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInfoOne.AutomaticSort = False
        Me.grdInfoOne.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.grdInfoOne, Me.CntMnu)
        grdInfoOne_DesignTimeLayout.LayoutString = resources.GetString("grdInfoOne_DesignTimeLayout.LayoutString")
        Me.grdInfoOne.DesignTimeLayout = grdInfoOne_DesignTimeLayout
        Me.grdInfoOne.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdInfoOne.GroupByBoxVisible = False
        Me.grdInfoOne.Location = New System.Drawing.Point(8, 18)
        Me.grdInfoOne.Name = "grdInfoOne"
        Me.grdInfoOne.Size = New System.Drawing.Size(919, 137)
        Me.grdInfoOne.TabIndex = 0
        Me.grdInfoOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpOne
        '
        Me.TbpOne.AutoScroll = True
        Me.TbpOne.Controls.Add(Me.GrpBedehiJanbazan)
        Me.TbpOne.Controls.Add(Me.GrpSanavat)
        Me.TbpOne.Controls.Add(Me.grdinfo)
        Me.TbpOne.Key = "TbpOne"
        Me.TbpOne.Location = New System.Drawing.Point(1, 21)
        Me.TbpOne.Name = "TbpOne"
        Me.TbpOne.Size = New System.Drawing.Size(933, 507)
        Me.TbpOne.TabStop = True
        Me.TbpOne.Text = "تعيين حقوق بازنشستگي"
        '
        'GrpBedehiJanbazan
        '
        Me.GrpBedehiJanbazan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBedehiJanbazan.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtSumBedehiHoghogh)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtBedehiHoghogh)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtBedehiKosor)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label36)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label17)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label16)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label14)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label7)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtYearErfaghi)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label35)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtMonthErfaghi)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtDayErfaghi)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtMabnaBedehiHoghogh)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label33)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label39)
        Me.GrpBedehiJanbazan.Controls.Add(Me.Label34)
        Me.GrpBedehiJanbazan.Controls.Add(Me.TxtMabnaBedehi)
        Me.GrpBedehiJanbazan.Location = New System.Drawing.Point(3, 387)
        Me.GrpBedehiJanbazan.Name = "GrpBedehiJanbazan"
        Me.GrpBedehiJanbazan.Size = New System.Drawing.Size(927, 116)
        Me.GrpBedehiJanbazan.TabIndex = 63
        Me.GrpBedehiJanbazan.Text = "جمع خدمت برای محاسبه حقوق بازنشستگی"
        Me.GrpBedehiJanbazan.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtSumBedehiHoghogh
        '
        Me.TxtSumBedehiHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSumBedehiHoghogh.Location = New System.Drawing.Point(11, 75)
        Me.TxtSumBedehiHoghogh.Name = "TxtSumBedehiHoghogh"
        Me.TxtSumBedehiHoghogh.ReadOnly = True
        Me.TxtSumBedehiHoghogh.Size = New System.Drawing.Size(266, 21)
        Me.TxtSumBedehiHoghogh.TabIndex = 2
        Me.TxtSumBedehiHoghogh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtBedehiHoghogh
        '
        Me.TxtBedehiHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBedehiHoghogh.Location = New System.Drawing.Point(11, 48)
        Me.TxtBedehiHoghogh.Name = "TxtBedehiHoghogh"
        Me.TxtBedehiHoghogh.ReadOnly = True
        Me.TxtBedehiHoghogh.Size = New System.Drawing.Size(266, 21)
        Me.TxtBedehiHoghogh.TabIndex = 2
        Me.TxtBedehiHoghogh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtBedehiKosor
        '
        Me.TxtBedehiKosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBedehiKosor.Location = New System.Drawing.Point(11, 21)
        Me.TxtBedehiKosor.Name = "TxtBedehiKosor"
        Me.TxtBedehiKosor.ReadOnly = True
        Me.TxtBedehiKosor.Size = New System.Drawing.Size(266, 21)
        Me.TxtBedehiKosor.TabIndex = 2
        Me.TxtBedehiKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(283, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(143, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "کل بدهی مابه التفاوت حقوق:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(493, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "روز:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(555, 81)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "ماه:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(613, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "سال:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(840, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "سنوات ارفاقی :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtYearErfaghi
        '
        Me.TxtYearErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtYearErfaghi.Location = New System.Drawing.Point(584, 76)
        Me.TxtYearErfaghi.Name = "TxtYearErfaghi"
        Me.TxtYearErfaghi.ReadOnly = True
        Me.TxtYearErfaghi.Size = New System.Drawing.Size(29, 21)
        Me.TxtYearErfaghi.TabIndex = 2
        Me.TxtYearErfaghi.Text = "0"
        Me.TxtYearErfaghi.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.TxtYearErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(283, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "مجموع  بدهی:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMonthErfaghi
        '
        Me.TxtMonthErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMonthErfaghi.Location = New System.Drawing.Point(523, 76)
        Me.TxtMonthErfaghi.Name = "TxtMonthErfaghi"
        Me.TxtMonthErfaghi.ReadOnly = True
        Me.TxtMonthErfaghi.Size = New System.Drawing.Size(29, 21)
        Me.TxtMonthErfaghi.TabIndex = 2
        Me.TxtMonthErfaghi.Text = "0"
        Me.TxtMonthErfaghi.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.TxtMonthErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDayErfaghi
        '
        Me.TxtDayErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDayErfaghi.Location = New System.Drawing.Point(461, 76)
        Me.TxtDayErfaghi.Name = "TxtDayErfaghi"
        Me.TxtDayErfaghi.ReadOnly = True
        Me.TxtDayErfaghi.Size = New System.Drawing.Size(29, 21)
        Me.TxtDayErfaghi.TabIndex = 2
        Me.TxtDayErfaghi.Text = "0"
        Me.TxtDayErfaghi.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.TxtDayErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMabnaBedehiHoghogh
        '
        Me.TxtMabnaBedehiHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMabnaBedehiHoghogh.Location = New System.Drawing.Point(461, 48)
        Me.TxtMabnaBedehiHoghogh.Name = "TxtMabnaBedehiHoghogh"
        Me.TxtMabnaBedehiHoghogh.ReadOnly = True
        Me.TxtMabnaBedehiHoghogh.Size = New System.Drawing.Size(181, 21)
        Me.TxtMabnaBedehiHoghogh.TabIndex = 2
        Me.TxtMabnaBedehiHoghogh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(645, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(277, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "جمع آخرین حقوق و مزایای مبنای کسر کسور بازنشستگی:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(645, 53)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "حقوق بازنشستگی:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(283, 26)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "بدهی کسور  سنوات ارفاقی:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMabnaBedehi
        '
        Me.TxtMabnaBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMabnaBedehi.Location = New System.Drawing.Point(461, 21)
        Me.TxtMabnaBedehi.Name = "TxtMabnaBedehi"
        Me.TxtMabnaBedehi.ReadOnly = True
        Me.TxtMabnaBedehi.Size = New System.Drawing.Size(181, 21)
        Me.TxtMabnaBedehi.TabIndex = 2
        Me.TxtMabnaBedehi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grdinfo
        '
        Me.grdinfo.AllowCardSizing = False
        Me.grdinfo.AllowColumnDrag = False
        Me.grdinfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdinfo.AlternatingColors = True
        Me.grdinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdinfo.AutomaticSort = False
        Me.grdinfo.ColumnAutoResize = True
        Me.grdinfo.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.AllCells
        Me.CmdMng.SetContextMenu(Me.grdinfo, Me.CntMnu)
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdinfo.Location = New System.Drawing.Point(3, 3)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleClick
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdinfo.Size = New System.Drawing.Size(926, 412)
        Me.grdinfo.TabIndex = 0
        Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.grdinfo.UpdateMode = Janus.Windows.GridEX.UpdateMode.Never
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpSanavat
        '
        Me.GrpSanavat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSanavat.AutoScroll = True
        Me.GrpSanavat.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerNavBarGroupBackground
        Me.GrpSanavat.Controls.Add(Me.Label4)
        Me.GrpSanavat.Controls.Add(Me.NumSanavat)
        Me.GrpSanavat.Controls.Add(Me.TxtAveHogh)
        Me.GrpSanavat.Controls.Add(Me.Label26)
        Me.GrpSanavat.Controls.Add(Me.Label6)
        Me.GrpSanavat.Controls.Add(Me.TxtSumPer)
        Me.GrpSanavat.Controls.Add(Me.NumMah)
        Me.GrpSanavat.Controls.Add(Me.LblHoghogh)
        Me.GrpSanavat.Controls.Add(Me.Label11)
        Me.GrpSanavat.Controls.Add(Me.Label5)
        Me.GrpSanavat.Controls.Add(Me.NumRoz)
        Me.GrpSanavat.Controls.Add(Me.TxtHoghogh)
        Me.GrpSanavat.Controls.Add(Me.Label3)
        Me.GrpSanavat.Location = New System.Drawing.Point(3, 420)
        Me.GrpSanavat.Name = "GrpSanavat"
        Me.GrpSanavat.Size = New System.Drawing.Size(926, 83)
        Me.GrpSanavat.TabIndex = 62
        Me.GrpSanavat.Text = "حقوق بازنشستگی"
        Me.GrpSanavat.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "روز حکم ثبت شده"
        '
        'NumSanavat
        '
        Me.NumSanavat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSanavat.Enabled = False
        Me.NumSanavat.Location = New System.Drawing.Point(461, 24)
        Me.NumSanavat.Name = "NumSanavat"
        Me.NumSanavat.ReadOnly = True
        Me.NumSanavat.Size = New System.Drawing.Size(43, 21)
        Me.NumSanavat.TabIndex = 58
        Me.NumSanavat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumSanavat.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'TxtAveHogh
        '
        Me.TxtAveHogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAveHogh.Location = New System.Drawing.Point(545, 48)
        Me.TxtAveHogh.Name = "TxtAveHogh"
        Me.TxtAveHogh.ReadOnly = True
        Me.TxtAveHogh.Size = New System.Drawing.Size(152, 21)
        Me.TxtAveHogh.TabIndex = 53
        Me.TxtAveHogh.Text = "0"
        Me.TxtAveHogh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(703, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(217, 13)
        Me.Label26.TabIndex = 51
        Me.Label26.Text = "در جدول فوق میانگین حقوق برابر خواهد بود با "
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(164, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "روز و با احتساب مجموع "
        '
        'TxtSumPer
        '
        Me.TxtSumPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSumPer.Enabled = False
        Me.TxtSumPer.Location = New System.Drawing.Point(105, 24)
        Me.TxtSumPer.Name = "TxtSumPer"
        Me.TxtSumPer.ReadOnly = True
        Me.TxtSumPer.Size = New System.Drawing.Size(59, 21)
        Me.TxtSumPer.TabIndex = 54
        Me.TxtSumPer.Text = "0"
        Me.TxtSumPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Enabled = False
        Me.NumMah.Location = New System.Drawing.Point(371, 24)
        Me.NumMah.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NumMah.Name = "NumMah"
        Me.NumMah.ReadOnly = True
        Me.NumMah.Size = New System.Drawing.Size(43, 21)
        Me.NumMah.TabIndex = 59
        Me.NumMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'LblHoghogh
        '
        Me.LblHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHoghogh.AutoSize = True
        Me.LblHoghogh.BackColor = System.Drawing.Color.Transparent
        Me.LblHoghogh.Location = New System.Drawing.Point(249, 51)
        Me.LblHoghogh.Name = "LblHoghogh"
        Me.LblHoghogh.Size = New System.Drawing.Size(284, 13)
        Me.LblHoghogh.TabIndex = 51
        Me.LblHoghogh.Text = "و حقوق بازنشستگی بر حسب سنوات فوق برابر خواهد بود با"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(419, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "سال و"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(339, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "ماه و"
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Enabled = False
        Me.NumRoz.Location = New System.Drawing.Point(291, 24)
        Me.NumRoz.Maximum = New Decimal(New Integer() {29, 0, 0, 0})
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.ReadOnly = True
        Me.NumRoz.Size = New System.Drawing.Size(43, 21)
        Me.NumRoz.TabIndex = 60
        Me.NumRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'TxtHoghogh
        '
        Me.TxtHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtHoghogh.Location = New System.Drawing.Point(82, 48)
        Me.TxtHoghogh.Name = "TxtHoghogh"
        Me.TxtHoghogh.ReadOnly = True
        Me.TxtHoghogh.Size = New System.Drawing.Size(152, 21)
        Me.TxtHoghogh.TabIndex = 54
        Me.TxtHoghogh.Text = "0"
        Me.TxtHoghogh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(510, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "سنوات قابل قبول جهت محاسبه حقوق بازنشستگی بر حسب فرم شماره دو برابر است با"
        '
        'TbpThree
        '
        Me.TbpThree.Controls.Add(Me.GrdVares)
        Me.TbpThree.Key = "TbpThree"
        Me.TbpThree.Location = New System.Drawing.Point(1, 21)
        Me.TbpThree.Name = "TbpThree"
        Me.TbpThree.Size = New System.Drawing.Size(933, 507)
        Me.TbpThree.TabStop = True
        Me.TbpThree.Text = "وراث"
        '
        'GrdVares
        '
        Me.GrdVares.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdVares.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdVares.ColumnAutoResize = True
        Me.CmdMng.SetContextMenu(Me.GrdVares, Me.CntMnu)
        GrdVares_DesignTimeLayout.LayoutString = resources.GetString("GrdVares_DesignTimeLayout.LayoutString")
        Me.GrdVares.DesignTimeLayout = GrdVares_DesignTimeLayout
        Me.GrdVares.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GrdVares.GroupByBoxVisible = False
        Me.GrdVares.Location = New System.Drawing.Point(0, 0)
        Me.GrdVares.Name = "GrdVares"
        Me.GrdVares.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleClick
        Me.GrdVares.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdVares.Size = New System.Drawing.Size(935, 513)
        Me.GrdVares.TabIndex = 0
        Me.GrdVares.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdVares.UpdateMode = Janus.Windows.GridEX.UpdateMode.Never
        Me.GrdVares.UseCompatibleTextRendering = True
        Me.GrdVares.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtHoghogh109
        '
        Me.TxtHoghogh109.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtHoghogh109.Enabled = False
        Me.TxtHoghogh109.Location = New System.Drawing.Point(525, 631)
        Me.TxtHoghogh109.Name = "TxtHoghogh109"
        Me.TxtHoghogh109.ReadOnly = True
        Me.TxtHoghogh109.Size = New System.Drawing.Size(107, 21)
        Me.TxtHoghogh109.TabIndex = 55
        Me.TxtHoghogh109.Text = "0"
        Me.TxtHoghogh109.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtHoghogh109.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(638, 636)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "میزان حقوق بر اساس ماده 109 :"
        Me.Label2.Visible = False
        '
        'CmdMng
        '
        Me.CmdMng.BottomRebar = Me.BottomRebar1
        Me.CmdMng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnInsertExcelHokm, Me.BtnAutoHokm, Me.BtnAuto502, Me.BtnRetryInfo, Me.BtnInfo, Me.BtnAddBedehi, Me.BtnRecPrsHokm, Me.BtnRecPrs502, Me.BtnFirstYear1397, Me.BtnLastYear1397, Me.BtnFirstYear1398, Me.BtnNewTakafol, Me.BtnEditTakafol, Me.BtnDeleteTakafol, Me.BtnRecieveTakafol, Me.BtnLastYear1399, Me.BtnRetryReceiveHokmFile_UpdateHistory, Me.BtnRetryReceiveForm502File, Me.BtnRetryReceiveHokmFile_DeleteHistory, Me.BtnRetyRecieveTakafol_File})
        Me.CmdMng.ContainerControl = Me
        Me.CmdMng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu, Me.CntMenuTakafol})
        Me.CmdMng.EditContextMenu.Key = ""
        Me.CmdMng.Id = New System.Guid("ab671f34-ab60-4076-9d82-fffb5fd917a2")
        Me.CmdMng.LeftRebar = Me.LeftRebar1
        Me.CmdMng.RightRebar = Me.RightRebar1
        Me.CmdMng.TopRebar = Me.TopRebar1
        Me.CmdMng.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.CmdMng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.Separator1, Me.BtnInfo1, Me.BtnInsertExcelHokm1, Me.AutoHokm1, Me.BtnAuto5021, Me.BtnAddBedehi1, Me.Separator2, Me.BtnRetryInfo1, Me.BtnRecPrsHokm1, Me.BtnRecPrs5021, Me.BtnRetryReceiveForm502File1, Me.BtnRetryReceiveHokmFile1, Me.BtnRetryReceiveHokmFile_DeleteHistory1, Me.Splt1397_98, Me.BtnFirstYear13971, Me.BtnLastYear13971, Me.BtnFirstYear13981, Me.BtnLastYear13991})
        Me.CntMnu.Key = "CntMnu"
        Me.CntMnu.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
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
        Me.Separator1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'BtnInfo1
        '
        Me.BtnInfo1.Key = "BtnInfo"
        Me.BtnInfo1.Name = "BtnInfo1"
        '
        'BtnInsertExcelHokm1
        '
        Me.BtnInsertExcelHokm1.Key = "BtnInsertExcelHokm"
        Me.BtnInsertExcelHokm1.Name = "BtnInsertExcelHokm1"
        Me.BtnInsertExcelHokm1.Text = "انتخاب حكم از جدول احكام دريافتي"
        '
        'AutoHokm1
        '
        Me.AutoHokm1.Key = "BtnAutoHokm"
        Me.AutoHokm1.Name = "AutoHokm1"
        Me.AutoHokm1.Text = "دريافت احكام دو سال آخر از جدول احكام دريافتي"
        '
        'BtnAuto5021
        '
        Me.BtnAuto5021.Key = "BtnAuto502"
        Me.BtnAuto5021.Name = "BtnAuto5021"
        '
        'BtnAddBedehi1
        '
        Me.BtnAddBedehi1.Key = "BtnAddBedehi"
        Me.BtnAddBedehi1.Name = "BtnAddBedehi1"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'BtnRetryInfo1
        '
        Me.BtnRetryInfo1.Key = "BtnRetryInfo"
        Me.BtnRetryInfo1.Name = "BtnRetryInfo1"
        '
        'BtnRecPrsHokm1
        '
        Me.BtnRecPrsHokm1.Key = "BtnRecPrsHokm"
        Me.BtnRecPrsHokm1.Name = "BtnRecPrsHokm1"
        '
        'BtnRecPrs5021
        '
        Me.BtnRecPrs5021.Key = "BtnRecPrs502"
        Me.BtnRecPrs5021.Name = "BtnRecPrs5021"
        '
        'BtnRetryReceiveForm502File1
        '
        Me.BtnRetryReceiveForm502File1.Key = "BtnRetryReceiveForm502File"
        Me.BtnRetryReceiveForm502File1.Name = "BtnRetryReceiveForm502File1"
        '
        'BtnRetryReceiveHokmFile1
        '
        Me.BtnRetryReceiveHokmFile1.Key = "BtnRetryReceiveHokmFile_UpdateHistory"
        Me.BtnRetryReceiveHokmFile1.Name = "BtnRetryReceiveHokmFile1"
        '
        'BtnRetryReceiveHokmFile_DeleteHistory1
        '
        Me.BtnRetryReceiveHokmFile_DeleteHistory1.Key = "BtnRetryReceiveHokmFile_DeleteHistory"
        Me.BtnRetryReceiveHokmFile_DeleteHistory1.Name = "BtnRetryReceiveHokmFile_DeleteHistory1"
        '
        'Splt1397_98
        '
        Me.Splt1397_98.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Splt1397_98.Key = "Splt1397_98"
        Me.Splt1397_98.Name = "Splt1397_98"
        '
        'BtnFirstYear13971
        '
        Me.BtnFirstYear13971.Key = "BtnFirstYear1397"
        Me.BtnFirstYear13971.Name = "BtnFirstYear13971"
        '
        'BtnLastYear13971
        '
        Me.BtnLastYear13971.Key = "BtnLastYear1397"
        Me.BtnLastYear13971.Name = "BtnLastYear13971"
        '
        'BtnFirstYear13981
        '
        Me.BtnFirstYear13981.Key = "BtnFirstYear1398"
        Me.BtnFirstYear13981.Name = "BtnFirstYear13981"
        '
        'BtnLastYear13991
        '
        Me.BtnLastYear13991.Key = "BtnLastYear1399"
        Me.BtnLastYear13991.Name = "BtnLastYear13991"
        '
        'CntMenuTakafol
        '
        Me.CntMenuTakafol.CommandManager = Me.CmdMng
        Me.CntMenuTakafol.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNewTakafol1, Me.BtnEditTakafol1, Me.BtnDeleteTakafol1, Me.Separator3, Me.BtnRecieveTakafol1, Me.BtnRetyRecieveTakafol_File1})
        Me.CntMenuTakafol.Key = "CntMenuTakafol"
        Me.CntMenuTakafol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnNewTakafol1
        '
        Me.BtnNewTakafol1.Key = "BtnNewTakafol"
        Me.BtnNewTakafol1.Name = "BtnNewTakafol1"
        '
        'BtnEditTakafol1
        '
        Me.BtnEditTakafol1.Key = "BtnEditTakafol"
        Me.BtnEditTakafol1.Name = "BtnEditTakafol1"
        '
        'BtnDeleteTakafol1
        '
        Me.BtnDeleteTakafol1.Key = "BtnDeleteTakafol"
        Me.BtnDeleteTakafol1.Name = "BtnDeleteTakafol1"
        '
        'Separator3
        '
        Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'BtnRecieveTakafol1
        '
        Me.BtnRecieveTakafol1.Key = "BtnRecieveTakafol"
        Me.BtnRecieveTakafol1.Name = "BtnRecieveTakafol1"
        '
        'BtnRetyRecieveTakafol_File1
        '
        Me.BtnRetyRecieveTakafol_File1.Key = "BtnRetyRecieveTakafol_File"
        Me.BtnRetyRecieveTakafol_File1.Name = "BtnRetyRecieveTakafol_File1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmdMng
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
        'BtnInsertExcelHokm
        '
        Me.BtnInsertExcelHokm.Key = "BtnInsertExcelHokm"
        Me.BtnInsertExcelHokm.Name = "BtnInsertExcelHokm"
        Me.BtnInsertExcelHokm.Text = "انتخاب از احكام دریافت شده"
        '
        'BtnAutoHokm
        '
        Me.BtnAutoHokm.Key = "BtnAutoHokm"
        Me.BtnAutoHokm.Name = "BtnAutoHokm"
        Me.BtnAutoHokm.Text = "دريافت احكام دو سال آخر"
        '
        'BtnAuto502
        '
        Me.BtnAuto502.Key = "BtnAuto502"
        Me.BtnAuto502.Name = "BtnAuto502"
        Me.BtnAuto502.Text = "دريافت اطلاعات از جدول 502 دريافتي"
        '
        'BtnRetryInfo
        '
        Me.BtnRetryInfo.Key = "BtnRetryInfo"
        Me.BtnRetryInfo.Name = "BtnRetryInfo"
        Me.BtnRetryInfo.Text = "دريافت مجدد اطلاعات پرسنل"
        '
        'BtnInfo
        '
        Me.BtnInfo.Key = "BtnInfo"
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Text = "اطلاعات پرسنل"
        '
        'BtnAddBedehi
        '
        Me.BtnAddBedehi.Key = "BtnAddBedehi"
        Me.BtnAddBedehi.Name = "BtnAddBedehi"
        Me.BtnAddBedehi.Text = "دریافت اطلاعات بدهی كسور سیستم"
        '
        'BtnRecPrsHokm
        '
        Me.BtnRecPrsHokm.Key = "BtnRecPrsHokm"
        Me.BtnRecPrsHokm.Name = "BtnRecPrsHokm"
        Me.BtnRecPrsHokm.Text = "دریافت مجدد احكام از سیستم پرسنلی"
        '
        'BtnRecPrs502
        '
        Me.BtnRecPrs502.Key = "BtnRecPrs502"
        Me.BtnRecPrs502.Name = "BtnRecPrs502"
        Me.BtnRecPrs502.Text = "دریافت مجدد اطلاعات فرم 502"
        '
        'BtnFirstYear1397
        '
        Me.BtnFirstYear1397.Key = "BtnFirstYear1397"
        Me.BtnFirstYear1397.Name = "BtnFirstYear1397"
        Me.BtnFirstYear1397.Text = "ثبت و ویرایش اولین حکم سال 1397"
        '
        'BtnLastYear1397
        '
        Me.BtnLastYear1397.Key = "BtnLastYear1397"
        Me.BtnLastYear1397.Name = "BtnLastYear1397"
        Me.BtnLastYear1397.Text = "ثبت و ویرایش آخرین حکم سال 1397"
        '
        'BtnFirstYear1398
        '
        Me.BtnFirstYear1398.Key = "BtnFirstYear1398"
        Me.BtnFirstYear1398.Name = "BtnFirstYear1398"
        Me.BtnFirstYear1398.Text = "ثبت و ویرایش اولین حکم سال 1398"
        '
        'BtnNewTakafol
        '
        Me.BtnNewTakafol.Key = "BtnNewTakafol"
        Me.BtnNewTakafol.Name = "BtnNewTakafol"
        Me.BtnNewTakafol.Text = "افزودن فرد تحت تکفل جدید"
        '
        'BtnEditTakafol
        '
        Me.BtnEditTakafol.Key = "BtnEditTakafol"
        Me.BtnEditTakafol.Name = "BtnEditTakafol"
        Me.BtnEditTakafol.Text = "ویرایش فرد تحت تکفل انتخاب شده"
        '
        'BtnDeleteTakafol
        '
        Me.BtnDeleteTakafol.Key = "BtnDeleteTakafol"
        Me.BtnDeleteTakafol.Name = "BtnDeleteTakafol"
        Me.BtnDeleteTakafol.Text = "حذف فرد تحت تکفل انتخاب شده"
        '
        'BtnRecieveTakafol
        '
        Me.BtnRecieveTakafol.Key = "BtnRecieveTakafol"
        Me.BtnRecieveTakafol.Name = "BtnRecieveTakafol"
        Me.BtnRecieveTakafol.Text = "دریافت مجدد افراد تحت تکفل"
        '
        'BtnLastYear1399
        '
        Me.BtnLastYear1399.Key = "BtnLastYear1399"
        Me.BtnLastYear1399.Name = "BtnLastYear1399"
        Me.BtnLastYear1399.Text = "ثبت و ویرایش آخرین حکم سال 1399"
        '
        'BtnRetryReceiveHokmFile_UpdateHistory
        '
        Me.BtnRetryReceiveHokmFile_UpdateHistory.Key = "BtnRetryReceiveHokmFile_UpdateHistory"
        Me.BtnRetryReceiveHokmFile_UpdateHistory.Name = "BtnRetryReceiveHokmFile_UpdateHistory"
        Me.BtnRetryReceiveHokmFile_UpdateHistory.Text = "تغذیه مجدد احکام از طریق فایل با به روزرسانی اطلاعات قبل"
        '
        'BtnRetryReceiveForm502File
        '
        Me.BtnRetryReceiveForm502File.Key = "BtnRetryReceiveForm502File"
        Me.BtnRetryReceiveForm502File.Name = "BtnRetryReceiveForm502File"
        Me.BtnRetryReceiveForm502File.Text = " تغذیه مجدد اطلاعات فرم 502 از طریق فایل"
        '
        'BtnRetryReceiveHokmFile_DeleteHistory
        '
        Me.BtnRetryReceiveHokmFile_DeleteHistory.Key = "BtnRetryReceiveHokmFile_DeleteHistory"
        Me.BtnRetryReceiveHokmFile_DeleteHistory.Name = "BtnRetryReceiveHokmFile_DeleteHistory"
        Me.BtnRetryReceiveHokmFile_DeleteHistory.Text = "تغذیه مجدد احکام از طریق فایل با حذف اطلاعات قبل"
        '
        'BtnRetyRecieveTakafol_File
        '
        Me.BtnRetyRecieveTakafol_File.Key = "BtnRetyRecieveTakafol_File"
        Me.BtnRetyRecieveTakafol_File.Name = "BtnRetyRecieveTakafol_File"
        Me.BtnRetyRecieveTakafol_File.Text = "تغذیه مجدد اطلاعات افراد تحت تکفل از طریق فایل"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmdMng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmdMng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmdMng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(950, 0)
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerNavBarGroupBackground
        Me.CmdMng.SetContextMenu(Me.GrpBack, Me.CntMnu)
        Me.GrpBack.Controls.Add(Me.GrpHeader)
        Me.GrpBack.Controls.Add(Me.TxtDt)
        Me.GrpBack.Controls.Add(Me.LblDt)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.LblSn)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnBefore)
        Me.GrpBack.Controls.Add(Me.BtnNext)
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.TxtHoghogh109)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(950, 649)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrpHeader
        '
        Me.GrpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHeader.AutoScroll = True
        Me.GrpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerNavBarGroupBackground
        Me.GrpHeader.Controls.Add(Me.LblDtBorn)
        Me.GrpHeader.Controls.Add(Me.CmbTaahol)
        Me.GrpHeader.Controls.Add(Me.LblTaahol)
        Me.GrpHeader.Controls.Add(Me.LblMborn)
        Me.GrpHeader.Controls.Add(Me.LblJensiat)
        Me.GrpHeader.Controls.Add(Me.LblMsodor)
        Me.GrpHeader.Controls.Add(Me.TxtMborn)
        Me.GrpHeader.Controls.Add(Me.txtDtBorn)
        Me.GrpHeader.Controls.Add(Me.TxtMsodor)
        Me.GrpHeader.Controls.Add(Me.CmbJensiat)
        Me.GrpHeader.Controls.Add(Me.LblCode)
        Me.GrpHeader.Controls.Add(Me.TxtCode)
        Me.GrpHeader.Controls.Add(Me.LblName)
        Me.GrpHeader.Controls.Add(Me.LblshMostakhdem)
        Me.GrpHeader.Controls.Add(Me.LblFamily)
        Me.GrpHeader.Controls.Add(Me.TxtNFather)
        Me.GrpHeader.Controls.Add(Me.LblShShenas)
        Me.GrpHeader.Controls.Add(Me.TxtShMostakhdem)
        Me.GrpHeader.Controls.Add(Me.TxtFamily)
        Me.GrpHeader.Controls.Add(Me.LblNFather)
        Me.GrpHeader.Controls.Add(Me.TxtName)
        Me.GrpHeader.Controls.Add(Me.TxtCmeli)
        Me.GrpHeader.Controls.Add(Me.LblCMeli)
        Me.GrpHeader.Controls.Add(Me.TxtShShenasname)
        Me.GrpHeader.Location = New System.Drawing.Point(6, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(936, 78)
        Me.GrpHeader.TabIndex = 20
        Me.GrpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblDtBorn
        '
        Me.LblDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtBorn.BackColor = System.Drawing.Color.Transparent
        Me.LblDtBorn.Location = New System.Drawing.Point(731, 47)
        Me.LblDtBorn.Name = "LblDtBorn"
        Me.LblDtBorn.Size = New System.Drawing.Size(58, 13)
        Me.LblDtBorn.TabIndex = 16
        Me.LblDtBorn.Text = " تاريخ تولد :"
        Me.LblDtBorn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaahol.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTaahol.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTaahol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbTaahol.Enabled = False
        Me.CmbTaahol.FormattingEnabled = True
        Me.CmbTaahol.Location = New System.Drawing.Point(28, 18)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(80, 21)
        Me.CmbTaahol.TabIndex = 15
        '
        'LblTaahol
        '
        Me.LblTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaahol.BackColor = System.Drawing.Color.Transparent
        Me.LblTaahol.Location = New System.Drawing.Point(111, 21)
        Me.LblTaahol.Name = "LblTaahol"
        Me.LblTaahol.Size = New System.Drawing.Size(70, 13)
        Me.LblTaahol.TabIndex = 14
        Me.LblTaahol.Text = "وضعیت تاهل:"
        Me.LblTaahol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMborn
        '
        Me.LblMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMborn.BackColor = System.Drawing.Color.Transparent
        Me.LblMborn.Location = New System.Drawing.Point(268, 21)
        Me.LblMborn.Name = "LblMborn"
        Me.LblMborn.Size = New System.Drawing.Size(52, 13)
        Me.LblMborn.TabIndex = 11
        Me.LblMborn.Text = "محل تولد:"
        Me.LblMborn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.BackColor = System.Drawing.Color.Transparent
        Me.LblJensiat.Location = New System.Drawing.Point(111, 47)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(48, 13)
        Me.LblJensiat.TabIndex = 14
        Me.LblJensiat.Text = "جنسیت:"
        Me.LblJensiat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.BackColor = System.Drawing.Color.Transparent
        Me.LblMsodor.Location = New System.Drawing.Point(268, 50)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(59, 13)
        Me.LblMsodor.TabIndex = 10
        Me.LblMsodor.Text = "محل صدور:"
        Me.LblMsodor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Location = New System.Drawing.Point(182, 18)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.ReadOnly = True
        Me.TxtMborn.Size = New System.Drawing.Size(80, 21)
        Me.TxtMborn.TabIndex = 13
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.Location = New System.Drawing.Point(651, 44)
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.ReadOnly = True
        Me.txtDtBorn.Size = New System.Drawing.Size(80, 21)
        Me.txtDtBorn.TabIndex = 12
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(182, 45)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.ReadOnly = True
        Me.TxtMsodor.Size = New System.Drawing.Size(80, 21)
        Me.TxtMsodor.TabIndex = 12
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbJensiat.Enabled = False
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Location = New System.Drawing.Point(28, 45)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(80, 21)
        Me.CmbJensiat.TabIndex = 15
        '
        'LblCode
        '
        Me.LblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCode.BackColor = System.Drawing.Color.Transparent
        Me.LblCode.Location = New System.Drawing.Point(872, 21)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(63, 13)
        Me.LblCode.TabIndex = 0
        Me.LblCode.Text = "كد پرسنلی:"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(789, 18)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(80, 21)
        Me.TxtCode.TabIndex = 0
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.Location = New System.Drawing.Point(733, 21)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(27, 13)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblshMostakhdem
        '
        Me.LblshMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblshMostakhdem.BackColor = System.Drawing.Color.Transparent
        Me.LblshMostakhdem.Location = New System.Drawing.Point(409, 50)
        Me.LblshMostakhdem.Name = "LblshMostakhdem"
        Me.LblshMostakhdem.Size = New System.Drawing.Size(86, 13)
        Me.LblshMostakhdem.TabIndex = 0
        Me.LblshMostakhdem.Text = "شماره مستخدم:"
        Me.LblshMostakhdem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.BackColor = System.Drawing.Color.Transparent
        Me.LblFamily.Location = New System.Drawing.Point(580, 21)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(69, 13)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = "نام خانوادگی:"
        Me.LblFamily.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(499, 47)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(80, 21)
        Me.TxtNFather.TabIndex = 3
        '
        'LblShShenas
        '
        Me.LblShShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShShenas.BackColor = System.Drawing.Color.Transparent
        Me.LblShShenas.Location = New System.Drawing.Point(407, 20)
        Me.LblShShenas.Name = "LblShShenas"
        Me.LblShShenas.Size = New System.Drawing.Size(92, 13)
        Me.LblShShenas.TabIndex = 0
        Me.LblShShenas.Text = "شماره شناسنامه:"
        Me.LblShShenas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtShMostakhdem
        '
        Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShMostakhdem.Location = New System.Drawing.Point(327, 47)
        Me.TxtShMostakhdem.MaxLength = 10
        Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
        Me.TxtShMostakhdem.ReadOnly = True
        Me.TxtShMostakhdem.Size = New System.Drawing.Size(80, 21)
        Me.TxtShMostakhdem.TabIndex = 5
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(499, 16)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(80, 21)
        Me.TxtFamily.TabIndex = 2
        '
        'LblNFather
        '
        Me.LblNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNFather.BackColor = System.Drawing.Color.Transparent
        Me.LblNFather.Location = New System.Drawing.Point(581, 50)
        Me.LblNFather.Name = "LblNFather"
        Me.LblNFather.Size = New System.Drawing.Size(40, 13)
        Me.LblNFather.TabIndex = 0
        Me.LblNFather.Text = "نام پدر:"
        Me.LblNFather.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(651, 16)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(80, 21)
        Me.TxtName.TabIndex = 1
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(789, 45)
        Me.TxtCmeli.MaxLength = 10
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.ReadOnly = True
        Me.TxtCmeli.Size = New System.Drawing.Size(80, 21)
        Me.TxtCmeli.TabIndex = 9
        '
        'LblCMeli
        '
        Me.LblCMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCMeli.BackColor = System.Drawing.Color.Transparent
        Me.LblCMeli.Location = New System.Drawing.Point(872, 50)
        Me.LblCMeli.Name = "LblCMeli"
        Me.LblCMeli.Size = New System.Drawing.Size(46, 13)
        Me.LblCMeli.TabIndex = 0
        Me.LblCMeli.Text = "كد ملی:"
        Me.LblCMeli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.Location = New System.Drawing.Point(327, 18)
        Me.TxtShShenasname.MaxLength = 10
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.ReadOnly = True
        Me.TxtShShenasname.Size = New System.Drawing.Size(80, 21)
        Me.TxtShShenasname.TabIndex = 7
        '
        'TxtDt
        '
        Me.TxtDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDt.Location = New System.Drawing.Point(518, 619)
        Me.TxtDt.Name = "TxtDt"
        Me.TxtDt.Size = New System.Drawing.Size(92, 21)
        Me.TxtDt.TabIndex = 2
        Me.TxtDt.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblDt
        '
        Me.LblDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDt.AutoSize = True
        Me.LblDt.BackColor = System.Drawing.Color.Transparent
        Me.LblDt.Location = New System.Drawing.Point(613, 623)
        Me.LblDt.Name = "LblDt"
        Me.LblDt.Size = New System.Drawing.Size(38, 13)
        Me.LblDt.TabIndex = 19
        Me.LblDt.Text = "تاریخ  :"
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(742, 618)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(155, 21)
        Me.TxtSn.TabIndex = 1
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblSn
        '
        Me.LblSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSn.AutoSize = True
        Me.LblSn.BackColor = System.Drawing.Color.Transparent
        Me.LblSn.Location = New System.Drawing.Point(898, 622)
        Me.LblSn.Name = "LblSn"
        Me.LblSn.Size = New System.Drawing.Size(47, 13)
        Me.LblSn.TabIndex = 17
        Me.LblSn.Text = "شماره  :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(54, 619)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnBefore
        '
        Me.BtnBefore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBefore.Location = New System.Drawing.Point(178, 619)
        Me.BtnBefore.Name = "BtnBefore"
        Me.BtnBefore.Size = New System.Drawing.Size(75, 23)
        Me.BtnBefore.TabIndex = 1
        Me.BtnBefore.Text = "مرحله قبل"
        Me.BtnBefore.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.DropLeftButton
        Me.BtnNext.Location = New System.Drawing.Point(301, 619)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(75, 23)
        Me.BtnNext.TabIndex = 0
        Me.BtnNext.Text = "مرحله بعد"
        Me.BtnNext.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'EditBox1
        '
        Me.EditBox1.Location = New System.Drawing.Point(184, 27)
        Me.EditBox1.Name = "EditBox1"
        Me.EditBox1.Size = New System.Drawing.Size(45, 20)
        Me.EditBox1.TabIndex = 2
        Me.EditBox1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox2
        '
        Me.EditBox2.Location = New System.Drawing.Point(100, 28)
        Me.EditBox2.Name = "EditBox2"
        Me.EditBox2.Size = New System.Drawing.Size(49, 20)
        Me.EditBox2.TabIndex = 2
        Me.EditBox2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox3
        '
        Me.EditBox3.Location = New System.Drawing.Point(6, 28)
        Me.EditBox3.Name = "EditBox3"
        Me.EditBox3.Size = New System.Drawing.Size(48, 20)
        Me.EditBox3.TabIndex = 2
        Me.EditBox3.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox9
        '
        Me.EditBox9.Location = New System.Drawing.Point(164, 28)
        Me.EditBox9.Name = "EditBox9"
        Me.EditBox9.Size = New System.Drawing.Size(39, 20)
        Me.EditBox9.TabIndex = 2
        Me.EditBox9.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox8
        '
        Me.EditBox8.Location = New System.Drawing.Point(82, 28)
        Me.EditBox8.Name = "EditBox8"
        Me.EditBox8.Size = New System.Drawing.Size(39, 20)
        Me.EditBox8.TabIndex = 2
        Me.EditBox8.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox7
        '
        Me.EditBox7.Location = New System.Drawing.Point(9, 28)
        Me.EditBox7.Name = "EditBox7"
        Me.EditBox7.Size = New System.Drawing.Size(39, 20)
        Me.EditBox7.TabIndex = 2
        Me.EditBox7.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox6
        '
        Me.EditBox6.Location = New System.Drawing.Point(164, 28)
        Me.EditBox6.Name = "EditBox6"
        Me.EditBox6.Size = New System.Drawing.Size(39, 20)
        Me.EditBox6.TabIndex = 2
        Me.EditBox6.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox5
        '
        Me.EditBox5.Location = New System.Drawing.Point(82, 28)
        Me.EditBox5.Name = "EditBox5"
        Me.EditBox5.Size = New System.Drawing.Size(39, 20)
        Me.EditBox5.TabIndex = 2
        Me.EditBox5.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditBox4
        '
        Me.EditBox4.Location = New System.Drawing.Point(9, 28)
        Me.EditBox4.Name = "EditBox4"
        Me.EditBox4.Size = New System.Drawing.Size(39, 20)
        Me.EditBox4.TabIndex = 2
        Me.EditBox4.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FrmStage580
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.ClientSize = New System.Drawing.Size(950, 649)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MinimizeBox = False
        Me.Name = "FrmStage580"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.Text = "فرم 580"
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpInfo.ResumeLayout(False)
        Me.TbpInfo.PerformLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConnectPrs.ResumeLayout(False)
        Me.GrpConnectPrs.PerformLayout()
        CType(Me.GrpHesab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHesab.ResumeLayout(False)
        Me.GrpHesab.PerformLayout()
        CType(Me.grpMadrak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMadrak.ResumeLayout(False)
        Me.grpMadrak.PerformLayout()
        CType(Me.GrpLastHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLastHokm.ResumeLayout(False)
        Me.GrpLastHokm.PerformLayout()
        CType(Me.GrpShenasname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpShenasname.ResumeLayout(False)
        Me.GrpShenasname.PerformLayout()
        Me.TbpOther.ResumeLayout(False)
        Me.TbpOther.PerformLayout()
        CType(Me.GrpBimeSalamat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBimeSalamat.ResumeLayout(False)
        Me.GrpBimeSalamat.PerformLayout()
        CType(Me.NumThree_TbInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTwo_TbInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOne_TbInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPrimary_TbInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdinfoTakafol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpTwo.ResumeLayout(False)
        CType(Me.GrdinfoFour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpOne.ResumeLayout(False)
        CType(Me.GrpBedehiJanbazan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBedehiJanbazan.ResumeLayout(False)
        Me.GrpBedehiJanbazan.PerformLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSanavat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSanavat.ResumeLayout(False)
        Me.GrpSanavat.PerformLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpThree.ResumeLayout(False)
        CType(Me.GrdVares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdMng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMenuTakafol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    
End Class
