<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmBedehiKosor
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
        Dim Grdinfo_ItemHokm_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokmBedehiKosor))
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbSelected_Hokm_For_Bedehi = New Janus.Windows.EditControls.UIComboBox
        Me.LblSelected_Hokm_For_Bedehi = New System.Windows.Forms.Label
        Me.GrpDock = New Janus.Windows.EditControls.UIGroupBox
        Me.Grdinfo_ItemHokm = New Janus.Windows.GridEX.GridEX
        Me.GrpHeaderHokm = New Janus.Windows.EditControls.UIGroupBox
        Me.CmbTypeEstestekhdam = New Janus.Windows.EditControls.UIComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.TxtReshteMadrak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumPaye = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.NumTabaghe = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.TxtDtEjraBedehi = New System.Windows.Forms.MaskedTextBox
        Me.LblDtSodor = New System.Windows.Forms.Label
        Me.LblPaye = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblTabaghe = New System.Windows.Forms.Label
        Me.NumSum = New System.Windows.Forms.NumericUpDown
        Me.TxtDtSodor = New System.Windows.Forms.MaskedTextBox
        Me.LblDtEjra = New System.Windows.Forms.Label
        Me.LblSnHokm = New System.Windows.Forms.Label
        Me.TxtDtEjra = New System.Windows.Forms.MaskedTextBox
        Me.LblDtEjraBedehi = New System.Windows.Forms.Label
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.Label46 = New System.Windows.Forms.Label
        Me.Khata = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpDock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDock.SuspendLayout()
        CType(Me.Grdinfo_ItemHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHeaderHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeaderHokm.SuspendLayout()
        CType(Me.NumSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.CmbSelected_Hokm_For_Bedehi)
        Me.GrpBack.Controls.Add(Me.LblSelected_Hokm_For_Bedehi)
        Me.GrpBack.Controls.Add(Me.GrpDock)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.Label46)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(882, 452)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbSelected_Hokm_For_Bedehi
        '
        Me.CmbSelected_Hokm_For_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSelected_Hokm_For_Bedehi.Enabled = False
        Me.CmbSelected_Hokm_For_Bedehi.Location = New System.Drawing.Point(601, 425)
        Me.CmbSelected_Hokm_For_Bedehi.Name = "CmbSelected_Hokm_For_Bedehi"
        Me.CmbSelected_Hokm_For_Bedehi.ReadOnly = True
        Me.CmbSelected_Hokm_For_Bedehi.Size = New System.Drawing.Size(170, 21)
        Me.CmbSelected_Hokm_For_Bedehi.TabIndex = 88
        Me.CmbSelected_Hokm_For_Bedehi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblSelected_Hokm_For_Bedehi
        '
        Me.LblSelected_Hokm_For_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSelected_Hokm_For_Bedehi.AutoSize = True
        Me.LblSelected_Hokm_For_Bedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblSelected_Hokm_For_Bedehi.Location = New System.Drawing.Point(776, 430)
        Me.LblSelected_Hokm_For_Bedehi.Name = "LblSelected_Hokm_For_Bedehi"
        Me.LblSelected_Hokm_For_Bedehi.Size = New System.Drawing.Size(53, 13)
        Me.LblSelected_Hokm_For_Bedehi.TabIndex = 87
        Me.LblSelected_Hokm_For_Bedehi.Text = "نوع حکم :"
        '
        'GrpDock
        '
        Me.GrpDock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpDock.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpDock.Controls.Add(Me.Grdinfo_ItemHokm)
        Me.GrpDock.Controls.Add(Me.GrpHeaderHokm)
        Me.GrpDock.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpDock.Location = New System.Drawing.Point(3, 3)
        Me.GrpDock.Name = "GrpDock"
        Me.GrpDock.Size = New System.Drawing.Size(876, 417)
        Me.GrpDock.TabIndex = 83
        Me.GrpDock.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Grdinfo_ItemHokm
        '
        Me.Grdinfo_ItemHokm.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.Grdinfo_ItemHokm.AlternatingColors = True
        Me.Grdinfo_ItemHokm.AutoEdit = True
        Me.Grdinfo_ItemHokm.ColumnAutoResize = True
        Grdinfo_ItemHokm_DesignTimeLayout.LayoutString = resources.GetString("Grdinfo_ItemHokm_DesignTimeLayout.LayoutString")
        Me.Grdinfo_ItemHokm.DesignTimeLayout = Grdinfo_ItemHokm_DesignTimeLayout
        Me.Grdinfo_ItemHokm.Dock = System.Windows.Forms.DockStyle.Left
        Me.Grdinfo_ItemHokm.GroupByBoxVisible = False
        Me.Grdinfo_ItemHokm.Location = New System.Drawing.Point(0, 0)
        Me.Grdinfo_ItemHokm.Name = "Grdinfo_ItemHokm"
        Me.Grdinfo_ItemHokm.Size = New System.Drawing.Size(585, 417)
        Me.Grdinfo_ItemHokm.TabIndex = 85
        Me.Grdinfo_ItemHokm.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.Grdinfo_ItemHokm.TotalRowFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.Grdinfo_ItemHokm.UpdateMode = Janus.Windows.GridEX.UpdateMode.WhenCurrentRowChanged
        Me.Grdinfo_ItemHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpHeaderHokm
        '
        Me.GrpHeaderHokm.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpHeaderHokm.Controls.Add(Me.CmbTypeEstestekhdam)
        Me.GrpHeaderHokm.Controls.Add(Me.Label24)
        Me.GrpHeaderHokm.Controls.Add(Me.CmbMadrak)
        Me.GrpHeaderHokm.Controls.Add(Me.TxtReshteMadrak)
        Me.GrpHeaderHokm.Controls.Add(Me.Label22)
        Me.GrpHeaderHokm.Controls.Add(Me.Label14)
        Me.GrpHeaderHokm.Controls.Add(Me.NumPaye)
        Me.GrpHeaderHokm.Controls.Add(Me.NumTabaghe)
        Me.GrpHeaderHokm.Controls.Add(Me.TxtDtEjraBedehi)
        Me.GrpHeaderHokm.Controls.Add(Me.LblDtSodor)
        Me.GrpHeaderHokm.Controls.Add(Me.LblPaye)
        Me.GrpHeaderHokm.Controls.Add(Me.Label4)
        Me.GrpHeaderHokm.Controls.Add(Me.LblTabaghe)
        Me.GrpHeaderHokm.Controls.Add(Me.NumSum)
        Me.GrpHeaderHokm.Controls.Add(Me.TxtDtSodor)
        Me.GrpHeaderHokm.Controls.Add(Me.LblDtEjra)
        Me.GrpHeaderHokm.Controls.Add(Me.LblSnHokm)
        Me.GrpHeaderHokm.Controls.Add(Me.TxtDtEjra)
        Me.GrpHeaderHokm.Controls.Add(Me.LblDtEjraBedehi)
        Me.GrpHeaderHokm.Controls.Add(Me.TxtSnHokm)
        Me.GrpHeaderHokm.Dock = System.Windows.Forms.DockStyle.Right
        Me.GrpHeaderHokm.Location = New System.Drawing.Point(591, 0)
        Me.GrpHeaderHokm.Name = "GrpHeaderHokm"
        Me.GrpHeaderHokm.Size = New System.Drawing.Size(285, 417)
        Me.GrpHeaderHokm.TabIndex = 84
        Me.GrpHeaderHokm.Text = "سربرگ حکم"
        Me.GrpHeaderHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'CmbTypeEstestekhdam
        '
        Me.CmbTypeEstestekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeEstestekhdam.Enabled = False
        Me.CmbTypeEstestekhdam.Location = New System.Drawing.Point(7, 252)
        Me.CmbTypeEstestekhdam.Name = "CmbTypeEstestekhdam"
        Me.CmbTypeEstestekhdam.ReadOnly = True
        Me.CmbTypeEstestekhdam.Size = New System.Drawing.Size(170, 21)
        Me.CmbTypeEstestekhdam.TabIndex = 88
        Me.CmbTypeEstestekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(183, 257)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 13)
        Me.Label24.TabIndex = 87
        Me.Label24.Text = "نوع استخدام :"
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.Enabled = False
        Me.CmbMadrak.Location = New System.Drawing.Point(7, 198)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.ReadOnly = True
        Me.CmbMadrak.Size = New System.Drawing.Size(170, 21)
        Me.CmbMadrak.TabIndex = 85
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TxtReshteMadrak
        '
        Me.TxtReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshteMadrak.Enabled = False
        Me.TxtReshteMadrak.Location = New System.Drawing.Point(7, 225)
        Me.TxtReshteMadrak.Name = "TxtReshteMadrak"
        Me.TxtReshteMadrak.ReadOnly = True
        Me.TxtReshteMadrak.Size = New System.Drawing.Size(170, 21)
        Me.TxtReshteMadrak.TabIndex = 86
        Me.TxtReshteMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(180, 198)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 83
        Me.Label22.Text = "مدرك تحصیلی :"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(180, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 84
        Me.Label14.Text = "رشته تحصیلی :"
        '
        'NumPaye
        '
        Me.NumPaye.Location = New System.Drawing.Point(134, 171)
        Me.NumPaye.Name = "NumPaye"
        Me.NumPaye.Size = New System.Drawing.Size(42, 21)
        Me.NumPaye.TabIndex = 80
        Me.NumPaye.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'NumTabaghe
        '
        Me.NumTabaghe.Location = New System.Drawing.Point(134, 144)
        Me.NumTabaghe.Name = "NumTabaghe"
        Me.NumTabaghe.Size = New System.Drawing.Size(42, 21)
        Me.NumTabaghe.TabIndex = 80
        Me.NumTabaghe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtEjraBedehi
        '
        Me.TxtDtEjraBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjraBedehi.Enabled = False
        Me.TxtDtEjraBedehi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjraBedehi.Location = New System.Drawing.Point(109, 36)
        Me.TxtDtEjraBedehi.Mask = "1000/00/00"
        Me.TxtDtEjraBedehi.Name = "TxtDtEjraBedehi"
        Me.TxtDtEjraBedehi.ReadOnly = True
        Me.TxtDtEjraBedehi.RejectInputOnFirstFailure = True
        Me.TxtDtEjraBedehi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEjraBedehi.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEjraBedehi.TabIndex = 77
        '
        'LblDtSodor
        '
        Me.LblDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtSodor.AutoSize = True
        Me.LblDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.LblDtSodor.Location = New System.Drawing.Point(183, 93)
        Me.LblDtSodor.Name = "LblDtSodor"
        Me.LblDtSodor.Size = New System.Drawing.Size(86, 13)
        Me.LblDtSodor.TabIndex = 75
        Me.LblDtSodor.Text = "تاریخ صدور حکم :"
        '
        'LblPaye
        '
        Me.LblPaye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaye.AutoSize = True
        Me.LblPaye.BackColor = System.Drawing.Color.Transparent
        Me.LblPaye.Location = New System.Drawing.Point(182, 176)
        Me.LblPaye.Name = "LblPaye"
        Me.LblPaye.Size = New System.Drawing.Size(29, 13)
        Me.LblPaye.TabIndex = 78
        Me.LblPaye.Text = "پایه :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(40, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(229, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "مجموع حقوق و فوق العاده های مشمول کسور :"
        '
        'LblTabaghe
        '
        Me.LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabaghe.AutoSize = True
        Me.LblTabaghe.BackColor = System.Drawing.Color.Transparent
        Me.LblTabaghe.Location = New System.Drawing.Point(182, 149)
        Me.LblTabaghe.Name = "LblTabaghe"
        Me.LblTabaghe.Size = New System.Drawing.Size(37, 13)
        Me.LblTabaghe.TabIndex = 78
        Me.LblTabaghe.Text = "طبقه :"
        '
        'NumSum
        '
        Me.NumSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSum.Enabled = False
        Me.NumSum.Location = New System.Drawing.Point(7, 306)
        Me.NumSum.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumSum.Name = "NumSum"
        Me.NumSum.ReadOnly = True
        Me.NumSum.Size = New System.Drawing.Size(259, 21)
        Me.NumSum.TabIndex = 81
        Me.NumSum.TabStop = False
        Me.NumSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumSum.ThousandsSeparator = True
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtSodor.Location = New System.Drawing.Point(109, 90)
        Me.TxtDtSodor.Mask = "1000/00/00"
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.RejectInputOnFirstFailure = True
        Me.TxtDtSodor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtSodor.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtSodor.TabIndex = 76
        '
        'LblDtEjra
        '
        Me.LblDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEjra.AutoSize = True
        Me.LblDtEjra.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjra.Location = New System.Drawing.Point(182, 66)
        Me.LblDtEjra.Name = "LblDtEjra"
        Me.LblDtEjra.Size = New System.Drawing.Size(80, 13)
        Me.LblDtEjra.TabIndex = 74
        Me.LblDtEjra.Text = "تاریخ اجرا حکم :"
        '
        'LblSnHokm
        '
        Me.LblSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSnHokm.AutoSize = True
        Me.LblSnHokm.BackColor = System.Drawing.Color.Transparent
        Me.LblSnHokm.Location = New System.Drawing.Point(182, 122)
        Me.LblSnHokm.Name = "LblSnHokm"
        Me.LblSnHokm.Size = New System.Drawing.Size(68, 13)
        Me.LblSnHokm.TabIndex = 78
        Me.LblSnHokm.Text = "شماره حکم :"
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Enabled = False
        Me.TxtDtEjra.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjra.Location = New System.Drawing.Point(109, 63)
        Me.TxtDtEjra.Mask = "1000/00/00"
        Me.TxtDtEjra.Name = "TxtDtEjra"
        Me.TxtDtEjra.RejectInputOnFirstFailure = True
        Me.TxtDtEjra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEjra.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEjra.TabIndex = 77
        '
        'LblDtEjraBedehi
        '
        Me.LblDtEjraBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEjraBedehi.AutoSize = True
        Me.LblDtEjraBedehi.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjraBedehi.Location = New System.Drawing.Point(182, 42)
        Me.LblDtEjraBedehi.Name = "LblDtEjraBedehi"
        Me.LblDtEjraBedehi.Size = New System.Drawing.Size(87, 13)
        Me.LblDtEjraBedehi.TabIndex = 74
        Me.LblDtEjraBedehi.Text = "تاریخ اجرا بدهی :"
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Location = New System.Drawing.Point(72, 117)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.Size = New System.Drawing.Size(104, 21)
        Me.TxtSnHokm.TabIndex = 79
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(40, 426)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(139, 426)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(363, 468)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(82, 13)
        Me.Label46.TabIndex = 42
        Me.Label46.Text = "کمک هزینه اولاد"
        '
        'Khata
        '
        Me.Khata.ContainerControl = Me
        Me.Khata.RightToLeft = True
        '
        'FrmInsertHokmBedehiKosor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(882, 452)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertHokmBedehiKosor"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrpDock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDock.ResumeLayout(False)
        CType(Me.Grdinfo_ItemHokm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpHeaderHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeaderHokm.ResumeLayout(False)
        Me.GrpHeaderHokm.PerformLayout()
        CType(Me.NumSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LblSnHokm As System.Windows.Forms.Label
    Friend WithEvents LblDtSodor As System.Windows.Forms.Label
    Friend WithEvents TxtDtEjra As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtSodor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEjra As System.Windows.Forms.Label
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblTabaghe As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumSum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Khata As System.Windows.Forms.ErrorProvider
    Friend WithEvents TxtDtEjraBedehi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEjraBedehi As System.Windows.Forms.Label
    Friend WithEvents GrpDock As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GrpHeaderHokm As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Grdinfo_ItemHokm As Janus.Windows.GridEX.GridEX
    Friend WithEvents NumTabaghe As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumPaye As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblPaye As System.Windows.Forms.Label
    Friend WithEvents CmbMadrak As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtReshteMadrak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeEstestekhdam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CmbSelected_Hokm_For_Bedehi As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblSelected_Hokm_For_Bedehi As System.Windows.Forms.Label
End Class
