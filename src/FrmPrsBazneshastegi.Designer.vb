<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrsBazneshastegi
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
    Dim grdinfoFour_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GrdinfoThree_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GrdinfoTwo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim grdInfoOne_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GrdVares_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim GrdInfoBedehioKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrsBazneshastegi))
    Me.GrdinfoFour = New Janus.Windows.GridEX.GridEX()
    Me.GrdinfoThree = New Janus.Windows.GridEX.GridEX()
    Me.GrdinfoTwo = New Janus.Windows.GridEX.GridEX()
    Me.grdInfoOne = New Janus.Windows.GridEX.GridEX()
    Me.GrdVares = New Janus.Windows.GridEX.GridEX()
    Me.grdinfo = New Janus.Windows.GridEX.GridEX()
    Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
    Me.TbMain = New Janus.Windows.UI.Tab.UITab()
    Me.TbpMain = New Janus.Windows.UI.Tab.UITabPage()
    Me.NumDarman = New System.Windows.Forms.NumericUpDown()
    Me.GrpShenasnameh = New System.Windows.Forms.GroupBox()
    Me.TxtSeriNumber = New System.Windows.Forms.MaskedTextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.TxtSeriHorof = New System.Windows.Forms.MaskedTextBox()
    Me.TxtSerial = New System.Windows.Forms.MaskedTextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.GrpInfo = New System.Windows.Forms.GroupBox()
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
    Me.CkbDarman = New System.Windows.Forms.CheckBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.GrpConnect = New System.Windows.Forms.GroupBox()
    Me.LblAddress = New System.Windows.Forms.Label()
    Me.Txtmob = New System.Windows.Forms.MaskedTextBox()
    Me.TxtAddress = New System.Windows.Forms.TextBox()
    Me.Txtel = New System.Windows.Forms.MaskedTextBox()
    Me.LblTel = New System.Windows.Forms.Label()
    Me.TxtKPosti = New System.Windows.Forms.MaskedTextBox()
    Me.LblMob = New System.Windows.Forms.Label()
    Me.LblKPosti = New System.Windows.Forms.Label()
    Me.GrpMadrak = New System.Windows.Forms.GroupBox()
    Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox()
    Me.LblMadrak = New System.Windows.Forms.Label()
    Me.LblDtMadrak = New System.Windows.Forms.Label()
    Me.LblReshteMadrak = New System.Windows.Forms.Label()
    Me.TxtReshteMadrak = New System.Windows.Forms.TextBox()
    Me.CmbMadrak = New System.Windows.Forms.ComboBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.LblRotbe = New System.Windows.Forms.Label()
    Me.CmbRotbe = New System.Windows.Forms.ComboBox()
    Me.txtDtEstekhdam = New System.Windows.Forms.MaskedTextBox()
    Me.LblTabaghe = New System.Windows.Forms.Label()
    Me.numTabagheh = New System.Windows.Forms.NumericUpDown()
    Me.LblPost = New System.Windows.Forms.Label()
    Me.TxtPost = New System.Windows.Forms.TextBox()
    Me.CmbIsar = New System.Windows.Forms.ComboBox()
    Me.LblRaste = New System.Windows.Forms.Label()
    Me.CmbRaste = New System.Windows.Forms.ComboBox()
    Me.LblDtEstekhdam = New System.Windows.Forms.Label()
    Me.LblEsrekhdam = New System.Windows.Forms.Label()
    Me.TxtShMostakhdem = New System.Windows.Forms.MaskedTextBox()
    Me.CmbBimebAZNESHASTEGI = New System.Windows.Forms.ComboBox()
    Me.LblshMostakhdem = New System.Windows.Forms.Label()
    Me.LblIsar = New System.Windows.Forms.Label()
    Me.txtDtFot = New System.Windows.Forms.MaskedTextBox()
    Me.GrpBank = New System.Windows.Forms.GroupBox()
    Me.txtShHesab = New System.Windows.Forms.MaskedTextBox()
    Me.TxtCShobe = New System.Windows.Forms.MaskedTextBox()
    Me.LblShHesab = New System.Windows.Forms.Label()
    Me.LblcodeShobe = New System.Windows.Forms.Label()
    Me.CmbNbank = New System.Windows.Forms.ComboBox()
    Me.LblNbank = New System.Windows.Forms.Label()
    Me.LblNameShobe = New System.Windows.Forms.Label()
    Me.TxtNshobe = New System.Windows.Forms.TextBox()
    Me.NumSanavat = New System.Windows.Forms.NumericUpDown()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.LblDtFot = New System.Windows.Forms.Label()
    Me.NumMah = New System.Windows.Forms.NumericUpDown()
    Me.LblDtBazneshastegi = New System.Windows.Forms.Label()
    Me.txtDtBazneshastegi = New System.Windows.Forms.MaskedTextBox()
    Me.NumRoz = New System.Windows.Forms.NumericUpDown()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.TbFormOne = New Janus.Windows.UI.Tab.UITabPage()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.TxtHoghogh = New System.Windows.Forms.TextBox()
    Me.TxtAveHogh = New System.Windows.Forms.TextBox()
    Me.LblHoghogh = New System.Windows.Forms.Label()
    Me.TbpFormTwo = New Janus.Windows.UI.Tab.UITabPage()
    Me.TbpFormThree = New Janus.Windows.UI.Tab.UITabPage()
    Me.TbpBedehioKosor = New Janus.Windows.UI.Tab.UITabPage()
    Me.GrdInfoBedehioKosor = New Janus.Windows.GridEX.GridEX()
    Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
    CType(Me.GrdinfoFour, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrdVares, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpBack.SuspendLayout()
    CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TbMain.SuspendLayout()
    Me.TbpMain.SuspendLayout()
    CType(Me.NumDarman, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpShenasnameh.SuspendLayout()
    Me.GrpInfo.SuspendLayout()
    Me.GrpConnect.SuspendLayout()
    Me.GrpMadrak.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpBank.SuspendLayout()
    CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumMah, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TbFormOne.SuspendLayout()
    Me.TbpFormTwo.SuspendLayout()
    Me.TbpFormThree.SuspendLayout()
    Me.TbpBedehioKosor.SuspendLayout()
    CType(Me.GrdInfoBedehioKosor, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GrdinfoFour
    '
    Me.GrdinfoFour.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.GrdinfoFour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GrdinfoFour.ColumnAutoResize = True
    grdinfoFour_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoFour_DesignTimeLayout.LayoutString")
    Me.GrdinfoFour.DesignTimeLayout = grdinfoFour_DesignTimeLayout
    Me.GrdinfoFour.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.GrdinfoFour.GroupByBoxVisible = False
    Me.GrdinfoFour.Location = New System.Drawing.Point(8, 403)
    Me.GrdinfoFour.Name = "GrdinfoFour"
    Me.GrdinfoFour.Size = New System.Drawing.Size(1006, 138)
    Me.GrdinfoFour.TabIndex = 11
    Me.GrdinfoFour.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'GrdinfoThree
    '
    Me.GrdinfoThree.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.GrdinfoThree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.GrdinfoThree.ColumnAutoResize = True
    GrdinfoThree_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoThree_DesignTimeLayout.LayoutString")
    Me.GrdinfoThree.DesignTimeLayout = GrdinfoThree_DesignTimeLayout
    Me.GrdinfoThree.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.GrdinfoThree.GroupByBoxVisible = False
    Me.GrdinfoThree.Location = New System.Drawing.Point(7, 246)
    Me.GrdinfoThree.Name = "GrdinfoThree"
    Me.GrdinfoThree.Size = New System.Drawing.Size(501, 148)
    Me.GrdinfoThree.TabIndex = 10
    Me.GrdinfoThree.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'GrdinfoTwo
    '
    Me.GrdinfoTwo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.GrdinfoTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.GrdinfoTwo.ColumnAutoResize = True
    GrdinfoTwo_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTwo_DesignTimeLayout.LayoutString")
    Me.GrdinfoTwo.DesignTimeLayout = GrdinfoTwo_DesignTimeLayout
    Me.GrdinfoTwo.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.GrdinfoTwo.GroupByBoxVisible = False
    Me.GrdinfoTwo.Location = New System.Drawing.Point(526, 244)
    Me.GrdinfoTwo.Name = "GrdinfoTwo"
    Me.GrdinfoTwo.Size = New System.Drawing.Size(490, 148)
    Me.GrdinfoTwo.TabIndex = 9
    Me.GrdinfoTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'grdInfoOne
    '
    Me.grdInfoOne.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.grdInfoOne.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdInfoOne.ColumnAutoResize = True
    grdInfoOne_DesignTimeLayout.LayoutString = resources.GetString("grdInfoOne_DesignTimeLayout.LayoutString")
    Me.grdInfoOne.DesignTimeLayout = grdInfoOne_DesignTimeLayout
    Me.grdInfoOne.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.grdInfoOne.GroupByBoxVisible = False
    Me.grdInfoOne.Location = New System.Drawing.Point(8, 18)
    Me.grdInfoOne.Name = "grdInfoOne"
    Me.grdInfoOne.Size = New System.Drawing.Size(1008, 220)
    Me.grdInfoOne.TabIndex = 8
    Me.grdInfoOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'GrdVares
    '
    Me.GrdVares.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.GrdVares.ColumnAutoResize = True
    GrdVares_DesignTimeLayout.LayoutString = resources.GetString("GrdVares_DesignTimeLayout.LayoutString")
    Me.GrdVares.DesignTimeLayout = GrdVares_DesignTimeLayout
    Me.GrdVares.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GrdVares.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.GrdVares.GroupByBoxVisible = False
    Me.GrdVares.Location = New System.Drawing.Point(0, 0)
    Me.GrdVares.Name = "GrdVares"
    Me.GrdVares.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheckBox
    Me.GrdVares.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.GrdVares.Size = New System.Drawing.Size(1002, 544)
    Me.GrdVares.TabIndex = 50
    Me.GrdVares.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
    Me.GrdVares.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellEdit
    Me.GrdVares.UseCompatibleTextRendering = True
    Me.GrdVares.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'grdinfo
    '
    Me.grdinfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.grdinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdinfo.ColumnAutoResize = True
    grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
    Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
    Me.grdinfo.GroupByBoxVisible = False
    Me.grdinfo.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
    Me.grdinfo.Location = New System.Drawing.Point(3, 3)
    Me.grdinfo.Name = "grdinfo"
    Me.grdinfo.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheckBox
    Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.grdinfo.Size = New System.Drawing.Size(996, 482)
    Me.grdinfo.TabIndex = 50
    Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
    Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'GrpBack
    '
    Me.GrpBack.AutoScroll = True
    Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
    Me.GrpBack.Controls.Add(Me.TbMain)
    Me.GrpBack.Controls.Add(Me.BtnCancel)
    Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
    Me.GrpBack.Location = New System.Drawing.Point(0, 0)
    Me.GrpBack.Name = "GrpBack"
    Me.GrpBack.Size = New System.Drawing.Size(1020, 612)
    Me.GrpBack.TabIndex = 1
    Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
    '
    'TbMain
    '
    Me.TbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TbMain.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TbMain.Location = New System.Drawing.Point(4, 4)
    Me.TbMain.Name = "TbMain"
    Me.TbMain.Size = New System.Drawing.Size(1004, 567)
    Me.TbMain.TabIndex = 14
    Me.TbMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpMain, Me.TbFormOne, Me.TbpFormTwo, Me.TbpFormThree, Me.TbpBedehioKosor})
    Me.TbMain.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
    '
    'TbpMain
    '
    Me.TbpMain.Controls.Add(Me.NumDarman)
    Me.TbpMain.Controls.Add(Me.GrpShenasnameh)
    Me.TbpMain.Controls.Add(Me.Label8)
    Me.TbpMain.Controls.Add(Me.GrpInfo)
    Me.TbpMain.Controls.Add(Me.CkbDarman)
    Me.TbpMain.Controls.Add(Me.Label6)
    Me.TbpMain.Controls.Add(Me.GrpConnect)
    Me.TbpMain.Controls.Add(Me.GrpMadrak)
    Me.TbpMain.Controls.Add(Me.GroupBox1)
    Me.TbpMain.Controls.Add(Me.txtDtFot)
    Me.TbpMain.Controls.Add(Me.GrpBank)
    Me.TbpMain.Controls.Add(Me.NumSanavat)
    Me.TbpMain.Controls.Add(Me.Label5)
    Me.TbpMain.Controls.Add(Me.LblDtFot)
    Me.TbpMain.Controls.Add(Me.NumMah)
    Me.TbpMain.Controls.Add(Me.LblDtBazneshastegi)
    Me.TbpMain.Controls.Add(Me.txtDtBazneshastegi)
    Me.TbpMain.Controls.Add(Me.NumRoz)
    Me.TbpMain.Controls.Add(Me.Label3)
    Me.TbpMain.Location = New System.Drawing.Point(1, 22)
    Me.TbpMain.Name = "TbpMain"
    Me.TbpMain.Size = New System.Drawing.Size(1002, 544)
    Me.TbpMain.TabStop = True
    Me.TbpMain.Text = "اطلاعات پرسنل"
    '
    'NumDarman
    '
    Me.NumDarman.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumDarman.Enabled = False
    Me.NumDarman.Location = New System.Drawing.Point(72, 336)
    Me.NumDarman.Name = "NumDarman"
    Me.NumDarman.ReadOnly = True
    Me.NumDarman.Size = New System.Drawing.Size(44, 22)
    Me.NumDarman.TabIndex = 26
    Me.NumDarman.RightToLeft = System.Windows.Forms.RightToLeft.No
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
    Me.GrpShenasnameh.Location = New System.Drawing.Point(10, 2)
    Me.GrpShenasnameh.Name = "GrpShenasnameh"
    Me.GrpShenasnameh.Size = New System.Drawing.Size(343, 134)
    Me.GrpShenasnameh.TabIndex = 22
    Me.GrpShenasnameh.TabStop = False
    Me.GrpShenasnameh.Text = "مشخصات شناسنامه"
    '
    'TxtSeriNumber
    '
    Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtSeriNumber.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.TxtSeriNumber.Location = New System.Drawing.Point(54, 61)
    Me.TxtSeriNumber.Mask = "0000000000"
    Me.TxtSeriNumber.Name = "TxtSeriNumber"
    Me.TxtSeriNumber.ReadOnly = True
    Me.TxtSeriNumber.Size = New System.Drawing.Size(86, 22)
    Me.TxtSeriNumber.TabIndex = 1
    '
    'Label9
    '
    Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label9.AutoSize = True
    Me.Label9.Location = New System.Drawing.Point(186, 41)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(99, 14)
    Me.Label9.TabIndex = 0
    Me.Label9.Text = " سري شناسنامه "
    '
    'Label10
    '
    Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label10.AutoSize = True
    Me.Label10.Location = New System.Drawing.Point(143, 65)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(27, 14)
    Me.Label10.TabIndex = 0
    Me.Label10.Text = "عدد"
    '
    'Label11
    '
    Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(143, 33)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(35, 14)
    Me.Label11.TabIndex = 0
    Me.Label11.Text = "حروف"
    '
    'Label12
    '
    Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label12.AutoSize = True
    Me.Label12.Location = New System.Drawing.Point(143, 96)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(108, 14)
    Me.Label12.TabIndex = 0
    Me.Label12.Text = " سريال شناسنامه :"
    '
    'TxtSeriHorof
    '
    Me.TxtSeriHorof.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtSeriHorof.Location = New System.Drawing.Point(54, 29)
    Me.TxtSeriHorof.Name = "TxtSeriHorof"
    Me.TxtSeriHorof.ReadOnly = True
    Me.TxtSeriHorof.Size = New System.Drawing.Size(86, 22)
    Me.TxtSeriHorof.TabIndex = 0
    '
    'TxtSerial
    '
    Me.TxtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtSerial.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.TxtSerial.Location = New System.Drawing.Point(54, 93)
    Me.TxtSerial.Mask = "0000000000"
    Me.TxtSerial.Name = "TxtSerial"
    Me.TxtSerial.ReadOnly = True
    Me.TxtSerial.Size = New System.Drawing.Size(86, 22)
    Me.TxtSerial.TabIndex = 2
    '
    'Label8
    '
    Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.Location = New System.Drawing.Point(136, 341)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(174, 14)
    Me.Label8.TabIndex = 31
    Me.Label8.Text = "تعداد افراد تحت تكفل واجد شرايط"
    '
    'GrpInfo
    '
    Me.GrpInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GrpInfo.BackColor = System.Drawing.Color.Transparent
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
    Me.GrpInfo.Location = New System.Drawing.Point(380, 3)
    Me.GrpInfo.Name = "GrpInfo"
    Me.GrpInfo.Size = New System.Drawing.Size(610, 172)
    Me.GrpInfo.TabIndex = 16
    Me.GrpInfo.TabStop = False
    Me.GrpInfo.Text = "اطلاعات فردي"
    '
    'LblMsodor
    '
    Me.LblMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblMsodor.AutoSize = True
    Me.LblMsodor.Location = New System.Drawing.Point(171, 28)
    Me.LblMsodor.Name = "LblMsodor"
    Me.LblMsodor.Size = New System.Drawing.Size(71, 14)
    Me.LblMsodor.TabIndex = 10
    Me.LblMsodor.Text = " محل صدور :"
    '
    'LblPerseneli
    '
    Me.LblPerseneli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblPerseneli.AutoSize = True
    Me.LblPerseneli.Location = New System.Drawing.Point(460, 28)
    Me.LblPerseneli.Name = "LblPerseneli"
    Me.LblPerseneli.Size = New System.Drawing.Size(76, 14)
    Me.LblPerseneli.TabIndex = 0
    Me.LblPerseneli.Text = " كد پرسنلی :"
    '
    'TxtCode
    '
    Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtCode.Location = New System.Drawing.Point(305, 25)
    Me.TxtCode.Name = "TxtCode"
    Me.TxtCode.ReadOnly = True
    Me.TxtCode.Size = New System.Drawing.Size(149, 22)
    Me.TxtCode.TabIndex = 0
    '
    'txtDtBorn
    '
    Me.txtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDtBorn.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtDtBorn.Location = New System.Drawing.Point(78, 109)
    Me.txtDtBorn.Mask = "1000/00/00"
    Me.txtDtBorn.Name = "txtDtBorn"
    Me.txtDtBorn.ReadOnly = True
    Me.txtDtBorn.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtDtBorn.Size = New System.Drawing.Size(87, 22)
    Me.txtDtBorn.TabIndex = 8
    '
    'LblName
    '
    Me.LblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblName.AutoSize = True
    Me.LblName.Location = New System.Drawing.Point(460, 56)
    Me.LblName.Name = "LblName"
    Me.LblName.Size = New System.Drawing.Size(29, 14)
    Me.LblName.TabIndex = 0
    Me.LblName.Text = "نام :"
    '
    'TxtName
    '
    Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtName.Location = New System.Drawing.Point(305, 53)
    Me.TxtName.Name = "TxtName"
    Me.TxtName.ReadOnly = True
    Me.TxtName.Size = New System.Drawing.Size(149, 22)
    Me.TxtName.TabIndex = 1
    '
    'TxtCmeli
    '
    Me.TxtCmeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtCmeli.Location = New System.Drawing.Point(58, 137)
    Me.TxtCmeli.Mask = "0000000000"
    Me.TxtCmeli.Name = "TxtCmeli"
    Me.TxtCmeli.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.TxtCmeli.ReadOnly = True
    Me.TxtCmeli.Size = New System.Drawing.Size(107, 22)
    Me.TxtCmeli.TabIndex = 9
    '
    'LblFamily
    '
    Me.LblFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblFamily.AutoSize = True
    Me.LblFamily.Location = New System.Drawing.Point(460, 84)
    Me.LblFamily.Name = "LblFamily"
    Me.LblFamily.Size = New System.Drawing.Size(84, 14)
    Me.LblFamily.TabIndex = 0
    Me.LblFamily.Text = " نام خانوادگی :"
    '
    'TxtFamily
    '
    Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtFamily.Location = New System.Drawing.Point(305, 81)
    Me.TxtFamily.Name = "TxtFamily"
    Me.TxtFamily.ReadOnly = True
    Me.TxtFamily.Size = New System.Drawing.Size(149, 22)
    Me.TxtFamily.TabIndex = 2
    '
    'TxtShShenasname
    '
    Me.TxtShShenasname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtShShenasname.Location = New System.Drawing.Point(58, 81)
    Me.TxtShShenasname.Mask = "0000000000"
    Me.TxtShShenasname.Name = "TxtShShenasname"
    Me.TxtShShenasname.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.TxtShShenasname.ReadOnly = True
    Me.TxtShShenasname.Size = New System.Drawing.Size(107, 22)
    Me.TxtShShenasname.TabIndex = 7
    '
    'CmbJensiat
    '
    Me.CmbJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CmbJensiat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbJensiat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbJensiat.Enabled = False
    Me.CmbJensiat.FormattingEnabled = True
    Me.CmbJensiat.Location = New System.Drawing.Point(305, 137)
    Me.CmbJensiat.Name = "CmbJensiat"
    Me.CmbJensiat.Size = New System.Drawing.Size(149, 22)
    Me.CmbJensiat.TabIndex = 4
    '
    'LblCodeMeli
    '
    Me.LblCodeMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblCodeMeli.AutoSize = True
    Me.LblCodeMeli.Location = New System.Drawing.Point(170, 140)
    Me.LblCodeMeli.Name = "LblCodeMeli"
    Me.LblCodeMeli.Size = New System.Drawing.Size(58, 14)
    Me.LblCodeMeli.TabIndex = 0
    Me.LblCodeMeli.Text = " كد ملی :"
    '
    'LblFather
    '
    Me.LblFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblFather.AutoSize = True
    Me.LblFather.Location = New System.Drawing.Point(460, 112)
    Me.LblFather.Name = "LblFather"
    Me.LblFather.Size = New System.Drawing.Size(51, 14)
    Me.LblFather.TabIndex = 0
    Me.LblFather.Text = " نام پدر :"
    '
    'TxtNFather
    '
    Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtNFather.Location = New System.Drawing.Point(305, 109)
    Me.TxtNFather.Name = "TxtNFather"
    Me.TxtNFather.ReadOnly = True
    Me.TxtNFather.Size = New System.Drawing.Size(149, 22)
    Me.TxtNFather.TabIndex = 3
    '
    'Label7
    '
    Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(171, 56)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(64, 14)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = " محل تولد :"
    '
    'TxtMborn
    '
    Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtMborn.Location = New System.Drawing.Point(58, 53)
    Me.TxtMborn.Name = "TxtMborn"
    Me.TxtMborn.ReadOnly = True
    Me.TxtMborn.Size = New System.Drawing.Size(107, 22)
    Me.TxtMborn.TabIndex = 6
    '
    'TxtMsodor
    '
    Me.TxtMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtMsodor.Location = New System.Drawing.Point(58, 25)
    Me.TxtMsodor.Name = "TxtMsodor"
    Me.TxtMsodor.ReadOnly = True
    Me.TxtMsodor.Size = New System.Drawing.Size(107, 22)
    Me.TxtMsodor.TabIndex = 5
    '
    'LblShenas
    '
    Me.LblShenas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblShenas.AutoSize = True
    Me.LblShenas.Location = New System.Drawing.Point(170, 84)
    Me.LblShenas.Name = "LblShenas"
    Me.LblShenas.Size = New System.Drawing.Size(109, 14)
    Me.LblShenas.TabIndex = 0
    Me.LblShenas.Text = " شماره شناسنامه :"
    '
    'LbDtBorn
    '
    Me.LbDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LbDtBorn.AutoSize = True
    Me.LbDtBorn.Location = New System.Drawing.Point(172, 112)
    Me.LbDtBorn.Name = "LbDtBorn"
    Me.LbDtBorn.Size = New System.Drawing.Size(63, 14)
    Me.LbDtBorn.TabIndex = 0
    Me.LbDtBorn.Text = " تاريخ تولد :"
    '
    'LblJensiat
    '
    Me.LblJensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblJensiat.AutoSize = True
    Me.LblJensiat.Location = New System.Drawing.Point(460, 140)
    Me.LblJensiat.Name = "LblJensiat"
    Me.LblJensiat.Size = New System.Drawing.Size(59, 14)
    Me.LblJensiat.TabIndex = 0
    Me.LblJensiat.Text = " جنسیت :"
    '
    'CkbDarman
    '
    Me.CkbDarman.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CkbDarman.AutoSize = True
    Me.CkbDarman.BackColor = System.Drawing.Color.Transparent
    Me.CkbDarman.Location = New System.Drawing.Point(164, 304)
    Me.CkbDarman.Name = "CkbDarman"
    Me.CkbDarman.Size = New System.Drawing.Size(186, 18)
    Me.CkbDarman.TabIndex = 23
    Me.CkbDarman.Text = "تمايل به بيمه تكميلي درمان دارد"
    Me.CkbDarman.UseVisualStyleBackColor = False
    '
    'Label6
    '
    Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Location = New System.Drawing.Point(121, 440)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(64, 14)
    Me.Label6.TabIndex = 29
    Me.Label6.Text = "روز خدمت :"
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
    Me.GrpConnect.Location = New System.Drawing.Point(386, 451)
    Me.GrpConnect.Name = "GrpConnect"
    Me.GrpConnect.Size = New System.Drawing.Size(606, 86)
    Me.GrpConnect.TabIndex = 19
    Me.GrpConnect.TabStop = False
    Me.GrpConnect.Text = "اطلاعات تماس"
    '
    'LblAddress
    '
    Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblAddress.AutoSize = True
    Me.LblAddress.Location = New System.Drawing.Point(519, 31)
    Me.LblAddress.Name = "LblAddress"
    Me.LblAddress.Size = New System.Drawing.Size(43, 14)
    Me.LblAddress.TabIndex = 0
    Me.LblAddress.Text = "آدرس :"
    '
    'Txtmob
    '
    Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Txtmob.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.Txtmob.Location = New System.Drawing.Point(34, 55)
    Me.Txtmob.Mask = "000000000000"
    Me.Txtmob.Name = "Txtmob"
    Me.Txtmob.ReadOnly = True
    Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Txtmob.Size = New System.Drawing.Size(102, 22)
    Me.Txtmob.TabIndex = 3
    Me.Txtmob.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'TxtAddress
    '
    Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtAddress.Location = New System.Drawing.Point(13, 22)
    Me.TxtAddress.Multiline = True
    Me.TxtAddress.Name = "TxtAddress"
    Me.TxtAddress.ReadOnly = True
    Me.TxtAddress.Size = New System.Drawing.Size(500, 27)
    Me.TxtAddress.TabIndex = 0
    '
    'Txtel
    '
    Me.Txtel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Txtel.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.Txtel.Location = New System.Drawing.Point(243, 55)
    Me.Txtel.Mask = "000000000000"
    Me.Txtel.Name = "Txtel"
    Me.Txtel.ReadOnly = True
    Me.Txtel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Txtel.Size = New System.Drawing.Size(105, 22)
    Me.Txtel.TabIndex = 2
    Me.Txtel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'LblTel
    '
    Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblTel.AutoSize = True
    Me.LblTel.Location = New System.Drawing.Point(351, 58)
    Me.LblTel.Name = "LblTel"
    Me.LblTel.Size = New System.Drawing.Size(37, 14)
    Me.LblTel.TabIndex = 0
    Me.LblTel.Text = "تلفن :"
    '
    'TxtKPosti
    '
    Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtKPosti.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.TxtKPosti.Location = New System.Drawing.Point(417, 55)
    Me.TxtKPosti.Mask = "00000-00000"
    Me.TxtKPosti.Name = "TxtKPosti"
    Me.TxtKPosti.ReadOnly = True
    Me.TxtKPosti.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtKPosti.Size = New System.Drawing.Size(96, 22)
    Me.TxtKPosti.TabIndex = 1
    Me.TxtKPosti.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'LblMob
    '
    Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblMob.AutoSize = True
    Me.LblMob.Location = New System.Drawing.Point(142, 58)
    Me.LblMob.Name = "LblMob"
    Me.LblMob.Size = New System.Drawing.Size(70, 14)
    Me.LblMob.TabIndex = 0
    Me.LblMob.Text = "تلفن همراه :"
    '
    'LblKPosti
    '
    Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblKPosti.AutoSize = True
    Me.LblKPosti.Location = New System.Drawing.Point(519, 58)
    Me.LblKPosti.Name = "LblKPosti"
    Me.LblKPosti.Size = New System.Drawing.Size(64, 14)
    Me.LblKPosti.TabIndex = 0
    Me.LblKPosti.Text = "كد پستی :"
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
    Me.GrpMadrak.Location = New System.Drawing.Point(10, 140)
    Me.GrpMadrak.Name = "GrpMadrak"
    Me.GrpMadrak.Size = New System.Drawing.Size(343, 143)
    Me.GrpMadrak.TabIndex = 14
    Me.GrpMadrak.TabStop = False
    Me.GrpMadrak.Text = "اطلاعات مدرك تحصيلي"
    '
    'txtDtMadrak
    '
    Me.txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtDtMadrak.Location = New System.Drawing.Point(54, 102)
    Me.txtDtMadrak.Mask = "1000/00/00"
    Me.txtDtMadrak.Name = "txtDtMadrak"
    Me.txtDtMadrak.ReadOnly = True
    Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtDtMadrak.Size = New System.Drawing.Size(86, 22)
    Me.txtDtMadrak.TabIndex = 2
    '
    'LblMadrak
    '
    Me.LblMadrak.AutoSize = True
    Me.LblMadrak.Location = New System.Drawing.Point(146, 41)
    Me.LblMadrak.Name = "LblMadrak"
    Me.LblMadrak.Size = New System.Drawing.Size(91, 14)
    Me.LblMadrak.TabIndex = 0
    Me.LblMadrak.Text = " مدرك تحصیلی :"
    '
    'LblDtMadrak
    '
    Me.LblDtMadrak.AutoSize = True
    Me.LblDtMadrak.Location = New System.Drawing.Point(146, 109)
    Me.LblDtMadrak.Name = "LblDtMadrak"
    Me.LblDtMadrak.Size = New System.Drawing.Size(139, 14)
    Me.LblDtMadrak.TabIndex = 0
    Me.LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
    '
    'LblReshteMadrak
    '
    Me.LblReshteMadrak.AutoSize = True
    Me.LblReshteMadrak.Location = New System.Drawing.Point(146, 77)
    Me.LblReshteMadrak.Name = "LblReshteMadrak"
    Me.LblReshteMadrak.Size = New System.Drawing.Size(90, 14)
    Me.LblReshteMadrak.TabIndex = 0
    Me.LblReshteMadrak.Text = " رشته تحصیلی :"
    '
    'TxtReshteMadrak
    '
    Me.TxtReshteMadrak.Location = New System.Drawing.Point(11, 70)
    Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
    Me.TxtReshteMadrak.ReadOnly = True
    Me.TxtReshteMadrak.Size = New System.Drawing.Size(129, 22)
    Me.TxtReshteMadrak.TabIndex = 1
    '
    'CmbMadrak
    '
    Me.CmbMadrak.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbMadrak.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbMadrak.Enabled = False
    Me.CmbMadrak.FormattingEnabled = True
    Me.CmbMadrak.Location = New System.Drawing.Point(11, 38)
    Me.CmbMadrak.Name = "CmbMadrak"
    Me.CmbMadrak.Size = New System.Drawing.Size(129, 22)
    Me.CmbMadrak.TabIndex = 0
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
    Me.GroupBox1.Controls.Add(Me.LblRotbe)
    Me.GroupBox1.Controls.Add(Me.CmbRotbe)
    Me.GroupBox1.Controls.Add(Me.txtDtEstekhdam)
    Me.GroupBox1.Controls.Add(Me.LblTabaghe)
    Me.GroupBox1.Controls.Add(Me.numTabagheh)
    Me.GroupBox1.Controls.Add(Me.LblPost)
    Me.GroupBox1.Controls.Add(Me.TxtPost)
    Me.GroupBox1.Controls.Add(Me.CmbIsar)
    Me.GroupBox1.Controls.Add(Me.LblRaste)
    Me.GroupBox1.Controls.Add(Me.CmbRaste)
    Me.GroupBox1.Controls.Add(Me.LblDtEstekhdam)
    Me.GroupBox1.Controls.Add(Me.LblEsrekhdam)
    Me.GroupBox1.Controls.Add(Me.TxtShMostakhdem)
    Me.GroupBox1.Controls.Add(Me.CmbBimebAZNESHASTEGI)
    Me.GroupBox1.Controls.Add(Me.LblshMostakhdem)
    Me.GroupBox1.Controls.Add(Me.LblIsar)
    Me.GroupBox1.Location = New System.Drawing.Point(380, 178)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(610, 153)
    Me.GroupBox1.TabIndex = 20
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "اطلاعات آخرين حكم كارگزيني"
    '
    'LblRotbe
    '
    Me.LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblRotbe.AutoSize = True
    Me.LblRotbe.Location = New System.Drawing.Point(460, 36)
    Me.LblRotbe.Name = "LblRotbeShoghli"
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
    Me.CmbRotbe.Location = New System.Drawing.Point(307, 33)
    Me.CmbRotbe.Name = "CmbRotbeShoghli"
    Me.CmbRotbe.Size = New System.Drawing.Size(147, 22)
    Me.CmbRotbe.TabIndex = 0
    '
    'txtDtEstekhdam
    '
    Me.txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDtEstekhdam.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtDtEstekhdam.Location = New System.Drawing.Point(72, 89)
    Me.txtDtEstekhdam.Mask = "1000/00/00"
    Me.txtDtEstekhdam.Name = "txtDtEstekhdam"
    Me.txtDtEstekhdam.ReadOnly = True
    Me.txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtDtEstekhdam.Size = New System.Drawing.Size(88, 22)
    Me.txtDtEstekhdam.TabIndex = 6
    '
    'LblTabaghe
    '
    Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblTabaghe.AutoSize = True
    Me.LblTabaghe.Location = New System.Drawing.Point(172, 36)
    Me.LblTabaghe.Name = "LblTabaghe"
    Me.LblTabaghe.Size = New System.Drawing.Size(78, 14)
    Me.LblTabaghe.TabIndex = 0
    Me.LblTabaghe.Text = "طبقه شغلي :"
    '
    'numTabagheh
    '
    Me.numTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.numTabagheh.Enabled = False
    Me.numTabagheh.Location = New System.Drawing.Point(116, 34)
    Me.numTabagheh.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
    Me.numTabagheh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numTabagheh.Name = "numTabagheh"
    Me.numTabagheh.ReadOnly = True
    Me.numTabagheh.Size = New System.Drawing.Size(43, 22)
    Me.numTabagheh.TabIndex = 4
    Me.numTabagheh.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.numTabagheh.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'LblPost
    '
    Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblPost.AutoSize = True
    Me.LblPost.Location = New System.Drawing.Point(172, 120)
    Me.LblPost.Name = "LblPost"
    Me.LblPost.Size = New System.Drawing.Size(73, 14)
    Me.LblPost.TabIndex = 0
    Me.LblPost.Text = "عنوان پست :"
    '
    'TxtPost
    '
    Me.TxtPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtPost.Location = New System.Drawing.Point(6, 117)
    Me.TxtPost.Name = "TxtPost"
    Me.TxtPost.ReadOnly = True
    Me.TxtPost.Size = New System.Drawing.Size(154, 22)
    Me.TxtPost.TabIndex = 7
    '
    'CmbIsar
    '
    Me.CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CmbIsar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbIsar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbIsar.Enabled = False
    Me.CmbIsar.FormattingEnabled = True
    Me.CmbIsar.Location = New System.Drawing.Point(308, 117)
    Me.CmbIsar.Name = "CmbIsar"
    Me.CmbIsar.Size = New System.Drawing.Size(147, 22)
    Me.CmbIsar.TabIndex = 3
    '
    'LblRaste
    '
    Me.LblRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblRaste.AutoSize = True
    Me.LblRaste.Location = New System.Drawing.Point(460, 92)
    Me.LblRaste.Name = "LblRaste"
    Me.LblRaste.Size = New System.Drawing.Size(42, 14)
    Me.LblRaste.TabIndex = 0
    Me.LblRaste.Text = "رسته :"
    '
    'CmbRaste
    '
    Me.CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CmbRaste.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbRaste.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbRaste.Enabled = False
    Me.CmbRaste.FormattingEnabled = True
    Me.CmbRaste.Location = New System.Drawing.Point(307, 89)
    Me.CmbRaste.Name = "CmbRaste"
    Me.CmbRaste.Size = New System.Drawing.Size(147, 22)
    Me.CmbRaste.TabIndex = 2
    '
    'LblDtEstekhdam
    '
    Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblDtEstekhdam.AutoSize = True
    Me.LblDtEstekhdam.Location = New System.Drawing.Point(172, 92)
    Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
    Me.LblDtEstekhdam.Size = New System.Drawing.Size(89, 14)
    Me.LblDtEstekhdam.TabIndex = 0
    Me.LblDtEstekhdam.Text = " تاریخ استخدام :"
    '
    'LblEsrekhdam
    '
    Me.LblEsrekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblEsrekhdam.AutoSize = True
    Me.LblEsrekhdam.Location = New System.Drawing.Point(460, 64)
    Me.LblEsrekhdam.Name = "LblEsrekhdam"
    Me.LblEsrekhdam.Size = New System.Drawing.Size(120, 14)
    Me.LblEsrekhdam.TabIndex = 0
    Me.LblEsrekhdam.Text = " صندوق بازنشستگی :"
    '
    'TxtShMostakhdem
    '
    Me.TxtShMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtShMostakhdem.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.TxtShMostakhdem.Location = New System.Drawing.Point(66, 61)
    Me.TxtShMostakhdem.Mask = "0000000000"
    Me.TxtShMostakhdem.Name = "TxtShMostakhdem"
    Me.TxtShMostakhdem.ReadOnly = True
    Me.TxtShMostakhdem.Size = New System.Drawing.Size(94, 22)
    Me.TxtShMostakhdem.TabIndex = 5
    '
    'CmbBimebAZNESHASTEGI
    '
    Me.CmbBimebAZNESHASTEGI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CmbBimebAZNESHASTEGI.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CmbBimebAZNESHASTEGI.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CmbBimebAZNESHASTEGI.Enabled = False
    Me.CmbBimebAZNESHASTEGI.FormattingEnabled = True
    Me.CmbBimebAZNESHASTEGI.Location = New System.Drawing.Point(308, 61)
    Me.CmbBimebAZNESHASTEGI.Name = "CmbBimebAZNESHASTEGI"
    Me.CmbBimebAZNESHASTEGI.Size = New System.Drawing.Size(147, 22)
    Me.CmbBimebAZNESHASTEGI.TabIndex = 1
    '
    'LblshMostakhdem
    '
    Me.LblshMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblshMostakhdem.AutoSize = True
    Me.LblshMostakhdem.Location = New System.Drawing.Point(172, 64)
    Me.LblshMostakhdem.Name = "LblshMostakhdem"
    Me.LblshMostakhdem.Size = New System.Drawing.Size(97, 14)
    Me.LblshMostakhdem.TabIndex = 0
    Me.LblshMostakhdem.Text = "شماره مستخدم :"
    '
    'LblIsar
    '
    Me.LblIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblIsar.AutoSize = True
    Me.LblIsar.Location = New System.Drawing.Point(466, 120)
    Me.LblIsar.Name = "LblIsar"
    Me.LblIsar.Size = New System.Drawing.Size(93, 14)
    Me.LblIsar.TabIndex = 0
    Me.LblIsar.Text = "وضعیت ایثارگری :"
    '
    'txtDtFot
    '
    Me.txtDtFot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDtFot.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtDtFot.Location = New System.Drawing.Point(25, 497)
    Me.txtDtFot.Mask = "1000/00/00"
    Me.txtDtFot.Name = "txtDtFot"
    Me.txtDtFot.ReadOnly = True
    Me.txtDtFot.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtDtFot.Size = New System.Drawing.Size(90, 22)
    Me.txtDtFot.TabIndex = 30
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
    Me.GrpBank.Location = New System.Drawing.Point(380, 341)
    Me.GrpBank.Name = "GrpBank"
    Me.GrpBank.Size = New System.Drawing.Size(610, 96)
    Me.GrpBank.TabIndex = 21
    Me.GrpBank.TabStop = False
    Me.GrpBank.Text = "اطلاعات حساب بانكی"
    '
    'txtShHesab
    '
    Me.txtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtShHesab.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtShHesab.Location = New System.Drawing.Point(6, 63)
    Me.txtShHesab.Mask = "000000000000000"
    Me.txtShHesab.Name = "txtShHesab"
    Me.txtShHesab.ReadOnly = True
    Me.txtShHesab.Size = New System.Drawing.Size(130, 22)
    Me.txtShHesab.TabIndex = 3
    '
    'TxtCShobe
    '
    Me.TxtCShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtCShobe.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.TxtCShobe.Location = New System.Drawing.Point(42, 31)
    Me.TxtCShobe.Mask = "0000000000"
    Me.TxtCShobe.Name = "TxtCShobe"
    Me.TxtCShobe.ReadOnly = True
    Me.TxtCShobe.Size = New System.Drawing.Size(94, 22)
    Me.TxtCShobe.TabIndex = 2
    '
    'LblShHesab
    '
    Me.LblShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblShHesab.AutoSize = True
    Me.LblShHesab.Location = New System.Drawing.Point(142, 66)
    Me.LblShHesab.Name = "LblShHesab"
    Me.LblShHesab.Size = New System.Drawing.Size(91, 14)
    Me.LblShHesab.TabIndex = 0
    Me.LblShHesab.Text = " شماره حساب :"
    '
    'LblcodeShobe
    '
    Me.LblcodeShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblcodeShobe.AutoSize = True
    Me.LblcodeShobe.Location = New System.Drawing.Point(145, 34)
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
    Me.CmbNbank.Enabled = False
    Me.CmbNbank.FormattingEnabled = True
    Me.CmbNbank.Location = New System.Drawing.Point(308, 31)
    Me.CmbNbank.Name = "CmbNbank"
    Me.CmbNbank.Size = New System.Drawing.Size(146, 22)
    Me.CmbNbank.TabIndex = 0
    '
    'LblNbank
    '
    Me.LblNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblNbank.AutoSize = True
    Me.LblNbank.Location = New System.Drawing.Point(460, 34)
    Me.LblNbank.Name = "LblNbank"
    Me.LblNbank.Size = New System.Drawing.Size(59, 14)
    Me.LblNbank.TabIndex = 0
    Me.LblNbank.Text = " نام بانك :"
    '
    'LblNameShobe
    '
    Me.LblNameShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblNameShobe.AutoSize = True
    Me.LblNameShobe.Location = New System.Drawing.Point(460, 66)
    Me.LblNameShobe.Name = "LblNameShobe"
    Me.LblNameShobe.Size = New System.Drawing.Size(66, 14)
    Me.LblNameShobe.TabIndex = 0
    Me.LblNameShobe.Text = " نام شعبه :"
    '
    'TxtNshobe
    '
    Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtNshobe.Location = New System.Drawing.Point(308, 63)
    Me.TxtNshobe.Name = "TxtNshobe"
    Me.TxtNshobe.ReadOnly = True
    Me.TxtNshobe.Size = New System.Drawing.Size(146, 22)
    Me.TxtNshobe.TabIndex = 1
    '
    'NumSanavat
    '
    Me.NumSanavat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumSanavat.Enabled = False
    Me.NumSanavat.Location = New System.Drawing.Point(72, 368)
    Me.NumSanavat.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
    Me.NumSanavat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NumSanavat.Name = "NumSanavat"
    Me.NumSanavat.ReadOnly = True
    Me.NumSanavat.Size = New System.Drawing.Size(43, 22)
    Me.NumSanavat.TabIndex = 24
    Me.NumSanavat.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.NumSanavat.Value = New Decimal(New Integer() {30, 0, 0, 0})
    '
    'Label5
    '
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Location = New System.Drawing.Point(121, 402)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(67, 14)
    Me.Label5.TabIndex = 13
    Me.Label5.Text = "ماه خدمت :"
    '
    'LblDtFot
    '
    Me.LblDtFot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblDtFot.AutoSize = True
    Me.LblDtFot.BackColor = System.Drawing.Color.Transparent
    Me.LblDtFot.Location = New System.Drawing.Point(121, 505)
    Me.LblDtFot.Name = "LblDtFot"
    Me.LblDtFot.Size = New System.Drawing.Size(61, 14)
    Me.LblDtFot.TabIndex = 15
    Me.LblDtFot.Text = "تاریخ فوت :"
    '
    'NumMah
    '
    Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumMah.Enabled = False
    Me.NumMah.Location = New System.Drawing.Point(73, 400)
    Me.NumMah.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
    Me.NumMah.Name = "NumMah"
    Me.NumMah.ReadOnly = True
    Me.NumMah.Size = New System.Drawing.Size(43, 22)
    Me.NumMah.TabIndex = 25
    Me.NumMah.RightToLeft = System.Windows.Forms.RightToLeft.No
    '
    'LblDtBazneshastegi
    '
    Me.LblDtBazneshastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblDtBazneshastegi.AutoSize = True
    Me.LblDtBazneshastegi.BackColor = System.Drawing.Color.Transparent
    Me.LblDtBazneshastegi.Location = New System.Drawing.Point(121, 473)
    Me.LblDtBazneshastegi.Name = "LblDtBazneshastegi"
    Me.LblDtBazneshastegi.Size = New System.Drawing.Size(103, 14)
    Me.LblDtBazneshastegi.TabIndex = 17
    Me.LblDtBazneshastegi.Text = "تاریخ بازنشستگی :"
    '
    'txtDtBazneshastegi
    '
    Me.txtDtBazneshastegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDtBazneshastegi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
    Me.txtDtBazneshastegi.Location = New System.Drawing.Point(26, 465)
    Me.txtDtBazneshastegi.Mask = "1000/00/00"
    Me.txtDtBazneshastegi.Name = "txtDtBazneshastegi"
    Me.txtDtBazneshastegi.ReadOnly = True
    Me.txtDtBazneshastegi.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtDtBazneshastegi.Size = New System.Drawing.Size(90, 22)
    Me.txtDtBazneshastegi.TabIndex = 28
    '
    'NumRoz
    '
    Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.NumRoz.Enabled = False
    Me.NumRoz.Location = New System.Drawing.Point(72, 432)
    Me.NumRoz.Maximum = New Decimal(New Integer() {29, 0, 0, 0})
    Me.NumRoz.Name = "NumRoz"
    Me.NumRoz.ReadOnly = True
    Me.NumRoz.Size = New System.Drawing.Size(43, 22)
    Me.NumRoz.TabIndex = 27
    Me.NumRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
    '
    'Label3
    '
    Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Location = New System.Drawing.Point(121, 370)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(75, 14)
    Me.Label3.TabIndex = 18
    Me.Label3.Text = "سال خدمت :"
    '
    'TbFormOne
    '
    Me.TbFormOne.Controls.Add(Me.Label4)
    Me.TbFormOne.Controls.Add(Me.TxtHoghogh)
    Me.TbFormOne.Controls.Add(Me.TxtAveHogh)
    Me.TbFormOne.Controls.Add(Me.LblHoghogh)
    Me.TbFormOne.Controls.Add(Me.grdinfo)
    Me.TbFormOne.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TbFormOne.Location = New System.Drawing.Point(1, 22)
    Me.TbFormOne.Name = "TbFormOne"
    Me.TbFormOne.Size = New System.Drawing.Size(1002, 544)
    Me.TbFormOne.TabStop = True
    Me.TbFormOne.Text = "فرم شماره یك"
    '
    'Label4
    '
    Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.Location = New System.Drawing.Point(367, 502)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(147, 14)
    Me.Label4.TabIndex = 52
    Me.Label4.Text = "ميانگين حقوق دو سال آخر :"
    '
    'TxtHoghogh
    '
    Me.TxtHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TxtHoghogh.Enabled = False
    Me.TxtHoghogh.Location = New System.Drawing.Point(7, 498)
    Me.TxtHoghogh.Name = "TxtHoghogh"
    Me.TxtHoghogh.ReadOnly = True
    Me.TxtHoghogh.Size = New System.Drawing.Size(89, 22)
    Me.TxtHoghogh.TabIndex = 54
    Me.TxtHoghogh.Text = "0"
    Me.TxtHoghogh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'TxtAveHogh
    '
    Me.TxtAveHogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TxtAveHogh.Enabled = False
    Me.TxtAveHogh.Location = New System.Drawing.Point(276, 498)
    Me.TxtAveHogh.Name = "TxtAveHogh"
    Me.TxtAveHogh.ReadOnly = True
    Me.TxtAveHogh.Size = New System.Drawing.Size(89, 22)
    Me.TxtAveHogh.TabIndex = 53
    Me.TxtAveHogh.Text = "0"
    Me.TxtAveHogh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LblHoghogh
    '
    Me.LblHoghogh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LblHoghogh.AutoSize = True
    Me.LblHoghogh.BackColor = System.Drawing.Color.Transparent
    Me.LblHoghogh.Location = New System.Drawing.Point(98, 501)
    Me.LblHoghogh.Name = "LblHoghogh"
    Me.LblHoghogh.Size = New System.Drawing.Size(74, 14)
    Me.LblHoghogh.TabIndex = 51
    Me.LblHoghogh.Text = "ميزان حقوق :"
    '
    'TbpFormTwo
    '
    Me.TbpFormTwo.Controls.Add(Me.grdInfoOne)
    Me.TbpFormTwo.Controls.Add(Me.GrdinfoTwo)
    Me.TbpFormTwo.Controls.Add(Me.GrdinfoThree)
    Me.TbpFormTwo.Controls.Add(Me.GrdinfoFour)
    Me.TbpFormTwo.Location = New System.Drawing.Point(1, 22)
    Me.TbpFormTwo.Name = "TbpFormTwo"
    Me.TbpFormTwo.Size = New System.Drawing.Size(1006, 544)
    Me.TbpFormTwo.TabStop = True
    Me.TbpFormTwo.Text = "فرم شماره دو"
    '
    'TbpFormThree
    '
    Me.TbpFormThree.Controls.Add(Me.GrdVares)
    Me.TbpFormThree.Location = New System.Drawing.Point(1, 22)
    Me.TbpFormThree.Name = "TbpFormThree"
    Me.TbpFormThree.Size = New System.Drawing.Size(1002, 544)
    Me.TbpFormThree.TabStop = True
    Me.TbpFormThree.Text = "فرم شماره سه"
    '
    'TbpBedehioKosor
    '
    Me.TbpBedehioKosor.Controls.Add(Me.GrdInfoBedehioKosor)
    Me.TbpBedehioKosor.Location = New System.Drawing.Point(1, 22)
    Me.TbpBedehioKosor.Name = "TbpBedehioKosor"
    Me.TbpBedehioKosor.Size = New System.Drawing.Size(1002, 544)
    Me.TbpBedehioKosor.TabStop = True
    Me.TbpBedehioKosor.Text = "بدهی و كسور بازنشستگی"
    '
    'GrdInfoBedehioKosor
    '
    Me.GrdInfoBedehioKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
    Me.GrdInfoBedehioKosor.ColumnAutoResize = True
    GrdInfoBedehioKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoBedehioKosor_DesignTimeLayout.LayoutString")
    Me.GrdInfoBedehioKosor.DesignTimeLayout = GrdInfoBedehioKosor_DesignTimeLayout
    Me.GrdInfoBedehioKosor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GrdInfoBedehioKosor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.GrdInfoBedehioKosor.GroupByBoxVisible = False
    Me.GrdInfoBedehioKosor.Location = New System.Drawing.Point(0, 0)
    Me.GrdInfoBedehioKosor.Name = "GrdInfoBedehioKosor"
    Me.GrdInfoBedehioKosor.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheckBox
    Me.GrdInfoBedehioKosor.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
    Me.GrdInfoBedehioKosor.Size = New System.Drawing.Size(1002, 544)
    Me.GrdInfoBedehioKosor.TabIndex = 51
    Me.GrdInfoBedehioKosor.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
    Me.GrdInfoBedehioKosor.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellEdit
    Me.GrdInfoBedehioKosor.UseCompatibleTextRendering = True
    Me.GrdInfoBedehioKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
    '
    'BtnCancel
    '
    Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnCancel.Location = New System.Drawing.Point(30, 577)
    Me.BtnCancel.Name = "BtnCancel"
    Me.BtnCancel.Size = New System.Drawing.Size(101, 23)
    Me.BtnCancel.TabIndex = 13
    Me.BtnCancel.Text = "بستن پنجره"
    Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
    '
    'FrmPrsBazneshastegi
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.CancelButton = Me.BtnCancel
    Me.ClientSize = New System.Drawing.Size(1020, 612)
    Me.ControlBox = False
    Me.Controls.Add(Me.GrpBack)
    Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Name = "FrmPrsBazneshastegi"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.RightToLeftLayout = True
    Me.Text = "فرم 580"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.GrdinfoFour, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrdinfoThree, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrdinfoTwo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdInfoOne, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrdVares, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdinfo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpBack.ResumeLayout(False)
    CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TbMain.ResumeLayout(False)
    Me.TbpMain.ResumeLayout(False)
    Me.TbpMain.PerformLayout()
    CType(Me.NumDarman, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpShenasnameh.ResumeLayout(False)
    Me.GrpShenasnameh.PerformLayout()
    Me.GrpInfo.ResumeLayout(False)
    Me.GrpInfo.PerformLayout()
    Me.GrpConnect.ResumeLayout(False)
    Me.GrpConnect.PerformLayout()
    Me.GrpMadrak.ResumeLayout(False)
    Me.GrpMadrak.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    CType(Me.numTabagheh, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpBank.ResumeLayout(False)
    Me.GrpBank.PerformLayout()
    CType(Me.NumSanavat, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumMah, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumRoz, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TbFormOne.ResumeLayout(False)
    Me.TbFormOne.PerformLayout()
    Me.TbpFormTwo.ResumeLayout(False)
    Me.TbpFormThree.ResumeLayout(False)
    Me.TbpBedehioKosor.ResumeLayout(False)
    CType(Me.GrdInfoBedehioKosor, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents FName As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GrdinfoFour As Janus.Windows.GridEX.GridEX
  Friend WithEvents GrdinfoThree As Janus.Windows.GridEX.GridEX
  Friend WithEvents GrdinfoTwo As Janus.Windows.GridEX.GridEX
  Friend WithEvents grdInfoOne As Janus.Windows.GridEX.GridEX
  Friend WithEvents GrdVares As Janus.Windows.GridEX.GridEX
  Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
  Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
  Friend WithEvents TbMain As Janus.Windows.UI.Tab.UITab
  Friend WithEvents TbpMain As Janus.Windows.UI.Tab.UITabPage
  Friend WithEvents NumDarman As System.Windows.Forms.NumericUpDown
  Friend WithEvents GrpShenasnameh As System.Windows.Forms.GroupBox
  Friend WithEvents TxtSeriNumber As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents TxtSeriHorof As System.Windows.Forms.MaskedTextBox
  Friend WithEvents TxtSerial As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
  Friend WithEvents LblMsodor As System.Windows.Forms.Label
  Friend WithEvents LblPerseneli As System.Windows.Forms.Label
  Friend WithEvents TxtCode As System.Windows.Forms.TextBox
  Friend WithEvents txtDtBorn As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblName As System.Windows.Forms.Label
  Friend WithEvents TxtName As System.Windows.Forms.TextBox
  Friend WithEvents TxtCmeli As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblFamily As System.Windows.Forms.Label
  Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
  Friend WithEvents TxtShShenasname As System.Windows.Forms.MaskedTextBox
  Friend WithEvents CmbJensiat As System.Windows.Forms.ComboBox
  Friend WithEvents LblCodeMeli As System.Windows.Forms.Label
  Friend WithEvents LblFather As System.Windows.Forms.Label
  Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents TxtMborn As System.Windows.Forms.TextBox
  Friend WithEvents TxtMsodor As System.Windows.Forms.TextBox
  Friend WithEvents LblShenas As System.Windows.Forms.Label
  Friend WithEvents LbDtBorn As System.Windows.Forms.Label
  Friend WithEvents LblJensiat As System.Windows.Forms.Label
  Friend WithEvents CkbDarman As System.Windows.Forms.CheckBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents GrpConnect As System.Windows.Forms.GroupBox
  Friend WithEvents LblAddress As System.Windows.Forms.Label
  Friend WithEvents Txtmob As System.Windows.Forms.MaskedTextBox
  Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
  Friend WithEvents Txtel As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblTel As System.Windows.Forms.Label
  Friend WithEvents TxtKPosti As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblMob As System.Windows.Forms.Label
  Friend WithEvents LblKPosti As System.Windows.Forms.Label
  Friend WithEvents GrpMadrak As System.Windows.Forms.GroupBox
  Friend WithEvents txtDtMadrak As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblMadrak As System.Windows.Forms.Label
  Friend WithEvents LblDtMadrak As System.Windows.Forms.Label
  Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
  Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
  Friend WithEvents CmbMadrak As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
  Friend WithEvents TxtShMostakhdem As System.Windows.Forms.MaskedTextBox
  Friend WithEvents CmbBimebAZNESHASTEGI As System.Windows.Forms.ComboBox
  Friend WithEvents LblshMostakhdem As System.Windows.Forms.Label
  Friend WithEvents LblIsar As System.Windows.Forms.Label
  Friend WithEvents txtDtFot As System.Windows.Forms.MaskedTextBox
  Friend WithEvents GrpBank As System.Windows.Forms.GroupBox
  Friend WithEvents txtShHesab As System.Windows.Forms.MaskedTextBox
  Friend WithEvents TxtCShobe As System.Windows.Forms.MaskedTextBox
  Friend WithEvents LblShHesab As System.Windows.Forms.Label
  Friend WithEvents LblcodeShobe As System.Windows.Forms.Label
  Friend WithEvents CmbNbank As System.Windows.Forms.ComboBox
  Friend WithEvents LblNbank As System.Windows.Forms.Label
  Friend WithEvents LblNameShobe As System.Windows.Forms.Label
  Friend WithEvents TxtNshobe As System.Windows.Forms.TextBox
  Friend WithEvents NumSanavat As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents LblDtFot As System.Windows.Forms.Label
  Friend WithEvents NumMah As System.Windows.Forms.NumericUpDown
  Friend WithEvents LblDtBazneshastegi As System.Windows.Forms.Label
  Friend WithEvents txtDtBazneshastegi As System.Windows.Forms.MaskedTextBox
  Friend WithEvents NumRoz As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents TbFormOne As Janus.Windows.UI.Tab.UITabPage
  Friend WithEvents TbpFormTwo As Janus.Windows.UI.Tab.UITabPage
  Friend WithEvents TbpFormThree As Janus.Windows.UI.Tab.UITabPage
  Friend WithEvents grdinfo As Janus.Windows.GridEX.GridEX
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents TxtHoghogh As System.Windows.Forms.TextBox
  Friend WithEvents TxtAveHogh As System.Windows.Forms.TextBox
  Friend WithEvents LblHoghogh As System.Windows.Forms.Label
  Friend WithEvents TbpBedehioKosor As Janus.Windows.UI.Tab.UITabPage

  Friend WithEvents GrdInfoBedehioKosor As Janus.Windows.GridEX.GridEX
End Class
