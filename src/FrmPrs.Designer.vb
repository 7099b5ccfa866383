<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrs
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
        Dim GrdInfoLast_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrs))
        Dim GrdHamahang_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.txtDtBorn = New System.Windows.Forms.MaskedTextBox
        Me.TxtCmeli = New System.Windows.Forms.MaskedTextBox
        Me.TxtSerialShenash = New System.Windows.Forms.MaskedTextBox
        Me.TxtSeriNumber = New System.Windows.Forms.MaskedTextBox
        Me.TxtShShenasname = New System.Windows.Forms.MaskedTextBox
        Me.CmbJensiat = New System.Windows.Forms.ComboBox
        Me.LblCodeMeli = New System.Windows.Forms.Label
        Me.LblFather = New System.Windows.Forms.Label
        Me.TxtNFather = New System.Windows.Forms.TextBox
        Me.LblMsodor = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtMsodor = New System.Windows.Forms.TextBox
        Me.LblSeriNumber = New System.Windows.Forms.Label
        Me.LblSeriHarfShenasname = New System.Windows.Forms.Label
        Me.LblShenas = New System.Windows.Forms.Label
        Me.LbDtBorn = New System.Windows.Forms.Label
        Me.LblJensiat = New System.Windows.Forms.Label
        Me.LblPerseneli = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.LblFamily = New System.Windows.Forms.Label
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.t = New Janus.Windows.UI.Tab.UITab
        Me.TbpInfo = New Janus.Windows.UI.Tab.UITabPage
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtShMostakhdem = New System.Windows.Forms.MaskedTextBox
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbSeri = New System.Windows.Forms.ComboBox
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.LblAddress = New System.Windows.Forms.Label
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.TxtKPosti = New System.Windows.Forms.MaskedTextBox
        Me.Txtmob = New System.Windows.Forms.MaskedTextBox
        Me.LblTel = New System.Windows.Forms.Label
        Me.Txtel = New System.Windows.Forms.MaskedTextBox
        Me.LblKPosti = New System.Windows.Forms.Label
        Me.LblMob = New System.Windows.Forms.Label
        Me.GrpBank = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbNbank = New System.Windows.Forms.ComboBox
        Me.txtShHesab = New System.Windows.Forms.MaskedTextBox
        Me.TxtNshobe = New System.Windows.Forms.TextBox
        Me.TxtCShobe = New System.Windows.Forms.MaskedTextBox
        Me.LblNameShobe = New System.Windows.Forms.Label
        Me.LblNbank = New System.Windows.Forms.Label
        Me.LblShHesab = New System.Windows.Forms.Label
        Me.LblcodeShobe = New System.Windows.Forms.Label
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
        Me.LblPerfectTalent = New System.Windows.Forms.Label
        Me.TxtMborn = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbPerfectTalent = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.LblRotbe = New System.Windows.Forms.Label
        Me.CmbRotbe = New System.Windows.Forms.ComboBox
        Me.LblIsar = New System.Windows.Forms.Label
        Me.UiGroupBox5 = New Janus.Windows.EditControls.UIGroupBox
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.CmbMadrak = New System.Windows.Forms.ComboBox
        Me.LblDtMadrak = New System.Windows.Forms.Label
        Me.TxtReshteMadrak = New System.Windows.Forms.TextBox
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox
        Me.UiGroupBox4 = New Janus.Windows.EditControls.UIGroupBox
        Me.NumSanavat = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumMah = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumRoz = New System.Windows.Forms.NumericUpDown
        Me.GrdInfoLast = New Janus.Windows.GridEX.GridEX
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LblTabaghe = New System.Windows.Forms.Label
        Me.LblRaste = New System.Windows.Forms.Label
        Me.CmbEstekhdam = New System.Windows.Forms.ComboBox
        Me.CmbRaste = New System.Windows.Forms.ComboBox
        Me.NumGorohErfaghi = New System.Windows.Forms.NumericUpDown
        Me.NumGorohTashvighi = New System.Windows.Forms.NumericUpDown
        Me.numTabagheh = New System.Windows.Forms.NumericUpDown
        Me.CmbIsar = New System.Windows.Forms.ComboBox
        Me.LblDtEstekhdam = New System.Windows.Forms.Label
        Me.LblPost = New System.Windows.Forms.Label
        Me.TxtPost = New System.Windows.Forms.TextBox
        Me.LblEsrekhdam = New System.Windows.Forms.Label
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.GrdHamahang = New Janus.Windows.GridEX.GridEX
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        CType(Me.t, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.t.SuspendLayout()
        Me.TbpInfo.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBank.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox5.SuspendLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox4.SuspendLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfoLast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGorohErfaghi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGorohTashvighi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.GrdHamahang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.Location = New System.Drawing.Point(217, 23)
        Me.txtDtBorn.Mask = "1000/00/00"
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBorn.Size = New System.Drawing.Size(80, 22)
        Me.txtDtBorn.TabIndex = 5
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.Location = New System.Drawing.Point(182, 60)
        Me.TxtCmeli.Mask = "0000000000"
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCmeli.Size = New System.Drawing.Size(115, 22)
        Me.TxtCmeli.TabIndex = 6
        '
        'TxtSerialShenash
        '
        Me.TxtSerialShenash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerialShenash.Location = New System.Drawing.Point(23, 55)
        Me.TxtSerialShenash.Mask = "0000000000"
        Me.TxtSerialShenash.Name = "TxtSerialShenash"
        Me.TxtSerialShenash.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSerialShenash.Size = New System.Drawing.Size(115, 22)
        Me.TxtSerialShenash.TabIndex = 3
        Me.TxtSerialShenash.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxtSeriNumber
        '
        Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriNumber.Location = New System.Drawing.Point(23, 113)
        Me.TxtSeriNumber.Mask = "0000000000"
        Me.TxtSeriNumber.Name = "TxtSeriNumber"
        Me.TxtSeriNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSeriNumber.Size = New System.Drawing.Size(115, 22)
        Me.TxtSeriNumber.TabIndex = 3
        Me.TxtSeriNumber.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.Location = New System.Drawing.Point(23, 25)
        Me.TxtShShenasname.Mask = "000000000"
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtShShenasname.Size = New System.Drawing.Size(115, 22)
        Me.TxtShShenasname.TabIndex = 4
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbJensiat.Enabled = False
        Me.CmbJensiat.FormattingEnabled = True
        Me.CmbJensiat.Items.AddRange(New Object() {"مرد", "زن"})
        Me.CmbJensiat.Location = New System.Drawing.Point(228, 103)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(69, 22)
        Me.CmbJensiat.TabIndex = 1
        '
        'LblCodeMeli
        '
        Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodeMeli.AutoSize = True
        Me.LblCodeMeli.BackColor = System.Drawing.Color.Transparent
        Me.LblCodeMeli.Location = New System.Drawing.Point(303, 63)
        Me.LblCodeMeli.Name = "LblCodeMeli"
        Me.LblCodeMeli.Size = New System.Drawing.Size(58, 14)
        Me.LblCodeMeli.TabIndex = 0
        Me.LblCodeMeli.Text = " كد ملی :"
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.BackColor = System.Drawing.Color.Transparent
        Me.LblFather.Location = New System.Drawing.Point(757, 31)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(51, 14)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(632, 28)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(119, 22)
        Me.TxtNFather.TabIndex = 0
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.AutoSize = True
        Me.LblMsodor.BackColor = System.Drawing.Color.Transparent
        Me.LblMsodor.Location = New System.Drawing.Point(757, 73)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(71, 14)
        Me.LblMsodor.TabIndex = 0
        Me.LblMsodor.Text = " محل صدور :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(155, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " سريال شناسنامه :"
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(632, 70)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.Size = New System.Drawing.Size(119, 22)
        Me.TxtMsodor.TabIndex = 2
        '
        'LblSeriNumber
        '
        Me.LblSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSeriNumber.AutoSize = True
        Me.LblSeriNumber.BackColor = System.Drawing.Color.Transparent
        Me.LblSeriNumber.Location = New System.Drawing.Point(155, 118)
        Me.LblSeriNumber.Name = "LblSeriNumber"
        Me.LblSeriNumber.Size = New System.Drawing.Size(127, 14)
        Me.LblSeriNumber.TabIndex = 0
        Me.LblSeriNumber.Text = " عدد سري شناسنامه :"
        '
        'LblSeriHarfShenasname
        '
        Me.LblSeriHarfShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSeriHarfShenasname.AutoSize = True
        Me.LblSeriHarfShenasname.BackColor = System.Drawing.Color.Transparent
        Me.LblSeriHarfShenasname.Location = New System.Drawing.Point(155, 88)
        Me.LblSeriHarfShenasname.Name = "LblSeriHarfShenasname"
        Me.LblSeriHarfShenasname.Size = New System.Drawing.Size(135, 14)
        Me.LblSeriHarfShenasname.TabIndex = 0
        Me.LblSeriHarfShenasname.Text = " حروف سري شناسنامه :"
        '
        'LblShenas
        '
        Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShenas.AutoSize = True
        Me.LblShenas.BackColor = System.Drawing.Color.Transparent
        Me.LblShenas.Location = New System.Drawing.Point(155, 28)
        Me.LblShenas.Name = "LblShenas"
        Me.LblShenas.Size = New System.Drawing.Size(109, 14)
        Me.LblShenas.TabIndex = 0
        Me.LblShenas.Text = " شماره شناسنامه :"
        '
        'LbDtBorn
        '
        Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbDtBorn.AutoSize = True
        Me.LbDtBorn.BackColor = System.Drawing.Color.Transparent
        Me.LbDtBorn.Location = New System.Drawing.Point(303, 26)
        Me.LbDtBorn.Name = "LbDtBorn"
        Me.LbDtBorn.Size = New System.Drawing.Size(63, 14)
        Me.LbDtBorn.TabIndex = 0
        Me.LbDtBorn.Text = " تاريخ تولد :"
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.AutoSize = True
        Me.LblJensiat.BackColor = System.Drawing.Color.Transparent
        Me.LblJensiat.Location = New System.Drawing.Point(303, 106)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(59, 14)
        Me.LblJensiat.TabIndex = 0
        Me.LblJensiat.Text = " جنسیت :"
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.BackColor = System.Drawing.Color.Transparent
        Me.LblPerseneli.Location = New System.Drawing.Point(736, 7)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(76, 14)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(633, 4)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(100, 22)
        Me.TxtCode.TabIndex = 1
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.AutoSize = True
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.Location = New System.Drawing.Point(464, 7)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(29, 14)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(309, 4)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(149, 22)
        Me.TxtName.TabIndex = 1
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.BackColor = System.Drawing.Color.Transparent
        Me.LblFamily.Location = New System.Drawing.Point(169, 10)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(84, 14)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(36, 7)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(127, 22)
        Me.TxtFamily.TabIndex = 1
        '
        't
        '
        Me.t.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t.Location = New System.Drawing.Point(0, 34)
        Me.t.Name = "t"
        Me.t.Size = New System.Drawing.Size(832, 531)
        Me.t.TabIndex = 3
        Me.t.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpInfo, Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3})
        Me.t.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpInfo
        '
        Me.TbpInfo.AutoScroll = True
        Me.TbpInfo.Controls.Add(Me.MaskedTextBox3)
        Me.TbpInfo.Controls.Add(Me.Label8)
        Me.TbpInfo.Controls.Add(Me.Label2)
        Me.TbpInfo.Controls.Add(Me.TxtShMostakhdem)
        Me.TbpInfo.Controls.Add(Me.UiGroupBox3)
        Me.TbpInfo.Controls.Add(Me.UiGroupBox2)
        Me.TbpInfo.Controls.Add(Me.GrpBank)
        Me.TbpInfo.Controls.Add(Me.MaskedTextBox1)
        Me.TbpInfo.Controls.Add(Me.txtDtBorn)
        Me.TbpInfo.Controls.Add(Me.TxtCmeli)
        Me.TbpInfo.Controls.Add(Me.TxtNFather)
        Me.TbpInfo.Controls.Add(Me.LblPerfectTalent)
        Me.TbpInfo.Controls.Add(Me.LblJensiat)
        Me.TbpInfo.Controls.Add(Me.TxtMborn)
        Me.TbpInfo.Controls.Add(Me.TxtMsodor)
        Me.TbpInfo.Controls.Add(Me.Label7)
        Me.TbpInfo.Controls.Add(Me.LblMsodor)
        Me.TbpInfo.Controls.Add(Me.LblCodeMeli)
        Me.TbpInfo.Controls.Add(Me.CmbPerfectTalent)
        Me.TbpInfo.Controls.Add(Me.CmbJensiat)
        Me.TbpInfo.Controls.Add(Me.Label4)
        Me.TbpInfo.Controls.Add(Me.LblFather)
        Me.TbpInfo.Controls.Add(Me.LbDtBorn)
        Me.TbpInfo.Location = New System.Drawing.Point(1, 22)
        Me.TbpInfo.Name = "TbpInfo"
        Me.TbpInfo.Size = New System.Drawing.Size(830, 508)
        Me.TbpInfo.TabStop = True
        Me.TbpInfo.Text = "اطلاعات فردی"
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox3.Location = New System.Drawing.Point(500, 391)
        Me.MaskedTextBox3.Mask = "1000/00/00"
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaskedTextBox3.Size = New System.Drawing.Size(80, 22)
        Me.MaskedTextBox3.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(594, 394)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 14)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = " تاریخ استخدام :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(594, 367)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "شماره مستخدم :"
        '
        'TxtShMostakhdem
        '
        Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShMostakhdem.Location = New System.Drawing.Point(500, 364)
        Me.TxtShMostakhdem.Mask = "0000000000"
        Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
        Me.TxtShMostakhdem.Size = New System.Drawing.Size(80, 22)
        Me.TxtShMostakhdem.TabIndex = 11
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox3.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox3.Controls.Add(Me.TxtSerialShenash)
        Me.UiGroupBox3.Controls.Add(Me.CmbSeri)
        Me.UiGroupBox3.Controls.Add(Me.LblSeriHarfShenasname)
        Me.UiGroupBox3.Controls.Add(Me.LblSeriNumber)
        Me.UiGroupBox3.Controls.Add(Me.TxtSeriNumber)
        Me.UiGroupBox3.Controls.Add(Me.Label1)
        Me.UiGroupBox3.Controls.Add(Me.LblShenas)
        Me.UiGroupBox3.Controls.Add(Me.TxtShShenasname)
        Me.UiGroupBox3.Location = New System.Drawing.Point(62, 149)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(292, 152)
        Me.UiGroupBox3.TabIndex = 9
        Me.UiGroupBox3.Text = "مشخصات شناسنامه"
        Me.UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbSeri
        '
        Me.CmbSeri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSeri.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbSeri.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbSeri.Enabled = False
        Me.CmbSeri.FormattingEnabled = True
        Me.CmbSeri.Items.AddRange(New Object() {"مرد", "زن"})
        Me.CmbSeri.Location = New System.Drawing.Point(98, 85)
        Me.CmbSeri.Name = "CmbSeri"
        Me.CmbSeri.Size = New System.Drawing.Size(40, 22)
        Me.CmbSeri.TabIndex = 1
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox2.Controls.Add(Me.LblAddress)
        Me.UiGroupBox2.Controls.Add(Me.TxtAddress)
        Me.UiGroupBox2.Controls.Add(Me.TxtKPosti)
        Me.UiGroupBox2.Controls.Add(Me.Txtmob)
        Me.UiGroupBox2.Controls.Add(Me.LblTel)
        Me.UiGroupBox2.Controls.Add(Me.Txtel)
        Me.UiGroupBox2.Controls.Add(Me.LblKPosti)
        Me.UiGroupBox2.Controls.Add(Me.LblMob)
        Me.UiGroupBox2.Location = New System.Drawing.Point(397, 149)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(421, 152)
        Me.UiGroupBox2.TabIndex = 8
        Me.UiGroupBox2.Text = "اطلاعات تماس"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblAddress.Location = New System.Drawing.Point(340, 32)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(43, 14)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(9, 29)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(326, 22)
        Me.TxtAddress.TabIndex = 0
        '
        'TxtKPosti
        '
        Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKPosti.Location = New System.Drawing.Point(253, 119)
        Me.TxtKPosti.Mask = "00000-00000"
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtKPosti.Size = New System.Drawing.Size(81, 22)
        Me.TxtKPosti.TabIndex = 1
        Me.TxtKPosti.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Txtmob
        '
        Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.Location = New System.Drawing.Point(87, 89)
        Me.Txtmob.Mask = "00000000000-00000000000-00000000000"
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmob.Size = New System.Drawing.Size(247, 22)
        Me.Txtmob.TabIndex = 3
        Me.Txtmob.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.BackColor = System.Drawing.Color.Transparent
        Me.LblTel.Location = New System.Drawing.Point(340, 62)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(37, 14)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        '
        'Txtel
        '
        Me.Txtel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtel.Location = New System.Drawing.Point(150, 59)
        Me.Txtel.Mask = "(000)00000000-(000)00000000"
        Me.Txtel.Name = "Txtel"
        Me.Txtel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtel.Size = New System.Drawing.Size(185, 22)
        Me.Txtel.TabIndex = 2
        Me.Txtel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblKPosti
        '
        Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.BackColor = System.Drawing.Color.Transparent
        Me.LblKPosti.Location = New System.Drawing.Point(340, 122)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(64, 14)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        '
        'LblMob
        '
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.BackColor = System.Drawing.Color.Transparent
        Me.LblMob.Location = New System.Drawing.Point(340, 92)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(70, 14)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        '
        'GrpBank
        '
        Me.GrpBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBank.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBank.Controls.Add(Me.CmbNbank)
        Me.GrpBank.Controls.Add(Me.txtShHesab)
        Me.GrpBank.Controls.Add(Me.TxtNshobe)
        Me.GrpBank.Controls.Add(Me.TxtCShobe)
        Me.GrpBank.Controls.Add(Me.LblNameShobe)
        Me.GrpBank.Controls.Add(Me.LblNbank)
        Me.GrpBank.Controls.Add(Me.LblShHesab)
        Me.GrpBank.Controls.Add(Me.LblcodeShobe)
        Me.GrpBank.Location = New System.Drawing.Point(62, 307)
        Me.GrpBank.Name = "GrpBank"
        Me.GrpBank.Size = New System.Drawing.Size(292, 146)
        Me.GrpBank.TabIndex = 7
        Me.GrpBank.Text = "اطلاعات حساب پرداخت حقوق"
        Me.GrpBank.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbNbank
        '
        Me.CmbNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbNbank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNbank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNbank.FormattingEnabled = True
        Me.CmbNbank.Items.AddRange(New Object() {"صادرات", "ملی", "ملت", "سپه", "رفاه كارگران"})
        Me.CmbNbank.Location = New System.Drawing.Point(37, 25)
        Me.CmbNbank.Name = "CmbNbank"
        Me.CmbNbank.Size = New System.Drawing.Size(115, 22)
        Me.CmbNbank.TabIndex = 0
        '
        'txtShHesab
        '
        Me.txtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShHesab.Location = New System.Drawing.Point(37, 106)
        Me.txtShHesab.Mask = "000000000000000"
        Me.txtShHesab.Name = "txtShHesab"
        Me.txtShHesab.Size = New System.Drawing.Size(115, 22)
        Me.txtShHesab.TabIndex = 3
        '
        'TxtNshobe
        '
        Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNshobe.Location = New System.Drawing.Point(37, 52)
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.Size = New System.Drawing.Size(115, 22)
        Me.TxtNshobe.TabIndex = 1
        '
        'TxtCShobe
        '
        Me.TxtCShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCShobe.Location = New System.Drawing.Point(72, 79)
        Me.TxtCShobe.Mask = "0000000000"
        Me.TxtCShobe.Name = "TxtCShobe"
        Me.TxtCShobe.Size = New System.Drawing.Size(80, 22)
        Me.TxtCShobe.TabIndex = 2
        '
        'LblNameShobe
        '
        Me.LblNameShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameShobe.AutoSize = True
        Me.LblNameShobe.BackColor = System.Drawing.Color.Transparent
        Me.LblNameShobe.Location = New System.Drawing.Point(159, 55)
        Me.LblNameShobe.Name = "LblNameShobe"
        Me.LblNameShobe.Size = New System.Drawing.Size(66, 14)
        Me.LblNameShobe.TabIndex = 0
        Me.LblNameShobe.Text = " نام شعبه :"
        '
        'LblNbank
        '
        Me.LblNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNbank.AutoSize = True
        Me.LblNbank.BackColor = System.Drawing.Color.Transparent
        Me.LblNbank.Location = New System.Drawing.Point(159, 29)
        Me.LblNbank.Name = "LblNbank"
        Me.LblNbank.Size = New System.Drawing.Size(57, 14)
        Me.LblNbank.TabIndex = 0
        Me.LblNbank.Text = " نام بانك :"
        '
        'LblShHesab
        '
        Me.LblShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShHesab.AutoSize = True
        Me.LblShHesab.BackColor = System.Drawing.Color.Transparent
        Me.LblShHesab.Location = New System.Drawing.Point(159, 109)
        Me.LblShHesab.Name = "LblShHesab"
        Me.LblShHesab.Size = New System.Drawing.Size(91, 14)
        Me.LblShHesab.TabIndex = 0
        Me.LblShHesab.Text = " شماره حساب :"
        '
        'LblcodeShobe
        '
        Me.LblcodeShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblcodeShobe.AutoSize = True
        Me.LblcodeShobe.BackColor = System.Drawing.Color.Transparent
        Me.LblcodeShobe.Location = New System.Drawing.Point(159, 82)
        Me.LblcodeShobe.Name = "LblcodeShobe"
        Me.LblcodeShobe.Size = New System.Drawing.Size(65, 14)
        Me.LblcodeShobe.TabIndex = 0
        Me.LblcodeShobe.Text = " كد شعبه :"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox1.Location = New System.Drawing.Point(500, 333)
        Me.MaskedTextBox1.Mask = "1000/00/00"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaskedTextBox1.Size = New System.Drawing.Size(80, 22)
        Me.MaskedTextBox1.TabIndex = 5
        '
        'LblPerfectTalent
        '
        Me.LblPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerfectTalent.AutoSize = True
        Me.LblPerfectTalent.BackColor = System.Drawing.Color.Transparent
        Me.LblPerfectTalent.Location = New System.Drawing.Point(463, 109)
        Me.LblPerfectTalent.Name = "LblPerfectTalent"
        Me.LblPerfectTalent.Size = New System.Drawing.Size(132, 14)
        Me.LblPerfectTalent.TabIndex = 0
        Me.LblPerfectTalent.Text = " ویژگی استعداد پرسنل :"
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Location = New System.Drawing.Point(632, 113)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.Size = New System.Drawing.Size(119, 22)
        Me.TxtMborn.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(757, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = " محل تولد :"
        '
        'CmbPerfectTalent
        '
        Me.CmbPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfectTalent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbPerfectTalent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPerfectTalent.Enabled = False
        Me.CmbPerfectTalent.FormattingEnabled = True
        Me.CmbPerfectTalent.Items.AddRange(New Object() {"مرد", "زن"})
        Me.CmbPerfectTalent.Location = New System.Drawing.Point(388, 106)
        Me.CmbPerfectTalent.Name = "CmbPerfectTalent"
        Me.CmbPerfectTalent.Size = New System.Drawing.Size(69, 22)
        Me.CmbPerfectTalent.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(594, 336)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(227, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = " تاريخ عضویت صندوق بازنشستگی كشوری :"
        '
        'UiTabPage1
        '
        Me.UiTabPage1.AutoScroll = True
        Me.UiTabPage1.Controls.Add(Me.LblRotbe)
        Me.UiTabPage1.Controls.Add(Me.CmbRotbe)
        Me.UiTabPage1.Controls.Add(Me.LblIsar)
        Me.UiTabPage1.Controls.Add(Me.UiGroupBox5)
        Me.UiTabPage1.Controls.Add(Me.txtDtEstekhdam)
        Me.UiTabPage1.Controls.Add(Me.UiGroupBox4)
        Me.UiTabPage1.Controls.Add(Me.GrdInfoLast)
        Me.UiTabPage1.Controls.Add(Me.Label10)
        Me.UiTabPage1.Controls.Add(Me.Label9)
        Me.UiTabPage1.Controls.Add(Me.LblTabaghe)
        Me.UiTabPage1.Controls.Add(Me.LblRaste)
        Me.UiTabPage1.Controls.Add(Me.CmbEstekhdam)
        Me.UiTabPage1.Controls.Add(Me.CmbRaste)
        Me.UiTabPage1.Controls.Add(Me.NumGorohErfaghi)
        Me.UiTabPage1.Controls.Add(Me.NumGorohTashvighi)
        Me.UiTabPage1.Controls.Add(Me.numTabagheh)
        Me.UiTabPage1.Controls.Add(Me.CmbIsar)
        Me.UiTabPage1.Controls.Add(Me.LblDtEstekhdam)
        Me.UiTabPage1.Controls.Add(Me.LblPost)
        Me.UiTabPage1.Controls.Add(Me.TxtPost)
        Me.UiTabPage1.Controls.Add(Me.LblEsrekhdam)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(830, 508)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "اطلاعات پرسنلی"
        '
        'LblRotbe
        '
        Me.LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbe.AutoSize = True
        Me.LblRotbe.BackColor = System.Drawing.Color.Transparent
        Me.LblRotbe.Location = New System.Drawing.Point(723, 25)
        Me.LblRotbe.Name = "LblRotbe"
        Me.LblRotbe.Size = New System.Drawing.Size(99, 14)
        Me.LblRotbe.TabIndex = 0
        Me.LblRotbe.Text = " رتبه كارشناسی :"
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRotbe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRotbe.Enabled = False
        Me.CmbRotbe.FormattingEnabled = True
        Me.CmbRotbe.Items.AddRange(New Object() {"مقدماتی", "پایه", "ارشد", "خبره", "عالی"})
        Me.CmbRotbe.Location = New System.Drawing.Point(542, 22)
        Me.CmbRotbe.Name = "CmbRotbe"
        Me.CmbRotbe.Size = New System.Drawing.Size(163, 22)
        Me.CmbRotbe.TabIndex = 0
        '
        'LblIsar
        '
        Me.LblIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIsar.AutoSize = True
        Me.LblIsar.BackColor = System.Drawing.Color.Transparent
        Me.LblIsar.Location = New System.Drawing.Point(723, 106)
        Me.LblIsar.Name = "LblIsar"
        Me.LblIsar.Size = New System.Drawing.Size(93, 14)
        Me.LblIsar.TabIndex = 0
        Me.LblIsar.Text = "وضعیت ایثارگری :"
        '
        'UiGroupBox5
        '
        Me.UiGroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox5.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox5.Controls.Add(Me.txtDtMadrak)
        Me.UiGroupBox5.Controls.Add(Me.LblMadrak)
        Me.UiGroupBox5.Controls.Add(Me.CmbMadrak)
        Me.UiGroupBox5.Controls.Add(Me.LblDtMadrak)
        Me.UiGroupBox5.Controls.Add(Me.TxtReshteMadrak)
        Me.UiGroupBox5.Controls.Add(Me.LblReshteMadrak)
        Me.UiGroupBox5.Location = New System.Drawing.Point(527, 373)
        Me.UiGroupBox5.Name = "UiGroupBox5"
        Me.UiGroupBox5.Size = New System.Drawing.Size(292, 115)
        Me.UiGroupBox5.TabIndex = 21
        Me.UiGroupBox5.Text = "مدرك تحصیلی"
        Me.UiGroupBox5.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'txtDtMadrak
        '
        Me.txtDtMadrak.Location = New System.Drawing.Point(78, 75)
        Me.txtDtMadrak.Mask = "1000/00/00"
        Me.txtDtMadrak.Name = "txtDtMadrak"
        Me.txtDtMadrak.ReadOnly = True
        Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtMadrak.Size = New System.Drawing.Size(65, 22)
        Me.txtDtMadrak.TabIndex = 2
        '
        'LblMadrak
        '
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.Location = New System.Drawing.Point(145, 23)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(89, 14)
        Me.LblMadrak.TabIndex = 0
        Me.LblMadrak.Text = " مدرك تحصیلی :"
        '
        'CmbMadrak
        '
        Me.CmbMadrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbMadrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMadrak.Enabled = False
        Me.CmbMadrak.FormattingEnabled = True
        Me.CmbMadrak.Items.AddRange(New Object() {"اول ابتدايي", "اول راهنمايي", "اول متوسطه (نظام قديم )", "اول متوسطه نظام جديد", "اول هنرستان", "بيسواد", "پايان ابتدايي", "پاياني نهضت", "پنجم ابتدايي", "پنجم متوسطه (نظام قديم )", "تحصيلات حوزه اي سطح 1", "تحصيلات حوزه اي سطح 2", "تحصيلات حوزه اي سطح 3", "تحصيلات حوزه اي سطح 4", "تحصيلات قديمه", "تكميلي نهضت", "چهارم ابتدايي", "چهارم متوسطه (نظام قديم )", "دانشوري", "درجه 1 هنري", "درجه 2 هنري", "درجه 3 هنري", "درجه 4 هنري", "درجه 5 هنري", "درجه 6 هنري", "درجه 7 هنري", "دكتري", "دكتري تخصصي", "دكتري حرفه اي", "دكتري عمومي", "دوره آموزش عمومي بزرگسالان", "دوره تعليمات عمومي", "دوم ابتدايي", "دوم راهنمايي", "دوم متوسطه (نظام قديم )", "دوم متوسطه نظام جديد", "دوم هنرستان", "ديپلم", "ديپلم افتخاري", "سوم ابتدايي                  ", "سوم متوسطه (نظام قديم )", "سوم متوسطه نظام جديد", "سوم هنرستان", "سيكل /راهنمايي", "ششم ابتدايي", "فوق تخصص", "فوق ديپلم", "فوق ديپلم افتخاري", "فوق ليسانس", "كارداني", "كارشناسي", "كارشناسي ارشد", "ليسانس", "معادل دكتري", "معادل فوق ديپلم", "معادل فوق ليسانس", "معادل ليسانس", "مقدماتي نهضت"})
        Me.CmbMadrak.Location = New System.Drawing.Point(42, 20)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(101, 22)
        Me.CmbMadrak.TabIndex = 0
        '
        'LblDtMadrak
        '
        Me.LblDtMadrak.AutoSize = True
        Me.LblDtMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblDtMadrak.Location = New System.Drawing.Point(145, 78)
        Me.LblDtMadrak.Name = "LblDtMadrak"
        Me.LblDtMadrak.Size = New System.Drawing.Size(137, 14)
        Me.LblDtMadrak.TabIndex = 0
        Me.LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(42, 47)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(101, 22)
        Me.TxtReshteMadrak.TabIndex = 1
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(145, 51)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(90, 14)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = " رشته تحصیلی :"
        '
        'txtDtEstekhdam
        '
        Me.txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEstekhdam.Location = New System.Drawing.Point(638, 159)
        Me.txtDtEstekhdam.Mask = "1000/00/00"
        Me.txtDtEstekhdam.Name = "txtDtEstekhdam"
        Me.txtDtEstekhdam.ReadOnly = True
        Me.txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEstekhdam.Size = New System.Drawing.Size(67, 22)
        Me.txtDtEstekhdam.TabIndex = 6
        '
        'UiGroupBox4
        '
        Me.UiGroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox4.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox4.Controls.Add(Me.NumSanavat)
        Me.UiGroupBox4.Controls.Add(Me.Label6)
        Me.UiGroupBox4.Controls.Add(Me.NumMah)
        Me.UiGroupBox4.Controls.Add(Me.Label3)
        Me.UiGroupBox4.Controls.Add(Me.Label5)
        Me.UiGroupBox4.Controls.Add(Me.NumRoz)
        Me.UiGroupBox4.Location = New System.Drawing.Point(528, 271)
        Me.UiGroupBox4.Name = "UiGroupBox4"
        Me.UiGroupBox4.Size = New System.Drawing.Size(292, 103)
        Me.UiGroupBox4.TabIndex = 20
        Me.UiGroupBox4.Text = "سنوات خدمت"
        Me.UiGroupBox4.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumSanavat
        '
        Me.NumSanavat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSanavat.Location = New System.Drawing.Point(99, 21)
        Me.NumSanavat.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.NumSanavat.Name = "NumSanavat"
        Me.NumSanavat.ReadOnly = True
        Me.NumSanavat.Size = New System.Drawing.Size(43, 22)
        Me.NumSanavat.TabIndex = 11
        Me.NumSanavat.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(181, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 14)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "روز خدمت :"
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Location = New System.Drawing.Point(99, 47)
        Me.NumMah.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NumMah.Name = "NumMah"
        Me.NumMah.ReadOnly = True
        Me.NumMah.Size = New System.Drawing.Size(43, 22)
        Me.NumMah.TabIndex = 12
        Me.NumMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(174, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "سال خدمت :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(181, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "ماه خدمت :"
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Location = New System.Drawing.Point(99, 74)
        Me.NumRoz.Maximum = New Decimal(New Integer() {29, 0, 0, 0})
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.ReadOnly = True
        Me.NumRoz.Size = New System.Drawing.Size(43, 22)
        Me.NumRoz.TabIndex = 13
        Me.NumRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'GrdInfoLast
        '
        Me.GrdInfoLast.AllowCardSizing = False
        Me.GrdInfoLast.AllowColumnDrag = False
        Me.GrdInfoLast.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GrdInfoLast.ColumnAutoResize = True
        GrdInfoLast_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoLast_DesignTimeLayout.LayoutString")
        Me.GrdInfoLast.DesignTimeLayout = GrdInfoLast_DesignTimeLayout
        Me.GrdInfoLast.GroupByBoxVisible = False
        Me.GrdInfoLast.Location = New System.Drawing.Point(11, 22)
        Me.GrdInfoLast.Name = "GrdInfoLast"
        Me.GrdInfoLast.Size = New System.Drawing.Size(469, 475)
        Me.GrdInfoLast.TabIndex = 19
        Me.GrdInfoLast.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(716, 245)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "تعداد گروه ارفاقی :"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(714, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "تعداد گروه تشویقی :"
        '
        'LblTabaghe
        '
        Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabaghe.AutoSize = True
        Me.LblTabaghe.BackColor = System.Drawing.Color.Transparent
        Me.LblTabaghe.Location = New System.Drawing.Point(723, 133)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(78, 14)
        Me.LblTabaghe.TabIndex = 0
        Me.LblTabaghe.Text = "طبقه شغلي :"
        '
        'LblRaste
        '
        Me.LblRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRaste.AutoSize = True
        Me.LblRaste.BackColor = System.Drawing.Color.Transparent
        Me.LblRaste.Location = New System.Drawing.Point(723, 79)
        Me.LblRaste.Name = "LblRaste"
        Me.LblRaste.Size = New System.Drawing.Size(42, 14)
        Me.LblRaste.TabIndex = 0
        Me.LblRaste.Text = "رسته :"
        '
        'CmbEstekhdam
        '
        Me.CmbEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbEstekhdam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbEstekhdam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEstekhdam.Enabled = False
        Me.CmbEstekhdam.FormattingEnabled = True
        Me.CmbEstekhdam.Items.AddRange(New Object() {"مديريت خدمات كشوري", "ثابت شهرداري", "استخدام كشوري", "شركتهاي دولتي", "ساير"})
        Me.CmbEstekhdam.Location = New System.Drawing.Point(542, 49)
        Me.CmbEstekhdam.Name = "CmbEstekhdam"
        Me.CmbEstekhdam.Size = New System.Drawing.Size(163, 22)
        Me.CmbEstekhdam.TabIndex = 1
        '
        'CmbRaste
        '
        Me.CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRaste.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRaste.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRaste.Enabled = False
        Me.CmbRaste.FormattingEnabled = True
        Me.CmbRaste.Items.AddRange(New Object() {"آموزشی و فرهنگی", "اداری و مالي", "خدمات"})
        Me.CmbRaste.Location = New System.Drawing.Point(542, 76)
        Me.CmbRaste.Name = "CmbRaste"
        Me.CmbRaste.Size = New System.Drawing.Size(163, 22)
        Me.CmbRaste.TabIndex = 2
        '
        'NumGorohErfaghi
        '
        Me.NumGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGorohErfaghi.Location = New System.Drawing.Point(662, 243)
        Me.NumGorohErfaghi.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumGorohErfaghi.Name = "NumGorohErfaghi"
        Me.NumGorohErfaghi.ReadOnly = True
        Me.NumGorohErfaghi.Size = New System.Drawing.Size(43, 22)
        Me.NumGorohErfaghi.TabIndex = 4
        Me.NumGorohErfaghi.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'NumGorohTashvighi
        '
        Me.NumGorohTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGorohTashvighi.Location = New System.Drawing.Point(662, 215)
        Me.NumGorohTashvighi.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumGorohTashvighi.Name = "NumGorohTashvighi"
        Me.NumGorohTashvighi.ReadOnly = True
        Me.NumGorohTashvighi.Size = New System.Drawing.Size(43, 22)
        Me.NumGorohTashvighi.TabIndex = 4
        Me.NumGorohTashvighi.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'numTabagheh
        '
        Me.numTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTabagheh.Location = New System.Drawing.Point(662, 131)
        Me.numTabagheh.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numTabagheh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTabagheh.Name = "numTabagheh"
        Me.numTabagheh.ReadOnly = True
        Me.numTabagheh.Size = New System.Drawing.Size(43, 22)
        Me.numTabagheh.TabIndex = 4
        Me.numTabagheh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numTabagheh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CmbIsar
        '
        Me.CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbIsar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbIsar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIsar.Enabled = False
        Me.CmbIsar.FormattingEnabled = True
        Me.CmbIsar.Items.AddRange(New Object() {"آزاده", "جانباز", "رزمنده", "شاهد"})
        Me.CmbIsar.Location = New System.Drawing.Point(542, 103)
        Me.CmbIsar.Name = "CmbIsar"
        Me.CmbIsar.Size = New System.Drawing.Size(163, 22)
        Me.CmbIsar.TabIndex = 3
        '
        'LblDtEstekhdam
        '
        Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEstekhdam.AutoSize = True
        Me.LblDtEstekhdam.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEstekhdam.Location = New System.Drawing.Point(723, 162)
        Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
        Me.LblDtEstekhdam.Size = New System.Drawing.Size(89, 14)
        Me.LblDtEstekhdam.TabIndex = 0
        Me.LblDtEstekhdam.Text = " تاریخ استخدام :"
        '
        'LblPost
        '
        Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPost.AutoSize = True
        Me.LblPost.BackColor = System.Drawing.Color.Transparent
        Me.LblPost.Location = New System.Drawing.Point(723, 191)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(73, 14)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = "عنوان پست :"
        '
        'TxtPost
        '
        Me.TxtPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPost.Location = New System.Drawing.Point(605, 187)
        Me.TxtPost.Name = "TxtPost"
        Me.TxtPost.ReadOnly = True
        Me.TxtPost.Size = New System.Drawing.Size(100, 22)
        Me.TxtPost.TabIndex = 7
        '
        'LblEsrekhdam
        '
        Me.LblEsrekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEsrekhdam.AutoSize = True
        Me.LblEsrekhdam.BackColor = System.Drawing.Color.Transparent
        Me.LblEsrekhdam.Location = New System.Drawing.Point(723, 52)
        Me.LblEsrekhdam.Name = "LblEsrekhdam"
        Me.LblEsrekhdam.Size = New System.Drawing.Size(98, 14)
        Me.LblEsrekhdam.TabIndex = 0
        Me.LblEsrekhdam.Text = "وضعیت استخدام :"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.AutoScroll = True
        Me.UiTabPage2.Controls.Add(Me.GrdHamahang)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(830, 508)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "احكام نظام هماهنگ پرداخت"
        '
        'GrdHamahang
        '
        Me.GrdHamahang.AllowCardSizing = False
        Me.GrdHamahang.AllowColumnDrag = False
        Me.GrdHamahang.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.GrdHamahang.ColumnAutoResize = True
        GrdHamahang_DesignTimeLayout.LayoutString = resources.GetString("GrdHamahang_DesignTimeLayout.LayoutString")
        Me.GrdHamahang.DesignTimeLayout = GrdHamahang_DesignTimeLayout
        Me.GrdHamahang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdHamahang.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GrdHamahang.GroupByBoxVisible = False
        Me.GrdHamahang.Location = New System.Drawing.Point(0, 0)
        Me.GrdHamahang.Name = "GrdHamahang"
        Me.GrdHamahang.Size = New System.Drawing.Size(830, 508)
        Me.GrdHamahang.TabIndex = 0
        Me.GrdHamahang.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiTabPage3
        '
        Me.UiTabPage3.AutoScroll = True
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 22)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(830, 508)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "احكام مدیریت خدمات كشوری"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox1.Controls.Add(Me.t)
        Me.UiGroupBox1.Controls.Add(Me.LblPerseneli)
        Me.UiGroupBox1.Controls.Add(Me.TxtCode)
        Me.UiGroupBox1.Controls.Add(Me.LblName)
        Me.UiGroupBox1.Controls.Add(Me.TxtName)
        Me.UiGroupBox1.Controls.Add(Me.LblFamily)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(832, 565)
        Me.UiGroupBox1.TabIndex = 4
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'FrmPrs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(832, 565)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FrmPrs"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "اطلاعات پرسنل"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.t, System.ComponentModel.ISupportInitialize).EndInit()
        Me.t.ResumeLayout(False)
        Me.TbpInfo.ResumeLayout(False)
        Me.TbpInfo.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.GrpBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBank.ResumeLayout(False)
        Me.GrpBank.PerformLayout()
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox5.ResumeLayout(False)
        Me.UiGroupBox5.PerformLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox4.ResumeLayout(False)
        Me.UiGroupBox4.PerformLayout()
        CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfoLast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGorohErfaghi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGorohTashvighi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        CType(Me.GrdHamahang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtCmeli As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtSeriNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtShShenasname As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbJensiat As System.Windows.Forms.ComboBox
    Friend WithEvents LblCodeMeli As System.Windows.Forms.Label
    Friend WithEvents LblFather As System.Windows.Forms.Label
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents LblMsodor As System.Windows.Forms.Label
    Friend WithEvents TxtMsodor As System.Windows.Forms.TextBox
    Friend WithEvents LblSeriHarfShenasname As System.Windows.Forms.Label
    Friend WithEvents LblShenas As System.Windows.Forms.Label
    Friend WithEvents LbDtBorn As System.Windows.Forms.Label
    Friend WithEvents LblJensiat As System.Windows.Forms.Label
    Friend WithEvents LblPerseneli As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblFamily As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtSerialShenash As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblSeriNumber As System.Windows.Forms.Label
    Friend WithEvents t As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpInfo As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtMborn As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblRotbe As System.Windows.Forms.Label
    Friend WithEvents CmbRotbe As System.Windows.Forms.ComboBox
    Friend WithEvents txtDtEstekhdam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblTabaghe As System.Windows.Forms.Label
    Friend WithEvents numTabagheh As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblPost As System.Windows.Forms.Label
    Friend WithEvents TxtPost As System.Windows.Forms.TextBox
    Friend WithEvents CmbIsar As System.Windows.Forms.ComboBox
    Friend WithEvents LblRaste As System.Windows.Forms.Label
    Friend WithEvents CmbRaste As System.Windows.Forms.ComboBox
    Friend WithEvents LblDtEstekhdam As System.Windows.Forms.Label
    Friend WithEvents LblEsrekhdam As System.Windows.Forms.Label
    Friend WithEvents CmbEstekhdam As System.Windows.Forms.ComboBox
    Friend WithEvents LblIsar As System.Windows.Forms.Label
    Friend WithEvents txtDtMadrak As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblDtMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
    Friend WithEvents CmbMadrak As System.Windows.Forms.ComboBox
    Friend WithEvents NumSanavat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumRoz As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumMah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Txtmob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents Txtel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxtKPosti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblMob As System.Windows.Forms.Label
    Friend WithEvents LblKPosti As System.Windows.Forms.Label
    Friend WithEvents txtShHesab As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtCShobe As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblShHesab As System.Windows.Forms.Label
    Friend WithEvents LblcodeShobe As System.Windows.Forms.Label
    Friend WithEvents CmbNbank As System.Windows.Forms.ComboBox
    Friend WithEvents LblNbank As System.Windows.Forms.Label
    Friend WithEvents LblNameShobe As System.Windows.Forms.Label
    Friend WithEvents TxtNshobe As System.Windows.Forms.TextBox
    Friend WithEvents CmbSeri As System.Windows.Forms.ComboBox
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GrpBank As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrdHamahang As Janus.Windows.GridEX.GridEX
    Friend WithEvents GrdInfoLast As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiGroupBox5 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtShMostakhdem As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumGorohErfaghi As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumGorohTashvighi As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblPerfectTalent As System.Windows.Forms.Label
    Friend WithEvents CmbPerfectTalent As System.Windows.Forms.ComboBox
End Class
