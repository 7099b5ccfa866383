Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GrdInfoPrs_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm580ForRegisterCalrorio))
        Me.LblPerseneli = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.TxtCmeli = New System.Windows.Forms.TextBox
        Me.LblFamily = New System.Windows.Forms.Label
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.TxtShShenasname = New System.Windows.Forms.TextBox
        Me.LblCodeMeli = New System.Windows.Forms.Label
        Me.LblFather = New System.Windows.Forms.Label
        Me.TxtNFather = New System.Windows.Forms.TextBox
        Me.LblShenas = New System.Windows.Forms.Label
        Me.TxtShMostakhdem = New System.Windows.Forms.TextBox
        Me.LblshMostakhdem = New System.Windows.Forms.Label
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.CkbAll = New Janus.Windows.EditControls.UICheckBox
        Me.WbrRenneto = New System.Windows.Forms.WebBrowser
        Me.TbMain = New Janus.Windows.UI.Tab.UITab
        Me.TbpSelectPrs = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdInfoPrs = New Janus.Windows.GridEX.GridEX
        Me.TbpForm580 = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpHeader = New Janus.Windows.EditControls.UIGroupBox
        Me.LbDtBorn = New System.Windows.Forms.Label
        Me.CmbTaahol = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblJensiat = New System.Windows.Forms.Label
        Me.LblMsodor = New System.Windows.Forms.Label
        Me.TxtMborn = New System.Windows.Forms.TextBox
        Me.txtDtBorn = New System.Windows.Forms.TextBox
        Me.TxtMsodor = New System.Windows.Forms.TextBox
        Me.CmbJensiat = New System.Windows.Forms.ComboBox
        Me.TbForm580 = New Janus.Windows.UI.Tab.UITab
        Me.TbpTwo = New Janus.Windows.UI.Tab.UITabPage
        Me.TbFormTwo = New Janus.Windows.UI.Tab.UITab
        Me.TbpFormTwo_One = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpOne = New Janus.Windows.EditControls.UIGroupBox
        Me.GrpBime = New System.Windows.Forms.GroupBox
        Me.TxtOne_RozBime = New System.Windows.Forms.TextBox
        Me.LblOne_RozBime = New System.Windows.Forms.TextBox
        Me.LblOne_SalBime = New System.Windows.Forms.TextBox
        Me.TxtOne_MahBime = New System.Windows.Forms.TextBox
        Me.TxtOne_SalBime = New System.Windows.Forms.TextBox
        Me.LblOne_MahBime = New System.Windows.Forms.TextBox
        Me.GrpKhedmat = New System.Windows.Forms.GroupBox
        Me.TxtOne_Roz = New System.Windows.Forms.TextBox
        Me.LblOne_Roz = New System.Windows.Forms.TextBox
        Me.TxtOne_Mah = New System.Windows.Forms.TextBox
        Me.LblOne_Mah = New System.Windows.Forms.TextBox
        Me.TxtOne_Sal = New System.Windows.Forms.TextBox
        Me.LblOne_Sal = New System.Windows.Forms.TextBox
        Me.TxtOne_DtEnd = New System.Windows.Forms.TextBox
        Me.TxtOne_DtStart = New System.Windows.Forms.TextBox
        Me.TxtOne_SharheBime = New System.Windows.Forms.TextBox
        Me.TxtOne_Sharhe = New System.Windows.Forms.TextBox
        Me.LblOne_SharheBime = New System.Windows.Forms.TextBox
        Me.LblOne_Sharhe = New System.Windows.Forms.TextBox
        Me.LblOne_DtStart = New System.Windows.Forms.TextBox
        Me.LblOne_DtEnd = New System.Windows.Forms.TextBox
        Me.grdInfoOne = New Janus.Windows.GridEX.GridEX
        Me.TbpFormTwo_Two = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpTwo = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtTwo_Roz = New System.Windows.Forms.TextBox
        Me.LblTwo_Roz = New System.Windows.Forms.TextBox
        Me.TxtTwo_DtEnd = New System.Windows.Forms.TextBox
        Me.TxtTwo_Mah = New System.Windows.Forms.TextBox
        Me.TxtTwo_DtStart = New System.Windows.Forms.TextBox
        Me.LblTwo_Mah = New System.Windows.Forms.TextBox
        Me.TxtTwo_Sharhe = New System.Windows.Forms.TextBox
        Me.TxtTwo_Sal = New System.Windows.Forms.TextBox
        Me.LblTwo_Sharhe = New System.Windows.Forms.TextBox
        Me.LblTwo_Sal = New System.Windows.Forms.TextBox
        Me.LblTwo_DtStart = New System.Windows.Forms.TextBox
        Me.LblTwo_DtEnd = New System.Windows.Forms.TextBox
        Me.GrdinfoTwo = New Janus.Windows.GridEX.GridEX
        Me.TbpFormTwo_Three = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpThree = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtThree_Roz = New System.Windows.Forms.TextBox
        Me.LblThree_Roz = New System.Windows.Forms.TextBox
        Me.TxtThree_DtEnd = New System.Windows.Forms.TextBox
        Me.TxtThree_Mah = New System.Windows.Forms.TextBox
        Me.TxtThree_DtStart = New System.Windows.Forms.TextBox
        Me.LblThree_Mah = New System.Windows.Forms.TextBox
        Me.TxtThree_Sharhe = New System.Windows.Forms.TextBox
        Me.TxtThree_Sal = New System.Windows.Forms.TextBox
        Me.LblThree_Sharhe = New System.Windows.Forms.TextBox
        Me.LblThree_Sal = New System.Windows.Forms.TextBox
        Me.LblThree_DtStart = New System.Windows.Forms.TextBox
        Me.LblThree_DtEnd = New System.Windows.Forms.TextBox
        Me.GrdinfoThree = New Janus.Windows.GridEX.GridEX
        Me.TbpFormTwo_Four = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpFour = New Janus.Windows.EditControls.UIGroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblFour_DtMadrak = New System.Windows.Forms.TextBox
        Me.LblFour_DtVariz = New System.Windows.Forms.TextBox
        Me.TxtFour_DtMadrak = New System.Windows.Forms.TextBox
        Me.TxtFour_DtVariz = New System.Windows.Forms.TextBox
        Me.TxtFour_SnMadrak = New System.Windows.Forms.TextBox
        Me.LblFour_SnMadrak = New System.Windows.Forms.TextBox
        Me.txtFour_DayToDay = New System.Windows.Forms.TextBox
        Me.LblFour_DayToDay = New System.Windows.Forms.TextBox
        Me.TxtFour_Roz = New System.Windows.Forms.TextBox
        Me.TxtFour_Tozih = New System.Windows.Forms.TextBox
        Me.LblFour_Roz = New System.Windows.Forms.TextBox
        Me.LblFour_Tozih = New System.Windows.Forms.TextBox
        Me.TxtFour_Mabna = New System.Windows.Forms.TextBox
        Me.TxtFour_Bedehi = New System.Windows.Forms.TextBox
        Me.TxtFour_DtEnd = New System.Windows.Forms.TextBox
        Me.TxtFour_Mah = New System.Windows.Forms.TextBox
        Me.TxtFour_DtStart = New System.Windows.Forms.TextBox
        Me.LblFour_Mah = New System.Windows.Forms.TextBox
        Me.TxtFour_Sharhe = New System.Windows.Forms.TextBox
        Me.TxtFour_Sal = New System.Windows.Forms.TextBox
        Me.LblFour_Sharhe = New System.Windows.Forms.TextBox
        Me.LblFour_Mabna = New System.Windows.Forms.TextBox
        Me.LblFour_Bedehi = New System.Windows.Forms.TextBox
        Me.LblFour_Sal = New System.Windows.Forms.TextBox
        Me.LblFour_DtStart = New System.Windows.Forms.TextBox
        Me.LblFour_DtEnd = New System.Windows.Forms.TextBox
        Me.grdInfoFour = New Janus.Windows.GridEX.GridEX
        Me.TbpOne = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpHokm = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbPost_Calrorio_Hokm = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodePost_Calrorio_Hokm = New Janus.Windows.EditControls.UIComboBox
        Me.TxtRankHokm = New System.Windows.Forms.TextBox
        Me.TxtFogholadeSakhtiKar = New System.Windows.Forms.TextBox
        Me.TxtFogholadeIsargari = New System.Windows.Forms.TextBox
        Me.TxtFogholadeNeshanDolati = New System.Windows.Forms.TextBox
        Me.LblFogholadeNeshanDolati = New System.Windows.Forms.TextBox
        Me.LblFogholadeShoghl = New System.Windows.Forms.TextBox
        Me.TxtFogholadeShoghl = New System.Windows.Forms.TextBox
        Me.LblMsum = New System.Windows.Forms.TextBox
        Me.LblFogholadeSakhtiKar = New System.Windows.Forms.TextBox
        Me.TxtKhGang = New System.Windows.Forms.TextBox
        Me.LblFogholadeRotbeBandi = New System.Windows.Forms.TextBox
        Me.LblKhGang = New System.Windows.Forms.TextBox
        Me.LblFogholadeIsargari = New System.Windows.Forms.TextBox
        Me.LblTadil = New System.Windows.Forms.TextBox
        Me.LblTafavotTatbigh = New System.Windows.Forms.TextBox
        Me.TxtTafavotTatbigh = New System.Windows.Forms.TextBox
        Me.LblBandYe = New System.Windows.Forms.TextBox
        Me.LblVige = New System.Windows.Forms.TextBox
        Me.LblFogholadeTakhassosi = New System.Windows.Forms.TextBox
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12 = New System.Windows.Forms.TextBox
        Me.LblTarmim = New System.Windows.Forms.TextBox
        Me.TxtShaghel = New System.Windows.Forms.TextBox
        Me.TxtPer = New System.Windows.Forms.TextBox
        Me.TxtFogholadeModiriat = New System.Windows.Forms.TextBox
        Me.LblShaghel = New System.Windows.Forms.TextBox
        Me.TxtBandYe = New System.Windows.Forms.TextBox
        Me.TxtFogholadeTakhassosi = New System.Windows.Forms.TextBox
        Me.TxtTadil = New System.Windows.Forms.TextBox
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12 = New System.Windows.Forms.TextBox
        Me.TxtMsum = New System.Windows.Forms.TextBox
        Me.TxtFogholadeRotbeBandi = New System.Windows.Forms.TextBox
        Me.TxtVige = New System.Windows.Forms.TextBox
        Me.TxtTarmim = New System.Windows.Forms.TextBox
        Me.TxtShoghl = New System.Windows.Forms.TextBox
        Me.TxtDtEnd = New System.Windows.Forms.TextBox
        Me.TxtPostHokm = New System.Windows.Forms.TextBox
        Me.TxtRotbeHokm = New System.Windows.Forms.TextBox
        Me.LblPer = New System.Windows.Forms.TextBox
        Me.LblFogholadeModiriat = New System.Windows.Forms.TextBox
        Me.TxtDtStart = New System.Windows.Forms.TextBox
        Me.TxtTabagheHokm = New System.Windows.Forms.TextBox
        Me.LblCodePost_Calrorio_Hokm = New System.Windows.Forms.TextBox
        Me.LblShoghl = New System.Windows.Forms.TextBox
        Me.LblTabagheHokm = New System.Windows.Forms.TextBox
        Me.LblRankHokm = New System.Windows.Forms.TextBox
        Me.LblRotbeHokm = New System.Windows.Forms.TextBox
        Me.LblDtStart = New System.Windows.Forms.TextBox
        Me.LblDtEnd = New System.Windows.Forms.TextBox
        Me.grdinfo = New Janus.Windows.GridEX.GridEX
        Me.TbpThree = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpVares = New Janus.Windows.EditControls.UIGroupBox
        Me.CkbVared_BandG = New Janus.Windows.EditControls.UICheckBox
        Me.CkbVares_Daneshjo = New Janus.Windows.EditControls.UICheckBox
        Me.TxtVares_MSodor = New System.Windows.Forms.TextBox
        Me.TxtVares_CShobe = New System.Windows.Forms.TextBox
        Me.TxtVares_Shahrestan = New System.Windows.Forms.TextBox
        Me.LblVares_Shahrestan = New System.Windows.Forms.TextBox
        Me.LblVares_Sahm = New System.Windows.Forms.TextBox
        Me.TxtVares_Sahm = New System.Windows.Forms.TextBox
        Me.TxtVares_NShobe = New System.Windows.Forms.TextBox
        Me.LblVares_NShobe = New System.Windows.Forms.TextBox
        Me.LblVares_CShobe = New System.Windows.Forms.TextBox
        Me.LblVares_ShHesab = New System.Windows.Forms.TextBox
        Me.TxtVares_ShHesab = New System.Windows.Forms.TextBox
        Me.TxtVares_NBank = New System.Windows.Forms.TextBox
        Me.TxtVares_NFather = New System.Windows.Forms.TextBox
        Me.TxtVares_Jensiat = New System.Windows.Forms.TextBox
        Me.LblVares_NBank = New System.Windows.Forms.TextBox
        Me.TxtVares_Nesbat = New System.Windows.Forms.TextBox
        Me.TxtVares_Family = New System.Windows.Forms.TextBox
        Me.TxtVares_ShSh = New System.Windows.Forms.TextBox
        Me.LblVares_NFather = New System.Windows.Forms.TextBox
        Me.LblVares_Jensiat = New System.Windows.Forms.TextBox
        Me.TxtVares_Name = New System.Windows.Forms.TextBox
        Me.TxtVares_CMeli = New System.Windows.Forms.TextBox
        Me.TxtVares_DtBorn = New System.Windows.Forms.TextBox
        Me.LblVares_DtBorn = New System.Windows.Forms.TextBox
        Me.LblVares_Nesbat = New System.Windows.Forms.TextBox
        Me.LblVares_CMeli = New System.Windows.Forms.TextBox
        Me.LblVares_MSodor = New System.Windows.Forms.TextBox
        Me.LblVares_ShSh = New System.Windows.Forms.TextBox
        Me.LblVares_Name = New System.Windows.Forms.TextBox
        Me.LblVares_Family = New System.Windows.Forms.TextBox
        Me.GrdInfoVares = New Janus.Windows.GridEX.GridEX
        Me.TbpInfo = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtChildNo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtTabagheTashvighi = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtGorohTashvighi = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtGorohErfaghi = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblChildNo = New System.Windows.Forms.Label
        Me.NumRozTajil = New System.Windows.Forms.NumericUpDown
        Me.NumMahTajil = New System.Windows.Forms.NumericUpDown
        Me.NumSalTajil = New System.Windows.Forms.NumericUpDown
        Me.LblSalTajil = New System.Windows.Forms.Label
        Me.LblTabagheTashvighi = New System.Windows.Forms.Label
        Me.LblMahTajil = New System.Windows.Forms.Label
        Me.LblRozTajil = New System.Windows.Forms.Label
        Me.LblGorohErfaghi = New System.Windows.Forms.Label
        Me.LblGorohTashvighi = New System.Windows.Forms.Label
        Me.cmbMostanad = New Janus.Windows.EditControls.UIComboBox
        Me.grpMadrak = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbReshteMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodeReshteMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodeMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.CmbMadrakCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.TxtMadrak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtReshteMadrak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox
        Me.LblReshteMadrakCalrorio = New System.Windows.Forms.Label
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.LblMadrakCalrorio = New System.Windows.Forms.Label
        Me.LblDtMadrak = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.GrpLastHokm = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbNamePost = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodePost = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodePostCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.CmbPostCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.TxtGradeRotbe = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtTabagheh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CmbBimebAZNESHASTEGI = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRank = New Janus.Windows.EditControls.UIComboBox
        Me.CmbPerfectTalent = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTypeEstekhdam = New Janus.Windows.EditControls.UIComboBox
        Me.CmbIsar = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRaste = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbe = New Janus.Windows.EditControls.UIComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LblRotbe = New System.Windows.Forms.Label
        Me.LblIsar = New System.Windows.Forms.Label
        Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox
        Me.LblPerfectTalent = New System.Windows.Forms.Label
        Me.LblTabaghe = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblEsrekhdam = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblPost = New System.Windows.Forms.Label
        Me.LblDtEstekhdam = New System.Windows.Forms.Label
        Me.LblRaste = New System.Windows.Forms.Label
        Me.GrpBank = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtNBank = New Janus.Windows.EditControls.UIComboBox
        Me.LblNbank = New System.Windows.Forms.Label
        Me.LblcodeShobe = New System.Windows.Forms.Label
        Me.LblNameShobe = New System.Windows.Forms.Label
        Me.txtShHesab = New System.Windows.Forms.TextBox
        Me.LblShHesab = New System.Windows.Forms.Label
        Me.TxtCshobe = New System.Windows.Forms.TextBox
        Me.TxtNshobe = New System.Windows.Forms.TextBox
        Me.GrpBimeTakmili = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtDarman = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CkbDarman = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GrpDastgah = New Janus.Windows.EditControls.UIGroupBox
        Me.Cmb_Calrorio_CodeMsodor = New Janus.Windows.EditControls.UIComboBox
        Me.Cmb_Calrorio_CodeShahrestanMantaghe = New Janus.Windows.EditControls.UIComboBox
        Me.CmbCodeDastgahCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.Cmb_Calrorio_Msodor = New Janus.Windows.EditControls.UIComboBox
        Me.Cmb_Calrorio_ShahrestanMantaghe = New Janus.Windows.EditControls.UIComboBox
        Me.CmbDastgahCalrorio = New Janus.Windows.EditControls.UIComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GrpShenasname = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtSeriHarf = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSeriNumber = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSerial = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GrpConnectPrs = New Janus.Windows.EditControls.UIGroupBox
        Me.Txtmob = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtKPosti = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtTel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtAddress = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.LblMob = New System.Windows.Forms.Label
        Me.LblTel = New System.Windows.Forms.Label
        Me.CmbRegionShahrdari_TbPrs = New Janus.Windows.EditControls.UIComboBox
        Me.LblAddress = New System.Windows.Forms.Label
        Me.LblKPosti = New System.Windows.Forms.Label
        Me.LblMsBargharari = New System.Windows.Forms.Label
        Me.TbpCalrorio = New Janus.Windows.UI.Tab.UITabPage
        Me.WbrMain = New System.Windows.Forms.WebBrowser
        Me.LblVares = New System.Windows.Forms.Label
        Me.Lbl39 = New System.Windows.Forms.Label
        Me.Lbl38 = New System.Windows.Forms.Label
        Me.Lbl37 = New System.Windows.Forms.Label
        Me.Lbl36 = New System.Windows.Forms.Label
        Me.LblHokm = New System.Windows.Forms.Label
        Me.LblInfoMain = New System.Windows.Forms.Label
        Me.LblInfoHoviati = New System.Windows.Forms.Label
        Me.LnkCalrorio = New System.Windows.Forms.LinkLabel
        Me.GrdInfoError = New Janus.Windows.GridEX.GridEX
        Me.LnkVares = New System.Windows.Forms.LinkLabel
        Me.Lnk39 = New System.Windows.Forms.LinkLabel
        Me.Lnk38 = New System.Windows.Forms.LinkLabel
        Me.Lnk37 = New System.Windows.Forms.LinkLabel
        Me.Lnk36 = New System.Windows.Forms.LinkLabel
        Me.LnkHokm = New System.Windows.Forms.LinkLabel
        Me.LnkInfoMain = New System.Windows.Forms.LinkLabel
        Me.LnkInfoHoviati = New System.Windows.Forms.LinkLabel
        Me.PrgInfoHoviati = New Janus.Windows.EditControls.UIProgressBar
        Me.PrgInfoMain = New Janus.Windows.EditControls.UIProgressBar
        Me.PrgHokm = New Janus.Windows.EditControls.UIProgressBar
        Me.Prg36 = New Janus.Windows.EditControls.UIProgressBar
        Me.PrgVares = New Janus.Windows.EditControls.UIProgressBar
        Me.Prg39 = New Janus.Windows.EditControls.UIProgressBar
        Me.Prg38 = New Janus.Windows.EditControls.UIProgressBar
        Me.Prg37 = New Janus.Windows.EditControls.UIProgressBar
        Me.BtnLevel = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.TmrMessage = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        Me.TbpSelectPrs.SuspendLayout()
        CType(Me.GrdInfoPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpForm580.SuspendLayout()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.TbForm580, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbForm580.SuspendLayout()
        Me.TbpTwo.SuspendLayout()
        CType(Me.TbFormTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbFormTwo.SuspendLayout()
        Me.TbpFormTwo_One.SuspendLayout()
        CType(Me.GrpOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOne.SuspendLayout()
        Me.GrpBime.SuspendLayout()
        Me.GrpKhedmat.SuspendLayout()
        CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormTwo_Two.SuspendLayout()
        CType(Me.GrpTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTwo.SuspendLayout()
        CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormTwo_Three.SuspendLayout()
        CType(Me.GrpThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpThree.SuspendLayout()
        CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpFormTwo_Four.SuspendLayout()
        CType(Me.GrpFour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFour.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdInfoFour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpOne.SuspendLayout()
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokm.SuspendLayout()
        CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpThree.SuspendLayout()
        CType(Me.GrpVares, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpVares.SuspendLayout()
        CType(Me.GrdInfoVares, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpInfo.SuspendLayout()
        CType(Me.NumRozTajil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMahTajil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSalTajil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMadrak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMadrak.SuspendLayout()
        CType(Me.GrpLastHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLastHokm.SuspendLayout()
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBank.SuspendLayout()
        CType(Me.GrpBimeTakmili, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBimeTakmili.SuspendLayout()
        CType(Me.GrpDastgah, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDastgah.SuspendLayout()
        CType(Me.GrpShenasname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpShenasname.SuspendLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConnectPrs.SuspendLayout()
        Me.TbpCalrorio.SuspendLayout()
        CType(Me.GrdInfoError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.BackColor = System.Drawing.Color.Transparent
        Me.LblPerseneli.Location = New System.Drawing.Point(1095, 20)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(69, 13)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(1009, 17)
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
        Me.LblName.Location = New System.Drawing.Point(931, 20)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(27, 13)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(814, 18)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(111, 21)
        Me.TxtName.TabIndex = 1
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(435, 47)
        Me.TxtCmeli.MaxLength = 10
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.ReadOnly = True
        Me.TxtCmeli.Size = New System.Drawing.Size(95, 21)
        Me.TxtCmeli.TabIndex = 9
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.BackColor = System.Drawing.Color.Transparent
        Me.LblFamily.Location = New System.Drawing.Point(710, 20)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(75, 13)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(593, 17)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(111, 21)
        Me.TxtFamily.TabIndex = 2
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.Location = New System.Drawing.Point(814, 47)
        Me.TxtShShenasname.MaxLength = 10
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.ReadOnly = True
        Me.TxtShShenasname.Size = New System.Drawing.Size(82, 21)
        Me.TxtShShenasname.TabIndex = 7
        '
        'LblCodeMeli
        '
        Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodeMeli.AutoSize = True
        Me.LblCodeMeli.BackColor = System.Drawing.Color.Transparent
        Me.LblCodeMeli.Location = New System.Drawing.Point(536, 53)
        Me.LblCodeMeli.Name = "LblCodeMeli"
        Me.LblCodeMeli.Size = New System.Drawing.Size(52, 13)
        Me.LblCodeMeli.TabIndex = 0
        Me.LblCodeMeli.Text = " كد ملی :"
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.BackColor = System.Drawing.Color.Transparent
        Me.LblFather.Location = New System.Drawing.Point(536, 20)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(46, 13)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(435, 17)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(95, 21)
        Me.TxtNFather.TabIndex = 3
        '
        'LblShenas
        '
        Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShenas.AutoSize = True
        Me.LblShenas.BackColor = System.Drawing.Color.Transparent
        Me.LblShenas.Location = New System.Drawing.Point(902, 50)
        Me.LblShenas.Name = "LblShenas"
        Me.LblShenas.Size = New System.Drawing.Size(98, 13)
        Me.LblShenas.TabIndex = 0
        Me.LblShenas.Text = " شماره شناسنامه :"
        '
        'TxtShMostakhdem
        '
        Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShMostakhdem.Location = New System.Drawing.Point(593, 47)
        Me.TxtShMostakhdem.MaxLength = 10
        Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
        Me.TxtShMostakhdem.ReadOnly = True
        Me.TxtShMostakhdem.Size = New System.Drawing.Size(111, 21)
        Me.TxtShMostakhdem.TabIndex = 5
        '
        'LblshMostakhdem
        '
        Me.LblshMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblshMostakhdem.AutoSize = True
        Me.LblshMostakhdem.BackColor = System.Drawing.Color.Transparent
        Me.LblshMostakhdem.Location = New System.Drawing.Point(710, 53)
        Me.LblshMostakhdem.Name = "LblshMostakhdem"
        Me.LblshMostakhdem.Size = New System.Drawing.Size(89, 13)
        Me.LblshMostakhdem.TabIndex = 0
        Me.LblshMostakhdem.Text = "شماره مستخدم :"
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.CkbAll)
        Me.GrpBack.Controls.Add(Me.WbrRenneto)
        Me.GrpBack.Controls.Add(Me.TbMain)
        Me.GrpBack.Controls.Add(Me.BtnLevel)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(1186, 632)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CkbAll
        '
        Me.CkbAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbAll.AutoSize = True
        Me.CkbAll.BackColor = System.Drawing.Color.Transparent
        Me.CkbAll.Location = New System.Drawing.Point(1073, 601)
        Me.CkbAll.Name = "CkbAll"
        Me.CkbAll.Size = New System.Drawing.Size(109, 18)
        Me.CkbAll.TabIndex = 18
        Me.CkbAll.Text = "نمایش همه فرم ها"
        '
        'WbrRenneto
        '
        Me.WbrRenneto.AllowWebBrowserDrop = False
        Me.WbrRenneto.Location = New System.Drawing.Point(379, 596)
        Me.WbrRenneto.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrRenneto.Name = "WbrRenneto"
        Me.WbrRenneto.ScriptErrorsSuppressed = True
        Me.WbrRenneto.Size = New System.Drawing.Size(677, 23)
        Me.WbrRenneto.TabIndex = 17
        Me.WbrRenneto.Url = New System.Uri("https://licensing.example/Mojavez", System.UriKind.Absolute)
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TbMain.Location = New System.Drawing.Point(3, 3)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.Size = New System.Drawing.Size(1180, 588)
        Me.TbMain.TabIndex = 16
        Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpSelectPrs, Me.TbpForm580, Me.TbpCalrorio})
        Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpSelectPrs
        '
        Me.TbpSelectPrs.Controls.Add(Me.GrdInfoPrs)
        Me.TbpSelectPrs.Key = "TbpSelectPrs"
        Me.TbpSelectPrs.Location = New System.Drawing.Point(1, 21)
        Me.TbpSelectPrs.Name = "TbpSelectPrs"
        Me.TbpSelectPrs.Size = New System.Drawing.Size(1178, 566)
        Me.TbpSelectPrs.TabStop = True
        Me.TbpSelectPrs.Text = "انتخاب پرسنل"
        '
        'GrdInfoPrs
        '
        Me.GrdInfoPrs.AllowCardSizing = False
        Me.GrdInfoPrs.AllowColumnDrag = False
        Me.GrdInfoPrs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoPrs.ColumnAutoResize = True
        GrdInfoPrs_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoPrs_DesignTimeLayout.LayoutString")
        Me.GrdInfoPrs.DesignTimeLayout = GrdInfoPrs_DesignTimeLayout
        Me.GrdInfoPrs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoPrs.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GrdInfoPrs.FilterRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrdInfoPrs.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdInfoPrs.GroupByBoxVisible = False
        Me.GrdInfoPrs.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoPrs.Name = "GrdInfoPrs"
        Me.GrdInfoPrs.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoPrs.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfoPrs.Size = New System.Drawing.Size(1178, 566)
        Me.GrdInfoPrs.TabIndex = 1
        Me.GrdInfoPrs.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpForm580
        '
        Me.TbpForm580.Controls.Add(Me.GrpHeader)
        Me.TbpForm580.Controls.Add(Me.TbForm580)
        Me.TbpForm580.Key = "TbpForm580"
        Me.TbpForm580.Location = New System.Drawing.Point(1, 21)
        Me.TbpForm580.Name = "TbpForm580"
        Me.TbpForm580.Size = New System.Drawing.Size(1178, 566)
        Me.TbpForm580.TabStop = True
        Me.TbpForm580.Text = "فرم 580"
        '
        'GrpHeader
        '
        Me.GrpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHeader.AutoScroll = True
        Me.GrpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpHeader.Controls.Add(Me.LbDtBorn)
        Me.GrpHeader.Controls.Add(Me.CmbTaahol)
        Me.GrpHeader.Controls.Add(Me.Label19)
        Me.GrpHeader.Controls.Add(Me.Label7)
        Me.GrpHeader.Controls.Add(Me.LblJensiat)
        Me.GrpHeader.Controls.Add(Me.LblMsodor)
        Me.GrpHeader.Controls.Add(Me.TxtMborn)
        Me.GrpHeader.Controls.Add(Me.txtDtBorn)
        Me.GrpHeader.Controls.Add(Me.TxtMsodor)
        Me.GrpHeader.Controls.Add(Me.CmbJensiat)
        Me.GrpHeader.Controls.Add(Me.LblPerseneli)
        Me.GrpHeader.Controls.Add(Me.TxtCode)
        Me.GrpHeader.Controls.Add(Me.LblName)
        Me.GrpHeader.Controls.Add(Me.LblshMostakhdem)
        Me.GrpHeader.Controls.Add(Me.LblFamily)
        Me.GrpHeader.Controls.Add(Me.TxtNFather)
        Me.GrpHeader.Controls.Add(Me.LblShenas)
        Me.GrpHeader.Controls.Add(Me.TxtShMostakhdem)
        Me.GrpHeader.Controls.Add(Me.TxtFamily)
        Me.GrpHeader.Controls.Add(Me.LblFather)
        Me.GrpHeader.Controls.Add(Me.TxtName)
        Me.GrpHeader.Controls.Add(Me.TxtCmeli)
        Me.GrpHeader.Controls.Add(Me.LblCodeMeli)
        Me.GrpHeader.Controls.Add(Me.TxtShShenasname)
        Me.GrpHeader.Location = New System.Drawing.Point(3, 3)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1172, 80)
        Me.GrpHeader.TabIndex = 15
        Me.GrpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LbDtBorn
        '
        Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbDtBorn.AutoSize = True
        Me.LbDtBorn.BackColor = System.Drawing.Color.Transparent
        Me.LbDtBorn.Location = New System.Drawing.Point(367, 50)
        Me.LbDtBorn.Name = "LbDtBorn"
        Me.LbDtBorn.Size = New System.Drawing.Size(58, 13)
        Me.LbDtBorn.TabIndex = 16
        Me.LbDtBorn.Text = " تاريخ تولد :"
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaahol.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTaahol.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTaahol.Enabled = False
        Me.CmbTaahol.FormattingEnabled = True
        Me.CmbTaahol.Location = New System.Drawing.Point(114, 50)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(77, 21)
        Me.CmbTaahol.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(194, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = " وضعیت تاهل :"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(1100, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = " محل تولد :"
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.AutoSize = True
        Me.LblJensiat.BackColor = System.Drawing.Color.Transparent
        Me.LblJensiat.Location = New System.Drawing.Point(198, 21)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(54, 13)
        Me.LblJensiat.TabIndex = 14
        Me.LblJensiat.Text = " جنسیت :"
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.AutoSize = True
        Me.LblMsodor.BackColor = System.Drawing.Color.Transparent
        Me.LblMsodor.Location = New System.Drawing.Point(367, 21)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(65, 13)
        Me.LblMsodor.TabIndex = 10
        Me.LblMsodor.Text = " محل صدور :"
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Location = New System.Drawing.Point(1009, 47)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.ReadOnly = True
        Me.TxtMborn.Size = New System.Drawing.Size(85, 21)
        Me.TxtMborn.TabIndex = 13
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.Location = New System.Drawing.Point(276, 45)
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.ReadOnly = True
        Me.txtDtBorn.Size = New System.Drawing.Size(85, 21)
        Me.txtDtBorn.TabIndex = 12
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(276, 18)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.ReadOnly = True
        Me.TxtMsodor.Size = New System.Drawing.Size(85, 21)
        Me.TxtMsodor.TabIndex = 12
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.Enabled = False
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Location = New System.Drawing.Point(115, 18)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(77, 21)
        Me.CmbJensiat.TabIndex = 15
        '
        'TbForm580
        '
        Me.TbForm580.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TbForm580.Location = New System.Drawing.Point(3, 89)
        Me.TbForm580.Name = "TbForm580"
        Me.TbForm580.Size = New System.Drawing.Size(1172, 474)
        Me.TbForm580.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.Image
        Me.TbForm580.TabIndex = 0
        Me.TbForm580.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpTwo, Me.TbpOne, Me.TbpThree, Me.TbpInfo})
        Me.TbForm580.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpTwo
        '
        Me.TbpTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TbpTwo.Controls.Add(Me.TbFormTwo)
        Me.TbpTwo.Location = New System.Drawing.Point(1, 21)
        Me.TbpTwo.Name = "TbpTwo"
        Me.TbpTwo.Size = New System.Drawing.Size(1170, 452)
        Me.TbpTwo.TabStop = True
        Me.TbpTwo.Text = "سوابق خدمتی"
        '
        'TbFormTwo
        '
        Me.TbFormTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbFormTwo.FirstTabOffset = 5
        Me.TbFormTwo.Location = New System.Drawing.Point(0, 0)
        Me.TbFormTwo.MultiLine = True
        Me.TbFormTwo.Name = "TbFormTwo"
        Me.TbFormTwo.PageBorder = Janus.Windows.UI.Tab.PageBorder.Raised
        Me.TbFormTwo.Size = New System.Drawing.Size(1170, 452)
        Me.TbFormTwo.TabIndex = 19
        Me.TbFormTwo.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpFormTwo_One, Me.TbpFormTwo_Two, Me.TbpFormTwo_Three, Me.TbpFormTwo_Four})
        Me.TbFormTwo.TabStripOffset = 6
        Me.TbFormTwo.TextOrientation = Janus.Windows.UI.Tab.TextOrientation.Horizontal
        Me.TbFormTwo.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpFormTwo_One
        '
        Me.TbpFormTwo_One.Controls.Add(Me.GrpOne)
        Me.TbpFormTwo_One.Controls.Add(Me.grdInfoOne)
        Me.TbpFormTwo_One.Location = New System.Drawing.Point(0, 42)
        Me.TbpFormTwo_One.Name = "TbpFormTwo_One"
        Me.TbpFormTwo_One.Size = New System.Drawing.Size(1170, 410)
        Me.TbpFormTwo_One.TabStop = True
        Me.TbpFormTwo_One.Text = "سوابق خدمت رسمي/غيررسمي/غيردولتي/ارفاقي"
        '
        'GrpOne
        '
        Me.GrpOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpOne.AutoScroll = True
        Me.GrpOne.BackColor = System.Drawing.Color.Transparent
        Me.GrpOne.Controls.Add(Me.GrpBime)
        Me.GrpOne.Controls.Add(Me.GrpKhedmat)
        Me.GrpOne.Controls.Add(Me.TxtOne_DtEnd)
        Me.GrpOne.Controls.Add(Me.TxtOne_DtStart)
        Me.GrpOne.Controls.Add(Me.TxtOne_SharheBime)
        Me.GrpOne.Controls.Add(Me.TxtOne_Sharhe)
        Me.GrpOne.Controls.Add(Me.LblOne_SharheBime)
        Me.GrpOne.Controls.Add(Me.LblOne_Sharhe)
        Me.GrpOne.Controls.Add(Me.LblOne_DtStart)
        Me.GrpOne.Controls.Add(Me.LblOne_DtEnd)
        Me.GrpOne.Location = New System.Drawing.Point(10, 267)
        Me.GrpOne.Name = "GrpOne"
        Me.GrpOne.Size = New System.Drawing.Size(1149, 140)
        Me.GrpOne.TabIndex = 65
        Me.GrpOne.Text = "اطلاعات حکم انتخاب شده"
        Me.GrpOne.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeWinXP
        '
        'GrpBime
        '
        Me.GrpBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBime.BackColor = System.Drawing.Color.Transparent
        Me.GrpBime.Controls.Add(Me.TxtOne_RozBime)
        Me.GrpBime.Controls.Add(Me.LblOne_RozBime)
        Me.GrpBime.Controls.Add(Me.LblOne_SalBime)
        Me.GrpBime.Controls.Add(Me.TxtOne_MahBime)
        Me.GrpBime.Controls.Add(Me.TxtOne_SalBime)
        Me.GrpBime.Controls.Add(Me.LblOne_MahBime)
        Me.GrpBime.Location = New System.Drawing.Point(215, 53)
        Me.GrpBime.Name = "GrpBime"
        Me.GrpBime.Size = New System.Drawing.Size(438, 48)
        Me.GrpBime.TabIndex = 58
        Me.GrpBime.TabStop = False
        Me.GrpBime.Text = "مدت خدمتی كه بابت آن بیمه پرداخت شده"
        '
        'TxtOne_RozBime
        '
        Me.TxtOne_RozBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_RozBime.Location = New System.Drawing.Point(13, 20)
        Me.TxtOne_RozBime.Name = "TxtOne_RozBime"
        Me.TxtOne_RozBime.ReadOnly = True
        Me.TxtOne_RozBime.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_RozBime.TabIndex = 55
        Me.TxtOne_RozBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOne_RozBime
        '
        Me.LblOne_RozBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_RozBime.Enabled = False
        Me.LblOne_RozBime.Location = New System.Drawing.Point(60, 20)
        Me.LblOne_RozBime.Name = "LblOne_RozBime"
        Me.LblOne_RozBime.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
