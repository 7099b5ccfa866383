<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertBedehiKosorAll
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
        Dim Grdinfo_Hokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertBedehiKosorAll))
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.LblTel = New System.Windows.Forms.Label()
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox()
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox()
        Me.TxtDtGovahi = New System.Windows.Forms.MaskedTextBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpConnect = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtSnGovahi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.GrpPeriod = New Janus.Windows.EditControls.UIGroupBox()
        Me.NumRoz = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumMah = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.numSal = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.LblMadrak = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblReshteMadrak = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Grdinfo_Hokm = New Janus.Windows.GridEX.GridEX()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumMabna = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumFiGhest = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.NumTedadGhest = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.NumMajmo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblTedadGhest = New System.Windows.Forms.Label()
        Me.NumSahmKarfarma = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblFiGhest = New System.Windows.Forms.Label()
        Me.LblNerkh = New System.Windows.Forms.Label()
        Me.LblMajmo = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.NumSahmMostakhdem = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.BtnCalc = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.GrpDetail = New Janus.Windows.EditControls.UIGroupBox()
        Me.Cmb_For_BedehiTbDBedehiKosor = New Janus.Windows.EditControls.UIComboBox()
        Me.LblSelected_Hokm_For_Bedehi = New System.Windows.Forms.Label()
        Me.CmbTypeBedehi = New Janus.Windows.EditControls.UIComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.Cmdmng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CntMnu = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnReloadHokm1 = New Janus.Windows.UI.CommandBars.UICommand("BtnReloadHokm")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnReloadHokm = New Janus.Windows.UI.CommandBars.UICommand("BtnReloadHokm")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.NumNerkh = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConnect.SuspendLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPeriod.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.GrpDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDetail.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblAddress
        '
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblAddress.Location = New System.Drawing.Point(235, 29)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(44, 13)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "شماره :"
        Me.LblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTel
        '
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.BackColor = System.Drawing.Color.Transparent
        Me.LblTel.Location = New System.Drawing.Point(89, 29)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(38, 13)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تاریخ  :"
        Me.LblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(176, 51)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.RejectInputOnFirstFailure = True
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtStart.TabIndex = 0
        Me.TlTMain.SetToolTip(Me.TxtDtStart, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(11, 51)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.RejectInputOnFirstFailure = True
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEnd.TabIndex = 1
        Me.TlTMain.SetToolTip(Me.TxtDtEnd, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtGovahi
        '
        Me.TxtDtGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtGovahi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtGovahi.Location = New System.Drawing.Point(18, 24)
        Me.TxtDtGovahi.Mask = "1000/00/00"
        Me.TxtDtGovahi.Name = "TxtDtGovahi"
        Me.TxtDtGovahi.RejectInputOnFirstFailure = True
        Me.TxtDtGovahi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtGovahi.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtGovahi.TabIndex = 1
        Me.TlTMain.SetToolTip(Me.TxtDtGovahi, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'grpConnect
        '
        Me.grpConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpConnect.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpConnect.Controls.Add(Me.TxtDtGovahi)
        Me.grpConnect.Controls.Add(Me.LblAddress)
        Me.grpConnect.Controls.Add(Me.TxtSnGovahi)
        Me.grpConnect.Controls.Add(Me.LblTel)
        Me.grpConnect.Location = New System.Drawing.Point(11, 140)
        Me.grpConnect.Name = "grpConnect"
        Me.grpConnect.Size = New System.Drawing.Size(298, 54)
        Me.grpConnect.TabIndex = 4
        Me.grpConnect.Text = "شماره و تاریخ گواهی محاسباتی قابل قبول"
        Me.grpConnect.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtSnGovahi
        '
        Me.TxtSnGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnGovahi.Location = New System.Drawing.Point(131, 24)
        Me.TxtSnGovahi.Name = "TxtSnGovahi"
        Me.TxtSnGovahi.Size = New System.Drawing.Size(101, 21)
        Me.TxtSnGovahi.TabIndex = 0
        Me.TxtSnGovahi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpPeriod
        '
        Me.GrpPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpPeriod.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpPeriod.Controls.Add(Me.NumRoz)
        Me.GrpPeriod.Controls.Add(Me.NumMah)
        Me.GrpPeriod.Controls.Add(Me.numSal)
        Me.GrpPeriod.Controls.Add(Me.LblMadrak)
        Me.GrpPeriod.Controls.Add(Me.Label3)
        Me.GrpPeriod.Controls.Add(Me.LblReshteMadrak)
        Me.GrpPeriod.Location = New System.Drawing.Point(11, 78)
        Me.GrpPeriod.Name = "GrpPeriod"
        Me.GrpPeriod.Size = New System.Drawing.Size(298, 56)
        Me.GrpPeriod.TabIndex = 2
        Me.GrpPeriod.Text = "طول مدت"
        Me.GrpPeriod.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Location = New System.Drawing.Point(18, 23)
        Me.NumRoz.Maximum = 29
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.Size = New System.Drawing.Size(48, 21)
        Me.NumRoz.TabIndex = 2
        Me.NumRoz.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Location = New System.Drawing.Point(111, 22)
        Me.NumMah.Maximum = 11
        Me.NumMah.Name = "NumMah"
        Me.NumMah.Size = New System.Drawing.Size(48, 21)
        Me.NumMah.TabIndex = 1
        Me.NumMah.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'numSal
        '
        Me.numSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSal.Location = New System.Drawing.Point(202, 23)
        Me.numSal.Maximum = 40
        Me.numSal.Name = "numSal"
        Me.numSal.Size = New System.Drawing.Size(48, 21)
        Me.numSal.TabIndex = 0
        Me.numSal.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblMadrak
        '
        Me.LblMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMadrak.AutoSize = True
        Me.LblMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblMadrak.Location = New System.Drawing.Point(256, 23)
        Me.LblMadrak.Name = "LblMadrak"
        Me.LblMadrak.Size = New System.Drawing.Size(35, 13)
        Me.LblMadrak.TabIndex = 1
        Me.LblMadrak.Text = "سال :"
        Me.LblMadrak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(72, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "روز :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(165, 22)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(28, 13)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = "ماه :"
        Me.LblReshteMadrak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarBackground
        Me.UiGroupBox1.Controls.Add(Me.Grdinfo_Hokm)
        Me.UiGroupBox1.Controls.Add(Me.UiGroupBox2)
        Me.UiGroupBox1.Controls.Add(Me.BtnCalc)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.GrpDetail)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(661, 531)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Grdinfo_Hokm
        '
        Me.Grdinfo_Hokm.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        Me.Grdinfo_Hokm.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.Grdinfo_Hokm.AlternatingColors = True
        Me.Grdinfo_Hokm.AutoEdit = True
        Me.Grdinfo_Hokm.ColumnAutoResize = True
        Me.Cmdmng.SetContextMenu(Me.Grdinfo_Hokm, Me.CntMnu)
        Grdinfo_Hokm_DesignTimeLayout.LayoutString = resources.GetString("Grdinfo_Hokm_DesignTimeLayout.LayoutString")
        Me.Grdinfo_Hokm.DesignTimeLayout = Grdinfo_Hokm_DesignTimeLayout
        Me.Grdinfo_Hokm.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grdinfo_Hokm.GroupByBoxVisible = False
        Me.Grdinfo_Hokm.Location = New System.Drawing.Point(0, 0)
        Me.Grdinfo_Hokm.Name = "Grdinfo_Hokm"
        Me.Grdinfo_Hokm.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowIndex
        Me.Grdinfo_Hokm.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.Grdinfo_Hokm.ScrollBars = Janus.Windows.GridEX.ScrollBars.Both
        Me.Grdinfo_Hokm.Size = New System.Drawing.Size(661, 255)
        Me.Grdinfo_Hokm.TabIndex = 48
        Me.Grdinfo_Hokm.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.Grdinfo_Hokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.Grdinfo_Hokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox2.Controls.Add(Me.NumNerkh)
        Me.UiGroupBox2.Controls.Add(Me.Label8)
        Me.UiGroupBox2.Controls.Add(Me.NumMabna)
        Me.UiGroupBox2.Controls.Add(Me.Label6)
        Me.UiGroupBox2.Controls.Add(Me.NumFiGhest)
        Me.UiGroupBox2.Controls.Add(Me.NumTedadGhest)
        Me.UiGroupBox2.Controls.Add(Me.NumMajmo)
        Me.UiGroupBox2.Controls.Add(Me.LblTedadGhest)
        Me.UiGroupBox2.Controls.Add(Me.NumSahmKarfarma)
        Me.UiGroupBox2.Controls.Add(Me.LblFiGhest)
        Me.UiGroupBox2.Controls.Add(Me.LblNerkh)
        Me.UiGroupBox2.Controls.Add(Me.LblMajmo)
        Me.UiGroupBox2.Controls.Add(Me.Label42)
        Me.UiGroupBox2.Controls.Add(Me.NumSahmMostakhdem)
        Me.UiGroupBox2.Enabled = False
        Me.UiGroupBox2.Location = New System.Drawing.Point(3, 263)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(324, 234)
        Me.UiGroupBox2.TabIndex = 47
        Me.UiGroupBox2.Text = "محاسبه بدهی"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(229, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "سهم مستخدم :"
        '
        'NumMabna
        '
        Me.NumMabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMabna.Enabled = False
        Me.NumMabna.Location = New System.Drawing.Point(34, 22)
        Me.NumMabna.Name = "NumMabna"
        Me.NumMabna.ReadOnly = True
        Me.NumMabna.Size = New System.Drawing.Size(189, 21)
        Me.NumMabna.TabIndex = 42
        Me.NumMabna.Text = "0"
        Me.NumMabna.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(229, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "مبنای محاسبه :"
        '
        'NumFiGhest
        '
        Me.NumFiGhest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFiGhest.Enabled = False
        Me.NumFiGhest.Location = New System.Drawing.Point(34, 183)
        Me.NumFiGhest.Name = "NumFiGhest"
        Me.NumFiGhest.ReadOnly = True
        Me.NumFiGhest.Size = New System.Drawing.Size(189, 21)
        Me.NumFiGhest.TabIndex = 44
        Me.NumFiGhest.Text = "0"
        Me.NumFiGhest.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTedadGhest
        '
        Me.NumTedadGhest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTedadGhest.Enabled = False
        Me.NumTedadGhest.Location = New System.Drawing.Point(175, 157)
        Me.NumTedadGhest.Name = "NumTedadGhest"
        Me.NumTedadGhest.ReadOnly = True
        Me.NumTedadGhest.Size = New System.Drawing.Size(48, 21)
        Me.NumTedadGhest.TabIndex = 44
        Me.NumTedadGhest.Text = "0"
        Me.NumTedadGhest.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumMajmo
        '
        Me.NumMajmo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMajmo.Enabled = False
        Me.NumMajmo.Location = New System.Drawing.Point(34, 130)
        Me.NumMajmo.Name = "NumMajmo"
        Me.NumMajmo.ReadOnly = True
        Me.NumMajmo.Size = New System.Drawing.Size(189, 21)
        Me.NumMajmo.TabIndex = 44
        Me.NumMajmo.Text = "0"
        Me.NumMajmo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblTedadGhest
        '
        Me.LblTedadGhest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTedadGhest.AutoSize = True
        Me.LblTedadGhest.BackColor = System.Drawing.Color.Transparent
        Me.LblTedadGhest.ForeColor = System.Drawing.Color.Black
        Me.LblTedadGhest.Location = New System.Drawing.Point(229, 161)
        Me.LblTedadGhest.Name = "LblTedadGhest"
        Me.LblTedadGhest.Size = New System.Drawing.Size(65, 13)
        Me.LblTedadGhest.TabIndex = 38
        Me.LblTedadGhest.Text = "تعداد قسط :"
        '
        'NumSahmKarfarma
        '
        Me.NumSahmKarfarma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSahmKarfarma.Enabled = False
        Me.NumSahmKarfarma.Location = New System.Drawing.Point(34, 103)
        Me.NumSahmKarfarma.Name = "NumSahmKarfarma"
        Me.NumSahmKarfarma.ReadOnly = True
        Me.NumSahmKarfarma.Size = New System.Drawing.Size(189, 21)
        Me.NumSahmKarfarma.TabIndex = 44
        Me.NumSahmKarfarma.Text = "0"
        Me.NumSahmKarfarma.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblFiGhest
        '
        Me.LblFiGhest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFiGhest.AutoSize = True
        Me.LblFiGhest.BackColor = System.Drawing.Color.Transparent
        Me.LblFiGhest.ForeColor = System.Drawing.Color.Black
        Me.LblFiGhest.Location = New System.Drawing.Point(229, 188)
        Me.LblFiGhest.Name = "LblFiGhest"
        Me.LblFiGhest.Size = New System.Drawing.Size(62, 13)
        Me.LblFiGhest.TabIndex = 38
        Me.LblFiGhest.Text = "مبلغ قسط :"
        '
        'LblNerkh
        '
        Me.LblNerkh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNerkh.AutoSize = True
        Me.LblNerkh.BackColor = System.Drawing.Color.Transparent
        Me.LblNerkh.ForeColor = System.Drawing.Color.Black
        Me.LblNerkh.Location = New System.Drawing.Point(229, 54)
        Me.LblNerkh.Name = "LblNerkh"
        Me.LblNerkh.Size = New System.Drawing.Size(29, 13)
        Me.LblNerkh.TabIndex = 38
        Me.LblNerkh.Text = "نرخ :"
        '
        'LblMajmo
        '
        Me.LblMajmo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMajmo.AutoSize = True
        Me.LblMajmo.BackColor = System.Drawing.Color.Transparent
        Me.LblMajmo.ForeColor = System.Drawing.Color.Black
        Me.LblMajmo.Location = New System.Drawing.Point(229, 135)
        Me.LblMajmo.Name = "LblMajmo"
        Me.LblMajmo.Size = New System.Drawing.Size(46, 13)
        Me.LblMajmo.TabIndex = 38
        Me.LblMajmo.Text = "مجموع :"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(229, 108)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(73, 13)
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "سهم کارفرما :"
        '
        'NumSahmMostakhdem
        '
        Me.NumSahmMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSahmMostakhdem.Enabled = False
        Me.NumSahmMostakhdem.Location = New System.Drawing.Point(34, 76)
        Me.NumSahmMostakhdem.Name = "NumSahmMostakhdem"
        Me.NumSahmMostakhdem.ReadOnly = True
        Me.NumSahmMostakhdem.Size = New System.Drawing.Size(189, 21)
        Me.NumSahmMostakhdem.TabIndex = 43
        Me.NumSahmMostakhdem.Text = "0"
        Me.NumSahmMostakhdem.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCalc
        '
        Me.BtnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCalc.Location = New System.Drawing.Point(501, 503)
        Me.BtnCalc.Name = "BtnCalc"
        Me.BtnCalc.Size = New System.Drawing.Size(142, 23)
        Me.BtnCalc.TabIndex = 5
        Me.BtnCalc.Text = "محاسبه مدت قابل احتساب"
        Me.BtnCalc.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Image = My.Resources.Resources.Trust
        Me.BtnOk.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnOk.Location = New System.Drawing.Point(128, 503)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = My.Resources.Resources._223
        Me.BtnCancel.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnCancel.Location = New System.Drawing.Point(24, 503)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'GrpDetail
        '
        Me.GrpDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpDetail.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpDetail.Controls.Add(Me.Cmb_For_BedehiTbDBedehiKosor)
        Me.GrpDetail.Controls.Add(Me.LblSelected_Hokm_For_Bedehi)
        Me.GrpDetail.Controls.Add(Me.CmbTypeBedehi)
        Me.GrpDetail.Controls.Add(Me.Label4)
        Me.GrpDetail.Controls.Add(Me.TxtDtEnd)
        Me.GrpDetail.Controls.Add(Me.Label1)
        Me.GrpDetail.Controls.Add(Me.Label2)
        Me.GrpDetail.Controls.Add(Me.TxtDtStart)
        Me.GrpDetail.Controls.Add(Me.GrpPeriod)
        Me.GrpDetail.Controls.Add(Me.grpConnect)
        Me.GrpDetail.Enabled = False
        Me.GrpDetail.Location = New System.Drawing.Point(333, 261)
        Me.GrpDetail.Name = "GrpDetail"
        Me.GrpDetail.Size = New System.Drawing.Size(324, 236)
        Me.GrpDetail.TabIndex = 2
        Me.GrpDetail.Text = "اطلاعات سابقه خدمت"
        Me.GrpDetail.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Cmb_For_BedehiTbDBedehiKosor
        '
        Me.Cmb_For_BedehiTbDBedehiKosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_For_BedehiTbDBedehiKosor.Enabled = False
        Me.Cmb_For_BedehiTbDBedehiKosor.Location = New System.Drawing.Point(11, 200)
        Me.Cmb_For_BedehiTbDBedehiKosor.Name = "Cmb_For_BedehiTbDBedehiKosor"
        Me.Cmb_For_BedehiTbDBedehiKosor.ReadOnly = True
        Me.Cmb_For_BedehiTbDBedehiKosor.Size = New System.Drawing.Size(190, 21)
        Me.Cmb_For_BedehiTbDBedehiKosor.TabIndex = 90
        Me.Cmb_For_BedehiTbDBedehiKosor.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'LblSelected_Hokm_For_Bedehi
        '
        Me.LblSelected_Hokm_For_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSelected_Hokm_For_Bedehi.AutoSize = True
        Me.LblSelected_Hokm_For_Bedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblSelected_Hokm_For_Bedehi.Location = New System.Drawing.Point(205, 205)
        Me.LblSelected_Hokm_For_Bedehi.Name = "LblSelected_Hokm_For_Bedehi"
        Me.LblSelected_Hokm_For_Bedehi.Size = New System.Drawing.Size(101, 13)
        Me.LblSelected_Hokm_For_Bedehi.TabIndex = 89
        Me.LblSelected_Hokm_For_Bedehi.Text = "نوع حکم مورد عمل :"
        '
        'CmbTypeBedehi
        '
        Me.CmbTypeBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeBedehi.AutoSize = False
        Me.CmbTypeBedehi.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbTypeBedehi.HasImage = False
        Me.CmbTypeBedehi.Location = New System.Drawing.Point(11, 24)
        Me.CmbTypeBedehi.Name = "CmbTypeBedehi"
        Me.CmbTypeBedehi.Size = New System.Drawing.Size(232, 21)
        Me.CmbTypeBedehi.TabIndex = 3
        Me.CmbTypeBedehi.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(246, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "نوع سابقه :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(84, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "تاریخ پایان :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(246, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "تاریخ شروع :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'Cmdmng
        '
        Me.Cmdmng.BottomRebar = Me.BottomRebar1
        Me.Cmdmng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnReloadHokm})
        Me.Cmdmng.ContainerControl = Me
        Me.Cmdmng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CntMnu})
        Me.Cmdmng.EditContextMenu.Key = ""
        Me.Cmdmng.Id = New System.Guid("63f6835e-208c-42f7-afd8-75ce835d992c")
        Me.Cmdmng.LeftRebar = Me.LeftRebar1
        Me.Cmdmng.RightRebar = Me.RightRebar1
        Me.Cmdmng.TopRebar = Me.TopRebar1
        '
        'CntMnu
        '
        Me.CntMnu.CommandManager = Me.Cmdmng
        Me.CntMnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.Separator1, Me.BtnReloadHokm1})
        Me.CntMnu.Key = "CntMnu"
        Me.CntMnu.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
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
        'BtnReloadHokm1
        '
        Me.BtnReloadHokm1.Key = "BtnReloadHokm"
        Me.BtnReloadHokm1.Name = "BtnReloadHokm1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.Cmdmng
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
        'BtnReloadHokm
        '
        Me.BtnReloadHokm.Key = "BtnReloadHokm"
        Me.BtnReloadHokm.Name = "BtnReloadHokm"
        Me.BtnReloadHokm.Text = "دریافت مجدد حکم "
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.Cmdmng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.Cmdmng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.Cmdmng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(661, 0)
        '
        'NumNerkh
        '
        Me.NumNerkh.DecimalDigits = 1
        Me.NumNerkh.Location = New System.Drawing.Point(175, 49)
        Me.NumNerkh.MaxLength = 4
        Me.NumNerkh.Name = "NumNerkh"
        Me.NumNerkh.Size = New System.Drawing.Size(48, 21)
        Me.NumNerkh.TabIndex = 45
        Me.NumNerkh.Text = "0.0"
        Me.NumNerkh.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.NumNerkh.Value = 0
        Me.NumNerkh.ValueType = Janus.Windows.GridEX.NumericEditValueType.Double
        Me.NumNerkh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FrmInsertBedehiKosorAll
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(661, 531)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertBedehiKosorAll"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "مشخصات سابقه قابل احتساب"
        Me.TlTMain.SetToolTip(Me, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConnect.ResumeLayout(False)
        Me.grpConnect.PerformLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPeriod.ResumeLayout(False)
        Me.GrpPeriod.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.Grdinfo_Hokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.GrpDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDetail.ResumeLayout(False)
        Me.GrpDetail.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cmdmng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CntMnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpConnect As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrpPeriod As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumRoz As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMah As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents numSal As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtSnGovahi As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeBedehi As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtGovahi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnCalc As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumSahmKarfarma As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NumSahmMostakhdem As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NumMabna As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents Cmdmng As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnReloadHokm As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CntMnu As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnReloadHokm1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LblNerkh As System.Windows.Forms.Label
    Friend WithEvents GrpDetail As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Cmb_For_BedehiTbDBedehiKosor As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblSelected_Hokm_For_Bedehi As System.Windows.Forms.Label
    Friend WithEvents NumMajmo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblMajmo As System.Windows.Forms.Label
    Friend WithEvents NumFiGhest As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblTedadGhest As System.Windows.Forms.Label
    Friend WithEvents LblFiGhest As System.Windows.Forms.Label
    Friend WithEvents NumTedadGhest As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Grdinfo_Hokm As Janus.Windows.GridEX.GridEX
    Friend WithEvents NumNerkh As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
