<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOKBedhiOKosor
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
        Dim GrdBedhi_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOKBedhiOKosor))
        GrdInfo_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.GrdBedhi = New Janus.Windows.GridEX.GridEX()
        Me.TxtDtSodor_BedehiOKosor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtEstekhdam = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtReshteh_Madrak = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtMadrak = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtMborn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtDtBorn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtMSodor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtShSh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtNFather = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.GrpHokm = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtDtSodor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtSahm_Mostakhdem = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtDtEjra = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NumPaye = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.NumGoroh = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdBedhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokm.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.GrdBedhi)
        Me.GrpBack.Controls.Add(Me.TxtDtSodor_BedehiOKosor)
        Me.GrpBack.Controls.Add(Me.GrdInfo)
        Me.GrpBack.Controls.Add(Me.UiGroupBox2)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.GrpHokm)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.Label6)
        Me.GrpBack.Controls.Add(Me.Label18)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(833, 590)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrdBedhi
        '
        Me.GrdBedhi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdBedhi.ColumnAutoResize = True
        GrdBedhi_DesignTimeLayout.LayoutString = resources.GetString("GrdBedhi_DesignTimeLayout.LayoutString")
        Me.GrdBedhi.DesignTimeLayout = GrdBedhi_DesignTimeLayout
        Me.GrdBedhi.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdBedhi.GroupByBoxVisible = False
        Me.GrdBedhi.Location = New System.Drawing.Point(12, 442)
        Me.GrdBedhi.Name = "GrdBedhi"
        Me.GrdBedhi.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdBedhi.Size = New System.Drawing.Size(809, 106)
        Me.GrdBedhi.TabIndex = 7
        Me.GrdBedhi.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdBedhi.TableSpacing = 5
        Me.GrdBedhi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtSodor_BedehiOKosor
        '
        Me.TxtDtSodor_BedehiOKosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor_BedehiOKosor.Location = New System.Drawing.Point(451, 562)
        Me.TxtDtSodor_BedehiOKosor.Name = "TxtDtSodor_BedehiOKosor"
        Me.TxtDtSodor_BedehiOKosor.Size = New System.Drawing.Size(74, 21)
        Me.TxtDtSodor_BedehiOKosor.TabIndex = 4
        Me.TxtDtSodor_BedehiOKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfo.ColumnAutoResize = True
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(12, 221)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.Size = New System.Drawing.Size(809, 215)
        Me.GrdInfo.TabIndex = 5
        Me.GrdInfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdInfo.TableSpacing = 5
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarGroupBackground
        Me.UiGroupBox2.Controls.Add(Me.TxtFamily)
        Me.UiGroupBox2.Controls.Add(Me.TxtName)
        Me.UiGroupBox2.Controls.Add(Me.TxtEstekhdam)
        Me.UiGroupBox2.Controls.Add(Me.TxtReshteh_Madrak)
        Me.UiGroupBox2.Controls.Add(Me.TxtMadrak)
        Me.UiGroupBox2.Controls.Add(Me.TxtMborn)
        Me.UiGroupBox2.Controls.Add(Me.TxtDtBorn)
        Me.UiGroupBox2.Controls.Add(Me.TxtMSodor)
        Me.UiGroupBox2.Controls.Add(Me.TxtShSh)
        Me.UiGroupBox2.Controls.Add(Me.TxtNFather)
        Me.UiGroupBox2.Controls.Add(Me.TxtCode)
        Me.UiGroupBox2.Controls.Add(Me.Label2)
        Me.UiGroupBox2.Controls.Add(Me.Label19)
        Me.UiGroupBox2.Controls.Add(Me.Label16)
        Me.UiGroupBox2.Controls.Add(Me.Label13)
        Me.UiGroupBox2.Controls.Add(Me.Label15)
        Me.UiGroupBox2.Controls.Add(Me.Label12)
        Me.UiGroupBox2.Controls.Add(Me.Label14)
        Me.UiGroupBox2.Controls.Add(Me.Label8)
        Me.UiGroupBox2.Controls.Add(Me.Label11)
        Me.UiGroupBox2.Controls.Add(Me.Label9)
        Me.UiGroupBox2.Controls.Add(Me.Label10)
        Me.UiGroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(809, 106)
        Me.UiGroupBox2.TabIndex = 3
        Me.UiGroupBox2.Text = "مشخصات پرسنل"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Enabled = False
        Me.TxtFamily.Location = New System.Drawing.Point(215, 16)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(100, 21)
        Me.TxtFamily.TabIndex = 4
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(404, 19)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(100, 21)
        Me.TxtName.TabIndex = 4
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtEstekhdam
        '
        Me.TxtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEstekhdam.Enabled = False
        Me.TxtEstekhdam.Location = New System.Drawing.Point(25, 73)
        Me.TxtEstekhdam.Name = "TxtEstekhdam"
        Me.TxtEstekhdam.ReadOnly = True
        Me.TxtEstekhdam.Size = New System.Drawing.Size(100, 21)
        Me.TxtEstekhdam.TabIndex = 4
        Me.TxtEstekhdam.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtReshteh_Madrak
        '
        Me.TxtReshteh_Madrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteh_Madrak.Enabled = False
        Me.TxtReshteh_Madrak.Location = New System.Drawing.Point(262, 73)
        Me.TxtReshteh_Madrak.Name = "TxtReshteh_Madrak"
        Me.TxtReshteh_Madrak.ReadOnly = True
        Me.TxtReshteh_Madrak.Size = New System.Drawing.Size(242, 21)
        Me.TxtReshteh_Madrak.TabIndex = 4
        Me.TxtReshteh_Madrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMadrak
        '
        Me.TxtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMadrak.Enabled = False
        Me.TxtMadrak.Location = New System.Drawing.Point(596, 73)
        Me.TxtMadrak.Name = "TxtMadrak"
        Me.TxtMadrak.ReadOnly = True
        Me.TxtMadrak.Size = New System.Drawing.Size(100, 21)
        Me.TxtMadrak.TabIndex = 4
        Me.TxtMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMborn
        '
        Me.TxtMborn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMborn.Enabled = False
        Me.TxtMborn.Location = New System.Drawing.Point(25, 43)
        Me.TxtMborn.Name = "TxtMborn"
        Me.TxtMborn.ReadOnly = True
        Me.TxtMborn.Size = New System.Drawing.Size(100, 21)
        Me.TxtMborn.TabIndex = 4
        Me.TxtMborn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtBorn
        '
        Me.TxtDtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtBorn.Enabled = False
        Me.TxtDtBorn.Location = New System.Drawing.Point(215, 43)
        Me.TxtDtBorn.Name = "TxtDtBorn"
        Me.TxtDtBorn.ReadOnly = True
        Me.TxtDtBorn.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtBorn.TabIndex = 4
        Me.TxtDtBorn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMSodor
        '
        Me.TxtMSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMSodor.Enabled = False
        Me.TxtMSodor.Location = New System.Drawing.Point(404, 46)
        Me.TxtMSodor.Name = "TxtMSodor"
        Me.TxtMSodor.ReadOnly = True
        Me.TxtMSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtMSodor.TabIndex = 4
        Me.TxtMSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtShSh
        '
        Me.TxtShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShSh.Enabled = False
        Me.TxtShSh.Location = New System.Drawing.Point(596, 46)
        Me.TxtShSh.Name = "TxtShSh"
        Me.TxtShSh.ReadOnly = True
        Me.TxtShSh.Size = New System.Drawing.Size(100, 21)
        Me.TxtShSh.TabIndex = 4
        Me.TxtShSh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtNFather
        '
        Me.TxtNFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNFather.Enabled = False
        Me.TxtNFather.Location = New System.Drawing.Point(25, 16)
        Me.TxtNFather.Name = "TxtNFather"
        Me.TxtNFather.ReadOnly = True
        Me.TxtNFather.Size = New System.Drawing.Size(100, 21)
        Me.TxtNFather.TabIndex = 4
        Me.TxtNFather.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Enabled = False
        Me.TxtCode.Location = New System.Drawing.Point(596, 19)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtCode.TabIndex = 4
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(131, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "محل تولد :"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(131, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "وضعیت استخدامی :"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(321, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "تاریخ تولد :"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(129, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "نام پدر :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(510, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "رشته تحصیلی :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(510, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "محل صدور :"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(702, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "مدرك تحصیلی :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(700, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "شماره پرسنلی :"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(702, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "شماره شناسنامه :"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(321, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "نام خانوادگی :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(510, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "نام :"
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(608, 562)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(114, 21)
        Me.TxtSn.TabIndex = 4
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpHokm
        '
        Me.GrpHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHokm.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarGroupBackground
        Me.GrpHokm.Controls.Add(Me.TxtDtSodor)
        Me.GrpHokm.Controls.Add(Me.TxtSahm_Mostakhdem)
        Me.GrpHokm.Controls.Add(Me.TxtDtEjra)
        Me.GrpHokm.Controls.Add(Me.TxtSnHokm)
        Me.GrpHokm.Controls.Add(Me.Label3)
        Me.GrpHokm.Controls.Add(Me.Label4)
        Me.GrpHokm.Controls.Add(Me.Label1)
        Me.GrpHokm.Controls.Add(Me.Label20)
        Me.GrpHokm.Controls.Add(Me.Label21)
        Me.GrpHokm.Controls.Add(Me.NumPaye)
        Me.GrpHokm.Controls.Add(Me.NumGoroh)
        Me.GrpHokm.Controls.Add(Me.Label22)
        Me.GrpHokm.Location = New System.Drawing.Point(12, 124)
        Me.GrpHokm.Name = "GrpHokm"
        Me.GrpHokm.Size = New System.Drawing.Size(809, 91)
        Me.GrpHokm.TabIndex = 3
        Me.GrpHokm.Text = "مشخصات اولین حكم استخدام رسمی"
        Me.GrpHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.Location = New System.Drawing.Point(321, 30)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.ReadOnly = True
        Me.TxtDtSodor.Size = New System.Drawing.Size(98, 21)
        Me.TxtDtSodor.TabIndex = 4
        Me.TxtDtSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSahm_Mostakhdem
        '
        Me.TxtSahm_Mostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSahm_Mostakhdem.Location = New System.Drawing.Point(64, 58)
        Me.TxtSahm_Mostakhdem.Name = "TxtSahm_Mostakhdem"
        Me.TxtSahm_Mostakhdem.ReadOnly = True
        Me.TxtSahm_Mostakhdem.Size = New System.Drawing.Size(133, 21)
        Me.TxtSahm_Mostakhdem.TabIndex = 4
        Me.TxtSahm_Mostakhdem.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Location = New System.Drawing.Point(64, 30)
        Me.TxtDtEjra.Name = "TxtDtEjra"
        Me.TxtDtEjra.ReadOnly = True
        Me.TxtDtEjra.Size = New System.Drawing.Size(133, 21)
        Me.TxtDtEjra.TabIndex = 4
        Me.TxtDtEjra.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Location = New System.Drawing.Point(558, 30)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.ReadOnly = True
        Me.TxtSnHokm.Size = New System.Drawing.Size(106, 21)
        Me.TxtSnHokm.TabIndex = 4
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(203, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "میزان بدهی :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(425, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "پایه :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(670, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "گروه :"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(203, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "تاریخ اجرا :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(425, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "تاریخ صدور :"
        '
        'NumPaye
        '
        Me.NumPaye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPaye.Location = New System.Drawing.Point(382, 58)
        Me.NumPaye.Maximum = 15
        Me.NumPaye.Name = "NumPaye"
        Me.NumPaye.ReadOnly = True
        Me.NumPaye.Size = New System.Drawing.Size(37, 21)
        Me.NumPaye.TabIndex = 2
        Me.NumPaye.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumGoroh
        '
        Me.NumGoroh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGoroh.Location = New System.Drawing.Point(627, 58)
        Me.NumGoroh.Maximum = 20
        Me.NumGoroh.Name = "NumGoroh"
        Me.NumGoroh.ReadOnly = True
        Me.NumGoroh.Size = New System.Drawing.Size(37, 21)
        Me.NumGoroh.TabIndex = 2
        Me.NumGoroh.Value = 1
        Me.NumGoroh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(670, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "شماره حكم  :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(37, 564)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(172, 564)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(725, 567)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "شماره   :"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(531, 567)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "تاریخ صدور :"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.[Default]
        '
        'FrmOKBedhiOKosor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(833, 590)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOKBedhiOKosor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrdBedhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokm.ResumeLayout(False)
        Me.GrpHokm.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GrpHokm As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtEstekhdam As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtReshteh_Madrak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtMadrak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtDtBorn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtMSodor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtShSh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtNFather As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtDtSodor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtDtEjra As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtMborn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumGoroh As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtSahm_Mostakhdem As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtDtSodor_BedehiOKosor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GrdBedhi As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumPaye As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
