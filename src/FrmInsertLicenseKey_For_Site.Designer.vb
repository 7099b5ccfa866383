Partial Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OfMain = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.GrpField = New Janus.Windows.EditControls.UIGroupBox
        Me.TbpSoftwareVersion = New Janus.Windows.UI.Tab.UITab
        Me.TbpMain = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpRegion = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbReferenceRegion = New Janus.Windows.EditControls.UIComboBox
        Me.LblReferenceRegion = New System.Windows.Forms.Label
        Me.TxtEncryptRegion = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptRegion = New System.Windows.Forms.Label
        Me.CmbDecryptRegion = New Janus.Windows.EditControls.UIComboBox
        Me.LblDecryptRegion = New System.Windows.Forms.Label
        Me.GrpComuterName = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceNameComputer = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceNameComputer = New System.Windows.Forms.Label
        Me.TxtEncryptNameComputer = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptNameComputer = New System.Windows.Forms.Label
        Me.TxtDecryptNameComputer = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptNameComputer = New System.Windows.Forms.Label
        Me.GrpIP = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceIP = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceIP = New System.Windows.Forms.Label
        Me.TxtEncryptIP = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptIP = New System.Windows.Forms.Label
        Me.TxtDecryptIP = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptIP = New System.Windows.Forms.Label
        Me.GrpEndDateLicense = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceEndDateLicense = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblReferenceEndDateLicense = New System.Windows.Forms.Label
        Me.TxtEncryptEndDateLicense = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptEndDateLicense = New System.Windows.Forms.Label
        Me.TxtDecryptEndDateLicense = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptEndDateLicense = New System.Windows.Forms.Label
        Me.GrpDate_Max = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceDate_Max = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.lblReferenceDate_Max = New System.Windows.Forms.Label
        Me.TxtEncryptDate_Max = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptDate_Max = New System.Windows.Forms.Label
        Me.TxtDecryptDate_Max = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptDate_Max = New System.Windows.Forms.Label
        Me.GrpDate_Max_For_Edition = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceDate_Max_For_Edition = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblReferenceDate_Max_For_Edition = New System.Windows.Forms.Label
        Me.TxtEncryptDate_Max_For_Edition = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptDate_Max_For_Edition = New System.Windows.Forms.Label
        Me.TxtDecryptDate_Max_For_Edition = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptDate_Max_For_Edition = New System.Windows.Forms.Label
        Me.TbpDataBase = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpTypeDataBase = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbReferenceTypeDataBase = New Janus.Windows.EditControls.UIComboBox
        Me.LblReferenceTypeDataBase = New System.Windows.Forms.Label
        Me.TxtEncryptTypeDataBase = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptTypeDataBase = New System.Windows.Forms.Label
        Me.CmbDecryptTypeDataBase = New Janus.Windows.EditControls.UIComboBox
        Me.LblDecryptTypeDataBase = New System.Windows.Forms.Label
        Me.GrpIS_Main = New Janus.Windows.EditControls.UIGroupBox
        Me.NumReferenceIS_Main = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblReferenceIS_Main = New System.Windows.Forms.Label
        Me.TxtEncryptIS_Main = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptIS_Main = New System.Windows.Forms.Label
        Me.NumDecryptIS_Main = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblDecryptIS_Main = New System.Windows.Forms.Label
        Me.GrpMaxValue = New Janus.Windows.EditControls.UIGroupBox
        Me.NumReferenceMaxValue = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblReferenceMaxValue = New System.Windows.Forms.Label
        Me.TxtEncryptMaxValue = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptMaxValue = New System.Windows.Forms.Label
        Me.NumDecryptMaxValue = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblDecryptMaxValue = New System.Windows.Forms.Label
        Me.GrpRelation = New Janus.Windows.EditControls.UIGroupBox
        Me.NumReferenceRelation = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblReferenceRelation = New System.Windows.Forms.Label
        Me.TxtEncryptRelation = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptRelation = New System.Windows.Forms.Label
        Me.NumDecryptRelation = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblDecryptRelation = New System.Windows.Forms.Label
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpVersionSoftware = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceVersionSoftware = New System.Windows.Forms.Label
        Me.TxtEncryptVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptVersionSoftware = New System.Windows.Forms.Label
        Me.TxtDecryptVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptVersionSoftware = New System.Windows.Forms.Label
        Me.GrpCaptionVersionSoftware = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceCaptionVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceCaptionVersionSoftware = New System.Windows.Forms.Label
        Me.TxtEncryptCaptionVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptCaptionVersionSoftware = New System.Windows.Forms.Label
        Me.TxtDecryptCaptionVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptCaptionVersionSoftware = New System.Windows.Forms.Label
        Me.GrpAddressDownloadSoftwareOne = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceAddressDownloadSoftwareOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceAddressDownloadSoftwareOne = New System.Windows.Forms.Label
        Me.TxtEncryptAddressDownloadSoftwareOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptAddressDownloadSoftwareOne = New System.Windows.Forms.Label
        Me.TxtDecryptAddressDownloadSoftwareOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptAddressDownloadSoftwareOne = New System.Windows.Forms.Label
        Me.GrpAddressDownloadSoftwareُصخ = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceAddressDownloadSoftwareTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceAddressDownloadSoftwareTwo = New System.Windows.Forms.Label
        Me.TxtEncryptAddressDownloadSoftwareTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptAddressDownloadSoftwareTwo = New System.Windows.Forms.Label
        Me.TxtDecryptAddressDownloadSoftwareTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptAddressDownloadSoftwareTwo = New System.Windows.Forms.Label
        Me.GrpAddressDownloadReportOne = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceAddressDownloadReportOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceAddressDownloadReportOne = New System.Windows.Forms.Label
        Me.TxtEncryptAddressDownloadReportOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptAddressDownloadReportOne = New System.Windows.Forms.Label
        Me.TxtDecryptAddressDownloadReportOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptAddressDownloadReportOne = New System.Windows.Forms.Label
        Me.UiGroupBox11 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceAddressDownloadReportTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceAddressDownloadReportTwo = New System.Windows.Forms.Label
        Me.TxtEncryptAddressDownloadReportTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptAddressDownloadReportTwo = New System.Windows.Forms.Label
        Me.TxtDecryptAddressDownloadReportTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptAddressDownloadReportTwo = New System.Windows.Forms.Label
        Me.GrpDirectFromAddressDownload = New Janus.Windows.EditControls.UIGroupBox
        Me.UiGroupBox10 = New Janus.Windows.EditControls.UIGroupBox
        Me.RdoIsNotReferenceDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoIsReferenceDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.LblReferenceDirectFromAddressDownload = New System.Windows.Forms.Label
        Me.TxtEncryptDirectFromAddressDownload = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptDirectFromAddressDownload = New System.Windows.Forms.Label
        Me.UiGroupBox12 = New Janus.Windows.EditControls.UIGroupBox
        Me.RdoIsNotDecryptDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoIsDecryptDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.LblDecryptDirectFromAddressDownload = New System.Windows.Forms.Label
        Me.TbpOne = New Janus.Windows.UI.Tab.UITabPage
        Me.GrpNameOne = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceNameOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceNameOne = New System.Windows.Forms.Label
        Me.TxtEncryptNameOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptNameOne = New System.Windows.Forms.Label
        Me.TxtDecryptNameOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptNameOne = New System.Windows.Forms.Label
        Me.GrpFamilyOne = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceFamilyOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceFamilyOne = New System.Windows.Forms.Label
        Me.TxtEncryptFamilyOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptFamilyOne = New System.Windows.Forms.Label
        Me.TxtDecryptFamilyOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptFamilyOne = New System.Windows.Forms.Label
        Me.GrpPost = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferencePostOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferencePostOne = New System.Windows.Forms.Label
        Me.TxtEncryptPostOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptPostOne = New System.Windows.Forms.Label
        Me.TxtDecryptPostOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptPostOne = New System.Windows.Forms.Label
        Me.TbpTwo = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceNameTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceNameTwo = New System.Windows.Forms.Label
        Me.TxtEncryptNameTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptNameTwo = New System.Windows.Forms.Label
        Me.TxtDecryptNameTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptNameTwo = New System.Windows.Forms.Label
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceFamilyTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceFamilyTwo = New System.Windows.Forms.Label
        Me.TxtEncryptFamilyTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptFamilyTwo = New System.Windows.Forms.Label
        Me.TxtDecryptFamilyTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptFamilyTwo = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferencePostTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferencePostTwo = New System.Windows.Forms.Label
        Me.TxtEncryptPostTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptPostTwo = New System.Windows.Forms.Label
        Me.TxtDecryptPostTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptPostTwo = New System.Windows.Forms.Label
        Me.TbpMisarele = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox6 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceNameMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceNameMisarel = New System.Windows.Forms.Label
        Me.TxtEncryptNameMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptNameMisarel = New System.Windows.Forms.Label
        Me.TxtDecryptNameMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptNameMisarel = New System.Windows.Forms.Label
        Me.UiGroupBox5 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceFamilyMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceFamilyMisarel = New System.Windows.Forms.Label
        Me.TxtEncryptFamilyMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptFamilyMisarel = New System.Windows.Forms.Label
        Me.TxtDecryptFamilyMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptFamilyMisarel = New System.Windows.Forms.Label
        Me.UiGroupBox4 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferencePostMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferencePostMisarel = New System.Windows.Forms.Label
        Me.TxtEncryptPostMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptPostMisarel = New System.Windows.Forms.Label
        Me.TxtDecryptPostMisarel = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptPostMisarel = New System.Windows.Forms.Label
        Me.TbpRiasat = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox9 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceNameRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceNameRiasat = New System.Windows.Forms.Label
        Me.TxtEncryptNameRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptNameRiasat = New System.Windows.Forms.Label
        Me.TxtDecryptNameRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptNameRiasat = New System.Windows.Forms.Label
        Me.UiGroupBox8 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferenceFamilyRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceFamilyRiasat = New System.Windows.Forms.Label
        Me.TxtEncryptFamilyRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptFamilyRiasat = New System.Windows.Forms.Label
        Me.TxtDecryptFamilyRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptFamilyRiasat = New System.Windows.Forms.Label
        Me.UiGroupBox7 = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtReferencePostRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferencePostRiasat = New System.Windows.Forms.Label
        Me.TxtEncryptPostRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblEncryptPostRiasat = New System.Windows.Forms.Label
        Me.TxtDecryptPostRiasat = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblDecryptPostRiasat = New System.Windows.Forms.Label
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
        CType(Me.TbpSoftwareVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpSoftwareVersion.SuspendLayout()
        CType(Me.GrpRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRegion.SuspendLayout()
        CType(Me.GrpComuterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpComuterName.SuspendLayout()
        CType(Me.GrpIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpIP.SuspendLayout()
        CType(Me.GrpEndDateLicense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpEndDateLicense.SuspendLayout()
        CType(Me.GrpDate_Max, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDate_Max.SuspendLayout()
        CType(Me.GrpDate_Max_For_Edition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDate_Max_For_Edition.SuspendLayout()
        CType(Me.GrpTypeDataBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTypeDataBase.SuspendLayout()
        CType(Me.GrpIS_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpIS_Main.SuspendLayout()
        CType(Me.GrpMaxValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMaxValue.SuspendLayout()
        CType(Me.GrpRelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRelation.SuspendLayout()
        CType(Me.GrpVersionSoftware, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpVersionSoftware.SuspendLayout()
        CType(Me.GrpCaptionVersionSoftware, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCaptionVersionSoftware.SuspendLayout()
        CType(Me.GrpAddressDownloadSoftwareOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAddressDownloadSoftwareOne.SuspendLayout()
        CType(Me.GrpAddressDownloadSoftwareُصخ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAddressDownloadSoftwareُصخ.SuspendLayout()
        CType(Me.GrpAddressDownloadReportOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAddressDownloadReportOne.SuspendLayout()
        CType(Me.UiGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox11.SuspendLayout()
        CType(Me.GrpDirectFromAddressDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDirectFromAddressDownload.SuspendLayout()
        CType(Me.UiGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox10.SuspendLayout()
        CType(Me.UiGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox12.SuspendLayout()
        CType(Me.GrpNameOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNameOne.SuspendLayout()
        CType(Me.GrpFamilyOne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFamilyOne.SuspendLayout()
        CType(Me.GrpPost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPost.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox6.SuspendLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox5.SuspendLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox4.SuspendLayout()
        CType(Me.UiGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox9.SuspendLayout()
        CType(Me.UiGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox8.SuspendLayout()
        CType(Me.UiGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox7.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpMain.SuspendLayout()
        Me.TbpDataBase.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        Me.TbpOne.SuspendLayout()
        Me.TbpTwo.SuspendLayout()
        Me.TbpMisarele.SuspendLayout()
        Me.TbpRiasat.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfMain
        '
        Me.OfMain.Form = Me
        Me.OfMain.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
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
        Me.GrpBack.Size = New System.Drawing.Size(994, 538)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrpField
        '
        Me.GrpField.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpField.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpField.Controls.Add(Me.TbpSoftwareVersion)
        Me.GrpField.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpField.Location = New System.Drawing.Point(3, 44)
        Me.GrpField.Name = "GrpField"
        Me.GrpField.Size = New System.Drawing.Size(988, 456)
        Me.GrpField.TabIndex = 0
        Me.GrpField.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TbpSoftwareVersion
        '
        Me.TbpSoftwareVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbpSoftwareVersion.Location = New System.Drawing.Point(0, 0)
        Me.TbpSoftwareVersion.Name = "TbpSoftwareVersion"
        Me.TbpSoftwareVersion.Size = New System.Drawing.Size(988, 456)
        Me.TbpSoftwareVersion.TabIndex = 0
        Me.TbpSoftwareVersion.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpMain, Me.TbpDataBase, Me.UiTabPage3, Me.TbpOne, Me.TbpTwo, Me.TbpMisarele, Me.TbpRiasat})
        Me.TbpSoftwareVersion.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'TbpMain
        '
        Me.TbpMain.Controls.Add(Me.GrpRegion)
        Me.TbpMain.Controls.Add(Me.GrpComuterName)
        Me.TbpMain.Controls.Add(Me.GrpIP)
        Me.TbpMain.Controls.Add(Me.GrpEndDateLicense)
        Me.TbpMain.Controls.Add(Me.GrpDate_Max)
        Me.TbpMain.Controls.Add(Me.GrpDate_Max_For_Edition)
        Me.TbpMain.Location = New System.Drawing.Point(1, 21)
        Me.TbpMain.Name = "TbpMain"
        Me.TbpMain.Size = New System.Drawing.Size(986, 434)
        Me.TbpMain.TabStop = True
        Me.TbpMain.Text = "مشخصات مجوز"
        '
        'GrpRegion
        '
        Me.GrpRegion.BackColor = System.Drawing.Color.Transparent
        Me.GrpRegion.Controls.Add(Me.CmbReferenceRegion)
        Me.GrpRegion.Controls.Add(Me.LblReferenceRegion)
        Me.GrpRegion.Controls.Add(Me.TxtEncryptRegion)
        Me.GrpRegion.Controls.Add(Me.LblEncryptRegion)
        Me.GrpRegion.Controls.Add(Me.CmbDecryptRegion)
        Me.GrpRegion.Controls.Add(Me.LblDecryptRegion)
        Me.GrpRegion.Location = New System.Drawing.Point(498, 6)
        Me.GrpRegion.Name = "GrpRegion"
        Me.GrpRegion.Size = New System.Drawing.Size(482, 102)
        Me.GrpRegion.TabIndex = 0
        Me.GrpRegion.Text = "عنوان منطقه"
        Me.GrpRegion.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbReferenceRegion
        '
        Me.CmbReferenceRegion.Location = New System.Drawing.Point(8, 16)
        Me.CmbReferenceRegion.Name = "CmbReferenceRegion"
        Me.CmbReferenceRegion.Size = New System.Drawing.Size(262, 21)
        Me.CmbReferenceRegion.TabIndex = 0
        Me.CmbReferenceRegion.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblReferenceRegion
        '
        Me.LblReferenceRegion.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceRegion.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceRegion.Name = "LblReferenceRegion"
        Me.LblReferenceRegion.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceRegion.TabIndex = 1
        Me.LblReferenceRegion.Text = "عنوان منطقه:"
        '
        'TxtEncryptRegion
        '
        Me.TxtEncryptRegion.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptRegion.Name = "TxtEncryptRegion"
        Me.TxtEncryptRegion.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptRegion.TabIndex = 2
        Me.TxtEncryptRegion.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptRegion
        '
        Me.LblEncryptRegion.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptRegion.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptRegion.Name = "LblEncryptRegion"
        Me.LblEncryptRegion.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptRegion.TabIndex = 3
        Me.LblEncryptRegion.Text = "رمز شده:"
        '
        'CmbDecryptRegion
        '
        Me.CmbDecryptRegion.Location = New System.Drawing.Point(8, 70)
        Me.CmbDecryptRegion.Name = "CmbDecryptRegion"
        Me.CmbDecryptRegion.Size = New System.Drawing.Size(262, 21)
        Me.CmbDecryptRegion.TabIndex = 4
        Me.CmbDecryptRegion.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDecryptRegion
        '
        Me.LblDecryptRegion.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptRegion.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptRegion.Name = "LblDecryptRegion"
        Me.LblDecryptRegion.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptRegion.TabIndex = 5
        Me.LblDecryptRegion.Text = "بازیابی شده:"
        '
        'GrpComuterName
        '
        Me.GrpComuterName.BackColor = System.Drawing.Color.Transparent
        Me.GrpComuterName.Controls.Add(Me.TxtReferenceNameComputer)
        Me.GrpComuterName.Controls.Add(Me.LblReferenceNameComputer)
        Me.GrpComuterName.Controls.Add(Me.TxtEncryptNameComputer)
        Me.GrpComuterName.Controls.Add(Me.LblEncryptNameComputer)
        Me.GrpComuterName.Controls.Add(Me.TxtDecryptNameComputer)
        Me.GrpComuterName.Controls.Add(Me.LblDecryptNameComputer)
        Me.GrpComuterName.Location = New System.Drawing.Point(8, 6)
        Me.GrpComuterName.Name = "GrpComuterName"
        Me.GrpComuterName.Size = New System.Drawing.Size(482, 102)
        Me.GrpComuterName.TabIndex = 1
        Me.GrpComuterName.Text = "نام رایانه"
        Me.GrpComuterName.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceNameComputer
        '
        Me.TxtReferenceNameComputer.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceNameComputer.Name = "TxtReferenceNameComputer"
        Me.TxtReferenceNameComputer.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceNameComputer.TabIndex = 0
        Me.TxtReferenceNameComputer.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceNameComputer
        '
        Me.LblReferenceNameComputer.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceNameComputer.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceNameComputer.Name = "LblReferenceNameComputer"
        Me.LblReferenceNameComputer.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceNameComputer.TabIndex = 1
        Me.LblReferenceNameComputer.Text = "نام رایانه:"
        '
        'TxtEncryptNameComputer
        '
        Me.TxtEncryptNameComputer.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptNameComputer.Name = "TxtEncryptNameComputer"
        Me.TxtEncryptNameComputer.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptNameComputer.TabIndex = 2
        Me.TxtEncryptNameComputer.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptNameComputer
        '
        Me.LblEncryptNameComputer.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptNameComputer.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptNameComputer.Name = "LblEncryptNameComputer"
        Me.LblEncryptNameComputer.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptNameComputer.TabIndex = 3
        Me.LblEncryptNameComputer.Text = "رمز شده:"
        '
        'TxtDecryptNameComputer
        '
        Me.TxtDecryptNameComputer.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptNameComputer.Name = "TxtDecryptNameComputer"
        Me.TxtDecryptNameComputer.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptNameComputer.TabIndex = 4
        Me.TxtDecryptNameComputer.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptNameComputer
        '
        Me.LblDecryptNameComputer.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptNameComputer.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptNameComputer.Name = "LblDecryptNameComputer"
        Me.LblDecryptNameComputer.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptNameComputer.TabIndex = 5
        Me.LblDecryptNameComputer.Text = "بازیابی شده:"
        '
        'GrpIP
        '
        Me.GrpIP.BackColor = System.Drawing.Color.Transparent
        Me.GrpIP.Controls.Add(Me.TxtReferenceIP)
        Me.GrpIP.Controls.Add(Me.LblReferenceIP)
        Me.GrpIP.Controls.Add(Me.TxtEncryptIP)
        Me.GrpIP.Controls.Add(Me.LblEncryptIP)
        Me.GrpIP.Controls.Add(Me.TxtDecryptIP)
        Me.GrpIP.Controls.Add(Me.LblDecryptIP)
        Me.GrpIP.Location = New System.Drawing.Point(498, 112)
        Me.GrpIP.Name = "GrpIP"
        Me.GrpIP.Size = New System.Drawing.Size(482, 102)
        Me.GrpIP.TabIndex = 2
        Me.GrpIP.Text = "آدرس شبکه"
        Me.GrpIP.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceIP
        '
        Me.TxtReferenceIP.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceIP.Name = "TxtReferenceIP"
        Me.TxtReferenceIP.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceIP.TabIndex = 0
        Me.TxtReferenceIP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceIP
        '
        Me.LblReferenceIP.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceIP.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceIP.Name = "LblReferenceIP"
        Me.LblReferenceIP.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceIP.TabIndex = 1
        Me.LblReferenceIP.Text = "آدرس شبکه:"
        '
        'TxtEncryptIP
        '
        Me.TxtEncryptIP.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptIP.Name = "TxtEncryptIP"
        Me.TxtEncryptIP.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptIP.TabIndex = 2
        Me.TxtEncryptIP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptIP
        '
        Me.LblEncryptIP.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptIP.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptIP.Name = "LblEncryptIP"
        Me.LblEncryptIP.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptIP.TabIndex = 3
        Me.LblEncryptIP.Text = "رمز شده:"
        '
        'TxtDecryptIP
        '
        Me.TxtDecryptIP.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptIP.Name = "TxtDecryptIP"
        Me.TxtDecryptIP.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptIP.TabIndex = 4
        Me.TxtDecryptIP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptIP
        '
        Me.LblDecryptIP.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptIP.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptIP.Name = "LblDecryptIP"
        Me.LblDecryptIP.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptIP.TabIndex = 5
        Me.LblDecryptIP.Text = "بازیابی شده:"
        '
        'GrpEndDateLicense
        '
        Me.GrpEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.GrpEndDateLicense.Controls.Add(Me.TxtReferenceEndDateLicense)
        Me.GrpEndDateLicense.Controls.Add(Me.LblReferenceEndDateLicense)
        Me.GrpEndDateLicense.Controls.Add(Me.TxtEncryptEndDateLicense)
        Me.GrpEndDateLicense.Controls.Add(Me.LblEncryptEndDateLicense)
        Me.GrpEndDateLicense.Controls.Add(Me.TxtDecryptEndDateLicense)
        Me.GrpEndDateLicense.Controls.Add(Me.LblDecryptEndDateLicense)
        Me.GrpEndDateLicense.Location = New System.Drawing.Point(8, 112)
        Me.GrpEndDateLicense.Name = "GrpEndDateLicense"
        Me.GrpEndDateLicense.Size = New System.Drawing.Size(482, 102)
        Me.GrpEndDateLicense.TabIndex = 3
        Me.GrpEndDateLicense.Text = "اعتبار مجوز"
        Me.GrpEndDateLicense.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceEndDateLicense
        '
        Me.TxtReferenceEndDateLicense.IncludeLiterals = False
        Me.TxtReferenceEndDateLicense.Location = New System.Drawing.Point(190, 16)
        Me.TxtReferenceEndDateLicense.Mask = "0000/00/00"
        Me.TxtReferenceEndDateLicense.MaxLength = 10
        Me.TxtReferenceEndDateLicense.Name = "TxtReferenceEndDateLicense"
        Me.TxtReferenceEndDateLicense.Numeric = True
        Me.TxtReferenceEndDateLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtReferenceEndDateLicense.Size = New System.Drawing.Size(80, 21)
        Me.TxtReferenceEndDateLicense.TabIndex = 0
        Me.TxtReferenceEndDateLicense.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceEndDateLicense
        '
        Me.LblReferenceEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceEndDateLicense.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceEndDateLicense.Name = "LblReferenceEndDateLicense"
        Me.LblReferenceEndDateLicense.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceEndDateLicense.TabIndex = 1
        Me.LblReferenceEndDateLicense.Text = "اعتبار مجوز:"
        '
        'TxtEncryptEndDateLicense
        '
        Me.TxtEncryptEndDateLicense.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptEndDateLicense.Name = "TxtEncryptEndDateLicense"
        Me.TxtEncryptEndDateLicense.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptEndDateLicense.TabIndex = 2
        Me.TxtEncryptEndDateLicense.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptEndDateLicense
        '
        Me.LblEncryptEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptEndDateLicense.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptEndDateLicense.Name = "LblEncryptEndDateLicense"
        Me.LblEncryptEndDateLicense.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptEndDateLicense.TabIndex = 3
        Me.LblEncryptEndDateLicense.Text = "رمز شده:"
        '
        'TxtDecryptEndDateLicense
        '
        Me.TxtDecryptEndDateLicense.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptEndDateLicense.Name = "TxtDecryptEndDateLicense"
        Me.TxtDecryptEndDateLicense.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptEndDateLicense.TabIndex = 4
        Me.TxtDecryptEndDateLicense.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptEndDateLicense
        '
        Me.LblDecryptEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptEndDateLicense.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptEndDateLicense.Name = "LblDecryptEndDateLicense"
        Me.LblDecryptEndDateLicense.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptEndDateLicense.TabIndex = 5
        Me.LblDecryptEndDateLicense.Text = "بازیابی شده:"
        '
        'GrpDate_Max
        '
        Me.GrpDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.GrpDate_Max.Controls.Add(Me.TxtReferenceDate_Max)
        Me.GrpDate_Max.Controls.Add(Me.lblReferenceDate_Max)
        Me.GrpDate_Max.Controls.Add(Me.TxtEncryptDate_Max)
        Me.GrpDate_Max.Controls.Add(Me.LblEncryptDate_Max)
        Me.GrpDate_Max.Controls.Add(Me.TxtDecryptDate_Max)
        Me.GrpDate_Max.Controls.Add(Me.LblDecryptDate_Max)
        Me.GrpDate_Max.Location = New System.Drawing.Point(498, 218)
        Me.GrpDate_Max.Name = "GrpDate_Max"
        Me.GrpDate_Max.Size = New System.Drawing.Size(482, 102)
        Me.GrpDate_Max.TabIndex = 4
        Me.GrpDate_Max.Text = "نهایت تاریخ اجرای فرم ها"
        Me.GrpDate_Max.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceDate_Max
        '
        Me.TxtReferenceDate_Max.IncludeLiterals = False
        Me.TxtReferenceDate_Max.Location = New System.Drawing.Point(190, 16)
        Me.TxtReferenceDate_Max.Mask = "0000/00/00"
        Me.TxtReferenceDate_Max.MaxLength = 10
        Me.TxtReferenceDate_Max.Name = "TxtReferenceDate_Max"
        Me.TxtReferenceDate_Max.Numeric = True
        Me.TxtReferenceDate_Max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtReferenceDate_Max.Size = New System.Drawing.Size(80, 21)
        Me.TxtReferenceDate_Max.TabIndex = 0
        Me.TxtReferenceDate_Max.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'lblReferenceDate_Max
        '
        Me.lblReferenceDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceDate_Max.Location = New System.Drawing.Point(276, 20)
        Me.lblReferenceDate_Max.Name = "lblReferenceDate_Max"
        Me.lblReferenceDate_Max.Size = New System.Drawing.Size(200, 13)
        Me.lblReferenceDate_Max.TabIndex = 1
        Me.lblReferenceDate_Max.Text = "نهایت تاریخ اجرای فرم ها:"
        '
        'TxtEncryptDate_Max
        '
        Me.TxtEncryptDate_Max.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptDate_Max.Name = "TxtEncryptDate_Max"
        Me.TxtEncryptDate_Max.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptDate_Max.TabIndex = 2
        Me.TxtEncryptDate_Max.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptDate_Max
        '
        Me.LblEncryptDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptDate_Max.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptDate_Max.Name = "LblEncryptDate_Max"
        Me.LblEncryptDate_Max.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptDate_Max.TabIndex = 3
        Me.LblEncryptDate_Max.Text = "رمز شده:"
        '
        'TxtDecryptDate_Max
        '
        Me.TxtDecryptDate_Max.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptDate_Max.Name = "TxtDecryptDate_Max"
        Me.TxtDecryptDate_Max.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptDate_Max.TabIndex = 4
        Me.TxtDecryptDate_Max.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptDate_Max
        '
        Me.LblDecryptDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptDate_Max.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptDate_Max.Name = "LblDecryptDate_Max"
        Me.LblDecryptDate_Max.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptDate_Max.TabIndex = 5
        Me.LblDecryptDate_Max.Text = "بازیابی شده:"
        '
        'GrpDate_Max_For_Edition
        '
        Me.GrpDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.TxtReferenceDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.LblReferenceDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.TxtEncryptDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.LblEncryptDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.TxtDecryptDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Controls.Add(Me.LblDecryptDate_Max_For_Edition)
        Me.GrpDate_Max_For_Edition.Location = New System.Drawing.Point(8, 218)
        Me.GrpDate_Max_For_Edition.Name = "GrpDate_Max_For_Edition"
        Me.GrpDate_Max_For_Edition.Size = New System.Drawing.Size(482, 102)
        Me.GrpDate_Max_For_Edition.TabIndex = 5
        Me.GrpDate_Max_For_Edition.Text = "نهایت تاریخ اجرای فرم ها با آخرین نگارش"
        Me.GrpDate_Max_For_Edition.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceDate_Max_For_Edition
        '
        Me.TxtReferenceDate_Max_For_Edition.IncludeLiterals = False
        Me.TxtReferenceDate_Max_For_Edition.Location = New System.Drawing.Point(190, 16)
        Me.TxtReferenceDate_Max_For_Edition.Mask = "0000/00/00"
        Me.TxtReferenceDate_Max_For_Edition.MaxLength = 10
        Me.TxtReferenceDate_Max_For_Edition.Name = "TxtReferenceDate_Max_For_Edition"
        Me.TxtReferenceDate_Max_For_Edition.Numeric = True
        Me.TxtReferenceDate_Max_For_Edition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtReferenceDate_Max_For_Edition.Size = New System.Drawing.Size(80, 21)
        Me.TxtReferenceDate_Max_For_Edition.TabIndex = 0
        Me.TxtReferenceDate_Max_For_Edition.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceDate_Max_For_Edition
        '
        Me.LblReferenceDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceDate_Max_For_Edition.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceDate_Max_For_Edition.Name = "LblReferenceDate_Max_For_Edition"
        Me.LblReferenceDate_Max_For_Edition.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceDate_Max_For_Edition.TabIndex = 1
        Me.LblReferenceDate_Max_For_Edition.Text = "نهایت تاریخ اجرای فرم ها با آخرین نگارش:"
        '
        'TxtEncryptDate_Max_For_Edition
        '
        Me.TxtEncryptDate_Max_For_Edition.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptDate_Max_For_Edition.Name = "TxtEncryptDate_Max_For_Edition"
        Me.TxtEncryptDate_Max_For_Edition.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptDate_Max_For_Edition.TabIndex = 2
        Me.TxtEncryptDate_Max_For_Edition.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptDate_Max_For_Edition
        '
        Me.LblEncryptDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptDate_Max_For_Edition.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptDate_Max_For_Edition.Name = "LblEncryptDate_Max_For_Edition"
        Me.LblEncryptDate_Max_For_Edition.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptDate_Max_For_Edition.TabIndex = 3
        Me.LblEncryptDate_Max_For_Edition.Text = "رمز شده:"
        '
        'TxtDecryptDate_Max_For_Edition
        '
        Me.TxtDecryptDate_Max_For_Edition.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptDate_Max_For_Edition.Name = "TxtDecryptDate_Max_For_Edition"
        Me.TxtDecryptDate_Max_For_Edition.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptDate_Max_For_Edition.TabIndex = 4
        Me.TxtDecryptDate_Max_For_Edition.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptDate_Max_For_Edition
        '
        Me.LblDecryptDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptDate_Max_For_Edition.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptDate_Max_For_Edition.Name = "LblDecryptDate_Max_For_Edition"
        Me.LblDecryptDate_Max_For_Edition.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptDate_Max_For_Edition.TabIndex = 5
        Me.LblDecryptDate_Max_For_Edition.Text = "بازیابی شده:"
        '
        'TbpDataBase
        '
        Me.TbpDataBase.Controls.Add(Me.GrpTypeDataBase)
        Me.TbpDataBase.Controls.Add(Me.GrpIS_Main)
        Me.TbpDataBase.Controls.Add(Me.GrpMaxValue)
        Me.TbpDataBase.Controls.Add(Me.GrpRelation)
        Me.TbpDataBase.Location = New System.Drawing.Point(1, 21)
        Me.TbpDataBase.Name = "TbpDataBase"
        Me.TbpDataBase.Size = New System.Drawing.Size(986, 434)
        Me.TbpDataBase.TabStop = True
        Me.TbpDataBase.Text = "بانک اطلاعاتی"
        '
        'GrpTypeDataBase
        '
        Me.GrpTypeDataBase.BackColor = System.Drawing.Color.Transparent
        Me.GrpTypeDataBase.Controls.Add(Me.CmbReferenceTypeDataBase)
        Me.GrpTypeDataBase.Controls.Add(Me.LblReferenceTypeDataBase)
        Me.GrpTypeDataBase.Controls.Add(Me.TxtEncryptTypeDataBase)
        Me.GrpTypeDataBase.Controls.Add(Me.LblEncryptTypeDataBase)
        Me.GrpTypeDataBase.Controls.Add(Me.CmbDecryptTypeDataBase)
        Me.GrpTypeDataBase.Controls.Add(Me.LblDecryptTypeDataBase)
        Me.GrpTypeDataBase.Location = New System.Drawing.Point(498, 6)
        Me.GrpTypeDataBase.Name = "GrpTypeDataBase"
        Me.GrpTypeDataBase.Size = New System.Drawing.Size(482, 102)
        Me.GrpTypeDataBase.TabIndex = 0
        Me.GrpTypeDataBase.Text = "نوع بانک اطلاعاتی"
        Me.GrpTypeDataBase.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbReferenceTypeDataBase
        '
        Me.CmbReferenceTypeDataBase.Location = New System.Drawing.Point(8, 16)
        Me.CmbReferenceTypeDataBase.Name = "CmbReferenceTypeDataBase"
        Me.CmbReferenceTypeDataBase.Size = New System.Drawing.Size(262, 21)
        Me.CmbReferenceTypeDataBase.TabIndex = 0
        Me.CmbReferenceTypeDataBase.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblReferenceTypeDataBase
        '
        Me.LblReferenceTypeDataBase.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceTypeDataBase.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceTypeDataBase.Name = "LblReferenceTypeDataBase"
        Me.LblReferenceTypeDataBase.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceTypeDataBase.TabIndex = 1
        Me.LblReferenceTypeDataBase.Text = "نوع بانک اطلاعاتی:"
        '
        'TxtEncryptTypeDataBase
        '
        Me.TxtEncryptTypeDataBase.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptTypeDataBase.Name = "TxtEncryptTypeDataBase"
        Me.TxtEncryptTypeDataBase.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptTypeDataBase.TabIndex = 2
        Me.TxtEncryptTypeDataBase.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptTypeDataBase
        '
        Me.LblEncryptTypeDataBase.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptTypeDataBase.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptTypeDataBase.Name = "LblEncryptTypeDataBase"
        Me.LblEncryptTypeDataBase.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptTypeDataBase.TabIndex = 3
        Me.LblEncryptTypeDataBase.Text = "رمز شده:"
        '
        'CmbDecryptTypeDataBase
        '
        Me.CmbDecryptTypeDataBase.Location = New System.Drawing.Point(8, 70)
        Me.CmbDecryptTypeDataBase.Name = "CmbDecryptTypeDataBase"
        Me.CmbDecryptTypeDataBase.Size = New System.Drawing.Size(262, 21)
        Me.CmbDecryptTypeDataBase.TabIndex = 4
        Me.CmbDecryptTypeDataBase.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDecryptTypeDataBase
        '
        Me.LblDecryptTypeDataBase.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptTypeDataBase.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptTypeDataBase.Name = "LblDecryptTypeDataBase"
        Me.LblDecryptTypeDataBase.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptTypeDataBase.TabIndex = 5
        Me.LblDecryptTypeDataBase.Text = "بازیابی شده:"
        '
        'GrpIS_Main
        '
        Me.GrpIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.GrpIS_Main.Controls.Add(Me.NumReferenceIS_Main)
        Me.GrpIS_Main.Controls.Add(Me.LblReferenceIS_Main)
        Me.GrpIS_Main.Controls.Add(Me.TxtEncryptIS_Main)
        Me.GrpIS_Main.Controls.Add(Me.LblEncryptIS_Main)
        Me.GrpIS_Main.Controls.Add(Me.NumDecryptIS_Main)
        Me.GrpIS_Main.Controls.Add(Me.LblDecryptIS_Main)
        Me.GrpIS_Main.Location = New System.Drawing.Point(8, 6)
        Me.GrpIS_Main.Name = "GrpIS_Main"
        Me.GrpIS_Main.Size = New System.Drawing.Size(482, 102)
        Me.GrpIS_Main.TabIndex = 1
        Me.GrpIS_Main.Text = "اولویت اطلاعات بانک اطلاعات"
        Me.GrpIS_Main.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumReferenceIS_Main
        '
        Me.NumReferenceIS_Main.Location = New System.Drawing.Point(190, 16)
        Me.NumReferenceIS_Main.Maximum = 9999
        Me.NumReferenceIS_Main.MaxLength = 4
        Me.NumReferenceIS_Main.Name = "NumReferenceIS_Main"
        Me.NumReferenceIS_Main.Size = New System.Drawing.Size(80, 21)
        Me.NumReferenceIS_Main.TabIndex = 0
        Me.NumReferenceIS_Main.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceIS_Main
        '
        Me.LblReferenceIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceIS_Main.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceIS_Main.Name = "LblReferenceIS_Main"
        Me.LblReferenceIS_Main.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceIS_Main.TabIndex = 1
        Me.LblReferenceIS_Main.Text = "اولویت اطلاعات بانک اطلاعات:"
        '
        'TxtEncryptIS_Main
        '
        Me.TxtEncryptIS_Main.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptIS_Main.Name = "TxtEncryptIS_Main"
        Me.TxtEncryptIS_Main.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptIS_Main.TabIndex = 2
        Me.TxtEncryptIS_Main.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptIS_Main
        '
        Me.LblEncryptIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptIS_Main.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptIS_Main.Name = "LblEncryptIS_Main"
        Me.LblEncryptIS_Main.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptIS_Main.TabIndex = 3
        Me.LblEncryptIS_Main.Text = "رمز شده:"
        '
        'NumDecryptIS_Main
        '
        Me.NumDecryptIS_Main.Location = New System.Drawing.Point(190, 70)
        Me.NumDecryptIS_Main.Maximum = 9999
        Me.NumDecryptIS_Main.MaxLength = 4
        Me.NumDecryptIS_Main.Name = "NumDecryptIS_Main"
        Me.NumDecryptIS_Main.Size = New System.Drawing.Size(80, 21)
        Me.NumDecryptIS_Main.TabIndex = 4
        Me.NumDecryptIS_Main.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptIS_Main
        '
        Me.LblDecryptIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptIS_Main.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptIS_Main.Name = "LblDecryptIS_Main"
        Me.LblDecryptIS_Main.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptIS_Main.TabIndex = 5
        Me.LblDecryptIS_Main.Text = "بازیابی شده:"
        '
        'GrpMaxValue
        '
        Me.GrpMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.GrpMaxValue.Controls.Add(Me.NumReferenceMaxValue)
        Me.GrpMaxValue.Controls.Add(Me.LblReferenceMaxValue)
        Me.GrpMaxValue.Controls.Add(Me.TxtEncryptMaxValue)
        Me.GrpMaxValue.Controls.Add(Me.LblEncryptMaxValue)
        Me.GrpMaxValue.Controls.Add(Me.NumDecryptMaxValue)
        Me.GrpMaxValue.Controls.Add(Me.LblDecryptMaxValue)
        Me.GrpMaxValue.Location = New System.Drawing.Point(498, 112)
        Me.GrpMaxValue.Name = "GrpMaxValue"
        Me.GrpMaxValue.Size = New System.Drawing.Size(482, 102)
        Me.GrpMaxValue.TabIndex = 2
        Me.GrpMaxValue.Text = "حداکثر تعداد مجاز فرم 580 جهت صدور"
        Me.GrpMaxValue.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumReferenceMaxValue
        '
        Me.NumReferenceMaxValue.Location = New System.Drawing.Point(190, 16)
        Me.NumReferenceMaxValue.Maximum = 9999
        Me.NumReferenceMaxValue.MaxLength = 4
        Me.NumReferenceMaxValue.Name = "NumReferenceMaxValue"
        Me.NumReferenceMaxValue.Size = New System.Drawing.Size(80, 21)
        Me.NumReferenceMaxValue.TabIndex = 0
        Me.NumReferenceMaxValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceMaxValue
        '
        Me.LblReferenceMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceMaxValue.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceMaxValue.Name = "LblReferenceMaxValue"
        Me.LblReferenceMaxValue.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceMaxValue.TabIndex = 1
        Me.LblReferenceMaxValue.Text = "حداکثر تعداد مجاز فرم 580 جهت صدور:"
        '
        'TxtEncryptMaxValue
        '
        Me.TxtEncryptMaxValue.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptMaxValue.Name = "TxtEncryptMaxValue"
        Me.TxtEncryptMaxValue.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptMaxValue.TabIndex = 2
        Me.TxtEncryptMaxValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptMaxValue
        '
        Me.LblEncryptMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptMaxValue.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptMaxValue.Name = "LblEncryptMaxValue"
        Me.LblEncryptMaxValue.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptMaxValue.TabIndex = 3
        Me.LblEncryptMaxValue.Text = "رمز شده:"
        '
        'NumDecryptMaxValue
        '
        Me.NumDecryptMaxValue.Location = New System.Drawing.Point(190, 70)
        Me.NumDecryptMaxValue.Maximum = 9999
        Me.NumDecryptMaxValue.MaxLength = 4
        Me.NumDecryptMaxValue.Name = "NumDecryptMaxValue"
        Me.NumDecryptMaxValue.Size = New System.Drawing.Size(80, 21)
        Me.NumDecryptMaxValue.TabIndex = 4
        Me.NumDecryptMaxValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptMaxValue
        '
        Me.LblDecryptMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptMaxValue.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptMaxValue.Name = "LblDecryptMaxValue"
        Me.LblDecryptMaxValue.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptMaxValue.TabIndex = 5
        Me.LblDecryptMaxValue.Text = "بازیابی شده:"
        '
        'GrpRelation
        '
        Me.GrpRelation.BackColor = System.Drawing.Color.Transparent
        Me.GrpRelation.Controls.Add(Me.NumReferenceRelation)
        Me.GrpRelation.Controls.Add(Me.LblReferenceRelation)
        Me.GrpRelation.Controls.Add(Me.TxtEncryptRelation)
        Me.GrpRelation.Controls.Add(Me.LblEncryptRelation)
        Me.GrpRelation.Controls.Add(Me.NumDecryptRelation)
        Me.GrpRelation.Controls.Add(Me.LblDecryptRelation)
        Me.GrpRelation.Location = New System.Drawing.Point(8, 112)
        Me.GrpRelation.Name = "GrpRelation"
        Me.GrpRelation.Size = New System.Drawing.Size(482, 102)
        Me.GrpRelation.TabIndex = 3
        Me.GrpRelation.Text = "کد ارتباط با داده ها"
        Me.GrpRelation.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'NumReferenceRelation
        '
        Me.NumReferenceRelation.Location = New System.Drawing.Point(190, 16)
        Me.NumReferenceRelation.Maximum = 9999
        Me.NumReferenceRelation.MaxLength = 4
        Me.NumReferenceRelation.Name = "NumReferenceRelation"
        Me.NumReferenceRelation.Size = New System.Drawing.Size(80, 21)
        Me.NumReferenceRelation.TabIndex = 0
        Me.NumReferenceRelation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceRelation
        '
        Me.LblReferenceRelation.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceRelation.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceRelation.Name = "LblReferenceRelation"
        Me.LblReferenceRelation.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceRelation.TabIndex = 1
        Me.LblReferenceRelation.Text = "کد ارتباط با داده ها:"
        '
        'TxtEncryptRelation
        '
        Me.TxtEncryptRelation.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptRelation.Name = "TxtEncryptRelation"
        Me.TxtEncryptRelation.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptRelation.TabIndex = 2
        Me.TxtEncryptRelation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptRelation
        '
        Me.LblEncryptRelation.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptRelation.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptRelation.Name = "LblEncryptRelation"
        Me.LblEncryptRelation.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptRelation.TabIndex = 3
        Me.LblEncryptRelation.Text = "رمز شده:"
        '
        'NumDecryptRelation
        '
        Me.NumDecryptRelation.Location = New System.Drawing.Point(190, 70)
        Me.NumDecryptRelation.Maximum = 9999
        Me.NumDecryptRelation.MaxLength = 4
        Me.NumDecryptRelation.Name = "NumDecryptRelation"
        Me.NumDecryptRelation.Size = New System.Drawing.Size(80, 21)
        Me.NumDecryptRelation.TabIndex = 4
        Me.NumDecryptRelation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptRelation
        '
        Me.LblDecryptRelation.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptRelation.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptRelation.Name = "LblDecryptRelation"
        Me.LblDecryptRelation.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptRelation.TabIndex = 5
        Me.LblDecryptRelation.Text = "بازیابی شده:"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.GrpVersionSoftware)
        Me.UiTabPage3.Controls.Add(Me.GrpCaptionVersionSoftware)
        Me.UiTabPage3.Controls.Add(Me.GrpAddressDownloadSoftwareOne)
        Me.UiTabPage3.Controls.Add(Me.GrpAddressDownloadSoftwareُصخ)
        Me.UiTabPage3.Controls.Add(Me.GrpAddressDownloadReportOne)
        Me.UiTabPage3.Controls.Add(Me.UiGroupBox11)
        Me.UiTabPage3.Controls.Add(Me.GrpDirectFromAddressDownload)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(986, 434)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "نگارش نرم افزار"
        '
        'GrpVersionSoftware
        '
        Me.GrpVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.GrpVersionSoftware.Controls.Add(Me.TxtReferenceVersionSoftware)
        Me.GrpVersionSoftware.Controls.Add(Me.LblReferenceVersionSoftware)
        Me.GrpVersionSoftware.Controls.Add(Me.TxtEncryptVersionSoftware)
        Me.GrpVersionSoftware.Controls.Add(Me.LblEncryptVersionSoftware)
        Me.GrpVersionSoftware.Controls.Add(Me.TxtDecryptVersionSoftware)
        Me.GrpVersionSoftware.Controls.Add(Me.LblDecryptVersionSoftware)
        Me.GrpVersionSoftware.Location = New System.Drawing.Point(498, 6)
        Me.GrpVersionSoftware.Name = "GrpVersionSoftware"
        Me.GrpVersionSoftware.Size = New System.Drawing.Size(482, 102)
        Me.GrpVersionSoftware.TabIndex = 0
        Me.GrpVersionSoftware.Text = "نگارش مجاز"
        Me.GrpVersionSoftware.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceVersionSoftware
        '
        Me.TxtReferenceVersionSoftware.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceVersionSoftware.Name = "TxtReferenceVersionSoftware"
        Me.TxtReferenceVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceVersionSoftware.TabIndex = 0
        Me.TxtReferenceVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceVersionSoftware
        '
        Me.LblReferenceVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceVersionSoftware.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceVersionSoftware.Name = "LblReferenceVersionSoftware"
        Me.LblReferenceVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceVersionSoftware.TabIndex = 1
        Me.LblReferenceVersionSoftware.Text = "نگارش مجاز:"
        '
        'TxtEncryptVersionSoftware
        '
        Me.TxtEncryptVersionSoftware.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptVersionSoftware.Name = "TxtEncryptVersionSoftware"
        Me.TxtEncryptVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptVersionSoftware.TabIndex = 2
        Me.TxtEncryptVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptVersionSoftware
        '
        Me.LblEncryptVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptVersionSoftware.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptVersionSoftware.Name = "LblEncryptVersionSoftware"
        Me.LblEncryptVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptVersionSoftware.TabIndex = 3
        Me.LblEncryptVersionSoftware.Text = "رمز شده:"
        '
        'TxtDecryptVersionSoftware
        '
        Me.TxtDecryptVersionSoftware.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptVersionSoftware.Name = "TxtDecryptVersionSoftware"
        Me.TxtDecryptVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptVersionSoftware.TabIndex = 4
        Me.TxtDecryptVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptVersionSoftware
        '
        Me.LblDecryptVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptVersionSoftware.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptVersionSoftware.Name = "LblDecryptVersionSoftware"
        Me.LblDecryptVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptVersionSoftware.TabIndex = 5
        Me.LblDecryptVersionSoftware.Text = "بازیابی شده:"
        '
        'GrpCaptionVersionSoftware
        '
        Me.GrpCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.TxtReferenceCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.LblReferenceCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.TxtEncryptCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.LblEncryptCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.TxtDecryptCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Controls.Add(Me.LblDecryptCaptionVersionSoftware)
        Me.GrpCaptionVersionSoftware.Location = New System.Drawing.Point(8, 6)
        Me.GrpCaptionVersionSoftware.Name = "GrpCaptionVersionSoftware"
        Me.GrpCaptionVersionSoftware.Size = New System.Drawing.Size(482, 102)
        Me.GrpCaptionVersionSoftware.TabIndex = 1
        Me.GrpCaptionVersionSoftware.Text = "توضیحات تکمیلی"
        Me.GrpCaptionVersionSoftware.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceCaptionVersionSoftware
        '
        Me.TxtReferenceCaptionVersionSoftware.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceCaptionVersionSoftware.Name = "TxtReferenceCaptionVersionSoftware"
        Me.TxtReferenceCaptionVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceCaptionVersionSoftware.TabIndex = 0
        Me.TxtReferenceCaptionVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceCaptionVersionSoftware
        '
        Me.LblReferenceCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceCaptionVersionSoftware.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceCaptionVersionSoftware.Name = "LblReferenceCaptionVersionSoftware"
        Me.LblReferenceCaptionVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceCaptionVersionSoftware.TabIndex = 1
        Me.LblReferenceCaptionVersionSoftware.Text = "توضیحات تکمیلی :"
        '
        'TxtEncryptCaptionVersionSoftware
        '
        Me.TxtEncryptCaptionVersionSoftware.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptCaptionVersionSoftware.Name = "TxtEncryptCaptionVersionSoftware"
        Me.TxtEncryptCaptionVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptCaptionVersionSoftware.TabIndex = 2
        Me.TxtEncryptCaptionVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptCaptionVersionSoftware
        '
        Me.LblEncryptCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptCaptionVersionSoftware.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptCaptionVersionSoftware.Name = "LblEncryptCaptionVersionSoftware"
        Me.LblEncryptCaptionVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptCaptionVersionSoftware.TabIndex = 3
        Me.LblEncryptCaptionVersionSoftware.Text = "رمز شده:"
        '
        'TxtDecryptCaptionVersionSoftware
        '
        Me.TxtDecryptCaptionVersionSoftware.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptCaptionVersionSoftware.Name = "TxtDecryptCaptionVersionSoftware"
        Me.TxtDecryptCaptionVersionSoftware.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptCaptionVersionSoftware.TabIndex = 4
        Me.TxtDecryptCaptionVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptCaptionVersionSoftware
        '
        Me.LblDecryptCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptCaptionVersionSoftware.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptCaptionVersionSoftware.Name = "LblDecryptCaptionVersionSoftware"
        Me.LblDecryptCaptionVersionSoftware.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptCaptionVersionSoftware.TabIndex = 5
        Me.LblDecryptCaptionVersionSoftware.Text = "بازیابی شده:"
        '
        'GrpAddressDownloadSoftwareOne
        '
        Me.GrpAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.TxtReferenceAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.LblReferenceAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.TxtEncryptAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.LblEncryptAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.TxtDecryptAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Controls.Add(Me.LblDecryptAddressDownloadSoftwareOne)
        Me.GrpAddressDownloadSoftwareOne.Location = New System.Drawing.Point(498, 112)
        Me.GrpAddressDownloadSoftwareOne.Name = "GrpAddressDownloadSoftwareOne"
        Me.GrpAddressDownloadSoftwareOne.Size = New System.Drawing.Size(482, 102)
        Me.GrpAddressDownloadSoftwareOne.TabIndex = 2
        Me.GrpAddressDownloadSoftwareOne.Text = "اولین آدرس دانلود نگارش"
        Me.GrpAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceAddressDownloadSoftwareOne
        '
        Me.TxtReferenceAddressDownloadSoftwareOne.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceAddressDownloadSoftwareOne.Name = "TxtReferenceAddressDownloadSoftwareOne"
        Me.TxtReferenceAddressDownloadSoftwareOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceAddressDownloadSoftwareOne.TabIndex = 0
        Me.TxtReferenceAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceAddressDownloadSoftwareOne
        '
        Me.LblReferenceAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceAddressDownloadSoftwareOne.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceAddressDownloadSoftwareOne.Name = "LblReferenceAddressDownloadSoftwareOne"
        Me.LblReferenceAddressDownloadSoftwareOne.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceAddressDownloadSoftwareOne.TabIndex = 1
        Me.LblReferenceAddressDownloadSoftwareOne.Text = "اولین آدرس دانلود نگارش:"
        '
        'TxtEncryptAddressDownloadSoftwareOne
        '
        Me.TxtEncryptAddressDownloadSoftwareOne.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptAddressDownloadSoftwareOne.Name = "TxtEncryptAddressDownloadSoftwareOne"
        Me.TxtEncryptAddressDownloadSoftwareOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptAddressDownloadSoftwareOne.TabIndex = 2
        Me.TxtEncryptAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptAddressDownloadSoftwareOne
        '
        Me.LblEncryptAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptAddressDownloadSoftwareOne.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptAddressDownloadSoftwareOne.Name = "LblEncryptAddressDownloadSoftwareOne"
        Me.LblEncryptAddressDownloadSoftwareOne.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptAddressDownloadSoftwareOne.TabIndex = 3
        Me.LblEncryptAddressDownloadSoftwareOne.Text = "رمز شده:"
        '
        'TxtDecryptAddressDownloadSoftwareOne
        '
        Me.TxtDecryptAddressDownloadSoftwareOne.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptAddressDownloadSoftwareOne.Name = "TxtDecryptAddressDownloadSoftwareOne"
        Me.TxtDecryptAddressDownloadSoftwareOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptAddressDownloadSoftwareOne.TabIndex = 4
        Me.TxtDecryptAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptAddressDownloadSoftwareOne
        '
        Me.LblDecryptAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptAddressDownloadSoftwareOne.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptAddressDownloadSoftwareOne.Name = "LblDecryptAddressDownloadSoftwareOne"
        Me.LblDecryptAddressDownloadSoftwareOne.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptAddressDownloadSoftwareOne.TabIndex = 5
        Me.LblDecryptAddressDownloadSoftwareOne.Text = "بازیابی شده:"
        '
        'GrpAddressDownloadSoftwareُصخ
        '
        Me.GrpAddressDownloadSoftwareُصخ.BackColor = System.Drawing.Color.Transparent
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.TxtReferenceAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.LblReferenceAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.TxtEncryptAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.LblEncryptAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.TxtDecryptAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Controls.Add(Me.LblDecryptAddressDownloadSoftwareTwo)
        Me.GrpAddressDownloadSoftwareُصخ.Location = New System.Drawing.Point(8, 112)
        Me.GrpAddressDownloadSoftwareُصخ.Name = "GrpAddressDownloadSoftwareُصخ"
        Me.GrpAddressDownloadSoftwareُصخ.Size = New System.Drawing.Size(482, 102)
        Me.GrpAddressDownloadSoftwareُصخ.TabIndex = 3
        Me.GrpAddressDownloadSoftwareُصخ.Text = "دومین آدرس دانلود نگارش"
        Me.GrpAddressDownloadSoftwareُصخ.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceAddressDownloadSoftwareTwo
        '
        Me.TxtReferenceAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceAddressDownloadSoftwareTwo.Name = "TxtReferenceAddressDownloadSoftwareTwo"
        Me.TxtReferenceAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceAddressDownloadSoftwareTwo.TabIndex = 0
        Me.TxtReferenceAddressDownloadSoftwareTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceAddressDownloadSoftwareTwo
        '
        Me.LblReferenceAddressDownloadSoftwareTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceAddressDownloadSoftwareTwo.Name = "LblReferenceAddressDownloadSoftwareTwo"
        Me.LblReferenceAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceAddressDownloadSoftwareTwo.TabIndex = 1
        Me.LblReferenceAddressDownloadSoftwareTwo.Text = "دومین آدرس دانلود نگارش:"
        '
        'TxtEncryptAddressDownloadSoftwareTwo
        '
        Me.TxtEncryptAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptAddressDownloadSoftwareTwo.Name = "TxtEncryptAddressDownloadSoftwareTwo"
        Me.TxtEncryptAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptAddressDownloadSoftwareTwo.TabIndex = 2
        Me.TxtEncryptAddressDownloadSoftwareTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptAddressDownloadSoftwareTwo
        '
        Me.LblEncryptAddressDownloadSoftwareTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptAddressDownloadSoftwareTwo.Name = "LblEncryptAddressDownloadSoftwareTwo"
        Me.LblEncryptAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptAddressDownloadSoftwareTwo.TabIndex = 3
        Me.LblEncryptAddressDownloadSoftwareTwo.Text = "رمز شده:"
        '
        'TxtDecryptAddressDownloadSoftwareTwo
        '
        Me.TxtDecryptAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptAddressDownloadSoftwareTwo.Name = "TxtDecryptAddressDownloadSoftwareTwo"
        Me.TxtDecryptAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptAddressDownloadSoftwareTwo.TabIndex = 4
        Me.TxtDecryptAddressDownloadSoftwareTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptAddressDownloadSoftwareTwo
        '
        Me.LblDecryptAddressDownloadSoftwareTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptAddressDownloadSoftwareTwo.Name = "LblDecryptAddressDownloadSoftwareTwo"
        Me.LblDecryptAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptAddressDownloadSoftwareTwo.TabIndex = 5
        Me.LblDecryptAddressDownloadSoftwareTwo.Text = "بازیابی شده:"
        '
        'GrpAddressDownloadReportOne
        '
        Me.GrpAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.TxtReferenceAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.LblReferenceAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.TxtEncryptAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.LblEncryptAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.TxtDecryptAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Controls.Add(Me.LblDecryptAddressDownloadReportOne)
        Me.GrpAddressDownloadReportOne.Location = New System.Drawing.Point(498, 218)
        Me.GrpAddressDownloadReportOne.Name = "GrpAddressDownloadReportOne"
        Me.GrpAddressDownloadReportOne.Size = New System.Drawing.Size(482, 102)
        Me.GrpAddressDownloadReportOne.TabIndex = 4
        Me.GrpAddressDownloadReportOne.Text = "اولین آدرس دانلود گزارش ها"
        Me.GrpAddressDownloadReportOne.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceAddressDownloadReportOne
        '
        Me.TxtReferenceAddressDownloadReportOne.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceAddressDownloadReportOne.Name = "TxtReferenceAddressDownloadReportOne"
        Me.TxtReferenceAddressDownloadReportOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceAddressDownloadReportOne.TabIndex = 0
        Me.TxtReferenceAddressDownloadReportOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceAddressDownloadReportOne
        '
        Me.LblReferenceAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceAddressDownloadReportOne.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceAddressDownloadReportOne.Name = "LblReferenceAddressDownloadReportOne"
        Me.LblReferenceAddressDownloadReportOne.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceAddressDownloadReportOne.TabIndex = 1
        Me.LblReferenceAddressDownloadReportOne.Text = "اولین آدرس دانلود گزارش ها:"
        '
        'TxtEncryptAddressDownloadReportOne
        '
        Me.TxtEncryptAddressDownloadReportOne.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptAddressDownloadReportOne.Name = "TxtEncryptAddressDownloadReportOne"
        Me.TxtEncryptAddressDownloadReportOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptAddressDownloadReportOne.TabIndex = 2
        Me.TxtEncryptAddressDownloadReportOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptAddressDownloadReportOne
        '
        Me.LblEncryptAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptAddressDownloadReportOne.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptAddressDownloadReportOne.Name = "LblEncryptAddressDownloadReportOne"
        Me.LblEncryptAddressDownloadReportOne.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptAddressDownloadReportOne.TabIndex = 3
        Me.LblEncryptAddressDownloadReportOne.Text = "رمز شده:"
        '
        'TxtDecryptAddressDownloadReportOne
        '
        Me.TxtDecryptAddressDownloadReportOne.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptAddressDownloadReportOne.Name = "TxtDecryptAddressDownloadReportOne"
        Me.TxtDecryptAddressDownloadReportOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptAddressDownloadReportOne.TabIndex = 4
        Me.TxtDecryptAddressDownloadReportOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptAddressDownloadReportOne
        '
        Me.LblDecryptAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptAddressDownloadReportOne.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptAddressDownloadReportOne.Name = "LblDecryptAddressDownloadReportOne"
        Me.LblDecryptAddressDownloadReportOne.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptAddressDownloadReportOne.TabIndex = 5
        Me.LblDecryptAddressDownloadReportOne.Text = "بازیابی شده:"
        '
        'UiGroupBox11
        '
        Me.UiGroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox11.Controls.Add(Me.TxtReferenceAddressDownloadReportTwo)
        Me.UiGroupBox11.Controls.Add(Me.LblReferenceAddressDownloadReportTwo)
        Me.UiGroupBox11.Controls.Add(Me.TxtEncryptAddressDownloadReportTwo)
        Me.UiGroupBox11.Controls.Add(Me.LblEncryptAddressDownloadReportTwo)
        Me.UiGroupBox11.Controls.Add(Me.TxtDecryptAddressDownloadReportTwo)
        Me.UiGroupBox11.Controls.Add(Me.LblDecryptAddressDownloadReportTwo)
        Me.UiGroupBox11.Location = New System.Drawing.Point(8, 218)
        Me.UiGroupBox11.Name = "UiGroupBox11"
        Me.UiGroupBox11.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox11.TabIndex = 5
        Me.UiGroupBox11.Text = "دومین آدرس دانلود گزارش ها"
        Me.UiGroupBox11.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceAddressDownloadReportTwo
        '
        Me.TxtReferenceAddressDownloadReportTwo.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceAddressDownloadReportTwo.Name = "TxtReferenceAddressDownloadReportTwo"
        Me.TxtReferenceAddressDownloadReportTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceAddressDownloadReportTwo.TabIndex = 0
        Me.TxtReferenceAddressDownloadReportTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceAddressDownloadReportTwo
        '
        Me.LblReferenceAddressDownloadReportTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceAddressDownloadReportTwo.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceAddressDownloadReportTwo.Name = "LblReferenceAddressDownloadReportTwo"
        Me.LblReferenceAddressDownloadReportTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceAddressDownloadReportTwo.TabIndex = 1
        Me.LblReferenceAddressDownloadReportTwo.Text = "دومین آدرس دانلود گزارش ها:"
        '
        'TxtEncryptAddressDownloadReportTwo
        '
        Me.TxtEncryptAddressDownloadReportTwo.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptAddressDownloadReportTwo.Name = "TxtEncryptAddressDownloadReportTwo"
        Me.TxtEncryptAddressDownloadReportTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptAddressDownloadReportTwo.TabIndex = 2
        Me.TxtEncryptAddressDownloadReportTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptAddressDownloadReportTwo
        '
        Me.LblEncryptAddressDownloadReportTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptAddressDownloadReportTwo.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptAddressDownloadReportTwo.Name = "LblEncryptAddressDownloadReportTwo"
        Me.LblEncryptAddressDownloadReportTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptAddressDownloadReportTwo.TabIndex = 3
        Me.LblEncryptAddressDownloadReportTwo.Text = "رمز شده:"
        '
        'TxtDecryptAddressDownloadReportTwo
        '
        Me.TxtDecryptAddressDownloadReportTwo.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptAddressDownloadReportTwo.Name = "TxtDecryptAddressDownloadReportTwo"
        Me.TxtDecryptAddressDownloadReportTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptAddressDownloadReportTwo.TabIndex = 4
        Me.TxtDecryptAddressDownloadReportTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptAddressDownloadReportTwo
        '
        Me.LblDecryptAddressDownloadReportTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptAddressDownloadReportTwo.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptAddressDownloadReportTwo.Name = "LblDecryptAddressDownloadReportTwo"
        Me.LblDecryptAddressDownloadReportTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptAddressDownloadReportTwo.TabIndex = 5
        Me.LblDecryptAddressDownloadReportTwo.Text = "بازیابی شده:"
        '
        'GrpDirectFromAddressDownload
        '
        Me.GrpDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.UiGroupBox10)
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.LblReferenceDirectFromAddressDownload)
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.TxtEncryptDirectFromAddressDownload)
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.LblEncryptDirectFromAddressDownload)
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.UiGroupBox12)
        Me.GrpDirectFromAddressDownload.Controls.Add(Me.LblDecryptDirectFromAddressDownload)
        Me.GrpDirectFromAddressDownload.Location = New System.Drawing.Point(498, 324)
        Me.GrpDirectFromAddressDownload.Name = "GrpDirectFromAddressDownload"
        Me.GrpDirectFromAddressDownload.Size = New System.Drawing.Size(482, 102)
        Me.GrpDirectFromAddressDownload.TabIndex = 6
        Me.GrpDirectFromAddressDownload.Text = "دریافت مستقیم"
        Me.GrpDirectFromAddressDownload.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox10
        '
        Me.UiGroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox10.Controls.Add(Me.RdoIsNotReferenceDirectFromAddressDownload)
        Me.UiGroupBox10.Controls.Add(Me.RdoIsReferenceDirectFromAddressDownload)
        Me.UiGroupBox10.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox10.Location = New System.Drawing.Point(8, 16)
        Me.UiGroupBox10.Name = "UiGroupBox10"
        Me.UiGroupBox10.Size = New System.Drawing.Size(262, 18)
        Me.UiGroupBox10.TabIndex = 0
        Me.UiGroupBox10.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'RdoIsNotReferenceDirectFromAddressDownload
        '
        Me.RdoIsNotReferenceDirectFromAddressDownload.AutoSize = True
        Me.RdoIsNotReferenceDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsNotReferenceDirectFromAddressDownload.Checked = True
        Me.RdoIsNotReferenceDirectFromAddressDownload.Location = New System.Drawing.Point(100, 0)
        Me.RdoIsNotReferenceDirectFromAddressDownload.Name = "RdoIsNotReferenceDirectFromAddressDownload"
        Me.RdoIsNotReferenceDirectFromAddressDownload.Size = New System.Drawing.Size(60, 18)
        Me.RdoIsNotReferenceDirectFromAddressDownload.TabIndex = 0
        Me.RdoIsNotReferenceDirectFromAddressDownload.TabStop = True
        Me.RdoIsNotReferenceDirectFromAddressDownload.Text = "غیرفعال"
        Me.RdoIsNotReferenceDirectFromAddressDownload.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoIsReferenceDirectFromAddressDownload
        '
        Me.RdoIsReferenceDirectFromAddressDownload.AutoSize = True
        Me.RdoIsReferenceDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsReferenceDirectFromAddressDownload.Location = New System.Drawing.Point(190, 0)
        Me.RdoIsReferenceDirectFromAddressDownload.Name = "RdoIsReferenceDirectFromAddressDownload"
        Me.RdoIsReferenceDirectFromAddressDownload.Size = New System.Drawing.Size(60, 18)
        Me.RdoIsReferenceDirectFromAddressDownload.TabIndex = 1
        Me.RdoIsReferenceDirectFromAddressDownload.TabStop = True
        Me.RdoIsReferenceDirectFromAddressDownload.Text = "فعال"
        Me.RdoIsReferenceDirectFromAddressDownload.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblReferenceDirectFromAddressDownload
        '
        Me.LblReferenceDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceDirectFromAddressDownload.Location = New System.Drawing.Point(276, 18)
        Me.LblReferenceDirectFromAddressDownload.Name = "LblReferenceDirectFromAddressDownload"
        Me.LblReferenceDirectFromAddressDownload.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceDirectFromAddressDownload.TabIndex = 1
        Me.LblReferenceDirectFromAddressDownload.Text = "دریافت مستقیم :"
        '
        'TxtEncryptDirectFromAddressDownload
        '
        Me.TxtEncryptDirectFromAddressDownload.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptDirectFromAddressDownload.Name = "TxtEncryptDirectFromAddressDownload"
        Me.TxtEncryptDirectFromAddressDownload.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptDirectFromAddressDownload.TabIndex = 2
        Me.TxtEncryptDirectFromAddressDownload.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptDirectFromAddressDownload
        '
        Me.LblEncryptDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptDirectFromAddressDownload.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptDirectFromAddressDownload.Name = "LblEncryptDirectFromAddressDownload"
        Me.LblEncryptDirectFromAddressDownload.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptDirectFromAddressDownload.TabIndex = 3
        Me.LblEncryptDirectFromAddressDownload.Text = "رمز شده:"
        '
        'UiGroupBox12
        '
        Me.UiGroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox12.Controls.Add(Me.RdoIsNotDecryptDirectFromAddressDownload)
        Me.UiGroupBox12.Controls.Add(Me.RdoIsDecryptDirectFromAddressDownload)
        Me.UiGroupBox12.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox12.Location = New System.Drawing.Point(8, 72)
        Me.UiGroupBox12.Name = "UiGroupBox12"
        Me.UiGroupBox12.Size = New System.Drawing.Size(262, 18)
        Me.UiGroupBox12.TabIndex = 4
        Me.UiGroupBox12.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'RdoIsNotDecryptDirectFromAddressDownload
        '
        Me.RdoIsNotDecryptDirectFromAddressDownload.AutoSize = True
        Me.RdoIsNotDecryptDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsNotDecryptDirectFromAddressDownload.Checked = True
        Me.RdoIsNotDecryptDirectFromAddressDownload.Location = New System.Drawing.Point(100, 0)
        Me.RdoIsNotDecryptDirectFromAddressDownload.Name = "RdoIsNotDecryptDirectFromAddressDownload"
        Me.RdoIsNotDecryptDirectFromAddressDownload.Size = New System.Drawing.Size(60, 18)
        Me.RdoIsNotDecryptDirectFromAddressDownload.TabIndex = 0
        Me.RdoIsNotDecryptDirectFromAddressDownload.TabStop = True
        Me.RdoIsNotDecryptDirectFromAddressDownload.Text = "غیرفعال"
        Me.RdoIsNotDecryptDirectFromAddressDownload.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoIsDecryptDirectFromAddressDownload
        '
        Me.RdoIsDecryptDirectFromAddressDownload.AutoSize = True
        Me.RdoIsDecryptDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsDecryptDirectFromAddressDownload.Location = New System.Drawing.Point(190, 0)
        Me.RdoIsDecryptDirectFromAddressDownload.Name = "RdoIsDecryptDirectFromAddressDownload"
        Me.RdoIsDecryptDirectFromAddressDownload.Size = New System.Drawing.Size(60, 18)
        Me.RdoIsDecryptDirectFromAddressDownload.TabIndex = 1
        Me.RdoIsDecryptDirectFromAddressDownload.TabStop = True
        Me.RdoIsDecryptDirectFromAddressDownload.Text = "فعال"
        Me.RdoIsDecryptDirectFromAddressDownload.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDecryptDirectFromAddressDownload
        '
        Me.LblDecryptDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptDirectFromAddressDownload.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptDirectFromAddressDownload.Name = "LblDecryptDirectFromAddressDownload"
        Me.LblDecryptDirectFromAddressDownload.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptDirectFromAddressDownload.TabIndex = 5
        Me.LblDecryptDirectFromAddressDownload.Text = "بازیابی شده:"
        '
        'TbpOne
        '
        Me.TbpOne.Controls.Add(Me.GrpNameOne)
        Me.TbpOne.Controls.Add(Me.GrpFamilyOne)
        Me.TbpOne.Controls.Add(Me.GrpPost)
        Me.TbpOne.Location = New System.Drawing.Point(1, 21)
        Me.TbpOne.Name = "TbpOne"
        Me.TbpOne.Size = New System.Drawing.Size(986, 434)
        Me.TbpOne.TabStop = True
        Me.TbpOne.Text = "تایید کننده اول فرم 580"
        '
        'GrpNameOne
        '
        Me.GrpNameOne.BackColor = System.Drawing.Color.Transparent
        Me.GrpNameOne.Controls.Add(Me.TxtReferenceNameOne)
        Me.GrpNameOne.Controls.Add(Me.LblReferenceNameOne)
        Me.GrpNameOne.Controls.Add(Me.TxtEncryptNameOne)
        Me.GrpNameOne.Controls.Add(Me.LblEncryptNameOne)
        Me.GrpNameOne.Controls.Add(Me.TxtDecryptNameOne)
        Me.GrpNameOne.Controls.Add(Me.LblDecryptNameOne)
        Me.GrpNameOne.Location = New System.Drawing.Point(498, 6)
        Me.GrpNameOne.Name = "GrpNameOne"
        Me.GrpNameOne.Size = New System.Drawing.Size(482, 102)
        Me.GrpNameOne.TabIndex = 0
        Me.GrpNameOne.Text = "نام"
        Me.GrpNameOne.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceNameOne
        '
        Me.TxtReferenceNameOne.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceNameOne.Name = "TxtReferenceNameOne"
        Me.TxtReferenceNameOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceNameOne.TabIndex = 0
        Me.TxtReferenceNameOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceNameOne
        '
        Me.LblReferenceNameOne.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceNameOne.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceNameOne.Name = "LblReferenceNameOne"
        Me.LblReferenceNameOne.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceNameOne.TabIndex = 1
        Me.LblReferenceNameOne.Text = "نام :"
        '
        'TxtEncryptNameOne
        '
        Me.TxtEncryptNameOne.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptNameOne.Name = "TxtEncryptNameOne"
        Me.TxtEncryptNameOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptNameOne.TabIndex = 2
        Me.TxtEncryptNameOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptNameOne
        '
        Me.LblEncryptNameOne.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptNameOne.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptNameOne.Name = "LblEncryptNameOne"
        Me.LblEncryptNameOne.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptNameOne.TabIndex = 3
        Me.LblEncryptNameOne.Text = "رمز شده:"
        '
        'TxtDecryptNameOne
        '
        Me.TxtDecryptNameOne.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptNameOne.Name = "TxtDecryptNameOne"
        Me.TxtDecryptNameOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptNameOne.TabIndex = 4
        Me.TxtDecryptNameOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptNameOne
        '
        Me.LblDecryptNameOne.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptNameOne.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptNameOne.Name = "LblDecryptNameOne"
        Me.LblDecryptNameOne.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptNameOne.TabIndex = 5
        Me.LblDecryptNameOne.Text = "بازیابی شده:"
        '
        'GrpFamilyOne
        '
        Me.GrpFamilyOne.BackColor = System.Drawing.Color.Transparent
        Me.GrpFamilyOne.Controls.Add(Me.TxtReferenceFamilyOne)
        Me.GrpFamilyOne.Controls.Add(Me.LblReferenceFamilyOne)
        Me.GrpFamilyOne.Controls.Add(Me.TxtEncryptFamilyOne)
        Me.GrpFamilyOne.Controls.Add(Me.LblEncryptFamilyOne)
        Me.GrpFamilyOne.Controls.Add(Me.TxtDecryptFamilyOne)
        Me.GrpFamilyOne.Controls.Add(Me.LblDecryptFamilyOne)
        Me.GrpFamilyOne.Location = New System.Drawing.Point(8, 6)
        Me.GrpFamilyOne.Name = "GrpFamilyOne"
        Me.GrpFamilyOne.Size = New System.Drawing.Size(482, 102)
        Me.GrpFamilyOne.TabIndex = 1
        Me.GrpFamilyOne.Text = "نام خانوادگی"
        Me.GrpFamilyOne.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceFamilyOne
        '
        Me.TxtReferenceFamilyOne.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceFamilyOne.Name = "TxtReferenceFamilyOne"
        Me.TxtReferenceFamilyOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceFamilyOne.TabIndex = 0
        Me.TxtReferenceFamilyOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceFamilyOne
        '
        Me.LblReferenceFamilyOne.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceFamilyOne.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceFamilyOne.Name = "LblReferenceFamilyOne"
        Me.LblReferenceFamilyOne.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceFamilyOne.TabIndex = 1
        Me.LblReferenceFamilyOne.Text = "نام خانوادگی :"
        '
        'TxtEncryptFamilyOne
        '
        Me.TxtEncryptFamilyOne.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptFamilyOne.Name = "TxtEncryptFamilyOne"
        Me.TxtEncryptFamilyOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptFamilyOne.TabIndex = 2
        Me.TxtEncryptFamilyOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptFamilyOne
        '
        Me.LblEncryptFamilyOne.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptFamilyOne.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptFamilyOne.Name = "LblEncryptFamilyOne"
        Me.LblEncryptFamilyOne.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptFamilyOne.TabIndex = 3
        Me.LblEncryptFamilyOne.Text = "رمز شده:"
        '
        'TxtDecryptFamilyOne
        '
        Me.TxtDecryptFamilyOne.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptFamilyOne.Name = "TxtDecryptFamilyOne"
        Me.TxtDecryptFamilyOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptFamilyOne.TabIndex = 4
        Me.TxtDecryptFamilyOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptFamilyOne
        '
        Me.LblDecryptFamilyOne.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptFamilyOne.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptFamilyOne.Name = "LblDecryptFamilyOne"
        Me.LblDecryptFamilyOne.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptFamilyOne.TabIndex = 5
        Me.LblDecryptFamilyOne.Text = "بازیابی شده:"
        '
        'GrpPost
        '
        Me.GrpPost.BackColor = System.Drawing.Color.Transparent
        Me.GrpPost.Controls.Add(Me.TxtReferencePostOne)
        Me.GrpPost.Controls.Add(Me.LblReferencePostOne)
        Me.GrpPost.Controls.Add(Me.TxtEncryptPostOne)
        Me.GrpPost.Controls.Add(Me.LblEncryptPostOne)
        Me.GrpPost.Controls.Add(Me.TxtDecryptPostOne)
        Me.GrpPost.Controls.Add(Me.LblDecryptPostOne)
        Me.GrpPost.Location = New System.Drawing.Point(498, 112)
        Me.GrpPost.Name = "GrpPost"
        Me.GrpPost.Size = New System.Drawing.Size(482, 102)
        Me.GrpPost.TabIndex = 2
        Me.GrpPost.Text = "پست"
        Me.GrpPost.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferencePostOne
        '
        Me.TxtReferencePostOne.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferencePostOne.Name = "TxtReferencePostOne"
        Me.TxtReferencePostOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferencePostOne.TabIndex = 0
        Me.TxtReferencePostOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferencePostOne
        '
        Me.LblReferencePostOne.BackColor = System.Drawing.Color.Transparent
        Me.LblReferencePostOne.Location = New System.Drawing.Point(276, 20)
        Me.LblReferencePostOne.Name = "LblReferencePostOne"
        Me.LblReferencePostOne.Size = New System.Drawing.Size(200, 13)
        Me.LblReferencePostOne.TabIndex = 1
        Me.LblReferencePostOne.Text = "پست :"
        '
        'TxtEncryptPostOne
        '
        Me.TxtEncryptPostOne.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptPostOne.Name = "TxtEncryptPostOne"
        Me.TxtEncryptPostOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptPostOne.TabIndex = 2
        Me.TxtEncryptPostOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptPostOne
        '
        Me.LblEncryptPostOne.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptPostOne.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptPostOne.Name = "LblEncryptPostOne"
        Me.LblEncryptPostOne.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptPostOne.TabIndex = 3
        Me.LblEncryptPostOne.Text = "رمز شده:"
        '
        'TxtDecryptPostOne
        '
        Me.TxtDecryptPostOne.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptPostOne.Name = "TxtDecryptPostOne"
        Me.TxtDecryptPostOne.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptPostOne.TabIndex = 4
        Me.TxtDecryptPostOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptPostOne
        '
        Me.LblDecryptPostOne.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptPostOne.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptPostOne.Name = "LblDecryptPostOne"
        Me.LblDecryptPostOne.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptPostOne.TabIndex = 5
        Me.LblDecryptPostOne.Text = "بازیابی شده:"
        '
        'TbpTwo
        '
        Me.TbpTwo.Controls.Add(Me.UiGroupBox3)
        Me.TbpTwo.Controls.Add(Me.UiGroupBox2)
        Me.TbpTwo.Controls.Add(Me.UiGroupBox1)
        Me.TbpTwo.Location = New System.Drawing.Point(1, 21)
        Me.TbpTwo.Name = "TbpTwo"
        Me.TbpTwo.Size = New System.Drawing.Size(986, 434)
        Me.TbpTwo.TabStop = True
        Me.TbpTwo.Text = "تایید کننده دوم فرم 580"
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox3.Controls.Add(Me.TxtReferenceNameTwo)
        Me.UiGroupBox3.Controls.Add(Me.LblReferenceNameTwo)
        Me.UiGroupBox3.Controls.Add(Me.TxtEncryptNameTwo)
        Me.UiGroupBox3.Controls.Add(Me.LblEncryptNameTwo)
        Me.UiGroupBox3.Controls.Add(Me.TxtDecryptNameTwo)
        Me.UiGroupBox3.Controls.Add(Me.LblDecryptNameTwo)
        Me.UiGroupBox3.Location = New System.Drawing.Point(498, 6)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox3.TabIndex = 0
        Me.UiGroupBox3.Text = "نام"
        Me.UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceNameTwo
        '
        Me.TxtReferenceNameTwo.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceNameTwo.Name = "TxtReferenceNameTwo"
        Me.TxtReferenceNameTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceNameTwo.TabIndex = 0
        Me.TxtReferenceNameTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceNameTwo
        '
        Me.LblReferenceNameTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceNameTwo.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceNameTwo.Name = "LblReferenceNameTwo"
        Me.LblReferenceNameTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceNameTwo.TabIndex = 1
        Me.LblReferenceNameTwo.Text = "نام :"
        '
        'TxtEncryptNameTwo
        '
        Me.TxtEncryptNameTwo.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptNameTwo.Name = "TxtEncryptNameTwo"
        Me.TxtEncryptNameTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptNameTwo.TabIndex = 2
        Me.TxtEncryptNameTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptNameTwo
        '
        Me.LblEncryptNameTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptNameTwo.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptNameTwo.Name = "LblEncryptNameTwo"
        Me.LblEncryptNameTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptNameTwo.TabIndex = 3
        Me.LblEncryptNameTwo.Text = "رمز شده:"
        '
        'TxtDecryptNameTwo
        '
        Me.TxtDecryptNameTwo.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptNameTwo.Name = "TxtDecryptNameTwo"
        Me.TxtDecryptNameTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptNameTwo.TabIndex = 4
        Me.TxtDecryptNameTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptNameTwo
        '
        Me.LblDecryptNameTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptNameTwo.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptNameTwo.Name = "LblDecryptNameTwo"
        Me.LblDecryptNameTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptNameTwo.TabIndex = 5
        Me.LblDecryptNameTwo.Text = "بازیابی شده:"
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox2.Controls.Add(Me.TxtReferenceFamilyTwo)
        Me.UiGroupBox2.Controls.Add(Me.LblReferenceFamilyTwo)
        Me.UiGroupBox2.Controls.Add(Me.TxtEncryptFamilyTwo)
        Me.UiGroupBox2.Controls.Add(Me.LblEncryptFamilyTwo)
        Me.UiGroupBox2.Controls.Add(Me.TxtDecryptFamilyTwo)
        Me.UiGroupBox2.Controls.Add(Me.LblDecryptFamilyTwo)
        Me.UiGroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox2.TabIndex = 1
        Me.UiGroupBox2.Text = "نام خانوادگی"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceFamilyTwo
        '
        Me.TxtReferenceFamilyTwo.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceFamilyTwo.Name = "TxtReferenceFamilyTwo"
        Me.TxtReferenceFamilyTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceFamilyTwo.TabIndex = 0
        Me.TxtReferenceFamilyTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceFamilyTwo
        '
        Me.LblReferenceFamilyTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceFamilyTwo.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceFamilyTwo.Name = "LblReferenceFamilyTwo"
        Me.LblReferenceFamilyTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceFamilyTwo.TabIndex = 1
        Me.LblReferenceFamilyTwo.Text = "نام خانوادگی :"
        '
        'TxtEncryptFamilyTwo
        '
        Me.TxtEncryptFamilyTwo.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptFamilyTwo.Name = "TxtEncryptFamilyTwo"
        Me.TxtEncryptFamilyTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptFamilyTwo.TabIndex = 2
        Me.TxtEncryptFamilyTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptFamilyTwo
        '
        Me.LblEncryptFamilyTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptFamilyTwo.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptFamilyTwo.Name = "LblEncryptFamilyTwo"
        Me.LblEncryptFamilyTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptFamilyTwo.TabIndex = 3
        Me.LblEncryptFamilyTwo.Text = "رمز شده:"
        '
        'TxtDecryptFamilyTwo
        '
        Me.TxtDecryptFamilyTwo.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptFamilyTwo.Name = "TxtDecryptFamilyTwo"
        Me.TxtDecryptFamilyTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptFamilyTwo.TabIndex = 4
        Me.TxtDecryptFamilyTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptFamilyTwo
        '
        Me.LblDecryptFamilyTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptFamilyTwo.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptFamilyTwo.Name = "LblDecryptFamilyTwo"
        Me.LblDecryptFamilyTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptFamilyTwo.TabIndex = 5
        Me.LblDecryptFamilyTwo.Text = "بازیابی شده:"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox1.Controls.Add(Me.TxtReferencePostTwo)
        Me.UiGroupBox1.Controls.Add(Me.LblReferencePostTwo)
        Me.UiGroupBox1.Controls.Add(Me.TxtEncryptPostTwo)
        Me.UiGroupBox1.Controls.Add(Me.LblEncryptPostTwo)
        Me.UiGroupBox1.Controls.Add(Me.TxtDecryptPostTwo)
        Me.UiGroupBox1.Controls.Add(Me.LblDecryptPostTwo)
        Me.UiGroupBox1.Location = New System.Drawing.Point(498, 112)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox1.TabIndex = 2
        Me.UiGroupBox1.Text = "پست"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferencePostTwo
        '
        Me.TxtReferencePostTwo.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferencePostTwo.Name = "TxtReferencePostTwo"
        Me.TxtReferencePostTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferencePostTwo.TabIndex = 0
        Me.TxtReferencePostTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferencePostTwo
        '
        Me.LblReferencePostTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblReferencePostTwo.Location = New System.Drawing.Point(276, 20)
        Me.LblReferencePostTwo.Name = "LblReferencePostTwo"
        Me.LblReferencePostTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblReferencePostTwo.TabIndex = 1
        Me.LblReferencePostTwo.Text = "پست :"
        '
        'TxtEncryptPostTwo
        '
        Me.TxtEncryptPostTwo.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptPostTwo.Name = "TxtEncryptPostTwo"
        Me.TxtEncryptPostTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptPostTwo.TabIndex = 2
        Me.TxtEncryptPostTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptPostTwo
        '
        Me.LblEncryptPostTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptPostTwo.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptPostTwo.Name = "LblEncryptPostTwo"
        Me.LblEncryptPostTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptPostTwo.TabIndex = 3
        Me.LblEncryptPostTwo.Text = "رمز شده:"
        '
        'TxtDecryptPostTwo
        '
        Me.TxtDecryptPostTwo.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptPostTwo.Name = "TxtDecryptPostTwo"
        Me.TxtDecryptPostTwo.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptPostTwo.TabIndex = 4
        Me.TxtDecryptPostTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptPostTwo
        '
        Me.LblDecryptPostTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptPostTwo.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptPostTwo.Name = "LblDecryptPostTwo"
        Me.LblDecryptPostTwo.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptPostTwo.TabIndex = 5
        Me.LblDecryptPostTwo.Text = "بازیابی شده:"
        '
        'TbpMisarele
        '
        Me.TbpMisarele.Controls.Add(Me.UiGroupBox6)
        Me.TbpMisarele.Controls.Add(Me.UiGroupBox5)
        Me.TbpMisarele.Controls.Add(Me.UiGroupBox4)
        Me.TbpMisarele.Location = New System.Drawing.Point(1, 21)
        Me.TbpMisarele.Name = "TbpMisarele"
        Me.TbpMisarele.Size = New System.Drawing.Size(986, 434)
        Me.TbpMisarele.TabStop = True
        Me.TbpMisarele.Text = "مسئول امور اداری"
        '
        'UiGroupBox6
        '
        Me.UiGroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox6.Controls.Add(Me.TxtReferenceNameMisarel)
        Me.UiGroupBox6.Controls.Add(Me.LblReferenceNameMisarel)
        Me.UiGroupBox6.Controls.Add(Me.TxtEncryptNameMisarel)
        Me.UiGroupBox6.Controls.Add(Me.LblEncryptNameMisarel)
        Me.UiGroupBox6.Controls.Add(Me.TxtDecryptNameMisarel)
        Me.UiGroupBox6.Controls.Add(Me.LblDecryptNameMisarel)
        Me.UiGroupBox6.Location = New System.Drawing.Point(498, 6)
        Me.UiGroupBox6.Name = "UiGroupBox6"
        Me.UiGroupBox6.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox6.TabIndex = 0
        Me.UiGroupBox6.Text = "نام"
        Me.UiGroupBox6.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceNameMisarel
        '
        Me.TxtReferenceNameMisarel.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceNameMisarel.Name = "TxtReferenceNameMisarel"
        Me.TxtReferenceNameMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceNameMisarel.TabIndex = 0
        Me.TxtReferenceNameMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceNameMisarel
        '
        Me.LblReferenceNameMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceNameMisarel.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceNameMisarel.Name = "LblReferenceNameMisarel"
        Me.LblReferenceNameMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceNameMisarel.TabIndex = 1
        Me.LblReferenceNameMisarel.Text = "نام :"
        '
        'TxtEncryptNameMisarel
        '
        Me.TxtEncryptNameMisarel.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptNameMisarel.Name = "TxtEncryptNameMisarel"
        Me.TxtEncryptNameMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptNameMisarel.TabIndex = 2
        Me.TxtEncryptNameMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptNameMisarel
        '
        Me.LblEncryptNameMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptNameMisarel.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptNameMisarel.Name = "LblEncryptNameMisarel"
        Me.LblEncryptNameMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptNameMisarel.TabIndex = 3
        Me.LblEncryptNameMisarel.Text = "رمز شده:"
        '
        'TxtDecryptNameMisarel
        '
        Me.TxtDecryptNameMisarel.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptNameMisarel.Name = "TxtDecryptNameMisarel"
        Me.TxtDecryptNameMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptNameMisarel.TabIndex = 4
        Me.TxtDecryptNameMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptNameMisarel
        '
        Me.LblDecryptNameMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptNameMisarel.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptNameMisarel.Name = "LblDecryptNameMisarel"
        Me.LblDecryptNameMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptNameMisarel.TabIndex = 5
        Me.LblDecryptNameMisarel.Text = "بازیابی شده:"
        '
        'UiGroupBox5
        '
        Me.UiGroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox5.Controls.Add(Me.TxtReferenceFamilyMisarel)
        Me.UiGroupBox5.Controls.Add(Me.LblReferenceFamilyMisarel)
        Me.UiGroupBox5.Controls.Add(Me.TxtEncryptFamilyMisarel)
        Me.UiGroupBox5.Controls.Add(Me.LblEncryptFamilyMisarel)
        Me.UiGroupBox5.Controls.Add(Me.TxtDecryptFamilyMisarel)
        Me.UiGroupBox5.Controls.Add(Me.LblDecryptFamilyMisarel)
        Me.UiGroupBox5.Location = New System.Drawing.Point(8, 6)
        Me.UiGroupBox5.Name = "UiGroupBox5"
        Me.UiGroupBox5.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox5.TabIndex = 1
        Me.UiGroupBox5.Text = "نام خانوادگی"
        Me.UiGroupBox5.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceFamilyMisarel
        '
        Me.TxtReferenceFamilyMisarel.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceFamilyMisarel.Name = "TxtReferenceFamilyMisarel"
        Me.TxtReferenceFamilyMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceFamilyMisarel.TabIndex = 0
        Me.TxtReferenceFamilyMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceFamilyMisarel
        '
        Me.LblReferenceFamilyMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceFamilyMisarel.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceFamilyMisarel.Name = "LblReferenceFamilyMisarel"
        Me.LblReferenceFamilyMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceFamilyMisarel.TabIndex = 1
        Me.LblReferenceFamilyMisarel.Text = "نام خانوادگی :"
        '
        'TxtEncryptFamilyMisarel
        '
        Me.TxtEncryptFamilyMisarel.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptFamilyMisarel.Name = "TxtEncryptFamilyMisarel"
        Me.TxtEncryptFamilyMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptFamilyMisarel.TabIndex = 2
        Me.TxtEncryptFamilyMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptFamilyMisarel
        '
        Me.LblEncryptFamilyMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptFamilyMisarel.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptFamilyMisarel.Name = "LblEncryptFamilyMisarel"
        Me.LblEncryptFamilyMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptFamilyMisarel.TabIndex = 3
        Me.LblEncryptFamilyMisarel.Text = "رمز شده:"
        '
        'TxtDecryptFamilyMisarel
        '
        Me.TxtDecryptFamilyMisarel.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptFamilyMisarel.Name = "TxtDecryptFamilyMisarel"
        Me.TxtDecryptFamilyMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptFamilyMisarel.TabIndex = 4
        Me.TxtDecryptFamilyMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptFamilyMisarel
        '
        Me.LblDecryptFamilyMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptFamilyMisarel.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptFamilyMisarel.Name = "LblDecryptFamilyMisarel"
        Me.LblDecryptFamilyMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptFamilyMisarel.TabIndex = 5
        Me.LblDecryptFamilyMisarel.Text = "بازیابی شده:"
        '
        'UiGroupBox4
        '
        Me.UiGroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox4.Controls.Add(Me.TxtReferencePostMisarel)
        Me.UiGroupBox4.Controls.Add(Me.LblReferencePostMisarel)
        Me.UiGroupBox4.Controls.Add(Me.TxtEncryptPostMisarel)
        Me.UiGroupBox4.Controls.Add(Me.LblEncryptPostMisarel)
        Me.UiGroupBox4.Controls.Add(Me.TxtDecryptPostMisarel)
        Me.UiGroupBox4.Controls.Add(Me.LblDecryptPostMisarel)
        Me.UiGroupBox4.Location = New System.Drawing.Point(498, 112)
        Me.UiGroupBox4.Name = "UiGroupBox4"
        Me.UiGroupBox4.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox4.TabIndex = 2
        Me.UiGroupBox4.Text = "پست"
        Me.UiGroupBox4.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferencePostMisarel
        '
        Me.TxtReferencePostMisarel.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferencePostMisarel.Name = "TxtReferencePostMisarel"
        Me.TxtReferencePostMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferencePostMisarel.TabIndex = 0
        Me.TxtReferencePostMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferencePostMisarel
        '
        Me.LblReferencePostMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblReferencePostMisarel.Location = New System.Drawing.Point(276, 20)
        Me.LblReferencePostMisarel.Name = "LblReferencePostMisarel"
        Me.LblReferencePostMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblReferencePostMisarel.TabIndex = 1
        Me.LblReferencePostMisarel.Text = "پست :"
        '
        'TxtEncryptPostMisarel
        '
        Me.TxtEncryptPostMisarel.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptPostMisarel.Name = "TxtEncryptPostMisarel"
        Me.TxtEncryptPostMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptPostMisarel.TabIndex = 2
        Me.TxtEncryptPostMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptPostMisarel
        '
        Me.LblEncryptPostMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptPostMisarel.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptPostMisarel.Name = "LblEncryptPostMisarel"
        Me.LblEncryptPostMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptPostMisarel.TabIndex = 3
        Me.LblEncryptPostMisarel.Text = "رمز شده:"
        '
        'TxtDecryptPostMisarel
        '
        Me.TxtDecryptPostMisarel.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptPostMisarel.Name = "TxtDecryptPostMisarel"
        Me.TxtDecryptPostMisarel.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptPostMisarel.TabIndex = 4
        Me.TxtDecryptPostMisarel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptPostMisarel
        '
        Me.LblDecryptPostMisarel.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptPostMisarel.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptPostMisarel.Name = "LblDecryptPostMisarel"
        Me.LblDecryptPostMisarel.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptPostMisarel.TabIndex = 5
        Me.LblDecryptPostMisarel.Text = "بازیابی شده:"
        '
        'TbpRiasat
        '
        Me.TbpRiasat.Controls.Add(Me.UiGroupBox9)
        Me.TbpRiasat.Controls.Add(Me.UiGroupBox8)
        Me.TbpRiasat.Controls.Add(Me.UiGroupBox7)
        Me.TbpRiasat.Location = New System.Drawing.Point(1, 21)
        Me.TbpRiasat.Name = "TbpRiasat"
        Me.TbpRiasat.Size = New System.Drawing.Size(986, 434)
        Me.TbpRiasat.TabStop = True
        Me.TbpRiasat.Text = "مدیر یا رئیس اداره"
        '
        'UiGroupBox9
        '
        Me.UiGroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox9.Controls.Add(Me.TxtReferenceNameRiasat)
        Me.UiGroupBox9.Controls.Add(Me.LblReferenceNameRiasat)
        Me.UiGroupBox9.Controls.Add(Me.TxtEncryptNameRiasat)
        Me.UiGroupBox9.Controls.Add(Me.LblEncryptNameRiasat)
        Me.UiGroupBox9.Controls.Add(Me.TxtDecryptNameRiasat)
        Me.UiGroupBox9.Controls.Add(Me.LblDecryptNameRiasat)
        Me.UiGroupBox9.Location = New System.Drawing.Point(498, 6)
        Me.UiGroupBox9.Name = "UiGroupBox9"
        Me.UiGroupBox9.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox9.TabIndex = 0
        Me.UiGroupBox9.Text = "نام"
        Me.UiGroupBox9.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceNameRiasat
        '
        Me.TxtReferenceNameRiasat.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceNameRiasat.Name = "TxtReferenceNameRiasat"
        Me.TxtReferenceNameRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceNameRiasat.TabIndex = 0
        Me.TxtReferenceNameRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceNameRiasat
        '
        Me.LblReferenceNameRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceNameRiasat.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceNameRiasat.Name = "LblReferenceNameRiasat"
        Me.LblReferenceNameRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceNameRiasat.TabIndex = 1
        Me.LblReferenceNameRiasat.Text = "نام :"
        '
        'TxtEncryptNameRiasat
        '
        Me.TxtEncryptNameRiasat.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptNameRiasat.Name = "TxtEncryptNameRiasat"
        Me.TxtEncryptNameRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptNameRiasat.TabIndex = 2
        Me.TxtEncryptNameRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptNameRiasat
        '
        Me.LblEncryptNameRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptNameRiasat.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptNameRiasat.Name = "LblEncryptNameRiasat"
        Me.LblEncryptNameRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptNameRiasat.TabIndex = 3
        Me.LblEncryptNameRiasat.Text = "رمز شده:"
        '
        'TxtDecryptNameRiasat
        '
        Me.TxtDecryptNameRiasat.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptNameRiasat.Name = "TxtDecryptNameRiasat"
        Me.TxtDecryptNameRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptNameRiasat.TabIndex = 4
        Me.TxtDecryptNameRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptNameRiasat
        '
        Me.LblDecryptNameRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptNameRiasat.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptNameRiasat.Name = "LblDecryptNameRiasat"
        Me.LblDecryptNameRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptNameRiasat.TabIndex = 5
        Me.LblDecryptNameRiasat.Text = "بازیابی شده:"
        '
        'UiGroupBox8
        '
        Me.UiGroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox8.Controls.Add(Me.TxtReferenceFamilyRiasat)
        Me.UiGroupBox8.Controls.Add(Me.LblReferenceFamilyRiasat)
        Me.UiGroupBox8.Controls.Add(Me.TxtEncryptFamilyRiasat)
        Me.UiGroupBox8.Controls.Add(Me.LblEncryptFamilyRiasat)
        Me.UiGroupBox8.Controls.Add(Me.TxtDecryptFamilyRiasat)
        Me.UiGroupBox8.Controls.Add(Me.LblDecryptFamilyRiasat)
        Me.UiGroupBox8.Location = New System.Drawing.Point(8, 6)
        Me.UiGroupBox8.Name = "UiGroupBox8"
        Me.UiGroupBox8.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox8.TabIndex = 1
        Me.UiGroupBox8.Text = "نام خانوادگی"
        Me.UiGroupBox8.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferenceFamilyRiasat
        '
        Me.TxtReferenceFamilyRiasat.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferenceFamilyRiasat.Name = "TxtReferenceFamilyRiasat"
        Me.TxtReferenceFamilyRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferenceFamilyRiasat.TabIndex = 0
        Me.TxtReferenceFamilyRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceFamilyRiasat
        '
        Me.LblReferenceFamilyRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceFamilyRiasat.Location = New System.Drawing.Point(276, 20)
        Me.LblReferenceFamilyRiasat.Name = "LblReferenceFamilyRiasat"
        Me.LblReferenceFamilyRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblReferenceFamilyRiasat.TabIndex = 1
        Me.LblReferenceFamilyRiasat.Text = "نام خانوادگی :"
        '
        'TxtEncryptFamilyRiasat
        '
        Me.TxtEncryptFamilyRiasat.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptFamilyRiasat.Name = "TxtEncryptFamilyRiasat"
        Me.TxtEncryptFamilyRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptFamilyRiasat.TabIndex = 2
        Me.TxtEncryptFamilyRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptFamilyRiasat
        '
        Me.LblEncryptFamilyRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptFamilyRiasat.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptFamilyRiasat.Name = "LblEncryptFamilyRiasat"
        Me.LblEncryptFamilyRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptFamilyRiasat.TabIndex = 3
        Me.LblEncryptFamilyRiasat.Text = "رمز شده:"
        '
        'TxtDecryptFamilyRiasat
        '
        Me.TxtDecryptFamilyRiasat.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptFamilyRiasat.Name = "TxtDecryptFamilyRiasat"
        Me.TxtDecryptFamilyRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptFamilyRiasat.TabIndex = 4
        Me.TxtDecryptFamilyRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptFamilyRiasat
        '
        Me.LblDecryptFamilyRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptFamilyRiasat.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptFamilyRiasat.Name = "LblDecryptFamilyRiasat"
        Me.LblDecryptFamilyRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptFamilyRiasat.TabIndex = 5
        Me.LblDecryptFamilyRiasat.Text = "بازیابی شده:"
        '
        'UiGroupBox7
        '
        Me.UiGroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox7.Controls.Add(Me.TxtReferencePostRiasat)
        Me.UiGroupBox7.Controls.Add(Me.LblReferencePostRiasat)
        Me.UiGroupBox7.Controls.Add(Me.TxtEncryptPostRiasat)
        Me.UiGroupBox7.Controls.Add(Me.LblEncryptPostRiasat)
        Me.UiGroupBox7.Controls.Add(Me.TxtDecryptPostRiasat)
        Me.UiGroupBox7.Controls.Add(Me.LblDecryptPostRiasat)
        Me.UiGroupBox7.Location = New System.Drawing.Point(498, 112)
        Me.UiGroupBox7.Name = "UiGroupBox7"
        Me.UiGroupBox7.Size = New System.Drawing.Size(482, 102)
        Me.UiGroupBox7.TabIndex = 2
        Me.UiGroupBox7.Text = "پست"
        Me.UiGroupBox7.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtReferencePostRiasat
        '
        Me.TxtReferencePostRiasat.Location = New System.Drawing.Point(8, 16)
        Me.TxtReferencePostRiasat.Name = "TxtReferencePostRiasat"
        Me.TxtReferencePostRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtReferencePostRiasat.TabIndex = 0
        Me.TxtReferencePostRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferencePostRiasat
        '
        Me.LblReferencePostRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblReferencePostRiasat.Location = New System.Drawing.Point(276, 20)
        Me.LblReferencePostRiasat.Name = "LblReferencePostRiasat"
        Me.LblReferencePostRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblReferencePostRiasat.TabIndex = 1
        Me.LblReferencePostRiasat.Text = "پست :"
        '
        'TxtEncryptPostRiasat
        '
        Me.TxtEncryptPostRiasat.Location = New System.Drawing.Point(8, 43)
        Me.TxtEncryptPostRiasat.Name = "TxtEncryptPostRiasat"
        Me.TxtEncryptPostRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtEncryptPostRiasat.TabIndex = 2
        Me.TxtEncryptPostRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEncryptPostRiasat
        '
        Me.LblEncryptPostRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblEncryptPostRiasat.Location = New System.Drawing.Point(276, 47)
        Me.LblEncryptPostRiasat.Name = "LblEncryptPostRiasat"
        Me.LblEncryptPostRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblEncryptPostRiasat.TabIndex = 3
        Me.LblEncryptPostRiasat.Text = "رمز شده:"
        '
        'TxtDecryptPostRiasat
        '
        Me.TxtDecryptPostRiasat.Location = New System.Drawing.Point(8, 70)
        Me.TxtDecryptPostRiasat.Name = "TxtDecryptPostRiasat"
        Me.TxtDecryptPostRiasat.Size = New System.Drawing.Size(262, 21)
        Me.TxtDecryptPostRiasat.TabIndex = 4
        Me.TxtDecryptPostRiasat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDecryptPostRiasat
        '
        Me.LblDecryptPostRiasat.BackColor = System.Drawing.Color.Transparent
        Me.LblDecryptPostRiasat.Location = New System.Drawing.Point(276, 74)
        Me.LblDecryptPostRiasat.Name = "LblDecryptPostRiasat"
        Me.LblDecryptPostRiasat.Size = New System.Drawing.Size(200, 13)
        Me.LblDecryptPostRiasat.TabIndex = 5
        Me.LblDecryptPostRiasat.Text = "بازیابی شده:"
        '
        'CmbMantaghe
        '
        Me.CmbMantaghe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMantaghe.Location = New System.Drawing.Point(15, 14)
        Me.CmbMantaghe.Name = "CmbMantaghe"
        Me.CmbMantaghe.Size = New System.Drawing.Size(916, 21)
        Me.CmbMantaghe.TabIndex = 1
        Me.CmbMantaghe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblMantaghe
        '
        Me.LblMantaghe.BackColor = System.Drawing.Color.Transparent
        Me.LblMantaghe.Location = New System.Drawing.Point(937, 18)
        Me.LblMantaghe.Name = "LblMantaghe"
        Me.LblMantaghe.Size = New System.Drawing.Size(41, 13)
        Me.LblMantaghe.TabIndex = 2
        Me.LblMantaghe.Text = "منطقه:"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(109, 508)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 3
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.Location = New System.Drawing.Point(190, 508)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.Size = New System.Drawing.Size(75, 23)
        Me.BtnRetry.TabIndex = 4
        Me.BtnRetry.Text = "بازنشانی"
        Me.BtnRetry.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(28, 508)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'FrmInsertLicenseKey_For_Site
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(994, 538)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertLicenseKey_For_Site"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.OfMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrpField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpField.ResumeLayout(False)
        CType(Me.TbpSoftwareVersion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSoftwareVersion.ResumeLayout(False)
        CType(Me.GrpRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRegion.ResumeLayout(False)
        Me.GrpRegion.PerformLayout()
        CType(Me.GrpComuterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpComuterName.ResumeLayout(False)
        Me.GrpComuterName.PerformLayout()
        CType(Me.GrpIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpIP.ResumeLayout(False)
        Me.GrpIP.PerformLayout()
        CType(Me.GrpEndDateLicense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpEndDateLicense.ResumeLayout(False)
        Me.GrpEndDateLicense.PerformLayout()
        CType(Me.GrpDate_Max, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDate_Max.ResumeLayout(False)
        Me.GrpDate_Max.PerformLayout()
        CType(Me.GrpDate_Max_For_Edition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDate_Max_For_Edition.ResumeLayout(False)
        Me.GrpDate_Max_For_Edition.PerformLayout()
        CType(Me.GrpTypeDataBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTypeDataBase.ResumeLayout(False)
        Me.GrpTypeDataBase.PerformLayout()
        CType(Me.GrpIS_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpIS_Main.ResumeLayout(False)
        Me.GrpIS_Main.PerformLayout()
        CType(Me.GrpMaxValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMaxValue.ResumeLayout(False)
        Me.GrpMaxValue.PerformLayout()
        CType(Me.GrpRelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRelation.ResumeLayout(False)
        Me.GrpRelation.PerformLayout()
        CType(Me.GrpVersionSoftware, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpVersionSoftware.ResumeLayout(False)
        Me.GrpVersionSoftware.PerformLayout()
        CType(Me.GrpCaptionVersionSoftware, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCaptionVersionSoftware.ResumeLayout(False)
        Me.GrpCaptionVersionSoftware.PerformLayout()
        CType(Me.GrpAddressDownloadSoftwareOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAddressDownloadSoftwareOne.ResumeLayout(False)
        Me.GrpAddressDownloadSoftwareOne.PerformLayout()
        CType(Me.GrpAddressDownloadSoftwareُصخ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAddressDownloadSoftwareُصخ.ResumeLayout(False)
        Me.GrpAddressDownloadSoftwareُصخ.PerformLayout()
        CType(Me.GrpAddressDownloadReportOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAddressDownloadReportOne.ResumeLayout(False)
        Me.GrpAddressDownloadReportOne.PerformLayout()
        CType(Me.UiGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox11.ResumeLayout(False)
        Me.UiGroupBox11.PerformLayout()
        CType(Me.GrpDirectFromAddressDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDirectFromAddressDownload.ResumeLayout(False)
        Me.GrpDirectFromAddressDownload.PerformLayout()
        CType(Me.UiGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox10.ResumeLayout(False)
        Me.UiGroupBox10.PerformLayout()
        CType(Me.UiGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox12.ResumeLayout(False)
        Me.UiGroupBox12.PerformLayout()
        CType(Me.GrpNameOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNameOne.ResumeLayout(False)
        Me.GrpNameOne.PerformLayout()
        CType(Me.GrpFamilyOne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFamilyOne.ResumeLayout(False)
        Me.GrpFamilyOne.PerformLayout()
        CType(Me.GrpPost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPost.ResumeLayout(False)
        Me.GrpPost.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox6.ResumeLayout(False)
        Me.UiGroupBox6.PerformLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox5.ResumeLayout(False)
        Me.UiGroupBox5.PerformLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox4.ResumeLayout(False)
        Me.UiGroupBox4.PerformLayout()
        CType(Me.UiGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox9.ResumeLayout(False)
        Me.UiGroupBox9.PerformLayout()
        CType(Me.UiGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox8.ResumeLayout(False)
        Me.UiGroupBox8.PerformLayout()
        CType(Me.UiGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox7.ResumeLayout(False)
        Me.UiGroupBox7.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpMain.ResumeLayout(False)
        Me.TbpDataBase.ResumeLayout(False)
        Me.UiTabPage3.ResumeLayout(False)
        Me.TbpOne.ResumeLayout(False)
        Me.TbpTwo.ResumeLayout(False)
        Me.TbpMisarele.ResumeLayout(False)
        Me.TbpRiasat.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OfMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents TxtReferenceNameComputer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CmbMantaghe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblReferenceNameComputer As System.Windows.Forms.Label
    Friend WithEvents LblMantaghe As System.Windows.Forms.Label
    Friend WithEvents TxtReferenceIP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceIP As System.Windows.Forms.Label
    Friend WithEvents TxtReferenceVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents LblReferenceEndDateLicense As System.Windows.Forms.Label
    Friend WithEvents TxtReferenceEndDateLicense As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents NumReferenceMaxValue As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblReferenceMaxValue As System.Windows.Forms.Label
    Friend WithEvents GrpRegion As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CmbReferenceTypeDataBase As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbReferenceRegion As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblReferenceTypeDataBase As System.Windows.Forms.Label
    Friend WithEvents LblReferenceRegion As System.Windows.Forms.Label
    Friend WithEvents LblEncryptRegion As System.Windows.Forms.Label
    Friend WithEvents TxtEncryptRegion As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblDecryptRegion As System.Windows.Forms.Label
    Friend WithEvents GrpComuterName As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptNameComputer As System.Windows.Forms.Label
    Friend WithEvents LblEncryptNameComputer As System.Windows.Forms.Label
    Friend WithEvents TxtDecryptNameComputer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtEncryptNameComputer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpIP As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptIP As System.Windows.Forms.Label
    Friend WithEvents LblEncryptIP As System.Windows.Forms.Label
    Friend WithEvents TxtDecryptIP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtEncryptIP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpEndDateLicense As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptEndDateLicense As System.Windows.Forms.Label
    Friend WithEvents LblEncryptEndDateLicense As System.Windows.Forms.Label
    Friend WithEvents TxtEncryptEndDateLicense As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpVersionSoftware As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents LblEncryptVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents TxtDecryptVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtEncryptVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpMaxValue As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptMaxValue As System.Windows.Forms.Label
    Friend WithEvents LblEncryptMaxValue As System.Windows.Forms.Label
    Friend WithEvents TxtEncryptMaxValue As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpTypeDataBase As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptTypeDataBase As System.Windows.Forms.Label
    Friend WithEvents LblEncryptTypeDataBase As System.Windows.Forms.Label
    Friend WithEvents TxtEncryptTypeDataBase As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GrpIS_Main As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblDecryptIS_Main As System.Windows.Forms.Label
    Friend WithEvents LblEncryptIS_Main As System.Windows.Forms.Label
    Friend WithEvents TxtEncryptIS_Main As Janus.Windows.GridEX.EditControls.EditBox
End Class
