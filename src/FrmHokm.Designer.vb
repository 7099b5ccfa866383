Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtFather = New System.Windows.Forms.TextBox
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CmnMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Cit = New System.Windows.Forms.ToolStripMenuItem
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnBefore = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.tbMain = New Janus.Windows.UI.Tab.UITab
        Me.TbpScoreKhadamat = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.GrpHokmOld = New Janus.Windows.EditControls.UIGroupBox
        Me.NumVigeOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholadeRotbeBandiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumOladOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumAeleMandiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholadeHemayatGhazaiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTarmimOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTadilKhOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotBandYe98Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholAdeShoghlKhOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumSaKhtiKarKhOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumKhGangOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumNeshanDolatiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumIsargariOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHaghShaghelOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumModiriatOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHaghShoghlOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbighKalanshahrOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbighSal90Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbigh_MaghamatOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazToseaOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazBadiAboHavaOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHadeaghalDaryaftiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazIsargari51Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTatbighOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumMabeoTefavoteT2BandZM87IsaragranOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbigh_MaghamatOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbighKalanshahrOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbighSal90Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumToseaOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumBadiAboHavaOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHadeaghalDaryaftiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumIsargari51Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTatbighOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumScore_RotbeBandiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazAeleMandiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumScore_VigeOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazOladOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTadilOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotBandYe98Old = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazFogholadeHemayatGhazaiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTarmimOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazFogholAdeShoghlKHOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazSaKhtiKarOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazKhGangOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazNeshanDolatiOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazIsargariOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHaghShaghelOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEMtiazModiriatOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHaghShoghlOld = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.LblEmtiazShoghl = New System.Windows.Forms.Label
        Me.GrpHokmNew = New Janus.Windows.EditControls.UIGroupBox
        Me.NumVigeNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholadeRotbeBandiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumOladNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumAeleMandiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholadeHemayatGhazaiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTarmimNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTadilKhNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotBandYe98New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumFogholAdeShoghlKhNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumSaKhtiKarKhNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumKhGangNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumNeshanDolatiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumIsargariNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHaghShaghelNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumModiriatNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHaghShoghlNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbighKalanshahrNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbighSal90New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotTatbigh_MaghamatNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazToseaNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazBadiAboHavaNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHadeaghalDaryaftiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazIsargari51New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTatbighNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumMabeoTefavoteT2BandZM87IsaragranNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbigh_MaghamatNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbighKalanshahrNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTafavotTatbighSal90New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumToseaNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumBadiAboHavaNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumHadeaghalDaryaftiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumIsargari51New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumTatbighNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumScore_RotbeBandiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazAeleMandiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumScore_VigeNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazOladNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTadilNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTafavotBandYe98New = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazFogholadeHemayatGhazaiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazTarmimNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazFogholAdeShoghlKhNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazSaKhtiKarNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazKhGangNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazNeshanDolatiNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazIsargariNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHaghShaghelNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEMtiazModiriatNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NumEmtiazHaghShoghlNew = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Lbl_TafavotTatbigh_J_1_B_Alef_T_12New = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.LblTafavotTatbighKalanshahrOld = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.LblSayer = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.LblFogholadeRotbeBandi = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.LblTadil = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.TbpInfoKhadamat = New Janus.Windows.UI.Tab.UITabPage
        Me.CmbMaghtaKh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbStatusIsargari = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTypeNesbatIsargarKh = New Janus.Windows.EditControls.UIComboBox
        Me.cmbTypeEsteKhdamKh = New Janus.Windows.EditControls.UIComboBox
        Me.GrpSanavatTagrobiKh = New Janus.Windows.EditControls.UIGroupBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.NumRozExp = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMahExp = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumSalExp = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.GrpSanavatDolKh = New Janus.Windows.EditControls.UIGroupBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.NumRozDol = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMahDol = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.numSalDol = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumHJebhe = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumAzadegi = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.numDarsadJanbaziKH = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumOladKh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.CmbReshtehShoghliKh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRastehKh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTaaholKh = New Janus.Windows.EditControls.UIComboBox
        Me.NumTabahgTashvighiKh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.CmbReshteh_MadrakKh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbMadrakKh = New Janus.Windows.EditControls.UIComboBox
        Me.TxtMahalKhedmatKh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtShPost = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CmbPostKh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRankOld = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRankNew = New Janus.Windows.EditControls.UIComboBox
        Me.NumGradeKhOld = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumGradeKhNew = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.CmbRotbeHerfeiKhOld = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbeHerfeiKhNew = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbeKhOld = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbeKhNew = New Janus.Windows.EditControls.UIComboBox
        Me.NumTabagheOld = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumTabagheNew = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.LblRotbeHerfeiKhOld = New System.Windows.Forms.Label
        Me.LblRotbeKhOld = New System.Windows.Forms.Label
        Me.LblRotbeHerfeiKhNew = New System.Windows.Forms.Label
        Me.LblRotbeKhNew = New System.Windows.Forms.Label
        Me.LblGradeKhOld = New System.Windows.Forms.Label
        Me.LblTabagheOld = New System.Windows.Forms.Label
        Me.LblGradeKhNew = New System.Windows.Forms.Label
        Me.LblrankOld = New System.Windows.Forms.Label
        Me.LblrankNew = New System.Windows.Forms.Label
        Me.LblTabagheNew = New System.Windows.Forms.Label
        Me.TbpInfoHamahang = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtMahalKhedmat = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.cmbTypeEsteKhdam = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.NumDarsadAfzayeshSanavatibasiji = New System.Windows.Forms.NumericUpDown
        Me.NumDarsadAfzayeshSanavati = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.numDarajeMadreseh = New System.Windows.Forms.NumericUpDown
        Me.NumDarajeRosta = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumDarajeManatghMahrom = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.CkbIsar = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmbPost = New System.Windows.Forms.ComboBox
        Me.CmbMaghta = New System.Windows.Forms.ComboBox
        Me.GrpHamtarazi = New System.Windows.Forms.GroupBox
        Me.NumPayeHamtarazi = New System.Windows.Forms.NumericUpDown
        Me.numRadifHamtarazi = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblGorohPast = New System.Windows.Forms.Label
        Me.LblGorohNew = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumOlad = New System.Windows.Forms.NumericUpDown
        Me.CmbRasteh = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbReshtehShoghli = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.NumGorohNew = New System.Windows.Forms.NumericUpDown
        Me.Ckbbarjestegi = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.CmbRotbe = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GrpSanavat = New System.Windows.Forms.GroupBox
        Me.numRoz = New System.Windows.Forms.NumericUpDown
        Me.numMah = New System.Windows.Forms.NumericUpDown
        Me.numSal = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CmbMadrak = New System.Windows.Forms.ComboBox
        Me.CmbTaahol = New System.Windows.Forms.ComboBox
        Me.CmbReshteh_Madrak = New System.Windows.Forms.ComboBox
        Me.NumGorohPast = New System.Windows.Forms.NumericUpDown
        Me.TbpScoreHamahang = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpHaghNavarMarzi = New System.Windows.Forms.GroupBox
        Me.RdoFiHaghNavarMarzi = New System.Windows.Forms.RadioButton
        Me.RdoDarsadHaghNavarMarzi = New System.Windows.Forms.RadioButton
        Me.NumDarsadHaghNavarMarzi = New System.Windows.Forms.NumericUpDown
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.NumHaghNavarMarziNew = New System.Windows.Forms.NumericUpDown
        Me.Label162 = New System.Windows.Forms.Label
        Me.NumHaghNavarMarziOld = New System.Windows.Forms.NumericUpDown
        Me.Label168 = New System.Windows.Forms.Label
        Me.GrpTafavotTatbighBefore88 = New System.Windows.Forms.GroupBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.NumTafavotTatbighBefore88New = New System.Windows.Forms.NumericUpDown
        Me.NumTafavotTatbighBefore88Old = New System.Windows.Forms.NumericUpDown
        Me.grphadeaghal = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.numHadeaghalNew = New System.Windows.Forms.NumericUpDown
        Me.numHadeaghalOld = New System.Windows.Forms.NumericUpDown
        Me.GrpAfzayeshSanavatiBasiji = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.NumAfzayeshSanavatibasijiOld = New System.Windows.Forms.NumericUpDown
        Me.NumAfzayeshSanavatibasijiNew = New System.Windows.Forms.NumericUpDown
        Me.CkbHaghNavarMarzi = New System.Windows.Forms.CheckBox
        Me.GrpAfzayeshSanavati = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumAfzayeshSanavatiOld = New System.Windows.Forms.NumericUpDown
        Me.NumAfzayeshSanavatiNew = New System.Windows.Forms.NumericUpDown
        Me.CkbTafavotTatbighBefore88 = New System.Windows.Forms.CheckBox
        Me.CkbHadeaghal = New System.Windows.Forms.CheckBox
        Me.GrpMaskan = New System.Windows.Forms.GroupBox
        Me.RdoFiMaskan = New System.Windows.Forms.RadioButton
        Me.RdoDarsadMaskan = New System.Windows.Forms.RadioButton
        Me.NumDarsadMaskan = New System.Windows.Forms.NumericUpDown
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.NumMaskanNew = New System.Windows.Forms.NumericUpDown
        Me.Label82 = New System.Windows.Forms.Label
        Me.NumMaskanOld = New System.Windows.Forms.NumericUpDown
        Me.Label83 = New System.Windows.Forms.Label
        Me.CkbAfzayeshSanavati = New System.Windows.Forms.CheckBox
        Me.CkbMaskan = New System.Windows.Forms.CheckBox
        Me.CkbHamtarazri = New System.Windows.Forms.CheckBox
        Me.Ckb_Tadil = New System.Windows.Forms.CheckBox
        Me.CkbEstesnaii = New System.Windows.Forms.CheckBox
        Me.CkbAfzayeshBasiji = New System.Windows.Forms.CheckBox
        Me.CkbFogholadeShoghl = New System.Windows.Forms.CheckBox
        Me.CkbJazbModiran = New System.Windows.Forms.CheckBox
        Me.CkbMahromiatRosta = New System.Windows.Forms.CheckBox
        Me.CkbAboHava = New System.Windows.Forms.CheckBox
        Me.CkbManateghMahrom = New System.Windows.Forms.CheckBox
        Me.CkbFogholadeSaKhtiKar = New System.Windows.Forms.CheckBox
        Me.CkbMasoliat = New System.Windows.Forms.CheckBox
        Me.Ckbbarjastegi = New System.Windows.Forms.CheckBox
        Me.CkbJazb = New System.Windows.Forms.CheckBox
        Me.CkbTahilat = New System.Windows.Forms.CheckBox
        Me.GrpEstesnaii = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.NumDarsadEstesnaii = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.NumEstesnaiiNew = New System.Windows.Forms.NumericUpDown
        Me.Label78 = New System.Windows.Forms.Label
        Me.NumEstesnaiiold = New System.Windows.Forms.NumericUpDown
        Me.Label79 = New System.Windows.Forms.Label
        Me.GrpJazbModiran = New System.Windows.Forms.GroupBox
        Me.RdoFiJazbModiran = New System.Windows.Forms.RadioButton
        Me.RdoJazbModiran = New System.Windows.Forms.RadioButton
        Me.NumDarsadJazbModiran = New System.Windows.Forms.NumericUpDown
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.NumJazbmodiranNew = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.NumJazbModiranOld = New System.Windows.Forms.NumericUpDown
        Me.Label65 = New System.Windows.Forms.Label
        Me.GrpSetAbohava = New System.Windows.Forms.GroupBox
        Me.RdoFiAboHava = New System.Windows.Forms.RadioButton
        Me.RdoAboHava = New System.Windows.Forms.RadioButton
        Me.NumDarsadAbohava = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.NumAboHavaNew = New System.Windows.Forms.NumericUpDown
        Me.Label76 = New System.Windows.Forms.Label
        Me.NumAboHavaold = New System.Windows.Forms.NumericUpDown
        Me.Label75 = New System.Windows.Forms.Label
        Me.GrpSetHamtarazi = New System.Windows.Forms.GroupBox
        Me.NumHamtaraziNew = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.NumHamtaraziold = New System.Windows.Forms.NumericUpDown
        Me.Label72 = New System.Windows.Forms.Label
        Me.GrpSetTadil = New System.Windows.Forms.GroupBox
        Me.NumTadilNew = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.NumTadilold = New System.Windows.Forms.NumericUpDown
        Me.Label71 = New System.Windows.Forms.Label
        Me.GrpSetJazb = New System.Windows.Forms.GroupBox
        Me.RdoFiJazb = New System.Windows.Forms.RadioButton
        Me.RdoJazb = New System.Windows.Forms.RadioButton
        Me.NumDarsadJazb = New System.Windows.Forms.NumericUpDown
        Me.Label66 = New System.Windows.Forms.Label
        Me.NumJazbNew = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.NumJazbold = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.GrpSetBarjestegi = New System.Windows.Forms.GroupBox
        Me.RdoFibarjestegi = New System.Windows.Forms.RadioButton
        Me.RdoBarjestegi = New System.Windows.Forms.RadioButton
        Me.NumDarsadBarjestegi = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.NumBarjestegiNew = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.NumBarjestegiold = New System.Windows.Forms.NumericUpDown
        Me.Label59 = New System.Windows.Forms.Label
        Me.GrpSetRosta = New System.Windows.Forms.GroupBox
        Me.RdoFiRosta = New System.Windows.Forms.RadioButton
        Me.RdoRosta = New System.Windows.Forms.RadioButton
        Me.NumDarsadMahromiatRosta = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.NumMahromiatRostaNew = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.NumMahromiatRostaold = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.GrpSetFogholAdeShoghl = New System.Windows.Forms.GroupBox
        Me.RdoFiFogholAdeShoghl = New System.Windows.Forms.RadioButton
        Me.RdoDarsadFogholAdeShoghl = New System.Windows.Forms.RadioButton
        Me.NumDarsadFogholAdeShoghl = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.NumFogholAdeShoghlNew = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.NumFogholAdeShoghlold = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.GrpManategh = New System.Windows.Forms.GroupBox
        Me.RdoFiManategh = New System.Windows.Forms.RadioButton
        Me.RdoManategh = New System.Windows.Forms.RadioButton
        Me.NumDarsadManategh = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.NumManateghNew = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.NumManateghold = New System.Windows.Forms.NumericUpDown
        Me.Label53 = New System.Windows.Forms.Label
        Me.grpSaKhti = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.RdoFiSaKhti = New System.Windows.Forms.RadioButton
        Me.RdoDarsadSaKhti = New System.Windows.Forms.RadioButton
        Me.numDarsadSaKhti = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.NumSaKhtiKarNew = New System.Windows.Forms.NumericUpDown
        Me.NumSaKhtiKarOld = New System.Windows.Forms.NumericUpDown
        Me.GrpSetMasoliat = New System.Windows.Forms.GroupBox
        Me.RdoFiMasoliat = New System.Windows.Forms.RadioButton
        Me.RdoMasoliat = New System.Windows.Forms.RadioButton
        Me.NumDarsadHaghMasoliat = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.NumHaghMasoliatNew = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.NumHaghMasoliatold = New System.Windows.Forms.NumericUpDown
        Me.Label50 = New System.Windows.Forms.Label
        Me.GrpTashilat = New System.Windows.Forms.GroupBox
        Me.RdoFiTashilat = New System.Windows.Forms.RadioButton
        Me.RdoTashilat = New System.Windows.Forms.RadioButton
        Me.NumDarsadTashilat = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.NumTashilatNew = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.NumTashilatold = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.TbpViewHokm = New Janus.Windows.UI.Tab.UITabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.GrdInfoNew = New Janus.Windows.GridEX.GridEX
        Me.TxtDtNew = New System.Windows.Forms.TextBox
        Me.TxtOld = New System.Windows.Forms.TextBox
        Me.TxtNew = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.LblNewPast = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TxtSharh = New System.Windows.Forms.TextBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.GrdinfoOld = New Janus.Windows.GridEX.GridEX
        Me.TxtDtPast = New System.Windows.Forms.TextBox
        Me.TxtOldPast = New System.Windows.Forms.TextBox
        Me.TxtNewPast = New System.Windows.Forms.TextBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.LblOldPast = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label85 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label86 = New System.Windows.Forms.Label
        Me.CheCkbox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label89 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label90 = New System.Windows.Forms.Label
        Me.CheCkbox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label93 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Label94 = New System.Windows.Forms.Label
        Me.CheCkbox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Label97 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Label98 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label99 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Label100 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Label101 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label102 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Label103 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Label104 = New System.Windows.Forms.Label
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label105 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Label106 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Label107 = New System.Windows.Forms.Label
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Label108 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Label109 = New System.Windows.Forms.Label
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.Label110 = New System.Windows.Forms.Label
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.Label111 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.Label112 = New System.Windows.Forms.Label
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.Label113 = New System.Windows.Forms.Label
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.Label114 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.Label115 = New System.Windows.Forms.Label
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown
        Me.Label116 = New System.Windows.Forms.Label
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown
        Me.Label117 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown
        Me.Label118 = New System.Windows.Forms.Label
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown
        Me.Label119 = New System.Windows.Forms.Label
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown
        Me.Label120 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown
        Me.Label121 = New System.Windows.Forms.Label
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown
        Me.Label122 = New System.Windows.Forms.Label
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown
        Me.Label123 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown
        Me.Label124 = New System.Windows.Forms.Label
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown
        Me.Label125 = New System.Windows.Forms.Label
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown
        Me.Label126 = New System.Windows.Forms.Label
        Me.CheCkbox4 = New System.Windows.Forms.CheckBox
        Me.CheCkbox5 = New System.Windows.Forms.CheckBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.CheCkbox6 = New System.Windows.Forms.CheckBox
        Me.CheCkbox7 = New System.Windows.Forms.CheckBox
        Me.CheCkbox8 = New System.Windows.Forms.CheckBox
        Me.CheCkbox9 = New System.Windows.Forms.CheckBox
        Me.CheCkbox10 = New System.Windows.Forms.CheckBox
        Me.CheCkbox11 = New System.Windows.Forms.CheckBox
        Me.CheCkbox12 = New System.Windows.Forms.CheckBox
        Me.CheCkbox13 = New System.Windows.Forms.CheckBox
        Me.CheCkbox14 = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmnMain.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.TbpScoreKhadamat.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.GrpHokmOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokmOld.SuspendLayout()
        CType(Me.GrpHokmNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokmNew.SuspendLayout()
        Me.TbpInfoKhadamat.SuspendLayout()
        CType(Me.GrpSanavatTagrobiKh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSanavatTagrobiKh.SuspendLayout()
        CType(Me.GrpSanavatDolKh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSanavatDolKh.SuspendLayout()
        Me.TbpInfoHamahang.SuspendLayout()
        CType(Me.NumDarsadAfzayeshSanavatibasiji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarsadAfzayeshSanavati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDarajeMadreseh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarajeRosta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDarajeManatghMahrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHamtarazi.SuspendLayout()
        CType(Me.NumPayeHamtarazi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRadifHamtarazi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGorohNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSanavat.SuspendLayout()
        CType(Me.numRoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGorohPast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpScoreHamahang.SuspendLayout()
        Me.GrpHaghNavarMarzi.SuspendLayout()
        CType(Me.NumDarsadHaghNavarMarzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghNavarMarziNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghNavarMarziOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTafavotTatbighBefore88.SuspendLayout()
        CType(Me.NumTafavotTatbighBefore88New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbighBefore88Old, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grphadeaghal.SuspendLayout()
        CType(Me.numHadeaghalNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHadeaghalOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAfzayeshSanavatiBasiji.SuspendLayout()
        CType(Me.NumAfzayeshSanavatibasijiOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAfzayeshSanavatibasijiNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAfzayeshSanavati.SuspendLayout()
        CType(Me.NumAfzayeshSanavatiOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAfzayeshSanavatiNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMaskan.SuspendLayout()
        CType(Me.NumDarsadMaskan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskanNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskanOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpEstesnaii.SuspendLayout()
        CType(Me.NumDarsadEstesnaii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEstesnaiiNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEstesnaiiold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpJazbModiran.SuspendLayout()
        CType(Me.NumDarsadJazbModiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazbmodiranNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazbModiranOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetAbohava.SuspendLayout()
        CType(Me.NumDarsadAbohava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAboHavaNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAboHavaold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetHamtarazi.SuspendLayout()
        CType(Me.NumHamtaraziNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHamtaraziold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetTadil.SuspendLayout()
        CType(Me.NumTadilNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTadilold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetJazb.SuspendLayout()
        CType(Me.NumDarsadJazb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazbNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumJazbold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetBarjestegi.SuspendLayout()
        CType(Me.NumDarsadBarjestegi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBarjestegiNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBarjestegiold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetRosta.SuspendLayout()
        CType(Me.NumDarsadMahromiatRosta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMahromiatRostaNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMahromiatRostaold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetFogholAdeShoghl.SuspendLayout()
        CType(Me.NumDarsadFogholAdeShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghlNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghlold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpManategh.SuspendLayout()
        CType(Me.NumDarsadManategh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumManateghNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumManateghold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSaKhti.SuspendLayout()
        CType(Me.numDarsadSaKhti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSaKhtiKarNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSaKhtiKarOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetMasoliat.SuspendLayout()
        CType(Me.NumDarsadHaghMasoliat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghMasoliatNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaghMasoliatold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTashilat.SuspendLayout()
        CType(Me.NumDarsadTashilat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTashilatNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTashilatold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpViewHokm.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.GrdInfoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.GrdinfoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtFather)
        Me.GroupBox1.Controls.Add(Me.TxtFamily)
        Me.GroupBox1.Controls.Add(Me.TxtName)
        Me.GroupBox1.Controls.Add(Me.txtCode)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1128, 62)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "اطلاعات پرسنل"
        '
        'TxtFather
        '
        Me.TxtFather.Enabled = False
        Me.TxtFather.Location = New System.Drawing.Point(330, 28)
        Me.TxtFather.Name = "TxtFather"
        Me.TxtFather.ReadOnly = True
        Me.TxtFather.Size = New System.Drawing.Size(100, 21)
        Me.TxtFather.TabIndex = 1
        '
        'TxtFamily
        '
        Me.TxtFamily.Enabled = False
        Me.TxtFamily.Location = New System.Drawing.Point(509, 26)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(100, 21)
        Me.TxtFamily.TabIndex = 1
        '
        'TxtName
        '
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(717, 26)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(100, 21)
        Me.TxtName.TabIndex = 1
        '
        'txtCode
        '
        Me.txtCode.Enabled = False
        Me.txtCode.Location = New System.Drawing.Point(886, 26)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(100, 21)
        Me.txtCode.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(615, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "نام خانوادگی :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(436, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "نام پدر :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(823, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نام :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(986, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "كد پرسنلی :"
        '
        'Err
        '
        Me.Err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'CmnMain
        '
        Me.CmnMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cit})
        Me.CmnMain.Name = "CmnMain"
        Me.CmnMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmnMain.Size = New System.Drawing.Size(149, 26)
        '
        'Cit
        '
        Me.Cit.Name = "Cit"
        Me.Cit.Size = New System.Drawing.Size(148, 22)
        Me.Cit.Text = "اطلاعات پرسنل"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.BtnBefore)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.tbMain)
        Me.UiGroupBox1.Controls.Add(Me.GroupBox1)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub
End Class
