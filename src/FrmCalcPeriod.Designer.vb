<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalcPeriod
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
        Dim GrdInfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalcPeriod))
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX
        Me.grpback = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnoK = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtRozEblagh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtMahEblagh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtRozHesab = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSalEblagh = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtMahHesab = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSalHesab = New Janus.Windows.GridEX.EditControls.EditBox
        Me.RdoEblagh = New Janus.Windows.EditControls.UIRadioButton
        Me.RdoHesab = New Janus.Windows.EditControls.UIRadioButton
        Me.cmdMng = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.cnmMain = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.BtnNew1 = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit1 = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete1 = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnNew = New Janus.Windows.UI.CommandBars.UICommand("BtnNew")
        Me.BtnEdit = New Janus.Windows.UI.CommandBars.UICommand("BtnEdit")
        Me.BtnDelete = New Janus.Windows.UI.CommandBars.UICommand("BtnDelete")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BtnPrintFormOne = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormOne")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.BtnPrintFormOne1 = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormOne")
        Me.BtnPrintFormTwo = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormTwo")
        Me.BtnPrintFormTwo1 = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormTwo")
        Me.BtnPrintFormThree = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormThree")
        Me.BtnPrintFormThree1 = New Janus.Windows.UI.CommandBars.UICommand("BtnPrintFormThree")
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpback.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.cmdMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cnmMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdInfo
        '
        Me.GrdInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Left) _
                    Or CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)), System.Windows.Forms.AnchorStyles)
        Me.cmdMng.SetContextMenu(Me.GrdInfo, Me.cnmMain)
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(12, 12)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.Size = New System.Drawing.Size(842, 241)
        Me.GrdInfo.TabIndex = 0
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grpback
        '
        Me.grpback.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpback.Controls.Add(Me.GrdInfo)
        Me.grpback.Controls.Add(Me.BtnoK)
        Me.grpback.Controls.Add(Me.BtnCancel)
        Me.grpback.Controls.Add(Me.UiGroupBox1)
        Me.grpback.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpback.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpback.Location = New System.Drawing.Point(0, 0)
        Me.grpback.Name = "grpback"
        Me.grpback.Size = New System.Drawing.Size(869, 398)
        Me.grpback.TabIndex = 1
        Me.grpback.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnoK
        '
        Me.BtnoK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnoK.Location = New System.Drawing.Point(161, 361)
        Me.BtnoK.Name = "BtnoK"
        Me.BtnoK.Size = New System.Drawing.Size(75, 23)
        Me.BtnoK.TabIndex = 2
        Me.BtnoK.Text = "انتخاب"
        Me.BtnoK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(43, 361)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Control
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.TxtRozEblagh)
        Me.UiGroupBox1.Controls.Add(Me.TxtMahEblagh)
        Me.UiGroupBox1.Controls.Add(Me.TxtRozHesab)
        Me.UiGroupBox1.Controls.Add(Me.TxtSalEblagh)
        Me.UiGroupBox1.Controls.Add(Me.TxtMahHesab)
        Me.UiGroupBox1.Controls.Add(Me.TxtSalHesab)
        Me.UiGroupBox1.Controls.Add(Me.RdoEblagh)
        Me.UiGroupBox1.Controls.Add(Me.RdoHesab)
        Me.UiGroupBox1.Location = New System.Drawing.Point(12, 259)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(842, 96)
        Me.UiGroupBox1.TabIndex = 1
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(226, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "روز :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(226, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "روز :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(375, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "ماه :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(375, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ماه :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(526, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "سال :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(526, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "سال :"
        '
        'TxtRozEblagh
        '
        Me.TxtRozEblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRozEblagh.Location = New System.Drawing.Point(167, 65)
        Me.TxtRozEblagh.Name = "TxtRozEblagh"
        Me.TxtRozEblagh.Size = New System.Drawing.Size(53, 21)
        Me.TxtRozEblagh.TabIndex = 1
        Me.TxtRozEblagh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMahEblagh
        '
        Me.TxtMahEblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMahEblagh.Location = New System.Drawing.Point(317, 65)
        Me.TxtMahEblagh.Name = "TxtMahEblagh"
        Me.TxtMahEblagh.Size = New System.Drawing.Size(52, 21)
        Me.TxtMahEblagh.TabIndex = 1
        Me.TxtMahEblagh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtRozHesab
        '
        Me.TxtRozHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRozHesab.Location = New System.Drawing.Point(167, 23)
        Me.TxtRozHesab.Name = "TxtRozHesab"
        Me.TxtRozHesab.Size = New System.Drawing.Size(53, 21)
        Me.TxtRozHesab.TabIndex = 1
        Me.TxtRozHesab.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSalEblagh
        '
        Me.TxtSalEblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSalEblagh.Location = New System.Drawing.Point(466, 65)
        Me.TxtSalEblagh.Name = "TxtSalEblagh"
        Me.TxtSalEblagh.Size = New System.Drawing.Size(52, 21)
        Me.TxtSalEblagh.TabIndex = 1
        Me.TxtSalEblagh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMahHesab
        '
        Me.TxtMahHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMahHesab.Location = New System.Drawing.Point(317, 23)
        Me.TxtMahHesab.Name = "TxtMahHesab"
        Me.TxtMahHesab.Size = New System.Drawing.Size(52, 21)
        Me.TxtMahHesab.TabIndex = 1
        Me.TxtMahHesab.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSalHesab
        '
        Me.TxtSalHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSalHesab.Location = New System.Drawing.Point(466, 23)
        Me.TxtSalHesab.Name = "TxtSalHesab"
        Me.TxtSalHesab.Size = New System.Drawing.Size(52, 21)
        Me.TxtSalHesab.TabIndex = 1
        Me.TxtSalHesab.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'RdoEblagh
        '
        Me.RdoEblagh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoEblagh.AutoSize = True
        Me.RdoEblagh.BackColor = System.Drawing.Color.Transparent
        Me.RdoEblagh.Location = New System.Drawing.Point(716, 67)
        Me.RdoEblagh.Name = "RdoEblagh"
        Me.RdoEblagh.Size = New System.Drawing.Size(120, 18)
        Me.RdoEblagh.TabIndex = 0
        Me.RdoEblagh.Text = "بر اساس ساعت ابلاغ"
        Me.RdoEblagh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'RdoHesab
        '
        Me.RdoHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoHesab.AutoSize = True
        Me.RdoHesab.BackColor = System.Drawing.Color.Transparent
        Me.RdoHesab.Location = New System.Drawing.Point(626, 25)
        Me.RdoHesab.Name = "RdoHesab"
        Me.RdoHesab.Size = New System.Drawing.Size(210, 18)
        Me.RdoHesab.TabIndex = 0
        Me.RdoHesab.Text = "بر اساس ساعت اعلام شده از حسابداری"
        Me.RdoHesab.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdMng
        '
        Me.cmdMng.BottomRebar = Me.BottomRebar1
        Me.cmdMng.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete, Me.BtnPrintFormOne, Me.BtnPrintFormTwo, Me.BtnPrintFormThree})
        Me.cmdMng.ContainerControl = Me
        Me.cmdMng.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.cnmMain})
        Me.cmdMng.EditContextMenu.Key = ""
        Me.cmdMng.Id = New System.Guid("9b97b687-008d-4a5b-89a8-37a157ff365c")
        Me.cmdMng.LeftRebar = Me.LeftRebar1
        Me.cmdMng.RightRebar = Me.RightRebar1
        Me.cmdMng.TopRebar = Me.TopRebar1
        '
        'cnmMain
        '
        Me.cnmMain.CommandManager = Me.cmdMng
        Me.cnmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew1, Me.BtnEdit1, Me.BtnDelete1, Me.Separator1, Me.BtnPrintFormOne1, Me.BtnPrintFormTwo1, Me.BtnPrintFormThree1})
        Me.cnmMain.Key = "cnmMain"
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
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.cmdMng
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 398)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(869, 0)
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
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.cmdMng
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 398)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.cmdMng
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(869, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 398)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.cmdMng
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(869, 0)
        '
        'BtnPrintFormOne
        '
        Me.BtnPrintFormOne.Key = "BtnPrintFormOne"
        Me.BtnPrintFormOne.Name = "BtnPrintFormOne"
        Me.BtnPrintFormOne.Text = "چاپ فرم یک"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'BtnPrintFormOne1
        '
        Me.BtnPrintFormOne1.Key = "BtnPrintFormOne"
        Me.BtnPrintFormOne1.Name = "BtnPrintFormOne1"
        '
        'BtnPrintFormTwo
        '
        Me.BtnPrintFormTwo.Key = "BtnPrintFormTwo"
        Me.BtnPrintFormTwo.Name = "BtnPrintFormTwo"
        Me.BtnPrintFormTwo.Text = "چاپ فرم دو"
        '
        'BtnPrintFormTwo1
        '
        Me.BtnPrintFormTwo1.Key = "BtnPrintFormTwo"
        Me.BtnPrintFormTwo1.Name = "BtnPrintFormTwo1"
        '
        'BtnPrintFormThree
        '
        Me.BtnPrintFormThree.Key = "BtnPrintFormThree"
        Me.BtnPrintFormThree.Name = "BtnPrintFormThree"
        Me.BtnPrintFormThree.Text = "چاپ فرم سه"
        '
        'BtnPrintFormThree1
        '
        Me.BtnPrintFormThree1.Key = "BtnPrintFormThree"
        Me.BtnPrintFormThree1.Name = "BtnPrintFormThree1"
        '
        'FrmCalcPeriod
        '
        Me.AcceptButton = Me.BtnoK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 398)
        Me.cmdMng.SetContextMenu(Me, Me.cnmMain)
        Me.Controls.Add(Me.grpback)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalcPeriod"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "محاسبه طول مدت سابقه"
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpback.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.cmdMng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cnmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents grpback As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RdoHesab As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoEblagh As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtRozEblagh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtMahEblagh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtRozHesab As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSalEblagh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtMahHesab As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSalHesab As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents BtnoK As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdMng As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cnmMain As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents BtnNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BtnPrintFormOne As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrintFormTwo As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrintFormThree As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrintFormOne1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrintFormTwo1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BtnPrintFormThree1 As Janus.Windows.UI.CommandBars.UICommand
End Class
