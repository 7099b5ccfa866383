Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm580ForRegisterCalrorio))
        Dim grdInfoFour_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdinfo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.LblFour_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFour_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_DtStart.Enabled = False
        Me.LblFour_DtStart.Location = New System.Drawing.Point(697, 22)
        Me.LblFour_DtStart.Name = "LblFour_DtStart"
        Me.LblFour_DtStart.ReadOnly = True
        Me.LblFour_DtStart.Size = New System.Drawing.Size(63, 21)
        Me.LblFour_DtStart.TabIndex = 0
        Me.LblFour_DtStart.Text = "از تاریخ"
        Me.LblFour_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFour_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_DtEnd.Enabled = False
        Me.LblFour_DtEnd.Location = New System.Drawing.Point(561, 22)
        Me.LblFour_DtEnd.Name = "LblFour_DtEnd"
        Me.LblFour_DtEnd.ReadOnly = True
        Me.LblFour_DtEnd.Size = New System.Drawing.Size(63, 21)
        Me.LblFour_DtEnd.TabIndex = 0
        Me.LblFour_DtEnd.Text = "تا تاریخ"
        Me.LblFour_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.grdInfoFour.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.grdInfoFour.AlternatingColors = True
        Me.grdInfoFour.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInfoFour.ColumnAutoResize = True
        grdInfoFour_DesignTimeLayout.LayoutString = resources.GetString("grdInfoFour_DesignTimeLayout.LayoutString")
        Me.grdInfoFour.DesignTimeLayout = grdInfoFour_DesignTimeLayout
        Me.grdInfoFour.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdInfoFour.GroupByBoxVisible = False
        Me.grdInfoFour.Location = New System.Drawing.Point(8, 3)
        Me.grdInfoFour.Name = "grdInfoFour"
        Me.grdInfoFour.Size = New System.Drawing.Size(1155, 251)
        Me.grdInfoFour.TabIndex = 5
        Me.grdInfoFour.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.TbpOne.AutoScroll = True
        Me.TbpOne.Controls.Add(Me.GrpHokm)
        Me.TbpOne.Controls.Add(Me.grdinfo)
        Me.TbpOne.Location = New System.Drawing.Point(1, 21)
        Me.TbpOne.Name = "TbpOne"
        Me.TbpOne.Size = New System.Drawing.Size(1170, 452)
        Me.TbpOne.TabStop = True
        Me.TbpOne.Text = "تعيين حقوق بازنشستگي"
        Me.GrpHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHokm.AutoScroll = True
        Me.GrpHokm.BackColor = System.Drawing.Color.Transparent
        Me.GrpHokm.Controls.Add(Me.CmbPost_Calrorio_Hokm)
        Me.GrpHokm.Controls.Add(Me.CmbCodePost_Calrorio_Hokm)
        Me.GrpHokm.Controls.Add(Me.TxtRankHokm)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeSakhtiKar)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeIsargari)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeNeshanDolati)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeNeshanDolati)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeShoghl)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeShoghl)
        Me.GrpHokm.Controls.Add(Me.LblMsum)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeSakhtiKar)
        Me.GrpHokm.Controls.Add(Me.TxtKhGang)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeRotbeBandi)
        Me.GrpHokm.Controls.Add(Me.LblKhGang)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeIsargari)
        Me.GrpHokm.Controls.Add(Me.LblTadil)
        Me.GrpHokm.Controls.Add(Me.LblTafavotTatbigh)
        Me.GrpHokm.Controls.Add(Me.TxtTafavotTatbigh)
        Me.GrpHokm.Controls.Add(Me.LblBandYe)
        Me.GrpHokm.Controls.Add(Me.LblVige)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeTakhassosi)
        Me.GrpHokm.Controls.Add(Me.LblTafavotTatbigh_J_1_B_Alef_T_12)
        Me.GrpHokm.Controls.Add(Me.LblTarmim)
        Me.GrpHokm.Controls.Add(Me.TxtShaghel)
        Me.GrpHokm.Controls.Add(Me.TxtPer)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeModiriat)
        Me.GrpHokm.Controls.Add(Me.LblShaghel)
        Me.GrpHokm.Controls.Add(Me.TxtBandYe)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeTakhassosi)
        Me.GrpHokm.Controls.Add(Me.TxtTadil)
        Me.GrpHokm.Controls.Add(Me.TxtTafavotTatbigh_J_1_B_Alef_T_12)
        Me.GrpHokm.Controls.Add(Me.TxtMsum)
        Me.GrpHokm.Controls.Add(Me.TxtFogholadeRotbeBandi)
        Me.GrpHokm.Controls.Add(Me.TxtVige)
        Me.GrpHokm.Controls.Add(Me.TxtTarmim)
        Me.GrpHokm.Controls.Add(Me.TxtShoghl)
        Me.GrpHokm.Controls.Add(Me.TxtDtEnd)
        Me.GrpHokm.Controls.Add(Me.TxtPostHokm)
        Me.GrpHokm.Controls.Add(Me.TxtRotbeHokm)
        Me.GrpHokm.Controls.Add(Me.LblPer)
        Me.GrpHokm.Controls.Add(Me.LblFogholadeModiriat)
        Me.GrpHokm.Controls.Add(Me.TxtDtStart)
        Me.GrpHokm.Controls.Add(Me.TxtTabagheHokm)
        Me.GrpHokm.Controls.Add(Me.LblCodePost_Calrorio_Hokm)
        Me.GrpHokm.Controls.Add(Me.LblShoghl)
        Me.GrpHokm.Controls.Add(Me.LblTabagheHokm)
        Me.GrpHokm.Controls.Add(Me.LblRankHokm)
        Me.GrpHokm.Controls.Add(Me.LblRotbeHokm)
        Me.GrpHokm.Controls.Add(Me.LblDtStart)
        Me.GrpHokm.Controls.Add(Me.LblDtEnd)
        Me.GrpHokm.Location = New System.Drawing.Point(7, 170)
        Me.GrpHokm.Name = "GrpHokm"
        Me.GrpHokm.Size = New System.Drawing.Size(1153, 261)
        Me.GrpHokm.TabIndex = 64
        Me.GrpHokm.Text = "اطلاعات حکم انتخاب شده"
        Me.GrpHokm.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.CmbPost_Calrorio_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPost_Calrorio_Hokm.Location = New System.Drawing.Point(558, 76)
        Me.CmbPost_Calrorio_Hokm.Name = "CmbPost_Calrorio_Hokm"
        Me.CmbPost_Calrorio_Hokm.ReadOnly = True
        Me.CmbPost_Calrorio_Hokm.Size = New System.Drawing.Size(293, 21)
        Me.CmbPost_Calrorio_Hokm.TabIndex = 57
        Me.CmbPost_Calrorio_Hokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.CmbCodePost_Calrorio_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodePost_Calrorio_Hokm.Location = New System.Drawing.Point(902, 76)
        Me.CmbCodePost_Calrorio_Hokm.Name = "CmbCodePost_Calrorio_Hokm"
        Me.CmbCodePost_Calrorio_Hokm.ReadOnly = True
        Me.CmbCodePost_Calrorio_Hokm.Size = New System.Drawing.Size(105, 21)
        Me.CmbCodePost_Calrorio_Hokm.TabIndex = 57
        Me.CmbCodePost_Calrorio_Hokm.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.TxtRankHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRankHokm.Location = New System.Drawing.Point(218, 49)
        Me.TxtRankHokm.Name = "TxtRankHokm"
        Me.TxtRankHokm.ReadOnly = True
        Me.TxtRankHokm.Size = New System.Drawing.Size(105, 21)
        Me.TxtRankHokm.TabIndex = 56
        Me.TxtRankHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeSakhtiKar.Location = New System.Drawing.Point(218, 157)
        Me.TxtFogholadeSakhtiKar.Name = "TxtFogholadeSakhtiKar"
        Me.TxtFogholadeSakhtiKar.ReadOnly = True
        Me.TxtFogholadeSakhtiKar.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeSakhtiKar.TabIndex = 53
        Me.TxtFogholadeSakhtiKar.Text = "0"
        Me.TxtFogholadeSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeIsargari.Location = New System.Drawing.Point(558, 130)
        Me.TxtFogholadeIsargari.Name = "TxtFogholadeIsargari"
        Me.TxtFogholadeIsargari.ReadOnly = True
        Me.TxtFogholadeIsargari.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeIsargari.TabIndex = 53
        Me.TxtFogholadeIsargari.Text = "0"
        Me.TxtFogholadeIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeNeshanDolati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeNeshanDolati.Location = New System.Drawing.Point(902, 157)
        Me.TxtFogholadeNeshanDolati.Name = "TxtFogholadeNeshanDolati"
        Me.TxtFogholadeNeshanDolati.ReadOnly = True
        Me.TxtFogholadeNeshanDolati.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeNeshanDolati.TabIndex = 53
        Me.TxtFogholadeNeshanDolati.Text = "0"
        Me.TxtFogholadeNeshanDolati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblFogholadeNeshanDolati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeNeshanDolati.Enabled = False
        Me.LblFogholadeNeshanDolati.Location = New System.Drawing.Point(1007, 157)
        Me.LblFogholadeNeshanDolati.Name = "LblFogholadeNeshanDolati"
        Me.LblFogholadeNeshanDolati.ReadOnly = True
        Me.LblFogholadeNeshanDolati.Size = New System.Drawing.Size(126, 21)
        Me.LblFogholadeNeshanDolati.TabIndex = 0
        Me.LblFogholadeNeshanDolati.Text = "نشان دولتی(برجستگی)"
        Me.LblFogholadeNeshanDolati.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFogholadeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeShoghl.Enabled = False
        Me.LblFogholadeShoghl.Location = New System.Drawing.Point(663, 157)
        Me.LblFogholadeShoghl.Name = "LblFogholadeShoghl"
        Me.LblFogholadeShoghl.ReadOnly = True
        Me.LblFogholadeShoghl.Size = New System.Drawing.Size(188, 21)
        Me.LblFogholadeShoghl.TabIndex = 0
        Me.LblFogholadeShoghl.Text = "فوق العاده شغل"
        Me.LblFogholadeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtFogholadeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeShoghl.Location = New System.Drawing.Point(558, 157)
        Me.TxtFogholadeShoghl.Name = "TxtFogholadeShoghl"
        Me.TxtFogholadeShoghl.ReadOnly = True
        Me.TxtFogholadeShoghl.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeShoghl.TabIndex = 53
        Me.TxtFogholadeShoghl.Text = "0"
        Me.TxtFogholadeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblMsum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsum.Enabled = False
        Me.LblMsum.Location = New System.Drawing.Point(663, 237)
        Me.LblMsum.Name = "LblMsum"
        Me.LblMsum.ReadOnly = True
        Me.LblMsum.Size = New System.Drawing.Size(188, 21)
        Me.LblMsum.TabIndex = 0
        Me.LblMsum.Text = "مجموع"
        Me.LblMsum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFogholadeSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeSakhtiKar.Enabled = False
        Me.LblFogholadeSakhtiKar.Location = New System.Drawing.Point(323, 157)
        Me.LblFogholadeSakhtiKar.Name = "LblFogholadeSakhtiKar"
        Me.LblFogholadeSakhtiKar.ReadOnly = True
        Me.LblFogholadeSakhtiKar.Size = New System.Drawing.Size(193, 21)
        Me.LblFogholadeSakhtiKar.TabIndex = 0
        Me.LblFogholadeSakhtiKar.Text = "فوق العاده سختی کار"
        Me.LblFogholadeSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKhGang.Location = New System.Drawing.Point(218, 130)
        Me.TxtKhGang.Name = "TxtKhGang"
        Me.TxtKhGang.ReadOnly = True
        Me.TxtKhGang.Size = New System.Drawing.Size(105, 21)
        Me.TxtKhGang.TabIndex = 53
        Me.TxtKhGang.Text = "0"
        Me.TxtKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblFogholadeRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeRotbeBandi.Enabled = False
        Me.LblFogholadeRotbeBandi.Location = New System.Drawing.Point(1007, 237)
        Me.LblFogholadeRotbeBandi.Name = "LblFogholadeRotbeBandi"
        Me.LblFogholadeRotbeBandi.ReadOnly = True
        Me.LblFogholadeRotbeBandi.Size = New System.Drawing.Size(126, 21)
        Me.LblFogholadeRotbeBandi.TabIndex = 0
        Me.LblFogholadeRotbeBandi.Text = "فوق العاده رتبه بندی"
        Me.LblFogholadeRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKhGang.Enabled = False
        Me.LblKhGang.Location = New System.Drawing.Point(323, 130)
        Me.LblKhGang.Name = "LblKhGang"
        Me.LblKhGang.ReadOnly = True
        Me.LblKhGang.Size = New System.Drawing.Size(193, 21)
        Me.LblKhGang.TabIndex = 0
        Me.LblKhGang.Text = "خدمت در مناطق جنگی(فوق العاده جذب)"
        Me.LblKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFogholadeIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeIsargari.Enabled = False
        Me.LblFogholadeIsargari.Location = New System.Drawing.Point(663, 130)
        Me.LblFogholadeIsargari.Name = "LblFogholadeIsargari"
        Me.LblFogholadeIsargari.ReadOnly = True
        Me.LblFogholadeIsargari.Size = New System.Drawing.Size(188, 21)
        Me.LblFogholadeIsargari.TabIndex = 0
        Me.LblFogholadeIsargari.Text = "فوق العاده ايثارگري (فوق العاده شغل)"
        Me.LblFogholadeIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTadil.Enabled = False
        Me.LblTadil.Location = New System.Drawing.Point(663, 211)
        Me.LblTadil.Name = "LblTadil"
        Me.LblTadil.ReadOnly = True
        Me.LblTadil.Size = New System.Drawing.Size(188, 21)
        Me.LblTadil.TabIndex = 0
        Me.LblTadil.Text = "تفاوت تعدیل 97"
        Me.LblTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTafavotTatbigh.Enabled = False
        Me.LblTafavotTatbigh.Location = New System.Drawing.Point(1007, 130)
        Me.LblTafavotTatbigh.Name = "LblTafavotTatbigh"
        Me.LblTafavotTatbigh.ReadOnly = True
        Me.LblTafavotTatbigh.Size = New System.Drawing.Size(126, 21)
        Me.LblTafavotTatbigh.TabIndex = 2
        Me.LblTafavotTatbigh.Text = "تفاوت تطبیق"
        Me.LblTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTafavotTatbigh.Location = New System.Drawing.Point(902, 130)
        Me.TxtTafavotTatbigh.Name = "TxtTafavotTatbigh"
        Me.TxtTafavotTatbigh.ReadOnly = True
        Me.TxtTafavotTatbigh.Size = New System.Drawing.Size(105, 21)
        Me.TxtTafavotTatbigh.TabIndex = 53
        Me.TxtTafavotTatbigh.Text = "0"
        Me.TxtTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblBandYe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBandYe.Enabled = False
        Me.LblBandYe.Location = New System.Drawing.Point(323, 211)
        Me.LblBandYe.Name = "LblBandYe"
        Me.LblBandYe.ReadOnly = True
        Me.LblBandYe.Size = New System.Drawing.Size(194, 21)
        Me.LblBandYe.TabIndex = 0
        Me.LblBandYe.Text = "تفاوت بند 'ی' در سال 98"
        Me.LblBandYe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVige.Enabled = False
        Me.LblVige.Location = New System.Drawing.Point(1007, 211)
        Me.LblVige.Name = "LblVige"
        Me.LblVige.ReadOnly = True
        Me.LblVige.Size = New System.Drawing.Size(126, 21)
        Me.LblVige.TabIndex = 0
        Me.LblVige.Text = "فوق العاده ویژه"
        Me.LblVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFogholadeTakhassosi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeTakhassosi.Enabled = False
        Me.LblFogholadeTakhassosi.Location = New System.Drawing.Point(323, 184)
        Me.LblFogholadeTakhassosi.Name = "LblFogholadeTakhassosi"
        Me.LblFogholadeTakhassosi.ReadOnly = True
        Me.LblFogholadeTakhassosi.Size = New System.Drawing.Size(193, 21)
        Me.LblFogholadeTakhassosi.TabIndex = 0
        Me.LblFogholadeTakhassosi.Text = "سایر3"
        Me.LblFogholadeTakhassosi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Enabled = False
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Location = New System.Drawing.Point(663, 184)
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Name = "LblTafavotTatbigh_J_1_B_Alef_T_12"
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.ReadOnly = True
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Size = New System.Drawing.Size(188, 21)
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.TabIndex = 0
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.Text = "سایر2"
        Me.LblTafavotTatbigh_J_1_B_Alef_T_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTarmim.Enabled = False
        Me.LblTarmim.Location = New System.Drawing.Point(1007, 184)
        Me.LblTarmim.Name = "LblTarmim"
        Me.LblTarmim.ReadOnly = True
        Me.LblTarmim.Size = New System.Drawing.Size(126, 21)
        Me.LblTarmim.TabIndex = 0
        Me.LblTarmim.Text = "سایر1"
        Me.LblTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShaghel.Location = New System.Drawing.Point(218, 103)
        Me.TxtShaghel.Name = "TxtShaghel"
        Me.TxtShaghel.ReadOnly = True
        Me.TxtShaghel.Size = New System.Drawing.Size(105, 21)
        Me.TxtShaghel.TabIndex = 53
        Me.TxtShaghel.Text = "0"
        Me.TxtShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPer.Location = New System.Drawing.Point(218, 22)
        Me.TxtPer.Name = "TxtPer"
        Me.TxtPer.ReadOnly = True
        Me.TxtPer.Size = New System.Drawing.Size(105, 21)
        Me.TxtPer.TabIndex = 53
        Me.TxtPer.Text = "0"
        Me.TxtPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeModiriat.Location = New System.Drawing.Point(558, 103)
        Me.TxtFogholadeModiriat.Name = "TxtFogholadeModiriat"
        Me.TxtFogholadeModiriat.ReadOnly = True
        Me.TxtFogholadeModiriat.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeModiriat.TabIndex = 53
        Me.TxtFogholadeModiriat.Text = "0"
        Me.TxtFogholadeModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShaghel.Enabled = False
        Me.LblShaghel.Location = New System.Drawing.Point(323, 103)
        Me.LblShaghel.Name = "LblShaghel"
        Me.LblShaghel.ReadOnly = True
        Me.LblShaghel.Size = New System.Drawing.Size(194, 21)
        Me.LblShaghel.TabIndex = 2
        Me.LblShaghel.Text = "حق شاغل(افزايش سنواتي)"
        Me.LblShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtBandYe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBandYe.Location = New System.Drawing.Point(218, 211)
        Me.TxtBandYe.Name = "TxtBandYe"
        Me.TxtBandYe.ReadOnly = True
        Me.TxtBandYe.Size = New System.Drawing.Size(105, 21)
        Me.TxtBandYe.TabIndex = 53
        Me.TxtBandYe.Text = "0"
        Me.TxtBandYe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeTakhassosi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeTakhassosi.Location = New System.Drawing.Point(218, 184)
        Me.TxtFogholadeTakhassosi.Name = "TxtFogholadeTakhassosi"
        Me.TxtFogholadeTakhassosi.ReadOnly = True
        Me.TxtFogholadeTakhassosi.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeTakhassosi.TabIndex = 53
        Me.TxtFogholadeTakhassosi.Text = "0"
        Me.TxtFogholadeTakhassosi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTadil.Location = New System.Drawing.Point(558, 211)
        Me.TxtTadil.Name = "TxtTadil"
        Me.TxtTadil.ReadOnly = True
        Me.TxtTadil.Size = New System.Drawing.Size(105, 21)
        Me.TxtTadil.TabIndex = 53
        Me.TxtTadil.Text = "0"
        Me.TxtTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.Location = New System.Drawing.Point(558, 184)
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.Name = "TxtTafavotTatbigh_J_1_B_Alef_T_12"
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.ReadOnly = True
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.Size = New System.Drawing.Size(105, 21)
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.TabIndex = 53
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.Text = "0"
        Me.TxtTafavotTatbigh_J_1_B_Alef_T_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMsum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMsum.Location = New System.Drawing.Point(558, 237)
        Me.TxtMsum.Name = "TxtMsum"
        Me.TxtMsum.ReadOnly = True
        Me.TxtMsum.Size = New System.Drawing.Size(105, 21)
        Me.TxtMsum.TabIndex = 53
        Me.TxtMsum.Text = "0"
        Me.TxtMsum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFogholadeRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFogholadeRotbeBandi.Location = New System.Drawing.Point(902, 237)
        Me.TxtFogholadeRotbeBandi.Name = "TxtFogholadeRotbeBandi"
        Me.TxtFogholadeRotbeBandi.ReadOnly = True
        Me.TxtFogholadeRotbeBandi.Size = New System.Drawing.Size(105, 21)
        Me.TxtFogholadeRotbeBandi.TabIndex = 53
        Me.TxtFogholadeRotbeBandi.Text = "0"
        Me.TxtFogholadeRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVige.Location = New System.Drawing.Point(902, 211)
        Me.TxtVige.Name = "TxtVige"
        Me.TxtVige.ReadOnly = True
        Me.TxtVige.Size = New System.Drawing.Size(105, 21)
        Me.TxtVige.TabIndex = 53
        Me.TxtVige.Text = "0"
        Me.TxtVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTarmim.Location = New System.Drawing.Point(902, 184)
        Me.TxtTarmim.Name = "TxtTarmim"
        Me.TxtTarmim.ReadOnly = True
        Me.TxtTarmim.Size = New System.Drawing.Size(105, 21)
        Me.TxtTarmim.TabIndex = 53
        Me.TxtTarmim.Text = "0"
        Me.TxtTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShoghl.Location = New System.Drawing.Point(902, 103)
        Me.TxtShoghl.Name = "TxtShoghl"
        Me.TxtShoghl.ReadOnly = True
        Me.TxtShoghl.Size = New System.Drawing.Size(105, 21)
        Me.TxtShoghl.TabIndex = 53
        Me.TxtShoghl.Text = "0"
        Me.TxtShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.Location = New System.Drawing.Point(558, 22)
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.ReadOnly = True
        Me.TxtDtEnd.Size = New System.Drawing.Size(105, 21)
        Me.TxtDtEnd.TabIndex = 56
        Me.TxtDtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPostHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPostHokm.Location = New System.Drawing.Point(218, 78)
        Me.TxtPostHokm.Name = "TxtPostHokm"
        Me.TxtPostHokm.ReadOnly = True
        Me.TxtPostHokm.Size = New System.Drawing.Size(298, 21)
        Me.TxtPostHokm.TabIndex = 56
        Me.TxtPostHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRotbeHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRotbeHokm.Location = New System.Drawing.Point(558, 49)
        Me.TxtRotbeHokm.Name = "TxtRotbeHokm"
        Me.TxtRotbeHokm.ReadOnly = True
        Me.TxtRotbeHokm.Size = New System.Drawing.Size(105, 21)
        Me.TxtRotbeHokm.TabIndex = 56
        Me.TxtRotbeHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPer.Enabled = False
        Me.LblPer.Location = New System.Drawing.Point(323, 22)
        Me.LblPer.Name = "LblPer"
        Me.LblPer.ReadOnly = True
        Me.LblPer.Size = New System.Drawing.Size(193, 21)
        Me.LblPer.TabIndex = 2
        Me.LblPer.Text = "مدت"
        Me.LblPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblFogholadeModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeModiriat.Enabled = False
        Me.LblFogholadeModiriat.Location = New System.Drawing.Point(663, 103)
        Me.LblFogholadeModiriat.Name = "LblFogholadeModiriat"
        Me.LblFogholadeModiriat.ReadOnly = True
        Me.LblFogholadeModiriat.Size = New System.Drawing.Size(188, 21)
        Me.LblFogholadeModiriat.TabIndex = 2
        Me.LblFogholadeModiriat.Text = "حق مديريت(سرپرستي)"
        Me.LblFogholadeModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.Location = New System.Drawing.Point(902, 22)
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.ReadOnly = True
        Me.TxtDtStart.Size = New System.Drawing.Size(105, 21)
        Me.TxtDtStart.TabIndex = 55
        Me.TxtDtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTabagheHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTabagheHokm.Location = New System.Drawing.Point(902, 49)
        Me.TxtTabagheHokm.Name = "TxtTabagheHokm"
        Me.TxtTabagheHokm.ReadOnly = True
        Me.TxtTabagheHokm.Size = New System.Drawing.Size(105, 21)
        Me.TxtTabagheHokm.TabIndex = 55
        Me.TxtTabagheHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblCodePost_Calrorio_Hokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodePost_Calrorio_Hokm.Enabled = False
        Me.LblCodePost_Calrorio_Hokm.Location = New System.Drawing.Point(1007, 76)
        Me.LblCodePost_Calrorio_Hokm.Name = "LblCodePost_Calrorio_Hokm"
        Me.LblCodePost_Calrorio_Hokm.ReadOnly = True
        Me.LblCodePost_Calrorio_Hokm.Size = New System.Drawing.Size(126, 21)
        Me.LblCodePost_Calrorio_Hokm.TabIndex = 0
        Me.LblCodePost_Calrorio_Hokm.Text = "پست"
        Me.LblCodePost_Calrorio_Hokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShoghl.Enabled = False
        Me.LblShoghl.Location = New System.Drawing.Point(1007, 103)
        Me.LblShoghl.Name = "LblShoghl"
        Me.LblShoghl.ReadOnly = True
        Me.LblShoghl.Size = New System.Drawing.Size(126, 21)
        Me.LblShoghl.TabIndex = 2
        Me.LblShoghl.Text = "حق شغل (حقوق مبنا) "
        Me.LblShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblTabagheHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTabagheHokm.Enabled = False
        Me.LblTabagheHokm.Location = New System.Drawing.Point(1007, 49)
        Me.LblTabagheHokm.Name = "LblTabagheHokm"
        Me.LblTabagheHokm.ReadOnly = True
        Me.LblTabagheHokm.Size = New System.Drawing.Size(126, 21)
        Me.LblTabagheHokm.TabIndex = 2
        Me.LblTabagheHokm.Text = "طبقه شغلی"
        Me.LblTabagheHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblRankHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRankHokm.Enabled = False
        Me.LblRankHokm.Location = New System.Drawing.Point(323, 49)
        Me.LblRankHokm.Name = "LblRankHokm"
        Me.LblRankHokm.ReadOnly = True
        Me.LblRankHokm.Size = New System.Drawing.Size(193, 21)
        Me.LblRankHokm.TabIndex = 2
        Me.LblRankHokm.Text = "رتبه معلمان"
        Me.LblRankHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblRotbeHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbeHokm.Enabled = False
        Me.LblRotbeHokm.Location = New System.Drawing.Point(663, 49)
        Me.LblRotbeHokm.Name = "LblRotbeHokm"
        Me.LblRotbeHokm.ReadOnly = True
        Me.LblRotbeHokm.Size = New System.Drawing.Size(188, 21)
        Me.LblRotbeHokm.TabIndex = 2
        Me.LblRotbeHokm.Text = "رتبه شغلی"
        Me.LblRotbeHokm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtStart.Enabled = False
        Me.LblDtStart.Location = New System.Drawing.Point(1007, 22)
        Me.LblDtStart.Name = "LblDtStart"
        Me.LblDtStart.ReadOnly = True
        Me.LblDtStart.Size = New System.Drawing.Size(126, 21)
        Me.LblDtStart.TabIndex = 0
        Me.LblDtStart.Text = "از تاریخ"
        Me.LblDtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.Enabled = False
        Me.LblDtEnd.Location = New System.Drawing.Point(663, 22)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.ReadOnly = True
        Me.LblDtEnd.Size = New System.Drawing.Size(188, 21)
        Me.LblDtEnd.TabIndex = 0
        Me.LblDtEnd.Text = "تا تاریخ"
        Me.LblDtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.grdinfo.AllowCardSizing = False
        Me.grdinfo.AllowColumnDrag = False
        Me.grdinfo.AlternatingColors = True
        Me.grdinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdinfo.AutomaticSort = False
        grdinfo_DesignTimeLayout.LayoutString = resources.GetString("grdinfo_DesignTimeLayout.LayoutString")
        Me.grdinfo.DesignTimeLayout = grdinfo_DesignTimeLayout
        Me.grdinfo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdinfo.GroupByBoxVisible = False
        Me.grdinfo.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdinfo.Location = New System.Drawing.Point(3, 3)
        Me.grdinfo.Name = "grdinfo"
        Me.grdinfo.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdinfo.Size = New System.Drawing.Size(1163, 161)
        Me.grdinfo.TabIndex = 63
        Me.grdinfo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.False
        Me.grdinfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.TbpThree.Controls.Add(Me.GrpVares)
        Me.TbpThree.Controls.Add(Me.GrdInfoVares)
        Me.TbpThree.Location = New System.Drawing.Point(1, 21)
        Me.TbpThree.Name = "TbpThree"
        Me.TbpThree.Size = New System.Drawing.Size(1170, 452)
        Me.TbpThree.TabStop = True
        Me.TbpThree.Text = "وراث"
        Me.GrpVares.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpVares.AutoScroll = True
        Me.GrpVares.BackColor = System.Drawing.Color.Transparent
        Me.GrpVares.Controls.Add(Me.CkbVared_BandG)
        Me.GrpVares.Controls.Add(Me.CkbVares_Daneshjo)
        Me.GrpVares.Controls.Add(Me.TxtVares_MSodor)
        Me.GrpVares.Controls.Add(Me.TxtVares_CShobe)
        Me.GrpVares.Controls.Add(Me.TxtVares_Shahrestan)
        Me.GrpVares.Controls.Add(Me.LblVares_Shahrestan)
        Me.GrpVares.Controls.Add(Me.LblVares_Sahm)
        Me.GrpVares.Controls.Add(Me.TxtVares_Sahm)
        Me.GrpVares.Controls.Add(Me.TxtVares_NShobe)
        Me.GrpVares.Controls.Add(Me.LblVares_NShobe)
        Me.GrpVares.Controls.Add(Me.LblVares_CShobe)
        Me.GrpVares.Controls.Add(Me.LblVares_ShHesab)
        Me.GrpVares.Controls.Add(Me.TxtVares_ShHesab)
        Me.GrpVares.Controls.Add(Me.TxtVares_NBank)
        Me.GrpVares.Controls.Add(Me.TxtVares_NFather)
        Me.GrpVares.Controls.Add(Me.TxtVares_Jensiat)
        Me.GrpVares.Controls.Add(Me.LblVares_NBank)
        Me.GrpVares.Controls.Add(Me.TxtVares_Nesbat)
        Me.GrpVares.Controls.Add(Me.TxtVares_Family)
        Me.GrpVares.Controls.Add(Me.TxtVares_ShSh)
        Me.GrpVares.Controls.Add(Me.LblVares_NFather)
        Me.GrpVares.Controls.Add(Me.LblVares_Jensiat)
        Me.GrpVares.Controls.Add(Me.TxtVares_Name)
        Me.GrpVares.Controls.Add(Me.TxtVares_CMeli)
        Me.GrpVares.Controls.Add(Me.TxtVares_DtBorn)
        Me.GrpVares.Controls.Add(Me.LblVares_DtBorn)
        Me.GrpVares.Controls.Add(Me.LblVares_Nesbat)
        Me.GrpVares.Controls.Add(Me.LblVares_CMeli)
        Me.GrpVares.Controls.Add(Me.LblVares_MSodor)
        Me.GrpVares.Controls.Add(Me.LblVares_ShSh)
        Me.GrpVares.Controls.Add(Me.LblVares_Name)
        Me.GrpVares.Controls.Add(Me.LblVares_Family)
        Me.GrpVares.Location = New System.Drawing.Point(3, 318)
        Me.GrpVares.Name = "GrpVares"
        Me.GrpVares.Size = New System.Drawing.Size(1153, 131)
        Me.GrpVares.TabIndex = 65
        Me.GrpVares.Text = "اطلاعات حکم انتخاب شده"
        Me.GrpVares.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.CkbVared_BandG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbVared_BandG.Enabled = False
        Me.CkbVared_BandG.Location = New System.Drawing.Point(157, 103)
        Me.CkbVared_BandG.Name = "CkbVared_BandG"
        Me.CkbVared_BandG.Size = New System.Drawing.Size(104, 23)
        Me.CkbVared_BandG.TabIndex = 57
        Me.CkbVared_BandG.Text = "بند ج"
        Me.CkbVared_BandG.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.CkbVares_Daneshjo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbVares_Daneshjo.Enabled = False
        Me.CkbVares_Daneshjo.Location = New System.Drawing.Point(257, 103)
        Me.CkbVares_Daneshjo.Name = "CkbVares_Daneshjo"
        Me.CkbVares_Daneshjo.Size = New System.Drawing.Size(104, 23)
        Me.CkbVares_Daneshjo.TabIndex = 57
        Me.CkbVares_Daneshjo.Text = "دانشجو"
        Me.CkbVares_Daneshjo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.TxtVares_MSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVares_MSodor.Location = New System.Drawing.Point(629, 49)
        Me.TxtVares_MSodor.Name = "TxtVares_MSodor"
        Me.TxtVares_MSodor.ReadOnly = True
        Me.TxtVares_MSodor.Size = New System.Drawing.Size(150, 21)
        Me.TxtVares_MSodor.TabIndex = 56
        Me.TxtVares_MSodor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVares_CShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVares_CShobe.Location = New System.Drawing.Point(889, 103)
        Me.TxtVares_CShobe.Name = "TxtVares_CShobe"
        Me.TxtVares_CShobe.ReadOnly = True
        Me.TxtVares_CShobe.Size = New System.Drawing.Size(150, 21)
        Me.TxtVares_CShobe.TabIndex = 53
        Me.TxtVares_CShobe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVares_Shahrestan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVares_Shahrestan.Location = New System.Drawing.Point(629, 103)
        Me.TxtVares_Shahrestan.Name = "TxtVares_Shahrestan"
        Me.TxtVares_Shahrestan.ReadOnly = True
        Me.TxtVares_Shahrestan.Size = New System.Drawing.Size(150, 21)
        Me.TxtVares_Shahrestan.TabIndex = 53
        Me.TxtVares_Shahrestan.Text = "0"
        Me.TxtVares_Shahrestan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblVares_Shahrestan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVares_Shahrestan.Enabled = False
        Me.LblVares_Shahrestan.Location = New System.Drawing.Point(779, 103)
        Me.LblVares_Shahrestan.Name = "LblVares_Shahrestan"
        Me.LblVares_Shahrestan.ReadOnly = True
        Me.LblVares_Shahrestan.Size = New System.Drawing.Size(100, 21)
        Me.LblVares_Shahrestan.TabIndex = 0
        Me.LblVares_Shahrestan.Text = "شهرستان"
        Me.LblVares_Shahrestan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblVares_Sahm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVares_Sahm.Enabled = False
        Me.LblVares_Sahm.Location = New System.Drawing.Point(519, 103)
        Me.LblVares_Sahm.Name = "LblVares_Sahm"
        Me.LblVares_Sahm.ReadOnly = True
        Me.LblVares_Sahm.Size = New System.Drawing.Size(100, 21)
        Me.LblVares_Sahm.TabIndex = 0
        Me.LblVares_Sahm.Text = "سهم"
        Me.LblVares_Sahm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtVares_Sahm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVares_Sahm.Location = New System.Drawing.Point(369, 103)
        Me.TxtVares_Sahm.Name = "TxtVares_Sahm"
        Me.TxtVares_Sahm.ReadOnly = True
        Me.TxtVares_Sahm.Size = New System.Drawing.Size(150, 21)
        Me.TxtVares_Sahm.TabIndex = 53
        Me.TxtVares_Sahm.Text = "0"
        Me.TxtVares_Sahm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVares_NShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtVares_NShobe.Location = New System.Drawing.Point(111, 76)
        Me.TxtVares_NShobe.Name = "TxtVares_NShobe"
        Me.TxtVares_NShobe.ReadOnly = True
        Me.TxtVares_NShobe.Size = New System.Drawing.Size(150, 21)
        Me.TxtVares_NShobe.TabIndex = 53
        Me.TxtVares_NShobe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblVares_NShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVares_NShobe.Enabled = False
        Me.LblVares_NShobe.Location = New System.Drawing.Point(261, 76)
        Me.LblVares_NShobe.Name = "LblVares_NShobe"
        Me.LblVares_NShobe.ReadOnly = True
        Me.LblVares_NShobe.Size = New System.Drawing.Size(100, 21)
        Me.LblVares_NShobe.TabIndex = 0
        Me.LblVares_NShobe.Text = "نام شعبه"
        Me.LblVares_NShobe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LblVares_CShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVares_CShobe.Enabled = False
        Me.LblVares_CShobe.Location = New System.Drawing.Point(1039, 103)
        Me.LblVares_CShobe.Name = "LblVares_CShobe"
    End Sub
End Class
