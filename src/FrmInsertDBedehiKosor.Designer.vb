<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertDBedehiKosor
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
        Me.components = New System.ComponentModel.Container
        Dim GrdInfo_Estesnaei_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertDBedehiKosor))
        Me.LblSnGovahi = New System.Windows.Forms.Label
        Me.LblDtGovahi = New System.Windows.Forms.Label
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtGovahi = New System.Windows.Forms.MaskedTextBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpGovahi = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtSnGovahi = New Janus.Windows.GridEX.EditControls.EditBox
        Me.GrpPeriod = New Janus.Windows.EditControls.UIGroupBox
        Me.NumRoz = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMah = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.numSal = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblSal = New System.Windows.Forms.Label
        Me.LblRoz = New System.Windows.Forms.Label
        Me.LblMah = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.GrdInfo_Estesnaei = New Janus.Windows.GridEX.GridEX
        Me.BtnCalc = New Janus.Windows.EditControls.UIButton
        Me.CmbFor_TypeBedehi = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTypeBedehi = New Janus.Windows.EditControls.UIComboBox
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.LblFor_TypeBedehi = New System.Windows.Forms.Label
        Me.LblTypeBedehi = New System.Windows.Forms.Label
        Me.LblDtStart = New System.Windows.Forms.Label
        Me.LblDtEnd = New System.Windows.Forms.Label
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.CmmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.cnmMain = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.btnNew1 = New Janus.Windows.UI.CommandBars.UICommand("btnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.btnNew = New Janus.Windows.UI.CommandBars.UICommand("btnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpGovahi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGovahi.SuspendLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPeriod.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GrdInfo_Estesnaei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cnmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblSnGovahi
        '
        Me.LblSnGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSnGovahi.AutoSize = True
        Me.LblSnGovahi.BackColor = System.Drawing.Color.Transparent
        Me.LblSnGovahi.Location = New System.Drawing.Point(305, 25)
        Me.LblSnGovahi.Name = "LblSnGovahi"
        Me.LblSnGovahi.Size = New System.Drawing.Size(44, 13)
        Me.LblSnGovahi.TabIndex = 0
        Me.LblSnGovahi.Text = "شماره :"
        '
        'LblDtGovahi
        '
        Me.LblDtGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtGovahi.AutoSize = True
        Me.LblDtGovahi.BackColor = System.Drawing.Color.Transparent
        Me.LblDtGovahi.Location = New System.Drawing.Point(112, 25)
        Me.LblDtGovahi.Name = "LblDtGovahi"
        Me.LblDtGovahi.Size = New System.Drawing.Size(38, 13)
        Me.LblDtGovahi.TabIndex = 0
        Me.LblDtGovahi.Text = "تاریخ  :"
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.Enabled = False
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(241, 41)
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
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.Enabled = False
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(17, 41)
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
        Me.TxtDtGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtGovahi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtGovahi.Location = New System.Drawing.Point(39, 20)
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
        'GrpGovahi
        '
        Me.GrpGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpGovahi.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpGovahi.Controls.Add(Me.TxtDtGovahi)
        Me.GrpGovahi.Controls.Add(Me.LblSnGovahi)
        Me.GrpGovahi.Controls.Add(Me.TxtSnGovahi)
        Me.GrpGovahi.Controls.Add(Me.LblDtGovahi)
        Me.GrpGovahi.Enabled = False
        Me.GrpGovahi.Location = New System.Drawing.Point(10, 134)
        Me.GrpGovahi.Name = "GrpGovahi"
        Me.GrpGovahi.Size = New System.Drawing.Size(369, 56)
        Me.GrpGovahi.TabIndex = 4
        Me.GrpGovahi.Text = "شماره و تاریخ گواهی محاسباتی قابل قبول"
        Me.GrpGovahi.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtSnGovahi
        '
        Me.TxtSnGovahi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnGovahi.Location = New System.Drawing.Point(158, 20)
        Me.TxtSnGovahi.Name = "TxtSnGovahi"
        Me.TxtSnGovahi.Size = New System.Drawing.Size(144, 21)
        Me.TxtSnGovahi.TabIndex = 0
        Me.TxtSnGovahi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GrpPeriod
        '
        Me.GrpPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpPeriod.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpPeriod.Controls.Add(Me.NumRoz)
        Me.GrpPeriod.Controls.Add(Me.NumMah)
        Me.GrpPeriod.Controls.Add(Me.numSal)
        Me.GrpPeriod.Controls.Add(Me.LblSal)
        Me.GrpPeriod.Controls.Add(Me.LblRoz)
        Me.GrpPeriod.Controls.Add(Me.LblMah)
        Me.GrpPeriod.Enabled = False
        Me.GrpPeriod.Location = New System.Drawing.Point(10, 72)
        Me.GrpPeriod.Name = "GrpPeriod"
        Me.GrpPeriod.Size = New System.Drawing.Size(369, 56)
        Me.GrpPeriod.TabIndex = 2
        Me.GrpPeriod.Text = "طول مدت"
        Me.GrpPeriod.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumRoz
        '
        Me.NumRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRoz.Location = New System.Drawing.Point(7, 24)
        Me.NumRoz.Maximum = 29
        Me.NumRoz.Name = "NumRoz"
        Me.NumRoz.Size = New System.Drawing.Size(48, 21)
        Me.NumRoz.TabIndex = 2
        Me.NumRoz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumRoz.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMah
        '
        Me.NumMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMah.Location = New System.Drawing.Point(130, 24)
        Me.NumMah.Maximum = 11
        Me.NumMah.Name = "NumMah"
        Me.NumMah.Size = New System.Drawing.Size(48, 21)
        Me.NumMah.TabIndex = 1
        Me.NumMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumMah.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'numSal
        '
        Me.numSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSal.Location = New System.Drawing.Point(254, 24)
        Me.numSal.Maximum = 40
        Me.numSal.Name = "numSal"
        Me.numSal.Size = New System.Drawing.Size(48, 21)
        Me.numSal.TabIndex = 0
        Me.numSal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numSal.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblSal
        '
        Me.LblSal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSal.AutoSize = True
        Me.LblSal.BackColor = System.Drawing.Color.Transparent
        Me.LblSal.Location = New System.Drawing.Point(308, 29)
        Me.LblSal.Name = "LblSal"
        Me.LblSal.Size = New System.Drawing.Size(35, 13)
        Me.LblSal.TabIndex = 1
        Me.LblSal.Text = "سال :"
        '
        'LblRoz
        '
        Me.LblRoz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRoz.AutoSize = True
        Me.LblRoz.BackColor = System.Drawing.Color.Transparent
        Me.LblRoz.Location = New System.Drawing.Point(61, 29)
        Me.LblRoz.Name = "LblRoz"
        Me.LblRoz.Size = New System.Drawing.Size(27, 13)
        Me.LblRoz.TabIndex = 0
        Me.LblRoz.Text = "روز :"
        '
        'LblMah
        '
        Me.LblMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMah.AutoSize = True
        Me.LblMah.BackColor = System.Drawing.Color.Transparent
        Me.LblMah.Location = New System.Drawing.Point(184, 29)
        Me.LblMah.Name = "LblMah"
        Me.LblMah.Size = New System.Drawing.Size(28, 13)
        Me.LblMah.TabIndex = 0
        Me.LblMah.Text = "ماه :"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Standard
        Me.UiGroupBox1.Controls.Add(Me.GrdInfo_Estesnaei)
        Me.UiGroupBox1.Controls.Add(Me.BtnCalc)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtEnd)
        Me.UiGroupBox1.Controls.Add(Me.TxtDtStart)
        Me.UiGroupBox1.Controls.Add(Me.CmbFor_TypeBedehi)
        Me.UiGroupBox1.Controls.Add(Me.CmbTypeBedehi)
        Me.UiGroupBox1.Controls.Add(Me.BtnOk)
        Me.UiGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UiGroupBox1.Controls.Add(Me.GrpGovahi)
        Me.UiGroupBox1.Controls.Add(Me.LblFor_TypeBedehi)
        Me.UiGroupBox1.Controls.Add(Me.GrpPeriod)
        Me.UiGroupBox1.Controls.Add(Me.LblTypeBedehi)
        Me.UiGroupBox1.Controls.Add(Me.LblDtStart)
        Me.UiGroupBox1.Controls.Add(Me.LblDtEnd)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.Bottom
        Me.UiGroupBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(389, 407)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrdInfo_Estesnaei
        '
        Me.GrdInfo_Estesnaei.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_Estesnaei, Me.cnmMain)
        GrdInfo_Estesnaei_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_Estesnaei_DesignTimeLayout.LayoutString")
        Me.GrdInfo_Estesnaei.DesignTimeLayout = GrdInfo_Estesnaei_DesignTimeLayout
        Me.GrdInfo_Estesnaei.Enabled = False
        Me.GrdInfo_Estesnaei.GroupByBoxVisible = False
        Me.GrdInfo_Estesnaei.Location = New System.Drawing.Point(10, 223)
        Me.GrdInfo_Estesnaei.Name = "GrdInfo_Estesnaei"
        Me.GrdInfo_Estesnaei.Size = New System.Drawing.Size(369, 146)
        Me.GrdInfo_Estesnaei.TabIndex = 8
        Me.GrdInfo_Estesnaei.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnCalc
        '
        Me.BtnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCalc.Location = New System.Drawing.Point(237, 379)
        Me.BtnCalc.Name = "BtnCalc"
        Me.BtnCalc.Size = New System.Drawing.Size(142, 23)
        Me.BtnCalc.TabIndex = 5
        Me.BtnCalc.Text = "محاسبه مدت قابل احتساب"
        Me.BtnCalc.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbFor_TypeBedehi
        '
        Me.CmbFor_TypeBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFor_TypeBedehi.AutoSize = False
        Me.CmbFor_TypeBedehi.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbFor_TypeBedehi.Enabled = False
        Me.CmbFor_TypeBedehi.HasImage = False
        Me.CmbFor_TypeBedehi.Location = New System.Drawing.Point(17, 196)
        Me.CmbFor_TypeBedehi.Name = "CmbFor_TypeBedehi"
        Me.CmbFor_TypeBedehi.Size = New System.Drawing.Size(228, 21)
        Me.CmbFor_TypeBedehi.TabIndex = 3
        Me.CmbFor_TypeBedehi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbTypeBedehi
        '
        Me.CmbTypeBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeBedehi.AutoSize = False
        Me.CmbTypeBedehi.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbTypeBedehi.HasImage = False
        Me.CmbTypeBedehi.Location = New System.Drawing.Point(17, 14)
        Me.CmbTypeBedehi.Name = "CmbTypeBedehi"
        Me.CmbTypeBedehi.Size = New System.Drawing.Size(291, 21)
        Me.CmbTypeBedehi.TabIndex = 3
        Me.CmbTypeBedehi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Enabled = False
        Me.BtnOk.Image = My.Resources.Resources.Trust
        Me.BtnOk.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnOk.Location = New System.Drawing.Point(124, 379)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = My.Resources.Resources._223
        Me.BtnCancel.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnCancel.Location = New System.Drawing.Point(20, 379)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'LblFor_TypeBedehi
        '
        Me.LblFor_TypeBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFor_TypeBedehi.AutoSize = True
        Me.LblFor_TypeBedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblFor_TypeBedehi.Location = New System.Drawing.Point(251, 201)
        Me.LblFor_TypeBedehi.Name = "LblFor_TypeBedehi"
        Me.LblFor_TypeBedehi.Size = New System.Drawing.Size(122, 13)
        Me.LblFor_TypeBedehi.TabIndex = 0
        Me.LblFor_TypeBedehi.Text = "محاسبه بدهی بر حسب:"
        '
        'LblTypeBedehi
        '
        Me.LblTypeBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTypeBedehi.AutoSize = True
        Me.LblTypeBedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblTypeBedehi.Location = New System.Drawing.Point(309, 19)
        Me.LblTypeBedehi.Name = "LblTypeBedehi"
        Me.LblTypeBedehi.Size = New System.Drawing.Size(64, 13)
        Me.LblTypeBedehi.TabIndex = 0
        Me.LblTypeBedehi.Text = "نوع خدمت  :"
        '
        'LblDtStart
        '
        Me.LblDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtStart.AutoSize = True
        Me.LblDtStart.BackColor = System.Drawing.Color.Transparent
        Me.LblDtStart.Location = New System.Drawing.Point(309, 46)
        Me.LblDtStart.Name = "LblDtStart"
        Me.LblDtStart.Size = New System.Drawing.Size(66, 13)
        Me.LblDtStart.TabIndex = 0
        Me.LblDtStart.Text = "تاریخ شروع :"
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(90, 46)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(57, 13)
        Me.LblDtEnd.TabIndex = 0
        Me.LblDtEnd.Text = "تاریخ پایان :"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'CmmMain
        '
        Me.CmmMain.BottomRebar = Me.BottomRebar1
        Me.CmmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.btnNew, Me.BtnEdit, Me.BtnDelete})
        Me.CmmMain.ContainerControl = Me
        Me.CmmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.cnmMain})
        Me.CmmMain.EditContextMenu.Key = ""
        Me.CmmMain.Id = New System.Guid("4b937424-84e5-48ba-9ec3-117d55102e1e")
        Me.CmmMain.LeftRebar = Me.LeftRebar1
        Me.CmmMain.RightRebar = Me.RightRebar1
        Me.CmmMain.TopRebar = Me.TopRebar1
        Me.CmmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cnmMain
        '
        Me.cnmMain.CommandManager = Me.CmmMain
        Me.cnmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.btnNew1, Me.BtnEdit1, Me.BtnDelete1})
        Me.cnmMain.Key = "cnmMain"
        Me.cnmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnNew1
        '
        Me.btnNew1.Key = "btnNew"
        Me.btnNew1.Name = "btnNew1"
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
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CmmMain
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 403)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(389, 0)
        '
        'btnNew
        '
        Me.btnNew.Key = "btnNew"
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "جدید"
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
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CmmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 403)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CmmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(389, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 403)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CmmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(389, 0)
        '
        'FrmInsertDBedehiKosor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(389, 407)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertDBedehiKosor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "مشخصات گواهی محاسباتی قابل قبول"
        Me.TlTMain.SetToolTip(Me, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpGovahi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGovahi.ResumeLayout(False)
        Me.GrpGovahi.PerformLayout()
        CType(Me.GrpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPeriod.ResumeLayout(False)
        Me.GrpPeriod.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.GrdInfo_Estesnaei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cnmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblSnGovahi As System.Windows.Forms.Label
    Friend WithEvents LblDtGovahi As System.Windows.Forms.Label
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GrpGovahi As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrpPeriod As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblSal As System.Windows.Forms.Label
    Friend WithEvents LblMah As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents LblDtEnd As System.Windows.Forms.Label
    Friend WithEvents LblRoz As System.Windows.Forms.Label
    Friend WithEvents LblDtStart As System.Windows.Forms.Label
    Friend WithEvents NumRoz As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumMah As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents numSal As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtSnGovahi As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblTypeBedehi As System.Windows.Forms.Label
    Friend WithEvents CmbTypeBedehi As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtGovahi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnCalc As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents CmbFor_TypeBedehi As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblFor_TypeBedehi As System.Windows.Forms.Label
    Friend WithEvents GrdInfo_Estesnaei As Janus.Windows.GridEX.GridEX
    Friend WithEvents CmmMain As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents btnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cnmMain As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents btnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
End Class
