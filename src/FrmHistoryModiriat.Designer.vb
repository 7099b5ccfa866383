<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHistoryModiriat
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
        Dim GrdinfoHistoryModiriat_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHistoryModiriat))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtDtSodor = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtSn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LblSn = New System.Windows.Forms.Label()
        Me.LblDtSodor = New System.Windows.Forms.Label()
        Me.GrdinfoHistoryModiriat = New Janus.Windows.GridEX.GridEX()
        Me.GrpInfoPrs = New Janus.Windows.EditControls.UIGroupBox()
        Me.TxtSnDaftarKol = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.TxtCMeli = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblCode_TbPrs = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtName = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtFamily = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.BtnOK = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.Khata = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CdmMain = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.CnmMain = New Janus.Windows.UI.CommandBars.UIContextMenu()
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnRetry1 = New Janus.Windows.UI.CommandBars.UICommand("BtnRetry")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BtnRetry = New Janus.Windows.UI.CommandBars.UICommand("BtnRetry")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrdinfoHistoryModiriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInfoPrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfoPrs.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CdmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.AutoScroll = True
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.TxtDtSodor)
        Me.GrpBack.Controls.Add(Me.TxtSn)
        Me.GrpBack.Controls.Add(Me.LblSn)
        Me.GrpBack.Controls.Add(Me.LblDtSodor)
        Me.GrpBack.Controls.Add(Me.GrdinfoHistoryModiriat)
        Me.GrpBack.Controls.Add(Me.GrpInfoPrs)
        Me.GrpBack.Controls.Add(Me.BtnOK)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(930, 436)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeOrange
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.Location = New System.Drawing.Point(571, 408)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.Size = New System.Drawing.Size(74, 21)
        Me.TxtDtSodor.TabIndex = 12
        Me.TxtDtSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'TxtSn
        '
        Me.TxtSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSn.Location = New System.Drawing.Point(745, 408)
        Me.TxtSn.Name = "TxtSn"
        Me.TxtSn.Size = New System.Drawing.Size(114, 21)
        Me.TxtSn.TabIndex = 13
        Me.TxtSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'LblSn
        '
        Me.LblSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSn.AutoSize = True
        Me.LblSn.BackColor = System.Drawing.Color.Transparent
        Me.LblSn.ForeColor = System.Drawing.Color.Black
        Me.LblSn.Location = New System.Drawing.Point(862, 413)
        Me.LblSn.Name = "LblSn"
        Me.LblSn.Size = New System.Drawing.Size(50, 13)
        Me.LblSn.TabIndex = 10
        Me.LblSn.Text = "شماره   :"
        '
        'LblDtSodor
        '
        Me.LblDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtSodor.AutoSize = True
        Me.LblDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblDtSodor.ForeColor = System.Drawing.Color.Black
        Me.LblDtSodor.Location = New System.Drawing.Point(649, 413)
        Me.LblDtSodor.Name = "LblDtSodor"
        Me.LblDtSodor.Size = New System.Drawing.Size(62, 13)
        Me.LblDtSodor.TabIndex = 11
        Me.LblDtSodor.Text = "تاریخ صدور :"
        '
        'GrdinfoHistoryModiriat
        '
        Me.GrdinfoHistoryModiriat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CdmMain.SetContextMenu(Me.GrdinfoHistoryModiriat, Me.CnmMain)
        GrdinfoHistoryModiriat_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoHistoryModiriat_DesignTimeLayout.LayoutString")
        Me.GrdinfoHistoryModiriat.DesignTimeLayout = GrdinfoHistoryModiriat_DesignTimeLayout
        Me.GrdinfoHistoryModiriat.GroupByBoxVisible = False
        Me.GrdinfoHistoryModiriat.Location = New System.Drawing.Point(12, 70)
        Me.GrdinfoHistoryModiriat.Name = "GrdinfoHistoryModiriat"
        Me.GrdinfoHistoryModiriat.Size = New System.Drawing.Size(906, 332)
        Me.GrdinfoHistoryModiriat.TabIndex = 9
        Me.GrdinfoHistoryModiriat.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoHistoryModiriat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'GrpInfoPrs
        '
        Me.GrpInfoPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpInfoPrs.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpInfoPrs.Controls.Add(Me.TxtSnDaftarKol)
        Me.GrpInfoPrs.Controls.Add(Me.TxtCMeli)
        Me.GrpInfoPrs.Controls.Add(Me.Label20)
        Me.GrpInfoPrs.Controls.Add(Me.LblCode_TbPrs)
        Me.GrpInfoPrs.Controls.Add(Me.Label3)
        Me.GrpInfoPrs.Controls.Add(Me.TxtCode)
        Me.GrpInfoPrs.Controls.Add(Me.Label1)
        Me.GrpInfoPrs.Controls.Add(Me.TxtName)
        Me.GrpInfoPrs.Controls.Add(Me.Label2)
        Me.GrpInfoPrs.Controls.Add(Me.TxtFamily)
        Me.GrpInfoPrs.Location = New System.Drawing.Point(12, 8)
        Me.GrpInfoPrs.Name = "GrpInfoPrs"
        Me.GrpInfoPrs.Size = New System.Drawing.Size(906, 56)
        Me.GrpInfoPrs.TabIndex = 0
        Me.GrpInfoPrs.Text = "اطلاعات پرسنل"
        Me.GrpInfoPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeOrange
        '
        'TxtSnDaftarKol
        '
        Me.TxtSnDaftarKol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnDaftarKol.Location = New System.Drawing.Point(172, 24)
        Me.TxtSnDaftarKol.MaxLength = 10
        Me.TxtSnDaftarKol.Name = "TxtSnDaftarKol"
        Me.TxtSnDaftarKol.ReadOnly = True
        Me.TxtSnDaftarKol.Size = New System.Drawing.Size(105, 21)
        Me.TxtSnDaftarKol.TabIndex = 1
        Me.TxtSnDaftarKol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'TxtCMeli
        '
        Me.TxtCMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCMeli.Location = New System.Drawing.Point(9, 24)
        Me.TxtCMeli.MaxLength = 10
        Me.TxtCMeli.Name = "TxtCMeli"
        Me.TxtCMeli.ReadOnly = True
        Me.TxtCMeli.Size = New System.Drawing.Size(105, 21)
        Me.TxtCMeli.TabIndex = 2
        Me.TxtCMeli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(280, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "شماره دفتر کل :"
        '
        'LblCode_TbPrs
        '
        Me.LblCode_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCode_TbPrs.AutoSize = True
        Me.LblCode_TbPrs.BackColor = System.Drawing.Color.Transparent
        Me.LblCode_TbPrs.Location = New System.Drawing.Point(824, 29)
        Me.LblCode_TbPrs.Name = "LblCode_TbPrs"
        Me.LblCode_TbPrs.Size = New System.Drawing.Size(66, 13)
        Me.LblCode_TbPrs.TabIndex = 0
        Me.LblCode_TbPrs.Text = "کد پرسنلی :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(117, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "کد ملی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(713, 24)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(105, 21)
        Me.TxtCode.TabIndex = 0
        Me.TxtCode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(672, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "نام :"
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Location = New System.Drawing.Point(559, 24)
        Me.TxtName.MaxLength = 20
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(107, 21)
        Me.TxtName.TabIndex = 3
        Me.TxtName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(481, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نام خانوادگی :"
        '
        'TxtFamily
        '
        Me.TxtFamily.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFamily.Location = New System.Drawing.Point(368, 24)
        Me.TxtFamily.MaxLength = 30
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.ReadOnly = True
        Me.TxtFamily.Size = New System.Drawing.Size(107, 21)
        Me.TxtFamily.TabIndex = 6
        Me.TxtFamily.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(174, 408)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 7
        Me.BtnOK.Text = "ثبت"
        Me.BtnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(51, 408)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 8
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        '
        'Khata
        '
        Me.Khata.ContainerControl = Me
        Me.Khata.RightToLeft = True
        '
        'CdmMain
        '
        Me.CdmMain.BottomRebar = Me.BottomRebar1
        Me.CdmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnRetry})
        Me.CdmMain.ContainerControl = Me
        Me.CdmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.CnmMain})
        Me.CdmMain.EditContextMenu.Key = ""
        Me.CdmMain.Id = New System.Guid("8ac1af42-11a7-4206-bd62-59b54a1144e6")
        Me.CdmMain.LeftRebar = Me.LeftRebar1
        Me.CdmMain.RightRebar = Me.RightRebar1
        Me.CdmMain.TopRebar = Me.TopRebar1
        Me.CdmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CnmMain
        '
        Me.CnmMain.CommandManager = Me.CdmMain
        Me.CnmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.BtnRetry1})
        Me.CnmMain.Key = "CnmMain"
        Me.CnmMain.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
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
        'BtnRetry1
        '
        Me.BtnRetry1.Key = "BtnRetry"
        Me.BtnRetry1.Name = "BtnRetry1"
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.CdmMain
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
        'BtnRetry
        '
        Me.BtnRetry.Key = "BtnRetry"
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.Text = "دریافت مجدد"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.CdmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.CdmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.CdmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(930, 0)
        '
        'FrmHistoryModiriat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 436)
        Me.Controls.Add(Me.GrpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "FrmHistoryModiriat"
        Me.Text = "فرم ثبت سوابق مدیریتی"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrdinfoHistoryModiriat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInfoPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfoPrs.ResumeLayout(False)
        Me.GrpInfoPrs.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CdmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CnmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents LblCode_TbPrs As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtName As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCMeli As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrpInfoPrs As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents TxtSnDaftarKol As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Khata As System.Windows.Forms.ErrorProvider
    Friend WithEvents CdmMain As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BtnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CnmMain As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnRetry As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnRetry1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GrdinfoHistoryModiriat As Janus.Windows.GridEX.GridEX
    Friend WithEvents TxtDtSodor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblSn As System.Windows.Forms.Label
    Friend WithEvents LblDtSodor As System.Windows.Forms.Label
End Class
