Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm580ForRegisterCalrorio))
        Dim GrdInfoVares_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        LblVares_CShobe.ReadOnly = True
        LblVares_CShobe.Size = New System.Drawing.Size(100, 21)
        LblVares_CShobe.TabIndex = 0
        LblVares_CShobe.Text = "کد شعبه"
        LblVares_CShobe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_ShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_ShHesab.Enabled = False
        LblVares_ShHesab.Location = New System.Drawing.Point(519, 76)
        LblVares_ShHesab.Name = "LblVares_ShHesab"
        LblVares_ShHesab.ReadOnly = True
        LblVares_ShHesab.Size = New System.Drawing.Size(100, 21)
        LblVares_ShHesab.TabIndex = 2
        LblVares_ShHesab.Text = "شماره حساب"
        LblVares_ShHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TxtVares_ShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_ShHesab.Location = New System.Drawing.Point(369, 76)
        TxtVares_ShHesab.Name = "TxtVares_ShHesab"
        TxtVares_ShHesab.ReadOnly = True
        TxtVares_ShHesab.Size = New System.Drawing.Size(150, 21)
        TxtVares_ShHesab.TabIndex = 53
        TxtVares_ShHesab.Text = "0"
        TxtVares_ShHesab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_NBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_NBank.Location = New System.Drawing.Point(629, 76)
        TxtVares_NBank.Name = "TxtVares_NBank"
        TxtVares_NBank.ReadOnly = True
        TxtVares_NBank.Size = New System.Drawing.Size(150, 21)
        TxtVares_NBank.TabIndex = 53
        TxtVares_NBank.Text = "0"
        TxtVares_NBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_NFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_NFather.Location = New System.Drawing.Point(369, 22)
        TxtVares_NFather.Name = "TxtVares_NFather"
        TxtVares_NFather.ReadOnly = True
        TxtVares_NFather.Size = New System.Drawing.Size(150, 21)
        TxtVares_NFather.TabIndex = 53
        TxtVares_NFather.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_Jensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_Jensiat.Location = New System.Drawing.Point(889, 76)
        TxtVares_Jensiat.Name = "TxtVares_Jensiat"
        TxtVares_Jensiat.ReadOnly = True
        TxtVares_Jensiat.Size = New System.Drawing.Size(150, 21)
        TxtVares_Jensiat.TabIndex = 53
        TxtVares_Jensiat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LblVares_NBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_NBank.Enabled = False
        LblVares_NBank.Location = New System.Drawing.Point(779, 76)
        LblVares_NBank.Name = "LblVares_NBank"
        LblVares_NBank.ReadOnly = True
        LblVares_NBank.Size = New System.Drawing.Size(100, 21)
        LblVares_NBank.TabIndex = 2
        LblVares_NBank.Text = "نام بانک"
        LblVares_NBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TxtVares_Nesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_Nesbat.Location = New System.Drawing.Point(111, 49)
        TxtVares_Nesbat.Name = "TxtVares_Nesbat"
        TxtVares_Nesbat.ReadOnly = True
        TxtVares_Nesbat.Size = New System.Drawing.Size(150, 21)
        TxtVares_Nesbat.TabIndex = 53
        TxtVares_Nesbat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_Family.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_Family.Location = New System.Drawing.Point(629, 22)
        TxtVares_Family.Name = "TxtVares_Family"
        TxtVares_Family.ReadOnly = True
        TxtVares_Family.Size = New System.Drawing.Size(150, 21)
        TxtVares_Family.TabIndex = 56
        TxtVares_Family.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_ShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_ShSh.Location = New System.Drawing.Point(889, 49)
        TxtVares_ShSh.Name = "TxtVares_ShSh"
        TxtVares_ShSh.ReadOnly = True
        TxtVares_ShSh.Size = New System.Drawing.Size(150, 21)
        TxtVares_ShSh.TabIndex = 56
        TxtVares_ShSh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LblVares_NFather.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_NFather.Enabled = False
        LblVares_NFather.Location = New System.Drawing.Point(519, 22)
        LblVares_NFather.Name = "LblVares_NFather"
        LblVares_NFather.ReadOnly = True
        LblVares_NFather.Size = New System.Drawing.Size(100, 21)
        LblVares_NFather.TabIndex = 2
        LblVares_NFather.Text = "نام پدر"
        LblVares_NFather.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_Jensiat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_Jensiat.Enabled = False
        LblVares_Jensiat.Location = New System.Drawing.Point(1039, 76)
        LblVares_Jensiat.Name = "LblVares_Jensiat"
        LblVares_Jensiat.ReadOnly = True
        LblVares_Jensiat.Size = New System.Drawing.Size(100, 21)
        LblVares_Jensiat.TabIndex = 2
        LblVares_Jensiat.Text = "جنسیت"
        LblVares_Jensiat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        TxtVares_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_Name.Location = New System.Drawing.Point(889, 22)
        TxtVares_Name.Name = "TxtVares_Name"
        TxtVares_Name.ReadOnly = True
        TxtVares_Name.Size = New System.Drawing.Size(150, 21)
        TxtVares_Name.TabIndex = 55
        TxtVares_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_CMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_CMeli.Location = New System.Drawing.Point(111, 22)
        TxtVares_CMeli.Name = "TxtVares_CMeli"
        TxtVares_CMeli.ReadOnly = True
        TxtVares_CMeli.Size = New System.Drawing.Size(150, 21)
        TxtVares_CMeli.TabIndex = 55
        TxtVares_CMeli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtVares_DtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtVares_DtBorn.Location = New System.Drawing.Point(369, 49)
        TxtVares_DtBorn.Name = "TxtVares_DtBorn"
        TxtVares_DtBorn.ReadOnly = True
        TxtVares_DtBorn.Size = New System.Drawing.Size(150, 21)
        TxtVares_DtBorn.TabIndex = 5
        LblVares_DtBorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_DtBorn.Enabled = False
        LblVares_DtBorn.Location = New System.Drawing.Point(519, 49)
        LblVares_DtBorn.Name = "LblVares_DtBorn"
        LblVares_DtBorn.ReadOnly = True
        LblVares_DtBorn.Size = New System.Drawing.Size(100, 21)
        LblVares_DtBorn.TabIndex = 0
        LblVares_DtBorn.Text = "تاریخ تولد"
        LblVares_DtBorn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_Nesbat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_Nesbat.Enabled = False
        LblVares_Nesbat.Location = New System.Drawing.Point(261, 49)
        LblVares_Nesbat.Name = "LblVares_Nesbat"
        LblVares_Nesbat.ReadOnly = True
        LblVares_Nesbat.Size = New System.Drawing.Size(100, 21)
        LblVares_Nesbat.TabIndex = 2
        LblVares_Nesbat.Text = "نسبت"
        LblVares_Nesbat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_CMeli.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_CMeli.Enabled = False
        LblVares_CMeli.Location = New System.Drawing.Point(261, 22)
        LblVares_CMeli.Name = "LblVares_CMeli"
        LblVares_CMeli.ReadOnly = True
        LblVares_CMeli.Size = New System.Drawing.Size(100, 21)
        LblVares_CMeli.TabIndex = 2
        LblVares_CMeli.Text = "کد ملی"
        LblVares_CMeli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_MSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_MSodor.Enabled = False
        LblVares_MSodor.Location = New System.Drawing.Point(779, 49)
        LblVares_MSodor.Name = "LblVares_MSodor"
        LblVares_MSodor.ReadOnly = True
        LblVares_MSodor.Size = New System.Drawing.Size(100, 21)
        LblVares_MSodor.TabIndex = 2
        LblVares_MSodor.Text = "محل صدور"
        LblVares_MSodor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_ShSh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_ShSh.Enabled = False
        LblVares_ShSh.Location = New System.Drawing.Point(1039, 49)
        LblVares_ShSh.Name = "LblVares_ShSh"
        LblVares_ShSh.ReadOnly = True
        LblVares_ShSh.Size = New System.Drawing.Size(100, 21)
        LblVares_ShSh.TabIndex = 2
        LblVares_ShSh.Text = "شماره شناسنامه"
        LblVares_ShSh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_Name.Enabled = False
        LblVares_Name.Location = New System.Drawing.Point(1039, 22)
        LblVares_Name.Name = "LblVares_Name"
        LblVares_Name.ReadOnly = True
        LblVares_Name.Size = New System.Drawing.Size(100, 21)
        LblVares_Name.TabIndex = 0
        LblVares_Name.Text = "نام"
        LblVares_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        LblVares_Family.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblVares_Family.Enabled = False
        LblVares_Family.Location = New System.Drawing.Point(779, 22)
        LblVares_Family.Name = "LblVares_Family"
        LblVares_Family.ReadOnly = True
        LblVares_Family.Size = New System.Drawing.Size(100, 21)
        LblVares_Family.TabIndex = 0
        LblVares_Family.Text = "نام خانوادگی"
        LblVares_Family.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        GrdInfoVares.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        GrdInfoVares.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GrdInfoVares.ColumnAutoResize = True
        GrdInfoVares_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoVares_DesignTimeLayout.LayoutString")
        GrdInfoVares.DesignTimeLayout = GrdInfoVares_DesignTimeLayout
        GrdInfoVares.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        GrdInfoVares.GroupByBoxVisible = False
        GrdInfoVares.Location = New System.Drawing.Point(3, 0)
        GrdInfoVares.Name = "GrdInfoVares"
        GrdInfoVares.RowCheckStateBehavior = Janus.Windows.GridEX.RowCheckStateBehavior.SingleCheck
        GrdInfoVares.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GrdInfoVares.Size = New System.Drawing.Size(1163, 330)
        GrdInfoVares.TabIndex = 1
        GrdInfoVares.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GrdInfoVares.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        GrdInfoVares.UseCompatibleTextRendering = True
        GrdInfoVares.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        TbpInfo.AutoScroll = True
        TbpInfo.Controls.Add(Me.TxtChildNo)
        TbpInfo.Controls.Add(Me.txtTabagheTashvighi)
        TbpInfo.Controls.Add(Me.TxtGorohTashvighi)
        TbpInfo.Controls.Add(Me.TxtGorohErfaghi)
        TbpInfo.Controls.Add(Me.LblChildNo)
        TbpInfo.Controls.Add(Me.NumRozTajil)
        TbpInfo.Controls.Add(Me.NumMahTajil)
        TbpInfo.Controls.Add(Me.NumSalTajil)
        TbpInfo.Controls.Add(Me.LblSalTajil)
        TbpInfo.Controls.Add(Me.LblTabagheTashvighi)
        TbpInfo.Controls.Add(Me.LblMahTajil)
        TbpInfo.Controls.Add(Me.LblRozTajil)
        TbpInfo.Controls.Add(Me.LblGorohErfaghi)
        TbpInfo.Controls.Add(Me.LblGorohTashvighi)
        TbpInfo.Controls.Add(Me.cmbMostanad)
        TbpInfo.Controls.Add(Me.grpMadrak)
        TbpInfo.Controls.Add(Me.GrpLastHokm)
        TbpInfo.Controls.Add(Me.GrpBank)
        TbpInfo.Controls.Add(Me.GrpBimeTakmili)
        TbpInfo.Controls.Add(Me.GrpDastgah)
        TbpInfo.Controls.Add(Me.GrpShenasname)
        TbpInfo.Controls.Add(Me.GrpConnectPrs)
        TbpInfo.Controls.Add(Me.LblMsBargharari)
        TbpInfo.Location = New System.Drawing.Point(1, 21)
        TbpInfo.Name = "TbpInfo"
        TbpInfo.Size = New System.Drawing.Size(1170, 452)
        TbpInfo.TabStop = True
        TbpInfo.Text = "اطلاعات"
        TxtChildNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtChildNo.Location = New System.Drawing.Point(-2574, 428)
        TxtChildNo.Name = "TxtChildNo"
        TxtChildNo.ReadOnly = True
        TxtChildNo.Size = New System.Drawing.Size(30, 21)
        TxtChildNo.TabIndex = 3
        TxtChildNo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        txtTabagheTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtTabagheTashvighi.Location = New System.Drawing.Point(-2742, 428)
        txtTabagheTashvighi.Name = "txtTabagheTashvighi"
        txtTabagheTashvighi.ReadOnly = True
        txtTabagheTashvighi.Size = New System.Drawing.Size(30, 21)
        txtTabagheTashvighi.TabIndex = 3
        txtTabagheTashvighi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        TxtGorohTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtGorohTashvighi.Location = New System.Drawing.Point(-2887, 428)
        TxtGorohTashvighi.Name = "TxtGorohTashvighi"
        TxtGorohTashvighi.ReadOnly = True
        TxtGorohTashvighi.Size = New System.Drawing.Size(30, 21)
        TxtGorohTashvighi.TabIndex = 3
        TxtGorohTashvighi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        TxtGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtGorohErfaghi.Location = New System.Drawing.Point(-3012, 428)
        TxtGorohErfaghi.Name = "TxtGorohErfaghi"
        TxtGorohErfaghi.ReadOnly = True
        TxtGorohErfaghi.Size = New System.Drawing.Size(30, 21)
        TxtGorohErfaghi.TabIndex = 3
        TxtGorohErfaghi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        LblChildNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblChildNo.AutoSize = True
        LblChildNo.BackColor = System.Drawing.Color.Transparent
        LblChildNo.Location = New System.Drawing.Point(-2538, 432)
        LblChildNo.Name = "LblChildNo"
        LblChildNo.Size = New System.Drawing.Size(113, 13)
        LblChildNo.TabIndex = 92
        LblChildNo.Text = "تعداد فرزندان مشمول :"
        NumRozTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumRozTajil.Location = New System.Drawing.Point(-3771, 433)
        NumRozTajil.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        NumRozTajil.Name = "NumRozTajil"
        NumRozTajil.Size = New System.Drawing.Size(43, 21)
        NumRozTajil.TabIndex = 85
        NumRozTajil.RightToLeft = System.Windows.Forms.RightToLeft.No
        NumRozTajil.Visible = False
        NumMahTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumMahTajil.Location = New System.Drawing.Point(-3300, 428)
        NumMahTajil.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        NumMahTajil.Name = "NumMahTajil"
        NumMahTajil.Size = New System.Drawing.Size(43, 21)
        NumMahTajil.TabIndex = 84
        NumMahTajil.RightToLeft = System.Windows.Forms.RightToLeft.No
        NumMahTajil.Visible = False
        NumSalTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NumSalTajil.Location = New System.Drawing.Point(-3168, 430)
        NumSalTajil.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        NumSalTajil.Name = "NumSalTajil"
        NumSalTajil.Size = New System.Drawing.Size(43, 21)
        NumSalTajil.TabIndex = 83
        NumSalTajil.RightToLeft = System.Windows.Forms.RightToLeft.No
        NumSalTajil.Visible = False
        LblSalTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblSalTajil.AutoSize = True
        LblSalTajil.BackColor = System.Drawing.Color.Transparent
        LblSalTajil.Location = New System.Drawing.Point(-3119, 432)
        LblSalTajil.Name = "LblSalTajil"
        LblSalTajil.Size = New System.Drawing.Size(66, 13)
        LblSalTajil.TabIndex = 89
        LblSalTajil.Text = "سال تعجيل :"
        LblSalTajil.Visible = False
        LblTabagheTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblTabagheTashvighi.AutoSize = True
        LblTabagheTashvighi.BackColor = System.Drawing.Color.Transparent
        LblTabagheTashvighi.Enabled = False
        LblTabagheTashvighi.Location = New System.Drawing.Point(-2706, 432)
        LblTabagheTashvighi.Name = "LblTabagheTashvighi"
        LblTabagheTashvighi.Size = New System.Drawing.Size(83, 13)
        LblTabagheTashvighi.TabIndex = 88
        LblTabagheTashvighi.Text = " طبقه تشويقي :"
        LblTabagheTashvighi.Visible = False
        LblMahTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblMahTajil.AutoSize = True
        LblMahTajil.BackColor = System.Drawing.Color.Transparent
        LblMahTajil.Location = New System.Drawing.Point(-3251, 432)
        LblMahTajil.Name = "LblMahTajil"
        LblMahTajil.Size = New System.Drawing.Size(59, 13)
        LblMahTajil.TabIndex = 90
        LblMahTajil.Text = "ماه تعجيل :"
        LblMahTajil.Visible = False
        LblRozTajil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblRozTajil.AutoSize = True
        LblRozTajil.BackColor = System.Drawing.Color.Transparent
        LblRozTajil.Location = New System.Drawing.Point(-3722, 435)
        LblRozTajil.Name = "LblRozTajil"
        LblRozTajil.Size = New System.Drawing.Size(58, 13)
        LblRozTajil.TabIndex = 91
        LblRozTajil.Text = "روز تعجيل :"
        LblRozTajil.Visible = False
        LblGorohErfaghi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblGorohErfaghi.AutoSize = True
        LblGorohErfaghi.BackColor = System.Drawing.Color.Transparent
        LblGorohErfaghi.Enabled = False
        LblGorohErfaghi.Location = New System.Drawing.Point(-2976, 432)
        LblGorohErfaghi.Name = "LblGorohErfaghi"
        LblGorohErfaghi.Size = New System.Drawing.Size(68, 13)
        LblGorohErfaghi.TabIndex = 87
        LblGorohErfaghi.Text = "گروه ارفاقي :"
        LblGorohErfaghi.Visible = False
        LblGorohTashvighi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblGorohTashvighi.AutoSize = True
        LblGorohTashvighi.BackColor = System.Drawing.Color.Transparent
        LblGorohTashvighi.Enabled = False
        LblGorohTashvighi.Location = New System.Drawing.Point(-2851, 432)
        LblGorohTashvighi.Name = "LblGorohTashvighi"
        LblGorohTashvighi.Size = New System.Drawing.Size(80, 13)
        LblGorohTashvighi.TabIndex = 86
        LblGorohTashvighi.Text = " گروه تشويقي :"
        LblGorohTashvighi.Visible = False
        cmbMostanad.Location = New System.Drawing.Point(349, 230)
        cmbMostanad.Name = "cmbMostanad"
        cmbMostanad.ReadOnly = True
        cmbMostanad.Size = New System.Drawing.Size(571, 21)
        cmbMostanad.TabIndex = 62
        cmbMostanad.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        grpMadrak.AutoScroll = True
        grpMadrak.BackColor = System.Drawing.Color.Transparent
        grpMadrak.Controls.Add(Me.CmbReshteMadrakCalrorio)
        grpMadrak.Controls.Add(Me.CmbCodeReshteMadrakCalrorio)
        grpMadrak.Controls.Add(Me.CmbCodeMadrakCalrorio)
        grpMadrak.Controls.Add(Me.CmbMadrakCalrorio)
        grpMadrak.Controls.Add(Me.TxtMadrak)
        grpMadrak.Controls.Add(Me.TxtReshteMadrak)
        grpMadrak.Controls.Add(Me.txtDtMadrak)
        grpMadrak.Controls.Add(Me.LblReshteMadrakCalrorio)
        grpMadrak.Controls.Add(Me.LblMadrak)
        grpMadrak.Controls.Add(Me.LblMadrakCalrorio)
        grpMadrak.Controls.Add(Me.LblDtMadrak)
        grpMadrak.Controls.Add(Me.LblReshteMadrak)
        grpMadrak.Location = New System.Drawing.Point(343, 118)
        grpMadrak.Name = "grpMadrak"
        grpMadrak.Size = New System.Drawing.Size(801, 103)
        grpMadrak.TabIndex = 79
        grpMadrak.Text = "اطلاعات آخرین مدرک تحصیلی"
        grpMadrak.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        CmbReshteMadrakCalrorio.Location = New System.Drawing.Point(6, 47)
        CmbReshteMadrakCalrorio.Name = "CmbReshteMadrakCalrorio"
        CmbReshteMadrakCalrorio.ReadOnly = True
        CmbReshteMadrakCalrorio.Size = New System.Drawing.Size(218, 21)
        CmbReshteMadrakCalrorio.TabIndex = 15
        CmbReshteMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbCodeReshteMadrakCalrorio.Location = New System.Drawing.Point(230, 47)
        CmbCodeReshteMadrakCalrorio.Name = "CmbCodeReshteMadrakCalrorio"
        CmbCodeReshteMadrakCalrorio.ReadOnly = True
        CmbCodeReshteMadrakCalrorio.Size = New System.Drawing.Size(80, 21)
        CmbCodeReshteMadrakCalrorio.TabIndex = 16
        CmbCodeReshteMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbCodeMadrakCalrorio.Location = New System.Drawing.Point(230, 19)
        CmbCodeMadrakCalrorio.Name = "CmbCodeMadrakCalrorio"
        CmbCodeMadrakCalrorio.ReadOnly = True
        CmbCodeMadrakCalrorio.Size = New System.Drawing.Size(80, 21)
        CmbCodeMadrakCalrorio.TabIndex = 17
        CmbCodeMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbMadrakCalrorio.Location = New System.Drawing.Point(6, 19)
        CmbMadrakCalrorio.Name = "CmbMadrakCalrorio"
        CmbMadrakCalrorio.ReadOnly = True
        CmbMadrakCalrorio.Size = New System.Drawing.Size(218, 21)
        CmbMadrakCalrorio.TabIndex = 14
        CmbMadrakCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        TxtMadrak.Location = New System.Drawing.Point(505, 20)
        TxtMadrak.Name = "TxtMadrak"
        TxtMadrak.ReadOnly = True
        TxtMadrak.Size = New System.Drawing.Size(171, 21)
        TxtMadrak.TabIndex = 3
        TxtMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        TxtReshteMadrak.Location = New System.Drawing.Point(505, 47)
        TxtReshteMadrak.Name = "TxtReshteMadrak"
        TxtReshteMadrak.ReadOnly = True
        TxtReshteMadrak.Size = New System.Drawing.Size(171, 21)
        TxtReshteMadrak.TabIndex = 3
        TxtReshteMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        txtDtMadrak.Location = New System.Drawing.Point(596, 74)
        txtDtMadrak.Mask = "1000/00/00"
        txtDtMadrak.Name = "txtDtMadrak"
        txtDtMadrak.ReadOnly = True
        txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        txtDtMadrak.Size = New System.Drawing.Size(63, 21)
        txtDtMadrak.TabIndex = 10
        LblReshteMadrakCalrorio.AutoSize = True
        LblReshteMadrakCalrorio.Location = New System.Drawing.Point(316, 53)
        LblReshteMadrakCalrorio.Name = "LblReshteMadrakCalrorio"
        LblReshteMadrakCalrorio.Size = New System.Drawing.Size(174, 13)
        LblReshteMadrakCalrorio.TabIndex = 0
        LblReshteMadrakCalrorio.Text = " رشته تحصیلی سایت بازنشستگی :"
        LblMadrak.AutoSize = True
        LblMadrak.Location = New System.Drawing.Point(682, 25)
        LblMadrak.Name = "LblMadrak"
        LblMadrak.Size = New System.Drawing.Size(106, 13)
        LblMadrak.TabIndex = 0
        LblMadrak.Text = " مدرك تحصیلی حکم :"
        LblMadrakCalrorio.AutoSize = True
        LblMadrakCalrorio.Location = New System.Drawing.Point(316, 24)
        LblMadrakCalrorio.Name = "LblMadrakCalrorio"
        LblMadrakCalrorio.Size = New System.Drawing.Size(173, 13)
        LblMadrakCalrorio.TabIndex = 0
        LblMadrakCalrorio.Text = " مدرك تحصیلی سایت بازنشستگی :"
        LblDtMadrak.AutoSize = True
        LblDtMadrak.Location = New System.Drawing.Point(668, 78)
        LblDtMadrak.Name = "LblDtMadrak"
        LblDtMadrak.Size = New System.Drawing.Size(125, 13)
        LblDtMadrak.TabIndex = 0
        LblDtMadrak.Text = " تاریخ اخذ مدرك تحصیلی :"
        LblReshteMadrak.AutoSize = True
        LblReshteMadrak.Location = New System.Drawing.Point(682, 53)
        LblReshteMadrak.Name = "LblReshteMadrak"
        LblReshteMadrak.Size = New System.Drawing.Size(104, 13)
        LblReshteMadrak.TabIndex = 0
        LblReshteMadrak.Text = "رشته تحصیلی حکم :"
        GrpLastHokm.AutoScroll = True
        GrpLastHokm.BackColor = System.Drawing.Color.Transparent
        GrpLastHokm.Controls.Add(Me.CmbNamePost)
        GrpLastHokm.Controls.Add(Me.CmbCodePost)
        GrpLastHokm.Controls.Add(Me.CmbCodePostCalrorio)
        GrpLastHokm.Controls.Add(Me.CmbPostCalrorio)
        GrpLastHokm.Controls.Add(Me.TxtGradeRotbe)
        GrpLastHokm.Controls.Add(Me.TxtTabagheh)
        GrpLastHokm.Controls.Add(Me.CmbBimebAZNESHASTEGI)
        GrpLastHokm.Controls.Add(Me.CmbRank)
        GrpLastHokm.Controls.Add(Me.CmbPerfectTalent)
        GrpLastHokm.Controls.Add(Me.CmbTypeEstekhdam)
        GrpLastHokm.Controls.Add(Me.CmbIsar)
        GrpLastHokm.Controls.Add(Me.CmbRaste)
        GrpLastHokm.Controls.Add(Me.CmbRotbe)
        GrpLastHokm.Controls.Add(Me.Label27)
        GrpLastHokm.Controls.Add(Me.Label25)
        GrpLastHokm.Controls.Add(Me.LblRotbe)
        GrpLastHokm.Controls.Add(Me.LblIsar)
        GrpLastHokm.Controls.Add(Me.txtDtEstekhdam)
        GrpLastHokm.Controls.Add(Me.LblPerfectTalent)
        GrpLastHokm.Controls.Add(Me.LblTabaghe)
        GrpLastHokm.Controls.Add(Me.Label1)
        GrpLastHokm.Controls.Add(Me.LblEsrekhdam)
        GrpLastHokm.Controls.Add(Me.Label15)
        GrpLastHokm.Controls.Add(Me.LblPost)
        GrpLastHokm.Controls.Add(Me.LblDtEstekhdam)
        GrpLastHokm.Controls.Add(Me.LblRaste)
        GrpLastHokm.Location = New System.Drawing.Point(3, 10)
        GrpLastHokm.Name = "GrpLastHokm"
        GrpLastHokm.Size = New System.Drawing.Size(1141, 105)
        GrpLastHokm.TabIndex = 68
        GrpLastHokm.Text = "اطلاعات آخرين حكم كارگزيني"
        GrpLastHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.VisualStudio2005
        CmbNamePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbNamePost.Location = New System.Drawing.Point(765, 21)
        CmbNamePost.Name = "CmbNamePost"
        CmbNamePost.ReadOnly = True
        CmbNamePost.Size = New System.Drawing.Size(152, 21)
        CmbNamePost.TabIndex = 46
        CmbNamePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbCodePost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbCodePost.Location = New System.Drawing.Point(921, 21)
        CmbCodePost.Name = "CmbCodePost"
        CmbCodePost.ReadOnly = True
        CmbCodePost.Size = New System.Drawing.Size(80, 21)
        CmbCodePost.TabIndex = 45
        CmbCodePost.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbCodePostCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbCodePostCalrorio.Location = New System.Drawing.Point(921, 47)
        CmbCodePostCalrorio.Name = "CmbCodePostCalrorio"
        CmbCodePostCalrorio.ReadOnly = True
        CmbCodePostCalrorio.Size = New System.Drawing.Size(80, 21)
        CmbCodePostCalrorio.TabIndex = 15
        CmbCodePostCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbPostCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbPostCalrorio.Location = New System.Drawing.Point(765, 47)
        CmbPostCalrorio.Name = "CmbPostCalrorio"
        CmbPostCalrorio.ReadOnly = True
        CmbPostCalrorio.Size = New System.Drawing.Size(152, 21)
        CmbPostCalrorio.TabIndex = 14
        CmbPostCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        TxtGradeRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtGradeRotbe.Location = New System.Drawing.Point(380, 74)
        TxtGradeRotbe.Name = "TxtGradeRotbe"
        TxtGradeRotbe.ReadOnly = True
        TxtGradeRotbe.Size = New System.Drawing.Size(34, 21)
        TxtGradeRotbe.TabIndex = 3
        TxtGradeRotbe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        TxtTabagheh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtTabagheh.Location = New System.Drawing.Point(765, 74)
        TxtTabagheh.Name = "TxtTabagheh"
        TxtTabagheh.ReadOnly = True
        TxtTabagheh.Size = New System.Drawing.Size(53, 21)
        TxtTabagheh.TabIndex = 3
        TxtTabagheh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        CmbBimebAZNESHASTEGI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbBimebAZNESHASTEGI.Location = New System.Drawing.Point(6, 48)
        CmbBimebAZNESHASTEGI.Name = "CmbBimebAZNESHASTEGI"
        CmbBimebAZNESHASTEGI.ReadOnly = True
        CmbBimebAZNESHASTEGI.Size = New System.Drawing.Size(237, 21)
        CmbBimebAZNESHASTEGI.TabIndex = 2
        CmbBimebAZNESHASTEGI.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbRank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbRank.Location = New System.Drawing.Point(535, 76)
        CmbRank.Name = "CmbRank"
        CmbRank.ReadOnly = True
        CmbRank.Size = New System.Drawing.Size(80, 21)
        CmbRank.TabIndex = 2
        CmbRank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbPerfectTalent.Location = New System.Drawing.Point(380, 49)
        CmbPerfectTalent.Name = "CmbPerfectTalent"
        CmbPerfectTalent.ReadOnly = True
        CmbPerfectTalent.Size = New System.Drawing.Size(91, 21)
        CmbPerfectTalent.TabIndex = 2
        CmbPerfectTalent.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbTypeEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbTypeEstekhdam.Location = New System.Drawing.Point(6, 21)
        CmbTypeEstekhdam.Name = "CmbTypeEstekhdam"
        CmbTypeEstekhdam.ReadOnly = True
        CmbTypeEstekhdam.Size = New System.Drawing.Size(237, 21)
        CmbTypeEstekhdam.TabIndex = 2
        CmbTypeEstekhdam.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbIsar.Location = New System.Drawing.Point(535, 47)
        CmbIsar.Name = "CmbIsar"
        CmbIsar.ReadOnly = True
        CmbIsar.Size = New System.Drawing.Size(80, 21)
        CmbIsar.TabIndex = 2
        CmbIsar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbRaste.Location = New System.Drawing.Point(380, 21)
        CmbRaste.Name = "CmbRaste"
        CmbRaste.ReadOnly = True
        CmbRaste.Size = New System.Drawing.Size(235, 21)
        CmbRaste.TabIndex = 2
        CmbRaste.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        CmbRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CmbRotbe.Location = New System.Drawing.Point(921, 76)
        CmbRotbe.Name = "CmbRotbe"
        CmbRotbe.ReadOnly = True
        CmbRotbe.Size = New System.Drawing.Size(80, 21)
        CmbRotbe.TabIndex = 2
        CmbRotbe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(420, 80)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(109, 13)
        Label27.TabIndex = 0
        Label27.Text = "رتبه (نظام رتبه بندی) :"
        Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(621, 81)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(61, 13)
        Label25.TabIndex = 0
        Label25.Text = " رتبه معلم :"
        LblRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblRotbe.AutoSize = True
        LblRotbe.Location = New System.Drawing.Point(1012, 80)
        LblRotbe.Name = "LblRotbe"
        LblRotbe.Size = New System.Drawing.Size(89, 13)
        LblRotbe.TabIndex = 0
        LblRotbe.Text = " رتبه كارشناسی :"
        LblIsar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblIsar.AutoSize = True
        LblIsar.Location = New System.Drawing.Point(621, 49)
        LblIsar.Name = "LblIsar"
        LblIsar.Size = New System.Drawing.Size(88, 13)
        LblIsar.TabIndex = 0
        LblIsar.Text = "وضعیت ایثارگری :"
        txtDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtDtEstekhdam.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        txtDtEstekhdam.Location = New System.Drawing.Point(96, 74)
        txtDtEstekhdam.Mask = "1000/00/00"
        txtDtEstekhdam.Name = "txtDtEstekhdam"
        txtDtEstekhdam.ReadOnly = True
        txtDtEstekhdam.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        txtDtEstekhdam.Size = New System.Drawing.Size(67, 21)
        txtDtEstekhdam.TabIndex = 2
        LblPerfectTalent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblPerfectTalent.AutoSize = True
        LblPerfectTalent.Location = New System.Drawing.Point(477, 52)
        LblPerfectTalent.Name = "LblPerfectTalent"
        LblPerfectTalent.Size = New System.Drawing.Size(52, 13)
        LblPerfectTalent.TabIndex = 0
        LblPerfectTalent.Text = "استعداد :"
        LblTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblTabaghe.AutoSize = True
        LblTabaghe.Location = New System.Drawing.Point(824, 80)
        LblTabaghe.Name = "LblTabaghe"
        LblTabaghe.Size = New System.Drawing.Size(72, 13)
        LblTabaghe.TabIndex = 1
        LblTabaghe.Text = "طبقه شغلي :"
        Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label1.AutoSize = True

    End Sub


End Class
