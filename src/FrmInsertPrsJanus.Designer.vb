<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertPrsJanus
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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
        Me.components = New System.ComponentModel.Container
        Me.LblAddress = New System.Windows.Forms.Label
        Me.Txtmob = New System.Windows.Forms.MaskedTextBox
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.Txtel = New System.Windows.Forms.MaskedTextBox
        Me.LblTel = New System.Windows.Forms.Label
        Me.TxtKPosti = New System.Windows.Forms.MaskedTextBox
        Me.LblMob = New System.Windows.Forms.Label
        Me.LblKPosti = New System.Windows.Forms.Label
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtShShenasname = New System.Windows.Forms.MaskedTextBox
        Me.TxtCmeli = New System.Windows.Forms.MaskedTextBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpConnect = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtPost = New System.Windows.Forms.TextBox
        Me.LblPost = New System.Windows.Forms.Label
        Me.LblEsrekhdam = New System.Windows.Forms.Label
        Me.grpinfo = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbJensiat = New Janus.Windows.EditControls.UIComboBox
        Me.LblPerseneli = New System.Windows.Forms.Label
        Me.TxtMsodor = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblJensiat = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.LbDtBorn = New System.Windows.Forms.Label
        Me.TxtMBorn = New System.Windows.Forms.TextBox
        Me.LblShenas = New System.Windows.Forms.Label
        Me.txtDtBorn = New System.Windows.Forms.MaskedTextBox
        Me.LblMsodor = New System.Windows.Forms.Label
        Me.LblName = New System.Windows.Forms.Label
        Me.TxtNFather = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.LblFather = New System.Windows.Forms.Label
        Me.LblCodeMeli = New System.Windows.Forms.Label
        Me.LblFamily = New System.Windows.Forms.Label
        Me.TxtFamily = New System.Windows.Forms.TextBox
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.cmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.LblMadrak = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.TxtReshteMadrak = New System.Windows.Forms.TextBox
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.NumGorohErfaghi = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.numGoroTashvighi = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.cmbEstekhdam = New Janus.Windows.EditControls.UIComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtMostakhdem = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConnect.SuspendLayout()
        CType(Me.grpinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpinfo.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblAddress.Location = New System.Drawing.Point(727, 25)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(39, 13)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        '
        'Txtmob
        '
        Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Txtmob.Location = New System.Drawing.Point(9, 20)
        Me.Txtmob.Mask = "000000000000"
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmob.Size = New System.Drawing.Size(78, 21)
        Me.Txtmob.TabIndex = 3
        '
        'TxtAddress
        '
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(463, 20)
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(258, 21)
        Me.TxtAddress.TabIndex = 0
        '
        'Txtel
        '
        Me.Txtel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtel.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Txtel.Location = New System.Drawing.Point(169, 20)
        Me.Txtel.Mask = "000000000000"
        Me.Txtel.Name = "Txtel"
        Me.Txtel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtel.Size = New System.Drawing.Size(78, 21)
        Me.Txtel.TabIndex = 2
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.BackColor = System.Drawing.Color.Transparent
        Me.LblTel.Location = New System.Drawing.Point(253, 25)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(35, 13)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        '
        'TxtKPosti
        '
        Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKPosti.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtKPosti.Location = New System.Drawing.Point(308, 20)
        Me.TxtKPosti.Mask = "00000-00000"
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.Size = New System.Drawing.Size(78, 21)
        Me.TxtKPosti.TabIndex = 1
        '
        'LblMob
        '
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.BackColor = System.Drawing.Color.Transparent
        Me.LblMob.Location = New System.Drawing.Point(93, 25)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(66, 13)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        '
        'LblKPosti
        '
        Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.BackColor = System.Drawing.Color.Transparent
        Me.LblKPosti.Location = New System.Drawing.Point(392, 23)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(58, 13)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        '
        'TxtShShenasname
        '
        Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShShenasname.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtShShenasname.Location = New System.Drawing.Point(20, 79)
        Me.TxtShShenasname.Mask = "00000000000"
        Me.TxtShShenasname.Name = "TxtShShenasname"
        Me.TxtShShenasname.Size = New System.Drawing.Size(102, 21)
        Me.TxtShShenasname.TabIndex = 7
        Me.TlTMain.SetToolTip(Me.TxtShShenasname, "شماره شناسنامه را فقط به صورت عدد وارد كنید")
        '
        'TxtCmeli
        '
        Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmeli.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtCmeli.Location = New System.Drawing.Point(19, 132)
        Me.TxtCmeli.Mask = "0000000000"
        Me.TxtCmeli.Name = "TxtCmeli"
        Me.TxtCmeli.Size = New System.Drawing.Size(103, 21)
        Me.TxtCmeli.TabIndex = 9
        Me.TlTMain.SetToolTip(Me.TxtCmeli, "كد ملی را فقط به صورت عدد و بدون خط فاصله وارد كنید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'grpConnect
        '
        Me.grpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpConnect.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpConnect.Controls.Add(Me.LblAddress)
        Me.grpConnect.Controls.Add(Me.Txtmob)
        Me.grpConnect.Controls.Add(Me.LblKPosti)
        Me.grpConnect.Controls.Add(Me.TxtAddress)
        Me.grpConnect.Controls.Add(Me.LblMob)
        Me.grpConnect.Controls.Add(Me.Txtel)
        Me.grpConnect.Controls.Add(Me.TxtKPosti)
        Me.grpConnect.Controls.Add(Me.LblTel)
        Me.grpConnect.Location = New System.Drawing.Point(3, 217)
        Me.grpConnect.Name = "grpConnect"
        Me.grpConnect.Size = New System.Drawing.Size(791, 56)
        Me.grpConnect.TabIndex = 7
        Me.grpConnect.Text = "اطلاعات تماس"
        Me.grpConnect.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtPost
        '
        Me.TxtPost.Location = New System.Drawing.Point(9, 144)
        Me.TxtPost.Name = "TxtPost"
        Me.TxtPost.Size = New System.Drawing.Size(169, 21)
        Me.TxtPost.TabIndex = 3
        '
        'LblPost
        '
        Me.LblPost.AutoSize = True
        Me.LblPost.BackColor = System.Drawing.Color.Transparent
        Me.LblPost.Location = New System.Drawing.Point(185, 147)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(68, 13)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = "عنوان پست :"
        '
        'LblEsrekhdam
        '
        Me.LblEsrekhdam.AutoSize = True
        Me.LblEsrekhdam.BackColor = System.Drawing.Color.Transparent
        Me.LblEsrekhdam.Location = New System.Drawing.Point(180, 120)
        Me.LblEsrekhdam.Name = "LblEsrekhdam"
        Me.LblEsrekhdam.Size = New System.Drawing.Size(73, 13)
        Me.LblEsrekhdam.TabIndex = 0
        Me.LblEsrekhdam.Text = "نوع استخدام :"
        '
        'grpinfo
        '
        Me.grpinfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpinfo.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpinfo.Controls.Add(Me.CmbJensiat)
        Me.grpinfo.Controls.Add(Me.LblPerseneli)
        Me.grpinfo.Controls.Add(Me.TxtMsodor)
        Me.grpinfo.Controls.Add(Me.Label1)
        Me.grpinfo.Controls.Add(Me.LblJensiat)
        Me.grpinfo.Controls.Add(Me.TxtCode)
        Me.grpinfo.Controls.Add(Me.LbDtBorn)
        Me.grpinfo.Controls.Add(Me.TxtMBorn)
        Me.grpinfo.Controls.Add(Me.LblShenas)
        Me.grpinfo.Controls.Add(Me.txtDtBorn)
        Me.grpinfo.Controls.Add(Me.LblMsodor)
        Me.grpinfo.Controls.Add(Me.LblName)
        Me.grpinfo.Controls.Add(Me.TxtNFather)
        Me.grpinfo.Controls.Add(Me.TxtName)
        Me.grpinfo.Controls.Add(Me.LblFather)
        Me.grpinfo.Controls.Add(Me.TxtCmeli)
        Me.grpinfo.Controls.Add(Me.LblCodeMeli)
        Me.grpinfo.Controls.Add(Me.LblFamily)
        Me.grpinfo.Controls.Add(Me.TxtFamily)
        Me.grpinfo.Controls.Add(Me.TxtShShenasname)
        Me.grpinfo.Location = New System.Drawing.Point(289, 12)
        Me.grpinfo.Name = "grpinfo"
        Me.grpinfo.Size = New System.Drawing.Size(509, 165)
        Me.grpinfo.TabIndex = 0
        Me.grpinfo.Text = "اطلاعات فردی"
        Me.grpinfo.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbJensiat
        '
        Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbJensiat.Location = New System.Drawing.Point(274, 132)
        Me.CmbJensiat.Name = "CmbJensiat"
        Me.CmbJensiat.Size = New System.Drawing.Size(136, 21)
        Me.CmbJensiat.TabIndex = 4
        Me.CmbJensiat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LblPerseneli
        '
        Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPerseneli.AutoSize = True
        Me.LblPerseneli.BackColor = System.Drawing.Color.Transparent
        Me.LblPerseneli.Location = New System.Drawing.Point(416, 27)
        Me.LblPerseneli.Name = "LblPerseneli"
        Me.LblPerseneli.Size = New System.Drawing.Size(69, 13)
        Me.LblPerseneli.TabIndex = 0
        Me.LblPerseneli.Text = " كد پرسنلی :"
        '
        'TxtMsodor
        '
        Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsodor.Location = New System.Drawing.Point(20, 24)
        Me.TxtMsodor.Name = "TxtMsodor"
        Me.TxtMsodor.Size = New System.Drawing.Size(103, 21)
        Me.TxtMsodor.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(129, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = " محل تولد :"
        '
        'LblJensiat
        '
        Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblJensiat.AutoSize = True
        Me.LblJensiat.BackColor = System.Drawing.Color.Transparent
        Me.LblJensiat.Location = New System.Drawing.Point(416, 135)
        Me.LblJensiat.Name = "LblJensiat"
        Me.LblJensiat.Size = New System.Drawing.Size(54, 13)
        Me.LblJensiat.TabIndex = 0
        Me.LblJensiat.Text = " جنسیت :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(274, 24)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(136, 21)
        Me.TxtCode.TabIndex = 0
        '
        'LbDtBorn
        '
        Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbDtBorn.AutoSize = True
        Me.LbDtBorn.BackColor = System.Drawing.Color.Transparent
        Me.LbDtBorn.Location = New System.Drawing.Point(128, 108)
        Me.LbDtBorn.Name = "LbDtBorn"
        Me.LbDtBorn.Size = New System.Drawing.Size(58, 13)
        Me.LbDtBorn.TabIndex = 0
        Me.LbDtBorn.Text = " تاریخ تولد :"
        '
        'TxtMBorn
        '
        Me.TxtMBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMBorn.Location = New System.Drawing.Point(20, 51)
        Me.TxtMBorn.Name = "TxtMBorn"
        Me.TxtMBorn.Size = New System.Drawing.Size(103, 21)
        Me.TxtMBorn.TabIndex = 6
        '
        'LblShenas
        '
        Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShenas.AutoSize = True
        Me.LblShenas.BackColor = System.Drawing.Color.Transparent
        Me.LblShenas.Location = New System.Drawing.Point(128, 82)
        Me.LblShenas.Name = "LblShenas"
        Me.LblShenas.Size = New System.Drawing.Size(98, 13)
        Me.LblShenas.TabIndex = 0
        Me.LblShenas.Text = " شماره شناسنامه :"
        '
        'txtDtBorn
        '
        Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtBorn.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtDtBorn.Location = New System.Drawing.Point(20, 105)
        Me.txtDtBorn.Mask = "1000/00/00"
        Me.txtDtBorn.Name = "txtDtBorn"
        Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtBorn.Size = New System.Drawing.Size(103, 21)
        Me.txtDtBorn.TabIndex = 8
        '
        'LblMsodor
        '
        Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsodor.AutoSize = True
        Me.LblMsodor.BackColor = System.Drawing.Color.Transparent
        Me.LblMsodor.Location = New System.Drawing.Point(129, 27)
        Me.LblMsodor.Name = "LblMsodor"
        Me.LblMsodor.Size = New System.Drawing.Size(65, 13)
        Me.LblMsodor.TabIndex = 0
        Me.LblMsodor.Text = " محل صدور :"
        '
        'LblName
        '
        Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblName.AutoSize = True
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.Location = New System.Drawing.Point(416, 54)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(27, 13)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "نام :"
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Location = New System.Drawing.Point(274, 105)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.Size = New System.Drawing.Size(136, 21)
        Me.TxtNFather.TabIndex = 3
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(274, 51)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(136, 21)
        Me.TxtName.TabIndex = 1
        '
        'LblFather
        '
        Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFather.AutoSize = True
        Me.LblFather.BackColor = System.Drawing.Color.Transparent
        Me.LblFather.Location = New System.Drawing.Point(417, 108)
        Me.LblFather.Name = "LblFather"
        Me.LblFather.Size = New System.Drawing.Size(46, 13)
        Me.LblFather.TabIndex = 0
        Me.LblFather.Text = " نام پدر :"
        '
        'LblCodeMeli
        '
        Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodeMeli.AutoSize = True
        Me.LblCodeMeli.BackColor = System.Drawing.Color.Transparent
        Me.LblCodeMeli.Location = New System.Drawing.Point(129, 135)
        Me.LblCodeMeli.Name = "LblCodeMeli"
        Me.LblCodeMeli.Size = New System.Drawing.Size(52, 13)
        Me.LblCodeMeli.TabIndex = 0
        Me.LblCodeMeli.Text = " كد ملی :"
        '
        'LblFamily
        '
        Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamily.AutoSize = True
        Me.LblFamily.BackColor = System.Drawing.Color.Transparent
        Me.LblFamily.Location = New System.Drawing.Point(416, 82)
        Me.LblFamily.Name = "LblFamily"
        Me.LblFamily.Size = New System.Drawing.Size(75, 13)
        Me.LblFamily.TabIndex = 0
        Me.LblFamily.Text = " نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(274, 78)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(136, 21)
        Me.TxtFamily.TabIndex = 2
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox2.Controls.Add(Me.cmbMadrak)
        Me.UiGroupBox2.Controls.Add(Me.LblMadrak)
        Me.UiGroupBox2.Controls.Add(Me.LblReshteMadrak)
        Me.UiGroupBox2.Controls.Add(Me.TxtReshteMadrak)
        Me.UiGroupBox2.Location = New System.Drawing.Point(3, 13)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(280, 94)
        Me.UiGroupBox2.TabIndex = 1
        Me.UiGroupBox2.Text = "اطلاعات آخرین مدرك تحصیلی"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cmbMadrak
        '
        Me.cmbMadrak.Location = New System.Drawing.Point(6, 24)
        Me.cmbMadrak.Name = "cmbMadrak"
        Me.cmbMadrak.Size = New System.Drawing.Size(169, 21)
        Me.cmbMadrak.TabIndex = 0
        Me.cmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.Location = New System.Drawing.Point(177, 29)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(82, 13)
        Me.LblMadrak.TabIndex = 0
        Me.LblMadrak.Text = " مدرك تحصیلی :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(177, 57)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(83, 13)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = " رشته تحصیلی :"
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(6, 53)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(169, 21)
        Me.TxtReshteMadrak.TabIndex = 1
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlContainer
        Me.UiGroupBox1.Controls.Add(Me.NumGorohErfaghi)
        Me.UiGroupBox1.Controls.Add(Me.numGoroTashvighi)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.grpConnect)
        Me.UiGroupBox1.Controls.Add(Me.cmbEstekhdam)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.UiGroupBox2)
        Me.UiGroupBox1.Controls.Add(Me.grpinfo)
        Me.UiGroupBox1.Controls.Add(Me.LblEsrekhdam)
        Me.UiGroupBox1.Controls.Add(Me.LblPost)
        Me.UiGroupBox1.Controls.Add(Me.TxtPost)
        Me.UiGroupBox1.Controls.Add(Me.TxtMostakhdem)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(803, 338)
        Me.UiGroupBox1.TabIndex = 14
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumGorohErfaghi
        '
        Me.NumGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGorohErfaghi.Location = New System.Drawing.Point(363, 189)
        Me.NumGorohErfaghi.Maximum = 30
        Me.NumGorohErfaghi.Name = "NumGorohErfaghi"
        Me.NumGorohErfaghi.Size = New System.Drawing.Size(48, 21)
        Me.NumGorohErfaghi.TabIndex = 6
        Me.NumGorohErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'numGoroTashvighi
        '
        Me.numGoroTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numGoroTashvighi.Location = New System.Drawing.Point(637, 189)
        Me.numGoroTashvighi.Maximum = 30
        Me.numGoroTashvighi.Name = "numGoroTashvighi"
        Me.numGoroTashvighi.Size = New System.Drawing.Size(48, 21)
        Me.numGoroTashvighi.TabIndex = 5
        Me.numGoroTashvighi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(187, 303)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(75, 303)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmbEstekhdam
        '
        Me.cmbEstekhdam.Location = New System.Drawing.Point(9, 117)
        Me.cmbEstekhdam.Name = "cmbEstekhdam"
        Me.cmbEstekhdam.Size = New System.Drawing.Size(169, 21)
        Me.cmbEstekhdam.TabIndex = 2
        Me.cmbEstekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(417, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = " تعداد گروه ارفاقی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(691, 191)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = " تعداد گروه تشویقی :"
        '
        'TxtMostakhdem
        '
        Me.TxtMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMostakhdem.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtMostakhdem.Location = New System.Drawing.Point(75, 171)
        Me.TxtMostakhdem.Mask = "0000000000"
        Me.TxtMostakhdem.Name = "TxtMostakhdem"
        Me.TxtMostakhdem.Size = New System.Drawing.Size(103, 21)
        Me.TxtMostakhdem.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(185, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "  شماره مستخدم :"
        '
        'FrmInsertPrsJanus
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(803, 338)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertPrsJanus"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "فرم درج اطلاعات پرسنل جدید"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConnect.ResumeLayout(False)
        Me.grpConnect.PerformLayout()
        CType(Me.grpinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpinfo.ResumeLayout(False)
        Me.grpinfo.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblKPosti As System.Windows.Forms.Label
    Friend WithEvents LblMob As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents TxtKPosti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtmob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpConnect As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmbEstekhdam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmbMadrak As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
    Friend WithEvents grpinfo As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CmbJensiat As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblPerseneli As System.Windows.Forms.Label
    Friend WithEvents TxtMsodor As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblJensiat As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents LbDtBorn As System.Windows.Forms.Label
    Friend WithEvents TxtMBorn As System.Windows.Forms.TextBox
    Friend WithEvents LblShenas As System.Windows.Forms.Label
    Friend WithEvents txtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblMsodor As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblFather As System.Windows.Forms.Label
    Friend WithEvents TxtCmeli As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblCodeMeli As System.Windows.Forms.Label
    Friend WithEvents LblFamily As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtShShenasname As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblEsrekhdam As System.Windows.Forms.Label
    Friend WithEvents LblPost As System.Windows.Forms.Label
    Friend WithEvents TxtPost As System.Windows.Forms.TextBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents TxtMostakhdem As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumGorohErfaghi As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents numGoroTashvighi As Janus.Windows.GridEX.EditControls.IntegerUpDown
#End Region

End Class
