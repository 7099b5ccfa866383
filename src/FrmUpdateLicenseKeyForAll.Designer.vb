<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdateLicenseKeyForAll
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
        Me.TxtVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceVersionSoftware = New System.Windows.Forms.Label
        Me.TxtCaptionVersionSoftware = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblCaptionVersionSoftware = New System.Windows.Forms.Label
        Me.TxtAddressDownloadSoftwareOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblAddressDownloadSoftwareOne = New System.Windows.Forms.Label
        Me.TxtAddressDownloadSoftwareTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblAddressDownloadSoftwareTwo = New System.Windows.Forms.Label
        Me.TxtAddressDownloadReportOne = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblAddressDownloadReportOne = New System.Windows.Forms.Label
        Me.TxtAddressDownloadReportTwo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblAddressDownloadReportTwo = New System.Windows.Forms.Label
        Me.TxtEndDateLicense = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblEndDateLicense = New System.Windows.Forms.Label
        Me.TxtDate_Max = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblDate_Max = New System.Windows.Forms.Label
        Me.TxtDate_Max_For_Edition = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.LblDate_Max_For_Edition = New System.Windows.Forms.Label
        Me.TxtMaxValue = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceMaxValue = New System.Windows.Forms.Label
        Me.TxtIS_Main = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblReferenceIS_Main = New System.Windows.Forms.Label
        Me.TxtRelation = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblRelation = New System.Windows.Forms.Label
        Me.RdoIsDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoIsNotDirectFromAddressDownload = New Janus.Windows.EditControls.UIRadioButton
        Me.LblDirectFromAddressDownload = New System.Windows.Forms.Label
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GrpBack.Controls.Add(Me.TxtVersionSoftware)
        Me.GrpBack.Controls.Add(Me.LblReferenceVersionSoftware)
        Me.GrpBack.Controls.Add(Me.TxtCaptionVersionSoftware)
        Me.GrpBack.Controls.Add(Me.LblCaptionVersionSoftware)
        Me.GrpBack.Controls.Add(Me.TxtAddressDownloadSoftwareOne)
        Me.GrpBack.Controls.Add(Me.LblAddressDownloadSoftwareOne)
        Me.GrpBack.Controls.Add(Me.TxtAddressDownloadSoftwareTwo)
        Me.GrpBack.Controls.Add(Me.LblAddressDownloadSoftwareTwo)
        Me.GrpBack.Controls.Add(Me.TxtAddressDownloadReportOne)
        Me.GrpBack.Controls.Add(Me.LblAddressDownloadReportOne)
        Me.GrpBack.Controls.Add(Me.TxtAddressDownloadReportTwo)
        Me.GrpBack.Controls.Add(Me.LblAddressDownloadReportTwo)
        Me.GrpBack.Controls.Add(Me.TxtEndDateLicense)
        Me.GrpBack.Controls.Add(Me.LblEndDateLicense)
        Me.GrpBack.Controls.Add(Me.TxtDate_Max)
        Me.GrpBack.Controls.Add(Me.LblDate_Max)
        Me.GrpBack.Controls.Add(Me.TxtDate_Max_For_Edition)
        Me.GrpBack.Controls.Add(Me.LblDate_Max_For_Edition)
        Me.GrpBack.Controls.Add(Me.TxtMaxValue)
        Me.GrpBack.Controls.Add(Me.LblReferenceMaxValue)
        Me.GrpBack.Controls.Add(Me.TxtIS_Main)
        Me.GrpBack.Controls.Add(Me.LblReferenceIS_Main)
        Me.GrpBack.Controls.Add(Me.TxtRelation)
        Me.GrpBack.Controls.Add(Me.LblRelation)
        Me.GrpBack.Controls.Add(Me.RdoIsDirectFromAddressDownload)
        Me.GrpBack.Controls.Add(Me.RdoIsNotDirectFromAddressDownload)
        Me.GrpBack.Controls.Add(Me.LblDirectFromAddressDownload)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(560, 417)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'TxtVersionSoftware
        '
        Me.TxtVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVersionSoftware.Location = New System.Drawing.Point(200, 12)
        Me.TxtVersionSoftware.MaxLength = 50
        Me.TxtVersionSoftware.Name = "TxtVersionSoftware"
        Me.TxtVersionSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVersionSoftware.Size = New System.Drawing.Size(120, 21)
        Me.TxtVersionSoftware.TabIndex = 0
        Me.TxtVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceVersionSoftware
        '
        Me.LblReferenceVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceVersionSoftware.AutoSize = True
        Me.LblReferenceVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceVersionSoftware.Location = New System.Drawing.Point(330, 16)
        Me.LblReferenceVersionSoftware.Name = "LblReferenceVersionSoftware"
        Me.LblReferenceVersionSoftware.Size = New System.Drawing.Size(150, 13)
        Me.LblReferenceVersionSoftware.TabIndex = 100
        Me.LblReferenceVersionSoftware.Text = "نگارش مجاز:"
        '
        'TxtCaptionVersionSoftware
        '
        Me.TxtCaptionVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCaptionVersionSoftware.Location = New System.Drawing.Point(20, 40)
        Me.TxtCaptionVersionSoftware.MaxLength = 4000
        Me.TxtCaptionVersionSoftware.Name = "TxtCaptionVersionSoftware"
        Me.TxtCaptionVersionSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCaptionVersionSoftware.Size = New System.Drawing.Size(300, 21)
        Me.TxtCaptionVersionSoftware.TabIndex = 1
        Me.TxtCaptionVersionSoftware.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblCaptionVersionSoftware
        '
        Me.LblCaptionVersionSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCaptionVersionSoftware.AutoSize = True
        Me.LblCaptionVersionSoftware.BackColor = System.Drawing.Color.Transparent
        Me.LblCaptionVersionSoftware.Location = New System.Drawing.Point(330, 44)
        Me.LblCaptionVersionSoftware.Name = "LblCaptionVersionSoftware"
        Me.LblCaptionVersionSoftware.Size = New System.Drawing.Size(150, 13)
        Me.LblCaptionVersionSoftware.TabIndex = 101
        Me.LblCaptionVersionSoftware.Text = "توضیحات تکمیلی :"
        '
        'TxtAddressDownloadSoftwareOne
        '
        Me.TxtAddressDownloadSoftwareOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadSoftwareOne.Location = New System.Drawing.Point(20, 68)
        Me.TxtAddressDownloadSoftwareOne.MaxLength = 4000
        Me.TxtAddressDownloadSoftwareOne.Name = "TxtAddressDownloadSoftwareOne"
        Me.TxtAddressDownloadSoftwareOne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAddressDownloadSoftwareOne.Size = New System.Drawing.Size(300, 21)
        Me.TxtAddressDownloadSoftwareOne.TabIndex = 2
        Me.TxtAddressDownloadSoftwareOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblAddressDownloadSoftwareOne
        '
        Me.LblAddressDownloadSoftwareOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadSoftwareOne.AutoSize = True
        Me.LblAddressDownloadSoftwareOne.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadSoftwareOne.Location = New System.Drawing.Point(330, 72)
        Me.LblAddressDownloadSoftwareOne.Name = "LblAddressDownloadSoftwareOne"
        Me.LblAddressDownloadSoftwareOne.Size = New System.Drawing.Size(150, 13)
        Me.LblAddressDownloadSoftwareOne.TabIndex = 102
        Me.LblAddressDownloadSoftwareOne.Text = "اولین آدرس دانلود نگارش:"
        '
        'TxtAddressDownloadSoftwareTwo
        '
        Me.TxtAddressDownloadSoftwareTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(20, 96)
        Me.TxtAddressDownloadSoftwareTwo.MaxLength = 4000
        Me.TxtAddressDownloadSoftwareTwo.Name = "TxtAddressDownloadSoftwareTwo"
        Me.TxtAddressDownloadSoftwareTwo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(300, 21)
        Me.TxtAddressDownloadSoftwareTwo.TabIndex = 3
        Me.TxtAddressDownloadSoftwareTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblAddressDownloadSoftwareTwo
        '
        Me.LblAddressDownloadSoftwareTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadSoftwareTwo.AutoSize = True
        Me.LblAddressDownloadSoftwareTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadSoftwareTwo.Location = New System.Drawing.Point(330, 100)
        Me.LblAddressDownloadSoftwareTwo.Name = "LblAddressDownloadSoftwareTwo"
        Me.LblAddressDownloadSoftwareTwo.Size = New System.Drawing.Size(150, 13)
        Me.LblAddressDownloadSoftwareTwo.TabIndex = 103
        Me.LblAddressDownloadSoftwareTwo.Text = "دومین آدرس دانلود نگارش:"
        '
        'TxtAddressDownloadReportOne
        '
        Me.TxtAddressDownloadReportOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadReportOne.Location = New System.Drawing.Point(20, 124)
        Me.TxtAddressDownloadReportOne.MaxLength = 4000
        Me.TxtAddressDownloadReportOne.Name = "TxtAddressDownloadReportOne"
        Me.TxtAddressDownloadReportOne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAddressDownloadReportOne.Size = New System.Drawing.Size(300, 21)
        Me.TxtAddressDownloadReportOne.TabIndex = 4
        Me.TxtAddressDownloadReportOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblAddressDownloadReportOne
        '
        Me.LblAddressDownloadReportOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadReportOne.AutoSize = True
        Me.LblAddressDownloadReportOne.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadReportOne.Location = New System.Drawing.Point(330, 128)
        Me.LblAddressDownloadReportOne.Name = "LblAddressDownloadReportOne"
        Me.LblAddressDownloadReportOne.Size = New System.Drawing.Size(150, 13)
        Me.LblAddressDownloadReportOne.TabIndex = 104
        Me.LblAddressDownloadReportOne.Text = "اولین آدرس دانلود گزارش ها:"
        '
        'TxtAddressDownloadReportTwo
        '
        Me.TxtAddressDownloadReportTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddressDownloadReportTwo.Location = New System.Drawing.Point(20, 152)
        Me.TxtAddressDownloadReportTwo.MaxLength = 4000
        Me.TxtAddressDownloadReportTwo.Name = "TxtAddressDownloadReportTwo"
        Me.TxtAddressDownloadReportTwo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAddressDownloadReportTwo.Size = New System.Drawing.Size(300, 21)
        Me.TxtAddressDownloadReportTwo.TabIndex = 5
        Me.TxtAddressDownloadReportTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblAddressDownloadReportTwo
        '
        Me.LblAddressDownloadReportTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddressDownloadReportTwo.AutoSize = True
        Me.LblAddressDownloadReportTwo.BackColor = System.Drawing.Color.Transparent
        Me.LblAddressDownloadReportTwo.Location = New System.Drawing.Point(330, 156)
        Me.LblAddressDownloadReportTwo.Name = "LblAddressDownloadReportTwo"
        Me.LblAddressDownloadReportTwo.Size = New System.Drawing.Size(150, 13)
        Me.LblAddressDownloadReportTwo.TabIndex = 105
        Me.LblAddressDownloadReportTwo.Text = "دومین آدرس دانلود گزارش ها:"
        '
        'TxtEndDateLicense
        '
        Me.TxtEndDateLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEndDateLicense.IncludeLiterals = False
        Me.TxtEndDateLicense.Location = New System.Drawing.Point(235, 180)
        Me.TxtEndDateLicense.Mask = "0000/00/00"
        Me.TxtEndDateLicense.MaxLength = 10
        Me.TxtEndDateLicense.Name = "TxtEndDateLicense"
        Me.TxtEndDateLicense.Numeric = True
        Me.TxtEndDateLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEndDateLicense.Size = New System.Drawing.Size(85, 21)
        Me.TxtEndDateLicense.TabIndex = 6
        Me.TxtEndDateLicense.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblEndDateLicense
        '
        Me.LblEndDateLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEndDateLicense.AutoSize = True
        Me.LblEndDateLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblEndDateLicense.Location = New System.Drawing.Point(330, 184)
        Me.LblEndDateLicense.Name = "LblEndDateLicense"
        Me.LblEndDateLicense.Size = New System.Drawing.Size(150, 13)
        Me.LblEndDateLicense.TabIndex = 106
        Me.LblEndDateLicense.Text = "اعتبار مجوز:"
        '
        'TxtDate_Max
        '
        Me.TxtDate_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDate_Max.IncludeLiterals = False
        Me.TxtDate_Max.Location = New System.Drawing.Point(235, 208)
        Me.TxtDate_Max.Mask = "0000/00/00"
        Me.TxtDate_Max.MaxLength = 10
        Me.TxtDate_Max.Name = "TxtDate_Max"
        Me.TxtDate_Max.Numeric = True
        Me.TxtDate_Max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_Max.Size = New System.Drawing.Size(85, 21)
        Me.TxtDate_Max.TabIndex = 7
        Me.TxtDate_Max.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDate_Max
        '
        Me.LblDate_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDate_Max.AutoSize = True
        Me.LblDate_Max.BackColor = System.Drawing.Color.Transparent
        Me.LblDate_Max.Location = New System.Drawing.Point(330, 212)
        Me.LblDate_Max.Name = "LblDate_Max"
        Me.LblDate_Max.Size = New System.Drawing.Size(150, 13)
        Me.LblDate_Max.TabIndex = 107
        Me.LblDate_Max.Text = "نهایت تاریخ اجرای فرم ها:"
        '
        'TxtDate_Max_For_Edition
        '
        Me.TxtDate_Max_For_Edition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDate_Max_For_Edition.IncludeLiterals = False
        Me.TxtDate_Max_For_Edition.Location = New System.Drawing.Point(235, 236)
        Me.TxtDate_Max_For_Edition.Mask = "0000/00/00"
        Me.TxtDate_Max_For_Edition.MaxLength = 10
        Me.TxtDate_Max_For_Edition.Name = "TxtDate_Max_For_Edition"
        Me.TxtDate_Max_For_Edition.Numeric = True
        Me.TxtDate_Max_For_Edition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_Max_For_Edition.Size = New System.Drawing.Size(85, 21)
        Me.TxtDate_Max_For_Edition.TabIndex = 8
        Me.TxtDate_Max_For_Edition.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblDate_Max_For_Edition
        '
        Me.LblDate_Max_For_Edition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDate_Max_For_Edition.AutoSize = True
        Me.LblDate_Max_For_Edition.BackColor = System.Drawing.Color.Transparent
        Me.LblDate_Max_For_Edition.Location = New System.Drawing.Point(330, 240)
        Me.LblDate_Max_For_Edition.Name = "LblDate_Max_For_Edition"
        Me.LblDate_Max_For_Edition.Size = New System.Drawing.Size(150, 13)
        Me.LblDate_Max_For_Edition.TabIndex = 108
        Me.LblDate_Max_For_Edition.Text = "نهایت تاریخ اجرای فرم ها با آخرین نگارش:"
        '
        'TxtMaxValue
        '
        Me.TxtMaxValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMaxValue.Location = New System.Drawing.Point(235, 264)
        Me.TxtMaxValue.MaxLength = 4
        Me.TxtMaxValue.Name = "TxtMaxValue"
        Me.TxtMaxValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMaxValue.Size = New System.Drawing.Size(85, 21)
        Me.TxtMaxValue.TabIndex = 9
        Me.TxtMaxValue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceMaxValue
        '
        Me.LblReferenceMaxValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceMaxValue.AutoSize = True
        Me.LblReferenceMaxValue.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceMaxValue.Location = New System.Drawing.Point(330, 268)
        Me.LblReferenceMaxValue.Name = "LblReferenceMaxValue"
        Me.LblReferenceMaxValue.Size = New System.Drawing.Size(150, 13)
        Me.LblReferenceMaxValue.TabIndex = 109
        Me.LblReferenceMaxValue.Text = "حداکثر تعداد مجاز فرم 580 جهت صدور:"
        '
        'TxtIS_Main
        '
        Me.TxtIS_Main.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIS_Main.Location = New System.Drawing.Point(235, 292)
        Me.TxtIS_Main.MaxLength = 4
        Me.TxtIS_Main.Name = "TxtIS_Main"
        Me.TxtIS_Main.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtIS_Main.Size = New System.Drawing.Size(85, 21)
        Me.TxtIS_Main.TabIndex = 10
        Me.TxtIS_Main.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblReferenceIS_Main
        '
        Me.LblReferenceIS_Main.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReferenceIS_Main.AutoSize = True
        Me.LblReferenceIS_Main.BackColor = System.Drawing.Color.Transparent
        Me.LblReferenceIS_Main.Location = New System.Drawing.Point(330, 296)
        Me.LblReferenceIS_Main.Name = "LblReferenceIS_Main"
        Me.LblReferenceIS_Main.Size = New System.Drawing.Size(150, 13)
        Me.LblReferenceIS_Main.TabIndex = 110
        Me.LblReferenceIS_Main.Text = "اولویت اطلاعات بانک اطلاعات:"
        '
        'TxtRelation
        '
        Me.TxtRelation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRelation.Location = New System.Drawing.Point(235, 320)
        Me.TxtRelation.MaxLength = 4
        Me.TxtRelation.Name = "TxtRelation"
        Me.TxtRelation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRelation.Size = New System.Drawing.Size(85, 21)
        Me.TxtRelation.TabIndex = 11
        Me.TxtRelation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LblRelation
        '
        Me.LblRelation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRelation.AutoSize = True
        Me.LblRelation.BackColor = System.Drawing.Color.Transparent
        Me.LblRelation.Location = New System.Drawing.Point(330, 324)
        Me.LblRelation.Name = "LblRelation"
        Me.LblRelation.Size = New System.Drawing.Size(150, 13)
        Me.LblRelation.TabIndex = 111
        Me.LblRelation.Text = "کد ارتباط با داده ها:"
        '
        'RdoIsDirectFromAddressDownload
        '
        Me.RdoIsDirectFromAddressDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoIsDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsDirectFromAddressDownload.Location = New System.Drawing.Point(260, 350)
        Me.RdoIsDirectFromAddressDownload.Name = "RdoIsDirectFromAddressDownload"
        Me.RdoIsDirectFromAddressDownload.Size = New System.Drawing.Size(60, 18)
        Me.RdoIsDirectFromAddressDownload.TabIndex = 12
        Me.RdoIsDirectFromAddressDownload.Text = "فعال"
        '
        'RdoIsNotDirectFromAddressDownload
        '
        Me.RdoIsNotDirectFromAddressDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoIsNotDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.RdoIsNotDirectFromAddressDownload.Checked = True
        Me.RdoIsNotDirectFromAddressDownload.Location = New System.Drawing.Point(180, 350)
        Me.RdoIsNotDirectFromAddressDownload.Name = "RdoIsNotDirectFromAddressDownload"
        Me.RdoIsNotDirectFromAddressDownload.Size = New System.Drawing.Size(70, 18)
        Me.RdoIsNotDirectFromAddressDownload.TabIndex = 13
        Me.RdoIsNotDirectFromAddressDownload.Text = "غیرفعال"
        '
        'LblDirectFromAddressDownload
        '
        Me.LblDirectFromAddressDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDirectFromAddressDownload.AutoSize = True
        Me.LblDirectFromAddressDownload.BackColor = System.Drawing.Color.Transparent
        Me.LblDirectFromAddressDownload.Location = New System.Drawing.Point(330, 352)
        Me.LblDirectFromAddressDownload.Name = "LblDirectFromAddressDownload"
        Me.LblDirectFromAddressDownload.Size = New System.Drawing.Size(150, 13)
        Me.LblDirectFromAddressDownload.TabIndex = 112
        Me.LblDirectFromAddressDownload.Text = "دریافت مستقیم :"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(110, 382)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 14
        Me.BtnOk.Text = "تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(20, 382)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 15
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'FrmUpdateLicenseKeyForAll
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(560, 417)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpdateLicenseKeyForAll"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ثبت مقادیر برای همه ردیف ها"
        CType(Me.OfMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfMain As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents TxtVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents TxtCaptionVersionSoftware As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblCaptionVersionSoftware As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadSoftwareOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadSoftwareOne As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadSoftwareTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadSoftwareTwo As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadReportOne As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadReportOne As System.Windows.Forms.Label
    Friend WithEvents TxtAddressDownloadReportTwo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblAddressDownloadReportTwo As System.Windows.Forms.Label
    Friend WithEvents TxtEndDateLicense As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents LblEndDateLicense As System.Windows.Forms.Label
    Friend WithEvents TxtDate_Max As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents LblDate_Max As System.Windows.Forms.Label
    Friend WithEvents TxtDate_Max_For_Edition As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents LblDate_Max_For_Edition As System.Windows.Forms.Label
    Friend WithEvents TxtMaxValue As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceMaxValue As System.Windows.Forms.Label
    Friend WithEvents TxtIS_Main As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblReferenceIS_Main As System.Windows.Forms.Label
    Friend WithEvents TxtRelation As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblRelation As System.Windows.Forms.Label
    Friend WithEvents RdoIsDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoIsNotDirectFromAddressDownload As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents LblDirectFromAddressDownload As System.Windows.Forms.Label
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider

End Class
