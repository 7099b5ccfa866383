<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertLicenseKey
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
        Me.OfMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.GrpField = New Janus.Windows.EditControls.UIGroupBox
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.UiRadioButton1 = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoIsDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TbMasol = New Janus.Windows.UI.Tab.UITab
        Me.TbpOne = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtNameOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblNameOne = New System.Windows.Forms.Label
        Me.LblFamilyOne = New System.Windows.Forms.Label
        Me.TxtFamilyOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblPostOne = New System.Windows.Forms.Label
        Me.TxtPostOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TbpTwo = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtNameTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblNameTwo = New System.Windows.Forms.Label
        Me.LblFamilyTwo = New System.Windows.Forms.Label
        Me.TxtFamilyTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblPostTwo = New System.Windows.Forms.Label
        Me.TxtPostTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TbpMisarel = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtNameMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblNameMisarel = New System.Windows.Forms.Label
        Me.LblFamilyMisarel = New System.Windows.Forms.Label
        Me.TxtFamilyMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblPostMisarel = New System.Windows.Forms.Label
        Me.TxtPostMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TbpRiasat = New Janus.Windows.UI.Tab.UITabPage
        Me.TxtNameRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblNameRiasat = New System.Windows.Forms.Label
        Me.LblFamilyRiasat = New System.Windows.Forms.Label
        Me.TxtFamilyRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblPostRiasat = New System.Windows.Forms.Label
        Me.TxtPostRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CmbRegion = New Janus.Windows.EditControls.UIComboBox
        Me.NumIS_Main = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblDate_Max_For_Edition = New System.Windows.Forms.Label
        Me.LblDate_Max = New System.Windows.Forms.Label
        Me.TxtDate_Max_For_Edition = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblReferenceIS_Main = New System.Windows.Forms.Label
        Me.TxtDate_Max = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.CmbTypeDataBase = New Janus.Windows.EditControls.UIComboBox
        Me.NumRelation = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumMaxValue = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblRelation = New System.Windows.Forms.Label
        Me.LblReferenceMaxValue = New System.Windows.Forms.Label
        Me.TxtCaptionVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblCaptionVersionSoftware = New System.Windows.Forms.Label
        Me.TxtAddressDownloadReportTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtAddressDownloadReportOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtAddressDownloadSoftwareTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtAddressDownloadSoftwareOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEndDateLicense = New System.Windows.Forms.Label
        Me.TxtEndDateLicense = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.TxtIP = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtNameComputer = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceComputerName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblReferenceTypeDataBase = New System.Windows.Forms.Label
        Me.LblAddressDownloadReportTwo = New System.Windows.Forms.Label
        Me.LblAddressDownloadReportOne = New System.Windows.Forms.Label
        Me.LblAddressDownloadSoftwareTwo = New System.Windows.Forms.Label
        Me.LblAddressDownloadSoftwareOne = New System.Windows.Forms.Label
        Me.LblReferenceVersionSoftware = New System.Windows.Forms.Label
        Me.LblReferenceIP = New System.Windows.Forms.Label
        Me.CmbMantaghe = New Janus.Windows.EditControls.UIComboBox
        Me.LblMantaghe = New System.Windows.Forms.Label
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnRetry = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpField, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpField.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.TbMasol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMasol.SuspendLayout()
        Me.TbpOne.SuspendLayout()
        Me.TbpTwo.SuspendLayout()
        Me.TbpMisarel.SuspendLayout()
        Me.TbpRiasat.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfMain
        '
        Me.OfMain.Form = Me
        Me.OfMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.OfficeCustom
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.GrpField)
        Me.GrpBack.Controls.Add(Me.CmbMantaghe)
        Me.GrpBack.Controls.Add(Me.LblMantaghe)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnRetry)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(660, 586)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrpField
        '
        Me.GrpField.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpField.AutoScroll = True
        Me.GrpField.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpField.Controls.Add(Me.UiGroupBox1)
        Me.GrpField.Controls.Add(Me.TbMasol)
        Me.GrpField.Controls.Add(Me.CmbRegion)
        Me.GrpField.Controls.Add(Me.NumIS_Main)
        Me.GrpField.Controls.Add(Me.LblDate_Max_For_Edition)
        Me.GrpField.Controls.Add(Me.LblDate_Max)
        Me.GrpField.Controls.Add(Me.TxtDate_Max_For_Edition)
        Me.GrpField.Controls.Add(Me.LblReferenceIS_Main)
        Me.GrpField.Controls.Add(Me.TxtDate_Max)
        Me.GrpField.Controls.Add(Me.CmbTypeDataBase)
        Me.GrpField.Controls.Add(Me.NumRelation)
        Me.GrpField.Controls.Add(Me.NumMaxValue)
        Me.GrpField.Controls.Add(Me.LblRelation)
        Me.GrpField.Controls.Add(Me.LblReferenceMaxValue)
        Me.GrpField.Controls.Add(Me.TxtCaptionVersionSoftware)
        Me.GrpField.Controls.Add(Me.LblCaptionVersionSoftware)
        Me.GrpField.Controls.Add(Me.TxtAddressDownloadReportTwo)
        Me.GrpField.Controls.Add(Me.TxtAddressDownloadReportOne)
        Me.GrpField.Controls.Add(Me.TxtAddressDownloadSoftwareTwo)
        Me.GrpField.Controls.Add(Me.TxtAddressDownloadSoftwareOne)
        Me.GrpField.Controls.Add(Me.TxtVersionSoftware)
        Me.GrpField.Controls.Add(Me.LblEndDateLicense)
        Me.GrpField.Controls.Add(Me.TxtEndDateLicense)
        Me.GrpField.Controls.Add(Me.TxtIP)
        Me.GrpField.Controls.Add(Me.TxtNameComputer)
        Me.GrpField.Controls.Add(Me.LblReferenceComputerName)
        Me.GrpField.Controls.Add(Me.Label1)
        Me.GrpField.Controls.Add(Me.LblReferenceTypeDataBase)
        Me.GrpField.Controls.Add(Me.LblAddressDownloadReportTwo)
        Me.GrpField.Controls.Add(Me.LblAddressDownloadReportOne)
        Me.GrpField.Controls.Add(Me.LblAddressDownloadSoftwareTwo)
        Me.GrpField.Controls.Add(Me.LblAddressDownloadSoftwareOne)
        Me.GrpField.Controls.Add(Me.LblReferenceVersionSoftware)
        Me.GrpField.Controls.Add(Me.LblReferenceIP)
        Me.GrpField.Location = New System.Drawing.Point(3, 40)
        Me.GrpField.Name = "GrpField"
        Me.GrpField.Size = New System.Drawing.Size(654, 510)
        Me.GrpField.TabIndex = 8
        Me.GrpField.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox1.Controls.Add(Me.UiRadioButton1)
        Me.UiGroupBox1.Controls.Add(Me.RdoIsDirectFromAddressDownload)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(13, 255)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(636, 18)
        Me.UiGroupBox1.TabIndex = 8
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiRadioButton1
        '
        Me.UiRadioButton1.AutoSize = True
        Me.UiRadioButton1.Checked = True
        Me.UiRadioButton1.Location = New System.Drawing.Point(362, -1)
        Me.UiRadioButton1.Name = "UiRadioButton1"
        Me.UiRadioButton1.Size = New System.Drawing.Size(58, 18)
        Me.UiRadioButton1.TabIndex = 0
        Me.UiRadioButton1.TabStop = True
        Me.UiRadioButton1.Text = "غیرفعال"
        '
        'RdoIsDirectFromAddressDownload
        '
        Me.RdoIsDirectFromAddressDownload.AutoSize = True
        Me.RdoIsDirectFromAddressDownload.Location = New System.Drawing.Point(459, -1)
        Me.RdoIsDirectFromAddressDownload.Name = "RdoIsDirectFromAddressDownload"
        Me.RdoIsDirectFromAddressDownload.Size = New System.Drawing.Size(42, 18)
        Me.RdoIsDirectFromAddressDownload.TabIndex = 0
        Me.RdoIsDirectFromAddressDownload.Text = "فعال"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(505, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "دریافت مستقیم :"
        '
        'TbMasol
        '
        Me.TbMasol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TbMasol.Location = New System.Drawing.Point(3, 390)
        Me.TbMasol.Name = "TbMasol"
        Me.TbMasol.Size = New System.Drawing.Size(648, 117)
        Me.TbMasol.TabIndex = 7
        Me.TbMasol.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpOne, Me.TbpTwo, Me.TbpMisarel, Me.TbpRiasat})
        Me.TbMasol.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpOne
        '
        Me.TbpOne.Controls.Add(Me.TxtNameOne)
        Me.TbpOne.Controls.Add(Me.LblNameOne)
        Me.TbpOne.Controls.Add(Me.LblFamilyOne)
        Me.TbpOne.Controls.Add(Me.TxtFamilyOne)
        Me.TbpOne.Controls.Add(Me.LblPostOne)
        Me.TbpOne.Controls.Add(Me.TxtPostOne)
        Me.TbpOne.Location = New System.Drawing.Point(1, 21)
        Me.TbpOne.Name = "TbpOne"
        Me.TbpOne.Size = New System.Drawing.Size(646, 95)
        Me.TbpOne.TabStop = True
        Me.TbpOne.Text = "تایید کننده اول فرم 580"
        '
        'TxtNameOne
        '
        Me.TxtNameOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNameOne.Location = New System.Drawing.Point(9, 14)
        Me.TxtNameOne.Name = "TxtNameOne"
        Me.TxtNameOne.Size = New System.Drawing.Size(526, 21)
        Me.TxtNameOne.TabIndex = 3
        Me.TxtNameOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblNameOne
        '
        Me.LblNameOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameOne.AutoSize = True
        Me.LblNameOne.BackColor = System.Drawing.Color.Transparent
        Me.LblNameOne.Location = New System.Drawing.Point(543, 19)
        Me.LblNameOne.Name = "LblNameOne"
        Me.LblNameOne.Size = New System.Drawing.Size(27, 13)
        Me.LblNameOne.TabIndex = 1
        Me.LblNameOne.Text = "نام :"
        '
        'LblFamilyOne
        '
        Me.LblFamilyOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamilyOne.AutoSize = True
        Me.LblFamilyOne.BackColor = System.Drawing.Color.Transparent
        Me.LblFamilyOne.Location = New System.Drawing.Point(542, 44)
        Me.LblFamilyOne.Name = "LblFamilyOne"
        Me.LblFamilyOne.Size = New System.Drawing.Size(72, 13)
        Me.LblFamilyOne.TabIndex = 1
        Me.LblFamilyOne.Text = "نام خانوادگی :"
        '
        'TxtFamilyOne
        '
        Me.TxtFamilyOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamilyOne.Location = New System.Drawing.Point(9, 41)
        Me.TxtFamilyOne.Name = "TxtFamilyOne"
        Me.TxtFamilyOne.Size = New System.Drawing.Size(526, 21)
        Me.TxtFamilyOne.TabIndex = 3
        Me.TxtFamilyOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblPostOne
        '
        Me.LblPostOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPostOne.AutoSize = True
        Me.LblPostOne.BackColor = System.Drawing.Color.Transparent
        Me.LblPostOne.Location = New System.Drawing.Point(543, 71)
        Me.LblPostOne.Name = "LblPostOne"
        Me.LblPostOne.Size = New System.Drawing.Size(39, 13)
        Me.LblPostOne.TabIndex = 1
        Me.LblPostOne.Text = "پست :"
        '
        'TxtPostOne
        '
        Me.TxtPostOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPostOne.Location = New System.Drawing.Point(9, 68)
        Me.TxtPostOne.Name = "TxtPostOne"
        Me.TxtPostOne.Size = New System.Drawing.Size(526, 21)
        Me.TxtPostOne.TabIndex = 3
        Me.TxtPostOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpTwo
        '
        Me.TbpTwo.Controls.Add(Me.TxtNameTwo)
        Me.TbpTwo.Controls.Add(Me.LblNameTwo)
        Me.TbpTwo.Controls.Add(Me.LblFamilyTwo)
        Me.TbpTwo.Controls.Add(Me.TxtFamilyTwo)
        Me.TbpTwo.Controls.Add(Me.LblPostTwo)
        Me.TbpTwo.Controls.Add(Me.TxtPostTwo)
        Me.TbpTwo.Location = New System.Drawing.Point(1, 21)
        Me.TbpTwo.Name = "TbpTwo"
        Me.TbpTwo.Size = New System.Drawing.Size(646, 95)
        Me.TbpTwo.TabStop = True
        Me.TbpTwo.Text = "تایید کننده دوم فرم 580"
        '
        'TxtNameTwo
        '
        Me.TxtNameTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNameTwo.Location = New System.Drawing.Point(21, 10)
        Me.TxtNameTwo.Name = "TxtNameTwo"
        Me.TxtNameTwo.Size = New System.Drawing.Size(526, 21)
        Me.TxtNameTwo.TabIndex = 8
        Me.TxtNameTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblNameTwo
        '
        Me.LblNameTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameTwo.AutoSize = True
        Me.LblNameTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblNameTwo.Location = New System.Drawing.Point(554, 15)
        Me.LblNameTwo.Name = "LblNameTwo"
        Me.LblNameTwo.Size = New System.Drawing.Size(27, 13)
        Me.LblNameTwo.TabIndex = 5
        Me.LblNameTwo.Text = "نام :"
        '
        'LblFamilyTwo
        '
        Me.LblFamilyTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamilyTwo.AutoSize = True
        Me.LblFamilyTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblFamilyTwo.Location = New System.Drawing.Point(554, 40)
        Me.LblFamilyTwo.Name = "LblFamilyTwo"
        Me.LblFamilyTwo.Size = New System.Drawing.Size(72, 13)
        Me.LblFamilyTwo.TabIndex = 6
        Me.LblFamilyTwo.Text = "نام خانوادگی :"
        '
        'TxtFamilyTwo
        '
        Me.TxtFamilyTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamilyTwo.Location = New System.Drawing.Point(21, 37)
        Me.TxtFamilyTwo.Name = "TxtFamilyTwo"
        Me.TxtFamilyTwo.Size = New System.Drawing.Size(526, 21)
        Me.TxtFamilyTwo.TabIndex = 9
        Me.TxtFamilyTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblPostTwo
        '
        Me.LblPostTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPostTwo.AutoSize = True
        Me.LblPostTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblPostTwo.Location = New System.Drawing.Point(555, 67)
        Me.LblPostTwo.Name = "LblPostTwo"
        Me.LblPostTwo.Size = New System.Drawing.Size(39, 13)
        Me.LblPostTwo.TabIndex = 4
        Me.LblPostTwo.Text = "پست :"
        '
        'TxtPostTwo
        '
        Me.TxtPostTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPostTwo.Location = New System.Drawing.Point(21, 64)
        Me.TxtPostTwo.Name = "TxtPostTwo"
        Me.TxtPostTwo.Size = New System.Drawing.Size(526, 21)
        Me.TxtPostTwo.TabIndex = 7
        Me.TxtPostTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpMisarel
        '
        Me.TbpMisarel.Controls.Add(Me.TxtNameMisarel)
        Me.TbpMisarel.Controls.Add(Me.LblNameMisarel)
        Me.TbpMisarel.Controls.Add(Me.LblFamilyMisarel)
        Me.TbpMisarel.Controls.Add(Me.TxtFamilyMisarel)
        Me.TbpMisarel.Controls.Add(Me.LblPostMisarel)
        Me.TbpMisarel.Controls.Add(Me.TxtPostMisarel)
        Me.TbpMisarel.Location = New System.Drawing.Point(1, 21)
        Me.TbpMisarel.Name = "TbpMisarel"
        Me.TbpMisarel.Size = New System.Drawing.Size(646, 95)
        Me.TbpMisarel.TabStop = True
        Me.TbpMisarel.Text = "مسئول امور اداری"
        '
        'TxtNameMisarel
        '
        Me.TxtNameMisarel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNameMisarel.Location = New System.Drawing.Point(21, 10)
        Me.TxtNameMisarel.Name = "TxtNameMisarel"
        Me.TxtNameMisarel.Size = New System.Drawing.Size(526, 21)
        Me.TxtNameMisarel.TabIndex = 8
        Me.TxtNameMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblNameMisarel
        '
        Me.LblNameMisarel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameMisarel.AutoSize = True
        Me.LblNameMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblNameMisarel.Location = New System.Drawing.Point(555, 15)
        Me.LblNameMisarel.Name = "LblNameMisarel"
        Me.LblNameMisarel.Size = New System.Drawing.Size(27, 13)
        Me.LblNameMisarel.TabIndex = 5
        Me.LblNameMisarel.Text = "نام :"
        '
        'LblFamilyMisarel
        '
        Me.LblFamilyMisarel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamilyMisarel.AutoSize = True
        Me.LblFamilyMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblFamilyMisarel.Location = New System.Drawing.Point(554, 40)
        Me.LblFamilyMisarel.Name = "LblFamilyMisarel"
        Me.LblFamilyMisarel.Size = New System.Drawing.Size(72, 13)
        Me.LblFamilyMisarel.TabIndex = 6
        Me.LblFamilyMisarel.Text = "نام خانوادگی :"
        '
        'TxtFamilyMisarel
        '
        Me.TxtFamilyMisarel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamilyMisarel.Location = New System.Drawing.Point(21, 37)
        Me.TxtFamilyMisarel.Name = "TxtFamilyMisarel"
        Me.TxtFamilyMisarel.Size = New System.Drawing.Size(526, 21)
        Me.TxtFamilyMisarel.TabIndex = 9
        Me.TxtFamilyMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblPostMisarel
        '
        Me.LblPostMisarel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPostMisarel.AutoSize = True
        Me.LblPostMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblPostMisarel.Location = New System.Drawing.Point(555, 67)
        Me.LblPostMisarel.Name = "LblPostMisarel"
        Me.LblPostMisarel.Size = New System.Drawing.Size(39, 13)
        Me.LblPostMisarel.TabIndex = 4
        Me.LblPostMisarel.Text = "پست :"
        '
        'TxtPostMisarel
        '
        Me.TxtPostMisarel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPostMisarel.Location = New System.Drawing.Point(21, 64)
        Me.TxtPostMisarel.Name = "TxtPostMisarel"
        Me.TxtPostMisarel.Size = New System.Drawing.Size(526, 21)
        Me.TxtPostMisarel.TabIndex = 7
        Me.TxtPostMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TbpRiasat
        '
        Me.TbpRiasat.Controls.Add(Me.TxtNameRiasat)
        Me.TbpRiasat.Controls.Add(Me.LblNameRiasat)
        Me.TbpRiasat.Controls.Add(Me.LblFamilyRiasat)
        Me.TbpRiasat.Controls.Add(Me.TxtFamilyRiasat)
        Me.TbpRiasat.Controls.Add(Me.LblPostRiasat)
        Me.TbpRiasat.Controls.Add(Me.TxtPostRiasat)
        Me.TbpRiasat.Location = New System.Drawing.Point(1, 21)
        Me.TbpRiasat.Name = "TbpRiasat"
        Me.TbpRiasat.Size = New System.Drawing.Size(646, 95)
        Me.TbpRiasat.TabStop = True
        Me.TbpRiasat.Text = "مدیر یا رئیس اداره"
        '
        'TxtNameRiasat
        '
        Me.TxtNameRiasat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNameRiasat.Location = New System.Drawing.Point(21, 10)
        Me.TxtNameRiasat.Name = "TxtNameRiasat"
        Me.TxtNameRiasat.Size = New System.Drawing.Size(526, 21)
        Me.TxtNameRiasat.TabIndex = 8
        Me.TxtNameRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblNameRiasat
        '
        Me.LblNameRiasat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameRiasat.AutoSize = True
        Me.LblNameRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblNameRiasat.Location = New System.Drawing.Point(555, 15)
        Me.LblNameRiasat.Name = "LblNameRiasat"
        Me.LblNameRiasat.Size = New System.Drawing.Size(27, 13)
        Me.LblNameRiasat.TabIndex = 5
        Me.LblNameRiasat.Text = "نام :"
        '
        'LblFamilyRiasat
        '
        Me.LblFamilyRiasat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFamilyRiasat.AutoSize = True
        Me.LblFamilyRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblFamilyRiasat.Location = New System.Drawing.Point(554, 40)
        Me.LblFamilyRiasat.Name = "LblFamilyRiasat"
        Me.LblFamilyRiasat.Size = New System.Drawing.Size(72, 13)
        Me.LblFamilyRiasat.TabIndex = 6
        Me.LblFamilyRiasat.Text = "نام خانوادگی :"
        '
        'TxtFamilyRiasat
        '
        Me.TxtFamilyRiasat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamilyRiasat.Location = New System.Drawing.Point(21, 37)
        Me.TxtFamilyRiasat.Name = "TxtFamilyRiasat"
        Me.TxtFamilyRiasat.Size = New System.Drawing.Size(526, 21)
        Me.TxtFamilyRiasat.TabIndex = 9
        Me.TxtFamilyRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblPostRiasat
        '
        Me.LblPostRiasat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPostRiasat.AutoSize = True
        Me.LblPostRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblPostRiasat.Location = New System.Drawing.Point(555, 67)
        Me.LblPostRiasat.Name = "LblPostRiasat"
        Me.LblPostRiasat.Size = New System.Drawing.Size(39, 13)
        Me.LblPostRiasat.TabIndex = 4
        Me.LblPostRiasat.Text = "پست :"
        '
        'TxtPostRiasat
        '
        Me.TxtPostRiasat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPostRiasat.Location = New System.Drawing.Point(21, 64)
        Me.TxtPostRiasat.Name = "TxtPostRiasat"
        Me.TxtPostRiasat.Size = New System.Drawing.Size(526, 21)
        Me.TxtPostRiasat.TabIndex = 7
        Me.TxtPostRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbRegion
        '
        Me.CmbRegion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRegion.Location = New System.Drawing.Point(13, 11)
        Me.CmbRegion.Name = "CmbRegion"
        Me.CmbRegion.Size = New System.Drawing.Size(499, 21)
        Me.CmbRegion.TabIndex = 2
        Me.CmbRegion.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'NumIS_Main
        '
        Me.NumIS_Main.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIS_Main.Location = New System.Drawing.Point(12, 306)
        Me.NumIS_Main.Maximum = 9999
        Me.NumIS_Main.MaxLength = 4
        Me.NumIS_Main.Name = "NumIS_Main"
        Me.NumIS_Main.Size = New System.Drawing.Size(65, 21)
        Me.NumIS_Main.TabIndex = 6
        Me.NumIS_Main.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDate_Max_For_Edition
        '
        Me.LblDate_Max_For_Edition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDate_Max_For_Edition.AutoSize = True
        Me.LblDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.LblDate_Max_For_Edition.Location = New System.Drawing.Point(440, 340)
        Me.LblDate_Max_For_Edition.Name = "LblDate_Max_For_Edition"
        Me.LblDate_Max_For_Edition.Size = New System.Drawing.Size(195, 13)
        Me.LblDate_Max_For_Edition.TabIndex = 1
        Me.LblDate_Max_For_Edition.Text = "نهایت تاریخ اجرای فرم ها با آخرین نگارش:"
        '
        'LblDate_Max
        '
        Me.LblDate_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDate_Max.AutoSize = True
        Me.LblDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.LblDate_Max.Location = New System.Drawing.Point(440, 313)
        Me.LblDate_Max.Name = "LblDate_Max"
        Me.LblDate_Max.Size = New System.Drawing.Size(125, 13)
        Me.LblDate_Max.TabIndex = 1
        Me.LblDate_Max.Text = "نهایت تاریخ اجرای فرم ها:"
        '
        'TxtDate_Max_For_Edition
        '
        Me.TxtDate_Max_For_Edition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDate_Max_For_Edition.IncludeLiterals = False
        Me.TxtDate_Max_For_Edition.Location = New System.Drawing.Point(368, 335)
        Me.TxtDate_Max_For_Edition.Mask = "0000/00/00"
        Me.TxtDate_Max_For_Edition.MaxLength = 10
        Me.TxtDate_Max_For_Edition.Name = "TxtDate_Max_For_Edition"
        Me.TxtDate_Max_For_Edition.Numeric = True
        Me.TxtDate_Max_For_Edition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_Max_For_Edition.Size = New System.Drawing.Size(65, 21)
        Me.TxtDate_Max_For_Edition.TabIndex = 5
        Me.TxtDate_Max_For_Edition.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceIS_Main
        '
        Me.LblReferenceIS_Main.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceIS_Main.AutoSize = True
        Me.LblReferenceIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceIS_Main.Location = New System.Drawing.Point(83, 311)
        Me.LblReferenceIS_Main.Name = "LblReferenceIS_Main"
        Me.LblReferenceIS_Main.Size = New System.Drawing.Size(143, 13)
        Me.LblReferenceIS_Main.TabIndex = 1
        Me.LblReferenceIS_Main.Text = "اولویت اطلاعات بانک اطلاعات:"
        '
        'TxtDate_Max
        '
        Me.TxtDate_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDate_Max.IncludeLiterals = False
        Me.TxtDate_Max.Location = New System.Drawing.Point(368, 308)
        Me.TxtDate_Max.Mask = "0000/00/00"
        Me.TxtDate_Max.MaxLength = 10
        Me.TxtDate_Max.Name = "TxtDate_Max"
        Me.TxtDate_Max.Numeric = True
        Me.TxtDate_Max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_Max.Size = New System.Drawing.Size(65, 21)
        Me.TxtDate_Max.TabIndex = 5
        Me.TxtDate_Max.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbTypeDataBase
        '
        Me.CmbTypeDataBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeDataBase.Location = New System.Drawing.Point(12, 119)
        Me.CmbTypeDataBase.Name = "CmbTypeDataBase"
        Me.CmbTypeDataBase.Size = New System.Drawing.Size(500, 21)
        Me.CmbTypeDataBase.TabIndex = 2
        Me.CmbTypeDataBase.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'NumRelation
        '
        Me.NumRelation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRelation.Location = New System.Drawing.Point(13, 360)
        Me.NumRelation.Maximum = 9999
        Me.NumRelation.MaxLength = 4
        Me.NumRelation.Name = "NumRelation"
        Me.NumRelation.Size = New System.Drawing.Size(65, 21)
        Me.NumRelation.TabIndex = 6
        Me.NumRelation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMaxValue
        '
        Me.NumMaxValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMaxValue.Location = New System.Drawing.Point(12, 333)
        Me.NumMaxValue.Maximum = 9999
        Me.NumMaxValue.MaxLength = 4
        Me.NumMaxValue.Name = "NumMaxValue"
        Me.NumMaxValue.Size = New System.Drawing.Size(65, 21)
        Me.NumMaxValue.TabIndex = 6
        Me.NumMaxValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblRelation
        '
        Me.LblRelation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRelation.AutoSize = True
        Me.LblRelation.BackColor = System.Drawing.Color.Transparent
        Me.LblRelation.Location = New System.Drawing.Point(83, 365)
        Me.LblRelation.Name = "LblRelation"
        Me.LblRelation.Size = New System.Drawing.Size(93, 13)
        Me.LblRelation.TabIndex = 1
        Me.LblRelation.Text = "کد ارتباط با داده ها:"
        '
        'LblReferenceMaxValue
        '
        Me.LblReferenceMaxValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceMaxValue.AutoSize = True
        Me.LblReferenceMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceMaxValue.Location = New System.Drawing.Point(83, 338)
        Me.LblReferenceMaxValue.Name = "LblReferenceMaxValue"
        Me.LblReferenceMaxValue.Size = New System.Drawing.Size(184, 13)
        Me.LblReferenceMaxValue.TabIndex = 1
        Me.LblReferenceMaxValue.Text = "حداکثر تعداد مجاز فرم 580 جهت صدور:"
        '
        'TxtCaptionVersionSoftware
        '
        Me.TxtCaptionVersionSoftware.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCaptionVersionSoftware.Location = New System.Drawing.Point(13, 279)
        Me.TxtCaptionVersionSoftware.Name = "TxtCaptionVersionSoftware"
        Me.TxtCaptionVersionSoftware.Size = New System.Drawing.Size(499, 21)
        Me.TxtCaptionVersionSoftware.TabIndex = 3
        Me.TxtCaptionVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblCaptionVersionSoftware
        '
        Me.LblCaptionVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCaptionVersionSoftware.AutoSize = True
        Me.LblCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblCaptionVersionSoftware.Location = New System.Drawing.Point(518, 284)
        Me.LblCaptionVersionSoftware.Name = "LblCaptionVersionSoftware"
        Me.LblCaptionVersionSoftware.Size = New System.Drawing.Size(92, 13)
        Me.LblCaptionVersionSoftware.TabIndex = 1
        Me.LblCaptionVersionSoftware.Text = "توضیحات تکمیلی :"
        '
        'TxtAddressDownloadReportTwo
        '
        Me.TxtAddressDownloadReportTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadReportTwo.Location = New System.Drawing.Point(13, 227)
        Me.TxtAddressDownloadReportTwo.Name = "TxtAddressDownloadReportTwo"
        Me.TxtAddressDownloadReportTwo.Size = New System.Drawing.Size(499, 21)
        Me.TxtAddressDownloadReportTwo.TabIndex = 3
        Me.TxtAddressDownloadReportTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtAddressDownloadReportOne
        '
        Me.TxtAddressDownloadReportOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadReportOne.Location = New System.Drawing.Point(13, 200)
        Me.TxtAddressDownloadReportOne.Name = "TxtAddressDownloadReportOne"
        Me.TxtAddressDownloadReportOne.Size = New System.Drawing.Size(499, 21)
        Me.TxtAddressDownloadReportOne.TabIndex = 3
        Me.TxtAddressDownloadReportOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtAddressDownloadSoftwareTwo
        '
        Me.TxtAddressDownloadSoftwareTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(13, 173)
        Me.TxtAddressDownloadSoftwareTwo.Name = "TxtAddressDownloadSoftwareTwo"
        Me.TxtAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(499, 21)
        Me.TxtAddressDownloadSoftwareTwo.TabIndex = 3
        Me.TxtAddressDownloadSoftwareTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtAddressDownloadSoftwareOne
        '
        Me.TxtAddressDownloadSoftwareOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadSoftwareOne.Location = New System.Drawing.Point(13, 146)
        Me.TxtAddressDownloadSoftwareOne.Name = "TxtAddressDownloadSoftwareOne"
        Me.TxtAddressDownloadSoftwareOne.Size = New System.Drawing.Size(499, 21)
        Me.TxtAddressDownloadSoftwareOne.TabIndex = 3
        Me.TxtAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtVersionSoftware
        '
        Me.TxtVersionSoftware.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVersionSoftware.Location = New System.Drawing.Point(13, 92)
        Me.TxtVersionSoftware.Name = "TxtVersionSoftware"
        Me.TxtVersionSoftware.Size = New System.Drawing.Size(499, 21)
        Me.TxtVersionSoftware.TabIndex = 3
        Me.TxtVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEndDateLicense
        '
        Me.LblEndDateLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEndDateLicense.AutoSize = True
        Me.LblEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblEndDateLicense.Location = New System.Drawing.Point(440, 367)
        Me.LblEndDateLicense.Name = "LblEndDateLicense"
        Me.LblEndDateLicense.Size = New System.Drawing.Size(61, 13)
        Me.LblEndDateLicense.TabIndex = 1
        Me.LblEndDateLicense.Text = "اعتبار مجوز:"
        '
        'TxtEndDateLicense
        '
        Me.TxtEndDateLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEndDateLicense.IncludeLiterals = False
        Me.TxtEndDateLicense.Location = New System.Drawing.Point(368, 362)
        Me.TxtEndDateLicense.Mask = "0000/00/00"
        Me.TxtEndDateLicense.MaxLength = 10
        Me.TxtEndDateLicense.Name = "TxtEndDateLicense"
        Me.TxtEndDateLicense.Numeric = True
        Me.TxtEndDateLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEndDateLicense.Size = New System.Drawing.Size(65, 21)
        Me.TxtEndDateLicense.TabIndex = 5
        Me.TxtEndDateLicense.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtIP
        '
        Me.TxtIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIP.Location = New System.Drawing.Point(13, 65)
        Me.TxtIP.Name = "TxtIP"
        Me.TxtIP.Size = New System.Drawing.Size(499, 21)
        Me.TxtIP.TabIndex = 3
        Me.TxtIP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtNameComputer
        '
        Me.TxtNameComputer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNameComputer.Location = New System.Drawing.Point(12, 38)
        Me.TxtNameComputer.Name = "TxtNameComputer"
        Me.TxtNameComputer.Size = New System.Drawing.Size(500, 21)
        Me.TxtNameComputer.TabIndex = 3
        Me.TxtNameComputer.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceComputerName
        '
        Me.LblReferenceComputerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceComputerName.AutoSize = True
        Me.LblReferenceComputerName.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceComputerName.Location = New System.Drawing.Point(511, 43)
        Me.LblReferenceComputerName.Name = "LblReferenceComputerName"
        Me.LblReferenceComputerName.Size = New System.Drawing.Size(49, 13)
        Me.LblReferenceComputerName.TabIndex = 1
        Me.LblReferenceComputerName.Text = "نام رایانه:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(511, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "عنوان منطقه:"
        '
        'LblReferenceTypeDataBase
        '
        Me.LblReferenceTypeDataBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceTypeDataBase.AutoSize = True
        Me.LblReferenceTypeDataBase.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceTypeDataBase.Location = New System.Drawing.Point(511, 124)
        Me.LblReferenceTypeDataBase.Name = "LblReferenceTypeDataBase"
        Me.LblReferenceTypeDataBase.Size = New System.Drawing.Size(94, 13)
        Me.LblReferenceTypeDataBase.TabIndex = 1
        Me.LblReferenceTypeDataBase.Text = "نوع بانک اطلاعاتی:"
        '
        'LblAddressDownloadReportTwo
        '
        Me.LblAddressDownloadReportTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadReportTwo.AutoSize = True
        Me.LblAddressDownloadReportTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadReportTwo.Location = New System.Drawing.Point(511, 232)
        Me.LblAddressDownloadReportTwo.Name = "LblAddressDownloadReportTwo"
        Me.LblAddressDownloadReportTwo.Size = New System.Drawing.Size(142, 13)
        Me.LblAddressDownloadReportTwo.TabIndex = 1
        Me.LblAddressDownloadReportTwo.Text = "دومین آدرس دانلود گزارش ها:"
        '
        'LblAddressDownloadReportOne
        '
        Me.LblAddressDownloadReportOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadReportOne.AutoSize = True
        Me.LblAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadReportOne.Location = New System.Drawing.Point(511, 205)
        Me.LblAddressDownloadReportOne.Name = "LblAddressDownloadReportOne"
        Me.LblAddressDownloadReportOne.Size = New System.Drawing.Size(137, 13)
        Me.LblAddressDownloadReportOne.TabIndex = 1
        Me.LblAddressDownloadReportOne.Text = "اولین آدرس دانلود گزارش ها:"
        '
        'LblAddressDownloadSoftwareTwo
        '
        Me.LblAddressDownloadSoftwareTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadSoftwareTwo.AutoSize = True
        Me.LblAddressDownloadSoftwareTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(511, 178)
        Me.LblAddressDownloadSoftwareTwo.Name = "LblAddressDownloadSoftwareTwo"
        Me.LblAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(127, 13)
        Me.LblAddressDownloadSoftwareTwo.TabIndex = 1
        Me.LblAddressDownloadSoftwareTwo.Text = "دومین آدرس دانلود نگارش:"
        '
        'LblAddressDownloadSoftwareOne
        '
        Me.LblAddressDownloadSoftwareOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadSoftwareOne.AutoSize = True
        Me.LblAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadSoftwareOne.Location = New System.Drawing.Point(511, 151)
        Me.LblAddressDownloadSoftwareOne.Name = "LblAddressDownloadSoftwareOne"
        Me.LblAddressDownloadSoftwareOne.Size = New System.Drawing.Size(122, 13)
        Me.LblAddressDownloadSoftwareOne.TabIndex = 1
        Me.LblAddressDownloadSoftwareOne.Text = "اولین آدرس دانلود نگارش:"
        '
        'LblReferenceVersionSoftware
        '
        Me.LblReferenceVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceVersionSoftware.AutoSize = True
        Me.LblReferenceVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceVersionSoftware.Location = New System.Drawing.Point(511, 97)
        Me.LblReferenceVersionSoftware.Name = "LblReferenceVersionSoftware"
        Me.LblReferenceVersionSoftware.Size = New System.Drawing.Size(63, 13)
        Me.LblReferenceVersionSoftware.TabIndex = 1
        Me.LblReferenceVersionSoftware.Text = "نگارش مجاز:"
        '
        'LblReferenceIP
        '
        Me.LblReferenceIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceIP.AutoSize = True
        Me.LblReferenceIP.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceIP.Location = New System.Drawing.Point(511, 70)
        Me.LblReferenceIP.Name = "LblReferenceIP"
        Me.LblReferenceIP.Size = New System.Drawing.Size(66, 13)
        Me.LblReferenceIP.TabIndex = 1
        Me.LblReferenceIP.Text = "آدرس شبکه:"
        '
        'CmbMantaghe
        '
        Me.CmbMantaghe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMantaghe.Location = New System.Drawing.Point(15, 16)
        Me.CmbMantaghe.Name = "CmbMantaghe"
        Me.CmbMantaghe.Size = New System.Drawing.Size(527, 21)
        Me.CmbMantaghe.TabIndex = 2
        Me.CmbMantaghe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblMantaghe
        '
        Me.LblMantaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMantaghe.AutoSize = True
        Me.LblMantaghe.BackColor = System.Drawing.Color.Transparent
        Me.LblMantaghe.Location = New System.Drawing.Point(548, 21)
        Me.LblMantaghe.Name = "LblMantaghe"
        Me.LblMantaghe.Size = New System.Drawing.Size(41, 13)
        Me.LblMantaghe.TabIndex = 1
        Me.LblMantaghe.Text = "منطقه:"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(109, 556)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.Location = New System.Drawing.Point(190, 556)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.Size = New System.Drawing.Size(75, 23)
        Me.BtnRetry.TabIndex = 0
        Me.BtnRetry.Text = "بازنشانی"
        Me.BtnRetry.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(28, 556)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'FrmInsertLicenseKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(660, 586)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertLicenseKey"
        CType(Me.OfMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrpField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpField.ResumeLayout(False)
        Me.GrpField.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.TbMasol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMasol.ResumeLayout(False)
        Me.TbpOne.ResumeLayout(False)
        Me.TbpOne.PerformLayout()
        Me.TbpTwo.ResumeLayout(False)
        Me.TbpTwo.PerformLayout()
        Me.TbpMisarel.ResumeLayout(False)
        Me.TbpMisarel.PerformLayout()
        Me.TbpRiasat.ResumeLayout(False)
        Me.TbpRiasat.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents TxtNameComputer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CmbMantaghe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblReferenceComputerName As System.Windows.Forms.Label
    Friend WithEvents LblMantaghe As System.Windows.Forms.Label
    Friend WithEvents TxtIP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceIP As System.Windows.Forms.Label
    Friend WithEvents TxtVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents LblEndDateLicense As System.Windows.Forms.Label
    Friend WithEvents TxtEndDateLicense As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents NumMaxValue As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblReferenceMaxValue As System.Windows.Forms.Label
    Friend WithEvents CmbTypeDataBase As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblReferenceTypeDataBase As System.Windows.Forms.Label
    Friend WithEvents LblReferenceIS_Main As System.Windows.Forms.Label
    Friend WithEvents NumIS_Main As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents BtnRetry As Janus.Windows.EditControls.UIButton
    Friend WithEvents LblDate_Max_For_Edition As System.Windows.Forms.Label
    Friend WithEvents TxtDate_Max_For_Edition As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents LblDate_Max As System.Windows.Forms.Label
    Friend WithEvents TxtDate_Max As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents GrpField As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CmbRegion As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumRelation As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblRelation As System.Windows.Forms.Label
    Friend WithEvents TxtFamilyOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblFamilyOne As System.Windows.Forms.Label
    Friend WithEvents TxtNameOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblNameOne As System.Windows.Forms.Label
    Friend WithEvents TxtPostOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblPostOne As System.Windows.Forms.Label
    Friend WithEvents TbMasol As Janus.Windows.UI.Tab.UITab
    Friend WithEvents TbpOne As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TbpTwo As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TxtNameTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblNameTwo As System.Windows.Forms.Label
    Friend WithEvents LblFamilyTwo As System.Windows.Forms.Label
    Friend WithEvents TxtFamilyTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblPostTwo As System.Windows.Forms.Label
    Friend WithEvents TxtPostTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TbpMisarel As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TxtNameMisarel As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblNameMisarel As System.Windows.Forms.Label
    Friend WithEvents LblFamilyMisarel As System.Windows.Forms.Label
    Friend WithEvents TxtFamilyMisarel As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblPostMisarel As System.Windows.Forms.Label
    Friend WithEvents TxtPostMisarel As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TbpRiasat As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TxtNameRiasat As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblNameRiasat As System.Windows.Forms.Label
    Friend WithEvents LblFamilyRiasat As System.Windows.Forms.Label
    Friend WithEvents TxtFamilyRiasat As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblPostRiasat As System.Windows.Forms.Label
    Friend WithEvents TxtPostRiasat As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtAddressDownloadSoftwareOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadSoftwareOne As System.Windows.Forms.Label
    Friend WithEvents TxtCaptionVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblCaptionVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadReportOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadReportOne As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadSoftwareTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadSoftwareTwo As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadReportTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadReportTwo As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RdoIsDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents UiRadioButton1 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label


End Class
