Imports System.Windows.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertPrsBazneshastegi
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
        Me.GrpInfo = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblMsodor = New System.Windows.Forms.Label()
        Me.LblPerseneli = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.txtDtBorn = New System.Windows.Forms.MaskedTextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtCmeli = New System.Windows.Forms.MaskedTextBox()
        Me.LblFamily = New System.Windows.Forms.Label()
        Me.TxtFamily = New System.Windows.Forms.TextBox()
        Me.TxtShShenasname = New System.Windows.Forms.MaskedTextBox()
        Me.CmbStatusWife = New System.Windows.Forms.ComboBox()
        Me.CmbStatus_Taahol = New System.Windows.Forms.ComboBox()
        Me.CmbJensiat = New System.Windows.Forms.ComboBox()
        Me.LblCodeMeli = New System.Windows.Forms.Label()
        Me.LblFather = New System.Windows.Forms.Label()
        Me.TxtNFather = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtMborn = New System.Windows.Forms.TextBox()
        Me.TxtMsodor = New System.Windows.Forms.TextBox()
        Me.LblShenas = New System.Windows.Forms.Label()
        Me.LbDtBorn = New System.Windows.Forms.Label()
        Me.LblJensiat = New System.Windows.Forms.Label()
        Me.GrpShenasnameh = New System.Windows.Forms.GroupBox()
        Me.TxtSeriNumber = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtSeriHorof = New System.Windows.Forms.MaskedTextBox()
        Me.TxtSerial = New System.Windows.Forms.MaskedTextBox()
        Me.GrpConnect = New System.Windows.Forms.GroupBox()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.Txtmob = New System.Windows.Forms.MaskedTextBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.Txtel = New System.Windows.Forms.MaskedTextBox()
        Me.LblTel = New System.Windows.Forms.Label()
        Me.TxtKPosti = New System.Windows.Forms.MaskedTextBox()
        Me.LblMob = New System.Windows.Forms.Label()
        Me.LblKPosti = New System.Windows.Forms.Label()
        Me.TxtShMostakhdem = New System.Windows.Forms.MaskedTextBox()
        Me.numTabagheh = New System.Windows.Forms.NumericUpDown()
        Me.CmbBimebAZNESHASTEGI = New System.Windows.Forms.ComboBox()
        Me.CmbRotbe = New System.Windows.Forms.ComboBox()
        Me.CmbRaste = New System.Windows.Forms.ComboBox()
        Me.CmbIsar = New System.Windows.Forms.ComboBox()
        Me.CmbMadrak = New System.Windows.Forms.ComboBox()
        Me.TxtPost = New System.Windows.Forms.TextBox()
        Me.TxtReshteMadrak = New System.Windows.Forms.TextBox()
        Me.LblshMostakhdem = New System.Windows.Forms.Label()
        Me.LblMadrak = New System.Windows.Forms.Label()
        Me.LblEsrekhdam = New System.Windows.Forms.Label()
        Me.LblPost = New System.Windows.Forms.Label()
        Me.LblTabaghe = New System.Windows.Forms.Label()
        Me.LblRaste = New System.Windows.Forms.Label()
        Me.LblIsar = New System.Windows.Forms.Label()
        Me.LblRotbe = New System.Windows.Forms.Label()
        Me.LblDtEstekhdam = New System.Windows.Forms.Label()
        Me.LblReshteMadrak = New System.Windows.Forms.Label()
        Me.LblDtMadrak = New System.Windows.Forms.Label()
        Me.GrpBank = New System.Windows.Forms.GroupBox()
        Me.txtShHesab = New System.Windows.Forms.MaskedTextBox()
        Me.TxtCShobe = New System.Windows.Forms.MaskedTextBox()
        Me.LblShHesab = New System.Windows.Forms.Label()
        Me.LblcodeShobe = New System.Windows.Forms.Label()
        Me.CmbNbank = New System.Windows.Forms.ComboBox()
        Me.LblNbank = New System.Windows.Forms.Label()
        Me.LblNameShobe = New System.Windows.Forms.Label()
        Me.TxtNshobe = New System.Windows.Forms.TextBox()
        Me.GrpMadrak = New System.Windows.Forms.GroupBox()
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox()
        Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NumGradeRotbe = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblPerfectTalent = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbTypeEstekhdam = New System.Windows.Forms.ComboBox()
        Me.CmbPerfectTalent = New System.Windows.Forms.ComboBox()
        Me.CmbRank = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtSndaftarKol = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.CmbStateBaz = New System.Windows.Forms.ComboBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnPrint1 = New Janus.Windows.UI.CommandBars.UICommand("BtnPrint")
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.LblDtMoafiat = New System.Windows.Forms.Label()
        Me.TxtDtMoafiat = New System.Windows.Forms.MaskedTextBox()
        Me.GrpInfo.SuspendLayout()
        Me.GrpShenasnameh.SuspendLayout()
        Me.GrpConnect.SuspendLayout()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBank.SuspendLayout()
        Me.GrpMadrak.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumGradeRotbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpInfo
        '
        Me.GrpInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfo.BackColor = System.Drawing.Color.Transparent
        Me.GrpInfo.Controls.Add(Me.Label5)
        Me.GrpInfo.Controls.Add(Me.Label4)
        Me.GrpInfo.Controls.Add(Me.LblMsodor)
        Me.GrpInfo.Controls.Add(Me.LblPerseneli)
        Me.GrpInfo.Controls.Add(Me.TxtCode)
        Me.GrpInfo.Controls.Add(Me.txtDtBorn)
        Me.GrpInfo.Controls.Add(Me.LblName)
        Me.GrpInfo.Controls.Add(Me.TxtName)
        Me.GrpInfo.Controls.Add(Me.TxtCmeli)
        Me.GrpInfo.Controls.Add(Me.LblFamily)
        Me.GrpInfo.Controls.Add(Me.TxtFamily)
        Me.GrpInfo.Controls.Add(Me.TxtShShenasname)
        Me.GrpInfo.Controls.Add(Me.CmbStatusWife)
        Me.GrpInfo.Controls.Add(Me.CmbStatus_Taahol)
        Me.GrpInfo.Controls.Add(Me.CmbJensiat)
        Me.GrpInfo.Controls.Add(Me.LblCodeMeli)
        Me.GrpInfo.Controls.Add(Me.LblFather)
        Me.GrpInfo.Controls.Add(Me.TxtNFather)
        Me.GrpInfo.Controls.Add(Me.Label7)
        Me.GrpInfo.Controls.Add(Me.TxtMborn)
        Me.GrpInfo.Controls.Add(Me.TxtMsodor)
        Me.GrpInfo.Controls.Add(Me.LblShenas)
        Me.GrpInfo.Controls.Add(Me.LbDtBorn)
        Me.GrpInfo.Controls.Add(Me.LblJensiat)
        Me.GrpInfo.Location = New System.Drawing.Point(298, 12)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(518, 197)
        Me.GrpInfo.TabIndex = 0
        Me.GrpInfo.TabStop = False
        Me.GrpInfo.Text = "اطلاعات فردي"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(130, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = " وضعیت همسر :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(410, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 14)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = " وضعیت تاهل :"
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.AutoSize = True
        Me.LblMsodor.Location = New System.Drawing.Point(130, 29)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(71, 14)
        Me.LblMsodor.TabIndex = 10
        Me.LblMsodor.Text = " محل صدور :"
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.Location = New System.Drawing.Point(410, 32)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(76, 14)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(237, 26)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(149, 22)
        Me.TxtCode.TabIndex = 0
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtBorn.Location = New System.Drawing.Point(17, 109)
        Me.txtDtBorn.Mask = "1000/00/00"
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBorn.Size = New System.Drawing.Size(107, 22)
        Me.txtDtBorn.TabIndex = 8
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(410, 56)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(29, 14)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(237, 54)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(149, 22)
        Me.TxtName.TabIndex = 1
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(17, 137)
        Me.TxtCmeli.Mask = "0000000000"
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCmeli.Size = New System.Drawing.Size(107, 22)
        Me.TxtCmeli.TabIndex = 9
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.Location = New System.Drawing.Point(410, 84)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(84, 14)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(237, 82)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(149, 22)
        Me.TxtFamily.TabIndex = 2
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.Location = New System.Drawing.Point(16, 81)
        Me.TxtShShenasname.Mask = "0000000000"
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtShShenasname.Size = New System.Drawing.Size(107, 22)
        Me.TxtShShenasname.TabIndex = 7
        '
        'CmbStatusWife
        '
        Me.CmbStatusWife.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusWife.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatusWife.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatusWife.FormattingEnabled = True
        Me.CmbStatusWife.Location = New System.Drawing.Point(17, 167)
        Me.CmbStatusWife.Name = "CmbStatusWife"
        Me.CmbStatusWife.Size = New System.Drawing.Size(107, 22)
        Me.CmbStatusWife.TabIndex = 4
        '
        'CmbStatus_Taahol
        '
        Me.CmbStatus_Taahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatus_Taahol.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStatus_Taahol.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatus_Taahol.FormattingEnabled = True
        Me.CmbStatus_Taahol.Location = New System.Drawing.Point(237, 168)
        Me.CmbStatus_Taahol.Name = "CmbStatus_Taahol"
        Me.CmbStatus_Taahol.Size = New System.Drawing.Size(149, 22)
        Me.CmbStatus_Taahol.TabIndex = 4
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Location = New System.Drawing.Point(237, 138)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(149, 22)
        Me.CmbJensiat.TabIndex = 4
        '
        'LblCodeMeli
        '
        Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodeMeli.AutoSize = True
        Me.LblCodeMeli.Location = New System.Drawing.Point(130, 140)
        Me.LblCodeMeli.Name = "LblCodeMeli"
        Me.LblCodeMeli.Size = New System.Drawing.Size(58, 14)
        Me.LblCodeMeli.TabIndex = 0
        Me.LblCodeMeli.Text = " كد ملی :"
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.Location = New System.Drawing.Point(410, 112)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(51, 14)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(237, 110)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(149, 22)
        Me.TxtNFather.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(130, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = " محل تولد :"
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Location = New System.Drawing.Point(16, 53)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.Size = New System.Drawing.Size(107, 22)
        Me.TxtMborn.TabIndex = 6
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(17, 25)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.Size = New System.Drawing.Size(107, 22)
        Me.TxtMsodor.TabIndex = 5
        '
        'LblShenas
        '
        Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShenas.AutoSize = True
        Me.LblShenas.Location = New System.Drawing.Point(130, 84)
        Me.LblShenas.Name = "LblShenas"
        Me.LblShenas.Size = New System.Drawing.Size(109, 14)
        Me.LblShenas.TabIndex = 0
        Me.LblShenas.Text = " شماره شناسنامه :"
        '
        'LbDtBorn
        '
        Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbDtBorn.AutoSize = True
        Me.LbDtBorn.Location = New System.Drawing.Point(130, 112)
        Me.LbDtBorn.Name = "LbDtBorn"
        Me.LbDtBorn.Size = New System.Drawing.Size(63, 14)
        Me.LbDtBorn.TabIndex = 0
        Me.LbDtBorn.Text = " تاريخ تولد :"
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.AutoSize = True
        Me.LblJensiat.Location = New System.Drawing.Point(410, 140)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(59, 14)
        Me.LblJensiat.TabIndex = 0
        Me.LblJensiat.Text = " جنسیت :"
        '
        'GrpShenasnameh
        '
        Me.GrpShenasnameh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpShenasnameh.BackColor = System.Drawing.Color.Transparent
        Me.GrpShenasnameh.Controls.Add(Me.TxtSeriNumber)
        Me.GrpShenasnameh.Controls.Add(Me.Label9)
        Me.GrpShenasnameh.Controls.Add(Me.Label10)
        Me.GrpShenasnameh.Controls.Add(Me.Label11)
        Me.GrpShenasnameh.Controls.Add(Me.Label12)
        Me.GrpShenasnameh.Controls.Add(Me.TxtSeriHorof)
        Me.GrpShenasnameh.Controls.Add(Me.TxtSerial)
        Me.GrpShenasnameh.Location = New System.Drawing.Point(12, 12)
        Me.GrpShenasnameh.Name = "GrpShenasnameh"
        Me.GrpShenasnameh.Size = New System.Drawing.Size(266, 113)
        Me.GrpShenasnameh.TabIndex = 3
        Me.GrpShenasnameh.TabStop = False
        Me.GrpShenasnameh.Text = "مشخصات شناسنامه"
        '
        'TxtSeriNumber
        '
        Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriNumber.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtSeriNumber.Location = New System.Drawing.Point(14, 53)
        Me.TxtSeriNumber.Mask = "0000000000"
        Me.TxtSeriNumber.Name = "TxtSeriNumber"
        Me.TxtSeriNumber.Size = New System.Drawing.Size(68, 22)
        Me.TxtSeriNumber.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(128, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = " سري شناسنامه "
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(85, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "عدد"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(85, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "حروف"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(85, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = " سريال شناسنامه :"
        '
        'TxtSeriHorof
        '
        Me.TxtSeriHorof.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriHorof.Location = New System.Drawing.Point(14, 21)
        Me.TxtSeriHorof.Name = "TxtSeriHorof"
        Me.TxtSeriHorof.Size = New System.Drawing.Size(68, 22)
        Me.TxtSeriHorof.TabIndex = 0
        '
        'TxtSerial
        '
        Me.TxtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerial.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtSerial.Location = New System.Drawing.Point(14, 85)
        Me.TxtSerial.Mask = "0000000000"
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(68, 22)
        Me.TxtSerial.TabIndex = 2
        '
        'GrpConnect
        '
        Me.GrpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpConnect.BackColor = System.Drawing.Color.Transparent
        Me.GrpConnect.Controls.Add(Me.LblAddress)
        Me.GrpConnect.Controls.Add(Me.Txtmob)
        Me.GrpConnect.Controls.Add(Me.TxtAddress)
        Me.GrpConnect.Controls.Add(Me.Txtel)
        Me.GrpConnect.Controls.Add(Me.LblTel)
        Me.GrpConnect.Controls.Add(Me.TxtKPosti)
        Me.GrpConnect.Controls.Add(Me.LblMob)
        Me.GrpConnect.Controls.Add(Me.LblKPosti)
        Me.GrpConnect.Location = New System.Drawing.Point(298, 419)
        Me.GrpConnect.Name = "GrpConnect"
        Me.GrpConnect.Size = New System.Drawing.Size(522, 88)
        Me.GrpConnect.TabIndex = 2
        Me.GrpConnect.TabStop = False
        Me.GrpConnect.Text = "اطلاعات تماس"
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(446, 31)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(43, 14)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        '
        'Txtmob
        '
        Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.Txtmob.Location = New System.Drawing.Point(17, 55)
        Me.Txtmob.Mask = "000000000000"
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmob.Size = New System.Drawing.Size(89, 22)
        Me.Txtmob.TabIndex = 3
        Me.Txtmob.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(16, 22)
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(424, 27)
        Me.TxtAddress.TabIndex = 0
        '
        'Txtel
        '
        Me.Txtel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtel.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.Txtel.Location = New System.Drawing.Point(208, 55)
        Me.Txtel.Mask = "000000000000"
        Me.Txtel.Name = "Txtel"
        Me.Txtel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtel.Size = New System.Drawing.Size(90, 22)
        Me.Txtel.TabIndex = 2
        Me.Txtel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.Location = New System.Drawing.Point(301, 58)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(37, 14)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        '
        'TxtKPosti
        '
        Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKPosti.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtKPosti.Location = New System.Drawing.Point(356, 55)
        Me.TxtKPosti.Mask = "00000-00000"
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtKPosti.Size = New System.Drawing.Size(84, 22)
        Me.TxtKPosti.TabIndex = 1
        Me.TxtKPosti.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblMob
        '
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.Location = New System.Drawing.Point(112, 58)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(70, 14)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        '
        'LblKPosti
        '
        Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.Location = New System.Drawing.Point(446, 58)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(64, 14)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        '
        'TxtShMostakhdem
        '
        Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShMostakhdem.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtShMostakhdem.Location = New System.Drawing.Point(17, 53)
        Me.TxtShMostakhdem.Mask = "0000000000"
        Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
        Me.TxtShMostakhdem.Size = New System.Drawing.Size(107, 22)
        Me.TxtShMostakhdem.TabIndex = 6
        '
        'numTabagheh
        '
        Me.numTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTabagheh.Location = New System.Drawing.Point(81, 25)
        Me.numTabagheh.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numTabagheh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTabagheh.Name = "numTabagheh"
        Me.numTabagheh.Size = New System.Drawing.Size(43, 22)
        Me.numTabagheh.TabIndex = 5
        Me.numTabagheh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numTabagheh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CmbBimebAZNESHASTEGI
        '
        Me.CmbBimebAZNESHASTEGI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbBimebAZNESHASTEGI.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBimebAZNESHASTEGI.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBimebAZNESHASTEGI.FormattingEnabled = True
        Me.CmbBimebAZNESHASTEGI.Location = New System.Drawing.Point(237, 53)
        Me.CmbBimebAZNESHASTEGI.Name = "CmbBimebAZNESHASTEGI"
        Me.CmbBimebAZNESHASTEGI.Size = New System.Drawing.Size(149, 22)
        Me.CmbBimebAZNESHASTEGI.TabIndex = 1
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRotbe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRotbe.FormattingEnabled = True
        Me.CmbRotbe.Location = New System.Drawing.Point(237, 25)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(149, 22)
        Me.CmbRotbe.TabIndex = 0
        '
        'CmbRaste
        '
        Me.CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRaste.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRaste.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRaste.FormattingEnabled = True
        Me.CmbRaste.Location = New System.Drawing.Point(237, 81)
        Me.CmbRaste.Name = "CmbRaste"
        Me.CmbRaste.Size = New System.Drawing.Size(149, 22)
        Me.CmbRaste.TabIndex = 2
        '
        'CmbIsar
        '
        Me.CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbIsar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbIsar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIsar.FormattingEnabled = True
        Me.CmbIsar.Location = New System.Drawing.Point(237, 109)
        Me.CmbIsar.Name = "CmbIsar"
        Me.CmbIsar.Size = New System.Drawing.Size(149, 22)
        Me.CmbIsar.TabIndex = 3
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbMadrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMadrak.FormattingEnabled = True
        Me.CmbMadrak.Location = New System.Drawing.Point(13, 30)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(129, 22)
        Me.CmbMadrak.TabIndex = 0
        '
        'TxtPost
        '
        Me.TxtPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPost.Location = New System.Drawing.Point(17, 109)
        Me.TxtPost.Name = "TxtPost"
        Me.TxtPost.Size = New System.Drawing.Size(107, 22)
        Me.TxtPost.TabIndex = 8
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(13, 62)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(129, 22)
        Me.TxtReshteMadrak.TabIndex = 1
        '
        'LblshMostakhdem
        '
        Me.LblshMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblshMostakhdem.AutoSize = True
        Me.LblshMostakhdem.Location = New System.Drawing.Point(130, 57)
        Me.LblshMostakhdem.Name = "LblshMostakhdem"
        Me.LblshMostakhdem.Size = New System.Drawing.Size(97, 14)
        Me.LblshMostakhdem.TabIndex = 0
        Me.LblshMostakhdem.Text = "شماره مستخدم :"
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.Location = New System.Drawing.Point(148, 33)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(89, 14)
        Me.LblMadrak.TabIndex = 0
        Me.LblMadrak.Text = " مدرك تحصیلی :"
        '
        'LblEsrekhdam
        '
        Me.LblEsrekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEsrekhdam.AutoSize = True
        Me.LblEsrekhdam.Location = New System.Drawing.Point(391, 61)
        Me.LblEsrekhdam.Name = "LblEsrekhdam"
        Me.LblEsrekhdam.Size = New System.Drawing.Size(120, 14)
        Me.LblEsrekhdam.TabIndex = 0
        Me.LblEsrekhdam.Text = " صندوق بازنشستگی :"
        '
        'LblPost
        '
        Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPost.AutoSize = True
        Me.LblPost.Location = New System.Drawing.Point(130, 113)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(73, 14)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = "عنوان پست :"
        '
        'LblTabaghe
        '
        Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabaghe.AutoSize = True
        Me.LblTabaghe.Location = New System.Drawing.Point(130, 28)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(78, 14)
        Me.LblTabaghe.TabIndex = 0
        Me.LblTabaghe.Text = "طبقه شغلي :"
        '
        'LblRaste
        '
        Me.LblRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRaste.AutoSize = True
        Me.LblRaste.Location = New System.Drawing.Point(392, 84)
        Me.LblRaste.Name = "LblRaste"
        Me.LblRaste.Size = New System.Drawing.Size(42, 14)
        Me.LblRaste.TabIndex = 0
        Me.LblRaste.Text = "رسته :"
        '
        'LblIsar
        '
        Me.LblIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIsar.AutoSize = True
        Me.LblIsar.Location = New System.Drawing.Point(391, 112)
        Me.LblIsar.Name = "LblIsar"
        Me.LblIsar.Size = New System.Drawing.Size(93, 14)
        Me.LblIsar.TabIndex = 0
        Me.LblIsar.Text = "وضعیت ایثارگری :"
        '
        'LblRotbe
        '
        Me.LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbe.AutoSize = True
        Me.LblRotbe.Location = New System.Drawing.Point(391, 28)
        Me.LblRotbe.Name = "LblRotbe"
        Me.LblRotbe.Size = New System.Drawing.Size(99, 14)
        Me.LblRotbe.TabIndex = 0
        Me.LblRotbe.Text = " رتبه كارشناسی :"
        '
        'LblDtEstekhdam
        '
        Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEstekhdam.AutoSize = True
        Me.LblDtEstekhdam.Location = New System.Drawing.Point(130, 85)
        Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
        Me.LblDtEstekhdam.Size = New System.Drawing.Size(89, 14)
        Me.LblDtEstekhdam.TabIndex = 0
        Me.LblDtEstekhdam.Text = " تاریخ استخدام :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.Location = New System.Drawing.Point(148, 69)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(90, 14)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = " رشته تحصیلی :"
        '
        'LblDtMadrak
        '
        Me.LblDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtMadrak.AutoSize = True
        Me.LblDtMadrak.Location = New System.Drawing.Point(106, 98)
        Me.LblDtMadrak.Name = "LblDtMadrak"
        Me.LblDtMadrak.Size = New System.Drawing.Size(137, 14)
        Me.LblDtMadrak.TabIndex = 0
        Me.LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
        '
        'GrpBank
        '
        Me.GrpBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBank.BackColor = System.Drawing.Color.Transparent
        Me.GrpBank.Controls.Add(Me.txtShHesab)
        Me.GrpBank.Controls.Add(Me.TxtCShobe)
        Me.GrpBank.Controls.Add(Me.LblShHesab)
        Me.GrpBank.Controls.Add(Me.LblcodeShobe)
        Me.GrpBank.Controls.Add(Me.CmbNbank)
        Me.GrpBank.Controls.Add(Me.LblNbank)
        Me.GrpBank.Controls.Add(Me.LblNameShobe)
        Me.GrpBank.Controls.Add(Me.TxtNshobe)
        Me.GrpBank.Location = New System.Drawing.Point(12, 258)
        Me.GrpBank.Name = "GrpBank"
        Me.GrpBank.Size = New System.Drawing.Size(266, 148)
        Me.GrpBank.TabIndex = 5
        Me.GrpBank.TabStop = False
        Me.GrpBank.Text = "اطلاعات حساب بانكی"
        '
        'txtShHesab
        '
        Me.txtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShHesab.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtShHesab.Location = New System.Drawing.Point(14, 114)
        Me.txtShHesab.Mask = "000000000000000"
        Me.txtShHesab.Name = "txtShHesab"
        Me.txtShHesab.Size = New System.Drawing.Size(145, 22)
        Me.txtShHesab.TabIndex = 3
        '
        'TxtCShobe
        '
        Me.TxtCShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCShobe.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtCShobe.Location = New System.Drawing.Point(65, 82)
        Me.TxtCShobe.Mask = "0000000000"
        Me.TxtCShobe.Name = "TxtCShobe"
        Me.TxtCShobe.Size = New System.Drawing.Size(94, 22)
        Me.TxtCShobe.TabIndex = 2
        '
        'LblShHesab
        '
        Me.LblShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShHesab.AutoSize = True
        Me.LblShHesab.Location = New System.Drawing.Point(165, 117)
        Me.LblShHesab.Name = "LblShHesab"
        Me.LblShHesab.Size = New System.Drawing.Size(91, 14)
        Me.LblShHesab.TabIndex = 0
        Me.LblShHesab.Text = " شماره حساب :"
        '
        'LblcodeShobe
        '
        Me.LblcodeShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblcodeShobe.AutoSize = True
        Me.LblcodeShobe.Location = New System.Drawing.Point(168, 85)
        Me.LblcodeShobe.Name = "LblcodeShobe"
        Me.LblcodeShobe.Size = New System.Drawing.Size(65, 14)
        Me.LblcodeShobe.TabIndex = 0
        Me.LblcodeShobe.Text = " كد شعبه :"
        '
        'CmbNbank
        '
        Me.CmbNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNbank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNbank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNbank.FormattingEnabled = True
        Me.CmbNbank.Location = New System.Drawing.Point(13, 26)
        Me.CmbNbank.Name = "CmbNbank"
        Me.CmbNbank.Size = New System.Drawing.Size(146, 22)
        Me.CmbNbank.TabIndex = 0
        '
        'LblNbank
        '
        Me.LblNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNbank.AutoSize = True
        Me.LblNbank.Location = New System.Drawing.Point(165, 29)
        Me.LblNbank.Name = "LblNbank"
        Me.LblNbank.Size = New System.Drawing.Size(57, 14)
        Me.LblNbank.TabIndex = 0
        Me.LblNbank.Text = " نام بانك :"
        '
        'LblNameShobe
        '
        Me.LblNameShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameShobe.AutoSize = True
        Me.LblNameShobe.Location = New System.Drawing.Point(166, 57)
        Me.LblNameShobe.Name = "LblNameShobe"
        Me.LblNameShobe.Size = New System.Drawing.Size(66, 14)
        Me.LblNameShobe.TabIndex = 0
        Me.LblNameShobe.Text = " نام شعبه :"
        '
        'TxtNshobe
        '
        Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNshobe.Location = New System.Drawing.Point(14, 54)
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.Size = New System.Drawing.Size(146, 22)
        Me.TxtNshobe.TabIndex = 1
        '
        'GrpMadrak
        '
        Me.GrpMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpMadrak.BackColor = System.Drawing.Color.Transparent
        Me.GrpMadrak.Controls.Add(Me.txtDtMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblDtMadrak)
        Me.GrpMadrak.Controls.Add(Me.LblReshteMadrak)
        Me.GrpMadrak.Controls.Add(Me.TxtReshteMadrak)
        Me.GrpMadrak.Controls.Add(Me.CmbMadrak)
        Me.GrpMadrak.Location = New System.Drawing.Point(12, 133)
        Me.GrpMadrak.Name = "GrpMadrak"
        Me.GrpMadrak.Size = New System.Drawing.Size(266, 118)
        Me.GrpMadrak.TabIndex = 4
        Me.GrpMadrak.TabStop = False
        Me.GrpMadrak.Text = "اطلاعات مدرك تحصيلي"
        '
        'txtDtMadrak
        '
        Me.txtDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtMadrak.Location = New System.Drawing.Point(14, 90)
        Me.txtDtMadrak.Mask = "1000/00/00"
        Me.txtDtMadrak.Name = "txtDtMadrak"
        Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtMadrak.Size = New System.Drawing.Size(86, 22)
        Me.txtDtMadrak.TabIndex = 2
        '
        'txtDtEstekhdam
        '
        Me.txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEstekhdam.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtDtEstekhdam.Location = New System.Drawing.Point(17, 81)
        Me.txtDtEstekhdam.Mask = "1000/00/00"
        Me.txtDtEstekhdam.Name = "txtDtEstekhdam"
        Me.txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEstekhdam.Size = New System.Drawing.Size(107, 22)
        Me.txtDtEstekhdam.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.NumGradeRotbe)
        Me.GroupBox1.Controls.Add(Me.LblRotbe)
        Me.GroupBox1.Controls.Add(Me.CmbRotbe)
        Me.GroupBox1.Controls.Add(Me.txtDtEstekhdam)
        Me.GroupBox1.Controls.Add(Me.LblTabaghe)
        Me.GroupBox1.Controls.Add(Me.numTabagheh)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LblPerfectTalent)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.LblPost)
        Me.GroupBox1.Controls.Add(Me.TxtPost)
        Me.GroupBox1.Controls.Add(Me.CmbTypeEstekhdam)
        Me.GroupBox1.Controls.Add(Me.CmbIsar)
        Me.GroupBox1.Controls.Add(Me.LblRaste)
        Me.GroupBox1.Controls.Add(Me.CmbRaste)
        Me.GroupBox1.Controls.Add(Me.CmbPerfectTalent)
        Me.GroupBox1.Controls.Add(Me.CmbRank)
        Me.GroupBox1.Controls.Add(Me.LblDtEstekhdam)
        Me.GroupBox1.Controls.Add(Me.LblEsrekhdam)
        Me.GroupBox1.Controls.Add(Me.TxtShMostakhdem)
        Me.GroupBox1.Controls.Add(Me.CmbBimebAZNESHASTEGI)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LblshMostakhdem)
        Me.GroupBox1.Controls.Add(Me.LblIsar)
        Me.GroupBox1.Location = New System.Drawing.Point(298, 215)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(522, 198)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "اطلاعات آخرين حكم كارگزيني"
        '
        'NumGradeRotbe
        '
        Me.NumGradeRotbe.Location = New System.Drawing.Point(341, 167)
        Me.NumGradeRotbe.Name = "NumGradeRotbe"
        Me.NumGradeRotbe.Size = New System.Drawing.Size(45, 22)
        Me.NumGradeRotbe.TabIndex = 9
        Me.NumGradeRotbe.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(391, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "رتبه  :"
        '
        'LblPerfectTalent
        '
        Me.LblPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerfectTalent.AutoSize = True
        Me.LblPerfectTalent.Location = New System.Drawing.Point(130, 169)
        Me.LblPerfectTalent.Name = "LblPerfectTalent"
        Me.LblPerfectTalent.Size = New System.Drawing.Size(128, 14)
        Me.LblPerfectTalent.TabIndex = 0
        Me.LblPerfectTalent.Text = "استعداد ویژگی پرسنل :"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(130, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "رتبه معلم :"
        '
        'CmbTypeEstekhdam
        '
        Me.CmbTypeEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeEstekhdam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeEstekhdam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTypeEstekhdam.FormattingEnabled = True
        Me.CmbTypeEstekhdam.Location = New System.Drawing.Point(236, 137)
        Me.CmbTypeEstekhdam.Name = "CmbTypeEstekhdam"
        Me.CmbTypeEstekhdam.Size = New System.Drawing.Size(149, 22)
        Me.CmbTypeEstekhdam.TabIndex = 4
        '
        'CmbPerfectTalent
        '
        Me.CmbPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfectTalent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPerfectTalent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPerfectTalent.FormattingEnabled = True
        Me.CmbPerfectTalent.Location = New System.Drawing.Point(17, 165)
        Me.CmbPerfectTalent.Name = "CmbPerfectTalent"
        Me.CmbPerfectTalent.Size = New System.Drawing.Size(107, 22)
        Me.CmbPerfectTalent.TabIndex = 4
        '
        'CmbRank
        '
        Me.CmbRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRank.FormattingEnabled = True
        Me.CmbRank.Location = New System.Drawing.Point(17, 137)
        Me.CmbRank.Name = "CmbRank"
        Me.CmbRank.Size = New System.Drawing.Size(107, 22)
        Me.CmbRank.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(392, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "نوع استخدام :"
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ProgressBar
        Me.GrpBack.Controls.Add(Me.TxtSndaftarKol)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.TxtDtMoafiat)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.CmbStateBaz)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.GrpShenasnameh)
        Me.GrpBack.Controls.Add(Me.GrpInfo)
        Me.GrpBack.Controls.Add(Me.GrpConnect)
        Me.GrpBack.Controls.Add(Me.GrpMadrak)
        Me.GrpBack.Controls.Add(Me.GroupBox1)
        Me.GrpBack.Controls.Add(Me.GrpBank)
        Me.GrpBack.Controls.Add(Me.LblDtMoafiat)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(829, 543)
        Me.GrpBack.TabIndex = 1
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeCommunicator
        '
        'TxtSndaftarKol
        '
        Me.TxtSndaftarKol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSndaftarKol.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtSndaftarKol.Location = New System.Drawing.Point(26, 442)
        Me.TxtSndaftarKol.Mask = "0000000000000000"
        Me.TxtSndaftarKol.Name = "TxtSndaftarKol"
        Me.TxtSndaftarKol.Size = New System.Drawing.Size(145, 22)
        Me.TxtSndaftarKol.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(181, 445)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "شماره دفتر كل :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(177, 419)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "وضعيت پرسنل :"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(141, 508)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        '
        'CmbStateBaz
        '
        Me.CmbStateBaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStateBaz.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbStateBaz.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStateBaz.FormattingEnabled = True
        Me.CmbStateBaz.Location = New System.Drawing.Point(27, 416)
        Me.CmbStateBaz.Name = "CmbStateBaz"
        Me.CmbStateBaz.Size = New System.Drawing.Size(145, 22)
        Me.CmbStateBaz.TabIndex = 6
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(19, 508)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeCommunicator
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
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
        '
        'BtnPrint1
        '
        Me.BtnPrint1.Key = "BtnPrint"
        Me.BtnPrint1.Name = "BtnPrint1"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'LblDtMoafiat
        '
        Me.LblDtMoafiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtMoafiat.AutoSize = True
        Me.LblDtMoafiat.BackColor = System.Drawing.Color.Transparent
        Me.LblDtMoafiat.Location = New System.Drawing.Point(133, 473)
        Me.LblDtMoafiat.Name = "LblDtMoafiat"
        Me.LblDtMoafiat.Size = New System.Drawing.Size(159, 14)
        Me.LblDtMoafiat.TabIndex = 0
        Me.LblDtMoafiat.Text = " تاریخ 30 سال پرداخت کسور :"
        '
        'TxtDtMoafiat
        '
        Me.TxtDtMoafiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtMoafiat.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.TxtDtMoafiat.Location = New System.Drawing.Point(25, 470)
        Me.TxtDtMoafiat.Mask = "1000/00/00"
        Me.TxtDtMoafiat.Name = "TxtDtMoafiat"
        Me.TxtDtMoafiat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtMoafiat.Size = New System.Drawing.Size(107, 22)
        Me.TxtDtMoafiat.TabIndex = 7
        '
        'FrmInsertPrsBazneshastegi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(829, 543)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertPrsBazneshastegi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "اطلاعات پرسنل"
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        Me.GrpShenasnameh.ResumeLayout(False)
        Me.GrpShenasnameh.PerformLayout()
        Me.GrpConnect.ResumeLayout(False)
        Me.GrpConnect.PerformLayout()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBank.ResumeLayout(False)
        Me.GrpBank.PerformLayout()
        Me.GrpMadrak.ResumeLayout(False)
        Me.GrpMadrak.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumGradeRotbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblFather As System.Windows.Forms.Label
    Friend WithEvents LblFamily As System.Windows.Forms.Label
    Friend WithEvents LblPerseneli As System.Windows.Forms.Label
    Friend WithEvents LblCodeMeli As System.Windows.Forms.Label
    Friend WithEvents LblShenas As System.Windows.Forms.Label
    Friend WithEvents GrpBank As System.Windows.Forms.GroupBox
    Friend WithEvents LblShHesab As System.Windows.Forms.Label
    Friend WithEvents LblcodeShobe As System.Windows.Forms.Label
    Friend WithEvents LblNameShobe As System.Windows.Forms.Label
    Friend WithEvents LblJensiat As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents LbDtBorn As System.Windows.Forms.Label
    Friend WithEvents TxtMsodor As System.Windows.Forms.TextBox
    Friend WithEvents CmbMadrak As System.Windows.Forms.ComboBox
    Friend WithEvents CmbJensiat As System.Windows.Forms.ComboBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblDtMadrak As System.Windows.Forms.Label
    Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
    Friend WithEvents LblIsar As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents CmbBimebAZNESHASTEGI As System.Windows.Forms.ComboBox
    Friend WithEvents CmbIsar As System.Windows.Forms.ComboBox
    Friend WithEvents LblEsrekhdam As System.Windows.Forms.Label
    Friend WithEvents LblRaste As System.Windows.Forms.Label
    Friend WithEvents LblDtEstekhdam As System.Windows.Forms.Label
    Friend WithEvents numTabagheh As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRotbe As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRaste As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPost As System.Windows.Forms.TextBox
    Friend WithEvents LblPost As System.Windows.Forms.Label
    Friend WithEvents LblRotbe As System.Windows.Forms.Label
    Friend WithEvents LblTabaghe As System.Windows.Forms.Label
    Friend WithEvents CmbNbank As System.Windows.Forms.ComboBox
    Friend WithEvents LblNbank As System.Windows.Forms.Label
    Friend WithEvents TxtNshobe As System.Windows.Forms.TextBox
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblKPosti As System.Windows.Forms.Label
    Friend WithEvents LblMob As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents LblshMostakhdem As System.Windows.Forms.Label
    Friend WithEvents TxtShMostakhdem As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtCmeli As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtShShenasname As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GrpMadrak As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCShobe As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtKPosti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtShHesab As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtEstekhdam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtMadrak As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtmob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GrpConnect As System.Windows.Forms.GroupBox
    Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
    Friend WithEvents FName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtMborn As System.Windows.Forms.TextBox
    Friend WithEvents GrpShenasnameh As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSeriNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtSeriHorof As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtSerial As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CntMnu As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMsodor As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents CmbTypeEstekhdam As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbStateBaz As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSndaftarKol As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbStatusWife As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStatus_Taahol As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbRank As System.Windows.Forms.ComboBox
    Friend WithEvents NumGradeRotbe As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblPerfectTalent As System.Windows.Forms.Label
    Friend WithEvents CmbPerfectTalent As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDtMoafiat As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtMoafiat As System.Windows.Forms.Label

End Class
