<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertHokmBedehiHamahang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInsertHokmBedehiHamahang))
        Me.GrpHokm = New Janus.Windows.EditControls.UIGroupBox
        Me.GrdInfo = New Janus.Windows.GridEX.GridEX
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnHesab = New Janus.Windows.EditControls.UIButton
        Me.CmbMaghta = New Janus.Windows.EditControls.UIComboBox
        Me.CmbTaahol = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRotbe = New Janus.Windows.EditControls.UIComboBox
        Me.CmbReshtehShoghli = New Janus.Windows.EditControls.UIComboBox
        Me.CmbRasteh = New Janus.Windows.EditControls.UIComboBox
        Me.CmbMadrak = New Janus.Windows.EditControls.UIComboBox
        Me.CmbPost = New Janus.Windows.EditControls.UIComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TxtReshtehTahsili = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtDtSodor = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtDtEjra = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numSanavati = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumGoroh = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHokm.SuspendLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpHokm
        '
        Me.GrpHokm.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpHokm.Controls.Add(Me.GrdInfo)
        Me.GrpHokm.Controls.Add(Me.BtnCancel)
        Me.GrpHokm.Controls.Add(Me.BtnOk)
        Me.GrpHokm.Controls.Add(Me.BtnHesab)
        Me.GrpHokm.Controls.Add(Me.CmbMaghta)
        Me.GrpHokm.Controls.Add(Me.CmbTaahol)
        Me.GrpHokm.Controls.Add(Me.CmbRotbe)
        Me.GrpHokm.Controls.Add(Me.CmbReshtehShoghli)
        Me.GrpHokm.Controls.Add(Me.CmbRasteh)
        Me.GrpHokm.Controls.Add(Me.CmbMadrak)
        Me.GrpHokm.Controls.Add(Me.CmbPost)
        Me.GrpHokm.Controls.Add(Me.Label25)
        Me.GrpHokm.Controls.Add(Me.Label26)
        Me.GrpHokm.Controls.Add(Me.Label4)
        Me.GrpHokm.Controls.Add(Me.Label24)
        Me.GrpHokm.Controls.Add(Me.Label18)
        Me.GrpHokm.Controls.Add(Me.Label23)
        Me.GrpHokm.Controls.Add(Me.TxtReshtehTahsili)
        Me.GrpHokm.Controls.Add(Me.TxtDtSodor)
        Me.GrpHokm.Controls.Add(Me.TxtDtEjra)
        Me.GrpHokm.Controls.Add(Me.TxtSnHokm)
        Me.GrpHokm.Controls.Add(Me.Label3)
        Me.GrpHokm.Controls.Add(Me.Label20)
        Me.GrpHokm.Controls.Add(Me.Label21)
        Me.GrpHokm.Controls.Add(Me.Label6)
        Me.GrpHokm.Controls.Add(Me.Label22)
        Me.GrpHokm.Controls.Add(Me.Label1)
        Me.GrpHokm.Controls.Add(Me.numSanavati)
        Me.GrpHokm.Controls.Add(Me.Label2)
        Me.GrpHokm.Controls.Add(Me.NumGoroh)
        Me.GrpHokm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpHokm.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.GrpHokm.Location = New System.Drawing.Point(0, 0)
        Me.GrpHokm.Name = "GrpHokm"
        Me.GrpHokm.Size = New System.Drawing.Size(726, 414)
        Me.GrpHokm.TabIndex = 4
        Me.GrpHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GrdInfo
        '
        Me.GrdInfo.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfo.AutoEdit = True
        Me.GrdInfo.ColumnAutoResize = True
        GrdInfo_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_DesignTimeLayout.LayoutString")
        Me.GrdInfo.DesignTimeLayout = GrdInfo_DesignTimeLayout
        Me.GrdInfo.GroupByBoxVisible = False
        Me.GrdInfo.Location = New System.Drawing.Point(9, 6)
        Me.GrdInfo.Name = "GrdInfo"
        Me.GrdInfo.Size = New System.Drawing.Size(427, 367)
        Me.GrdInfo.TabIndex = 29
        Me.GrdInfo.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GrdInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 379)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 28
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(144, 379)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 28
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnHesab
        '
        Me.BtnHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnHesab.Location = New System.Drawing.Point(277, 379)
        Me.BtnHesab.Name = "BtnHesab"
        Me.BtnHesab.Size = New System.Drawing.Size(75, 23)
        Me.BtnHesab.TabIndex = 28
        Me.BtnHesab.Text = "&محاسبه"
        Me.BtnHesab.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbMaghta
        '
        Me.CmbMaghta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMaghta.Location = New System.Drawing.Point(451, 195)
        Me.CmbMaghta.Name = "CmbMaghta"
        Me.CmbMaghta.Size = New System.Drawing.Size(145, 21)
        Me.CmbMaghta.TabIndex = 27
        Me.CmbMaghta.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbTaahol
        '
        Me.CmbTaahol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaahol.Location = New System.Drawing.Point(534, 222)
        Me.CmbTaahol.Name = "CmbTaahol"
        Me.CmbTaahol.Size = New System.Drawing.Size(62, 21)
        Me.CmbTaahol.TabIndex = 27
        Me.CmbTaahol.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRotbe
        '
        Me.CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbe.Location = New System.Drawing.Point(451, 168)
        Me.CmbRotbe.Name = "CmbRotbeShoghli"
        Me.CmbRotbe.Size = New System.Drawing.Size(145, 21)
        Me.CmbRotbe.TabIndex = 27
        Me.CmbRotbe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbReshtehShoghli
        '
        Me.CmbReshtehShoghli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbReshtehShoghli.Location = New System.Drawing.Point(442, 87)
        Me.CmbReshtehShoghli.Name = "CmbReshtehShoghli"
        Me.CmbReshtehShoghli.Size = New System.Drawing.Size(145, 21)
        Me.CmbReshtehShoghli.TabIndex = 27
        Me.CmbReshtehShoghli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbRasteh
        '
        Me.CmbRasteh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRasteh.Location = New System.Drawing.Point(442, 60)
        Me.CmbRasteh.Name = "CmbRasteh"
        Me.CmbRasteh.Size = New System.Drawing.Size(145, 21)
        Me.CmbRasteh.TabIndex = 27
        Me.CmbRasteh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbMadrak
        '
        Me.CmbMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrak.Location = New System.Drawing.Point(451, 114)
        Me.CmbMadrak.Name = "CmbMadrak"
        Me.CmbMadrak.Size = New System.Drawing.Size(145, 21)
        Me.CmbMadrak.TabIndex = 27
        Me.CmbMadrak.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbPost
        '
        Me.CmbPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPost.Location = New System.Drawing.Point(451, 6)
        Me.CmbPost.Name = "CmbPost"
        Me.CmbPost.Size = New System.Drawing.Size(145, 21)
        Me.CmbPost.TabIndex = 27
        Me.CmbPost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(590, 65)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "رسته :"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(590, 90)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "رشته شغلی :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(599, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "مقطع محل خدمت :"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(599, 226)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "وضعیت تاهل :"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(599, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "رتبه شغلی :"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(599, 119)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "مدرك تحصیلی :"
        '
        'TxtReshtehTahsili
        '
        Me.TxtReshtehTahsili.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReshtehTahsili.Location = New System.Drawing.Point(451, 141)
        Me.TxtReshtehTahsili.Name = "TxtReshtehTahsili"
        Me.TxtReshtehTahsili.Size = New System.Drawing.Size(145, 21)
        Me.TxtReshtehTahsili.TabIndex = 4
        Me.TxtReshtehTahsili.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.Location = New System.Drawing.Point(496, 333)
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtSodor.TabIndex = 4
        Me.TxtDtSodor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Location = New System.Drawing.Point(496, 306)
        Me.TxtDtEjra.Name = "TxtDtEjra"
        Me.TxtDtEjra.Size = New System.Drawing.Size(100, 21)
        Me.TxtDtEjra.TabIndex = 4
        Me.TxtDtEjra.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Location = New System.Drawing.Point(496, 279)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.Size = New System.Drawing.Size(100, 21)
        Me.TxtSnHokm.TabIndex = 4
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(599, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "رشته تحصیلی :"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(599, 311)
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
        Me.Label21.Location = New System.Drawing.Point(599, 338)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "تاریخ صدور :"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(599, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "پست  :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(599, 284)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "شماره  :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(599, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "گروه :"
        '
        'numSanavati
        '
        Me.numSanavati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSanavati.Enabled = False
        Me.numSanavati.Location = New System.Drawing.Point(496, 250)
        Me.numSanavati.Maximum = 10000000
        Me.numSanavati.Name = "numSanavati"
        Me.numSanavati.ReadOnly = True
        Me.numSanavati.Size = New System.Drawing.Size(100, 21)
        Me.numSanavati.TabIndex = 2
        Me.numSanavati.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(599, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 36)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "افزایش سنواتی حكم قبل از استخدام رسمی"
        '
        'NumGoroh
        '
        Me.NumGoroh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGoroh.Location = New System.Drawing.Point(548, 33)
        Me.NumGoroh.Name = "NumGoroh"
        Me.NumGoroh.Size = New System.Drawing.Size(48, 21)
        Me.NumGoroh.TabIndex = 2
        Me.NumGoroh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'FrmInsertHokmBedehiHamahang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(726, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpHokm)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInsertHokmBedehiHamahang"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "ثبت اولین حكم رسمی"
        CType(Me.GrpHokm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHokm.ResumeLayout(False)
        Me.GrpHokm.PerformLayout()
        CType(Me.GrdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpHokm As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnHesab As Janus.Windows.EditControls.UIButton
    Friend WithEvents CmbMaghta As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbTaahol As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbRotbe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbReshtehShoghli As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbRasteh As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbMadrak As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbPost As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtDtSodor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtDtEjra As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumGoroh As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents GrdInfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents numSanavati As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents TxtReshtehTahsili As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
