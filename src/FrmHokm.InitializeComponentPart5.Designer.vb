Partial Class FrmHokm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.LblFogholadeRotbeBandi.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeRotbeBandi.Location = New System.Drawing.Point(669, 331)
        Me.LblFogholadeRotbeBandi.Name = "LblFogholadeRotbeBandi"
        Me.LblFogholadeRotbeBandi.Size = New System.Drawing.Size(101, 13)
        Me.LblFogholadeRotbeBandi.TabIndex = 56
        Me.LblFogholadeRotbeBandi.Text = "فوق العاده رتبه بندی"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.Transparent
        Me.Label180.Location = New System.Drawing.Point(669, 358)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(132, 13)
        Me.Label180.TabIndex = 41
        Me.Label180.Text = "فوق العاده ایثارگری ماده 51"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Location = New System.Drawing.Point(669, 87)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(56, 13)
        Me.Label157.TabIndex = 59
        Me.Label157.Text = "حق شاغل"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.Transparent
        Me.Label179.Location = New System.Drawing.Point(669, 169)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(160, 13)
        Me.Label179.TabIndex = 46
        Me.Label179.Text = "مابه التفاوت تبصره 2 بند ذ ماده 87"
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.Transparent
        Me.Label176.Location = New System.Drawing.Point(670, 465)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(74, 13)
        Me.Label176.TabIndex = 43
        Me.Label176.Text = "حداقل دریافتی"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Location = New System.Drawing.Point(670, 438)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(200, 13)
        Me.Label165.TabIndex = 40
        Me.Label165.Text = "کاهش جز (1) بند الف تبصره 12 ق ب 1400"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Location = New System.Drawing.Point(669, 142)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(95, 13)
        Me.Label175.TabIndex = 63
        Me.Label175.Text = "فوق العاده ایثارگری"
        '
        'LblTadil
        '
        Me.LblTadil.AutoSize = True
        Me.LblTadil.BackColor = System.Drawing.Color.Transparent
        Me.LblTadil.Location = New System.Drawing.Point(669, 412)
        Me.LblTadil.Name = "LblTadil"
        Me.LblTadil.Size = New System.Drawing.Size(201, 13)
        Me.LblTadil.TabIndex = 44
        Me.LblTadil.Text = "تفاوت جزء1 بند الف تبصره 12 ق ب سال 97"
        Me.LblTadil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Location = New System.Drawing.Point(669, 493)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(114, 13)
        Me.Label174.TabIndex = 67
        Me.Label174.Text = "کمک هزینه عائله مندی"
        '
        'Label170
        '
        Me.Label170.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Location = New System.Drawing.Point(-584, 18)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(27, 13)
        Me.Label170.TabIndex = 31
        Me.Label170.Text = "مبلغ"
        '
        'Label171
        '
        Me.Label171.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Location = New System.Drawing.Point(-458, 18)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(65, 13)
        Me.Label171.TabIndex = 6
        Me.Label171.Text = "امتیاز / درصد"
        '
        'Label164
        '
        Me.Label164.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Location = New System.Drawing.Point(-765, 18)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(65, 13)
        Me.Label164.TabIndex = 6
        Me.Label164.Text = "امتیاز / درصد"
        '
        'Label163
        '
        Me.Label163.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Location = New System.Drawing.Point(-894, 18)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(27, 13)
        Me.Label163.TabIndex = 31
        Me.Label163.Text = "مبلغ"
        '
        'TbpInfoKhadamat
        '
        Me.TbpInfoKhadamat.AutoScroll = True
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbMaghtaKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbStatusIsargari)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbTypeNesbatIsargarKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.cmbTypeEsteKhdamKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.GrpSanavatTagrobiKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.GrpSanavatDolKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumHJebhe)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumAzadegi)
        Me.TbpInfoKhadamat.Controls.Add(Me.numDarsadJanbaziKH)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumOladKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbReshtehShoghliKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRastehKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbTaaholKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumTabahgTashvighiKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbReshteh_MadrakKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbMadrakKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.TxtMahalKhedmatKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.TxtShPost)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbPostKh)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRankOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRankNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumGradeKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumGradeKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRotbeHerfeiKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRotbeHerfeiKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRotbeKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.CmbRotbeKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumTabagheOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.NumTabagheNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label147)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label146)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label145)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label144)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label143)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label142)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label141)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label140)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label139)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label137)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label138)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label136)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label129)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label130)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label131)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label132)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label133)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label134)
        Me.TbpInfoKhadamat.Controls.Add(Me.Label135)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblRotbeHerfeiKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblRotbeKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblRotbeHerfeiKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblRotbeKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblGradeKhOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblTabagheOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblGradeKhNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblrankOld)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblrankNew)
        Me.TbpInfoKhadamat.Controls.Add(Me.LblTabagheNew)
        Me.TbpInfoKhadamat.Key = "TbInfoKhadamat"
        Me.TbpInfoKhadamat.Location = New System.Drawing.Point(1, 1)
        Me.TbpInfoKhadamat.Name = "TbpInfoKhadamat"
        Me.TbpInfoKhadamat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpInfoKhadamat.Size = New System.Drawing.Size(1092, 505)
        Me.TbpInfoKhadamat.TabStop = True
        Me.TbpInfoKhadamat.Text = "مدیریت خدمات کشوری"
        '
        'CmbMaghtaKh
        '
        Me.CmbMaghtaKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMaghtaKh.Location = New System.Drawing.Point(316, 440)
        Me.CmbMaghtaKh.Name = "CmbMaghtaKh"
        Me.CmbMaghtaKh.SelectInDataSource = True
        Me.CmbMaghtaKh.Size = New System.Drawing.Size(171, 21)
        Me.CmbMaghtaKh.TabIndex = 88
        Me.CmbMaghtaKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbStatusIsargari
        '
        Me.CmbStatusIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbStatusIsargari.Location = New System.Drawing.Point(696, 438)
        Me.CmbStatusIsargari.Name = "CmbStatusIsargari"
        Me.CmbStatusIsargari.SelectInDataSource = True
        Me.CmbStatusIsargari.Size = New System.Drawing.Size(171, 21)
        Me.CmbStatusIsargari.TabIndex = 88
        Me.CmbStatusIsargari.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbTypeNesbatIsargarKh
        '
        Me.CmbTypeNesbatIsargarKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeNesbatIsargarKh.Location = New System.Drawing.Point(696, 411)
        Me.CmbTypeNesbatIsargarKh.Name = "CmbTypeNesbatIsargarKh"
        Me.CmbTypeNesbatIsargarKh.SelectInDataSource = True
        Me.CmbTypeNesbatIsargarKh.Size = New System.Drawing.Size(171, 21)
        Me.CmbTypeNesbatIsargarKh.TabIndex = 88
        Me.CmbTypeNesbatIsargarKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmbTypeEsteKhdamKh
        '
        Me.cmbTypeEsteKhdamKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTypeEsteKhdamKh.Location = New System.Drawing.Point(696, 384)
        Me.cmbTypeEsteKhdamKh.Name = "cmbTypeEsteKhdamKh"
        Me.cmbTypeEsteKhdamKh.SelectInDataSource = True
        Me.cmbTypeEsteKhdamKh.Size = New System.Drawing.Size(171, 21)
        Me.cmbTypeEsteKhdamKh.TabIndex = 88
        Me.cmbTypeEsteKhdamKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GrpSanavatTagrobiKh
        '
        Me.GrpSanavatTagrobiKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSanavatTagrobiKh.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.Label173)
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.Label186)
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.Label188)
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.NumRozExp)
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.NumMahExp)
        Me.GrpSanavatTagrobiKh.Controls.Add(Me.NumSalExp)
        Me.GrpSanavatTagrobiKh.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpSanavatTagrobiKh.Location = New System.Drawing.Point(319, 291)
        Me.GrpSanavatTagrobiKh.Name = "GrpSanavatTagrobiKh"
        Me.GrpSanavatTagrobiKh.Size = New System.Drawing.Size(358, 55)
        Me.GrpSanavatTagrobiKh.TabIndex = 87
        Me.GrpSanavatTagrobiKh.Text = "سنوات تجربی"
        Me.GrpSanavatTagrobiKh.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label173
        '
        Me.Label173.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.Location = New System.Drawing.Point(69, 27)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(27, 13)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = "روز :"
        '
        'Label186
        '
        Me.Label186.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.Location = New System.Drawing.Point(312, 26)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(35, 13)
        Me.Label186.TabIndex = 0
        Me.Label186.Text = "سال :"
        '
        'Label188
        '
        Me.Label188.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Label188.Location = New System.Drawing.Point(197, 26)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(28, 13)
        Me.Label188.TabIndex = 0
        Me.Label188.Text = "ماه :"
        '
        'NumRozExp
        '
        Me.NumRozExp.Location = New System.Drawing.Point(10, 22)
        Me.NumRozExp.Maximum = 50
        Me.NumRozExp.Name = "NumRozExp"
        Me.NumRozExp.Size = New System.Drawing.Size(53, 21)
        Me.NumRozExp.TabIndex = 86
        Me.NumRozExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumRozExp.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMahExp
        '
        Me.NumMahExp.Location = New System.Drawing.Point(138, 21)
        Me.NumMahExp.Maximum = 50
        Me.NumMahExp.Name = "NumMahExp"
        Me.NumMahExp.Size = New System.Drawing.Size(53, 21)
        Me.NumMahExp.TabIndex = 86
        Me.NumMahExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumMahExp.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumSalExp
        '
        Me.NumSalExp.Location = New System.Drawing.Point(257, 22)
        Me.NumSalExp.Maximum = 50
        Me.NumSalExp.Name = "NumSalExp"
        Me.NumSalExp.Size = New System.Drawing.Size(53, 21)
        Me.NumSalExp.TabIndex = 86
        Me.NumSalExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumSalExp.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GrpSanavatDolKh
        '
        Me.GrpSanavatDolKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSanavatDolKh.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpSanavatDolKh.Controls.Add(Me.Label74)
        Me.GrpSanavatDolKh.Controls.Add(Me.Label44)
        Me.GrpSanavatDolKh.Controls.Add(Me.Label128)
        Me.GrpSanavatDolKh.Controls.Add(Me.NumRozDol)
        Me.GrpSanavatDolKh.Controls.Add(Me.NumMahDol)
        Me.GrpSanavatDolKh.Controls.Add(Me.numSalDol)
        Me.GrpSanavatDolKh.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpSanavatDolKh.Location = New System.Drawing.Point(696, 291)
        Me.GrpSanavatDolKh.Name = "GrpSanavatDolKh"
        Me.GrpSanavatDolKh.Size = New System.Drawing.Size(358, 55)
        Me.GrpSanavatDolKh.TabIndex = 87
        Me.GrpSanavatDolKh.Text = "سنوات دولتی"
        Me.GrpSanavatDolKh.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Label74
        '
        Me.Label74.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(69, 27)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(27, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "روز :"
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Location = New System.Drawing.Point(312, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "سال :"
        '
        'Label128
        '
        Me.Label128.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Location = New System.Drawing.Point(197, 26)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(28, 13)
        Me.Label128.TabIndex = 0
        Me.Label128.Text = "ماه :"
        '
        'NumRozDol
        '
        Me.NumRozDol.Location = New System.Drawing.Point(10, 22)
        Me.NumRozDol.Maximum = 50
        Me.NumRozDol.Name = "NumRozDol"
        Me.NumRozDol.Size = New System.Drawing.Size(53, 21)
        Me.NumRozDol.TabIndex = 86
        Me.NumRozDol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumRozDol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumMahDol
        '
        Me.NumMahDol.Location = New System.Drawing.Point(138, 21)
        Me.NumMahDol.Maximum = 50
        Me.NumMahDol.Name = "NumMahDol"
        Me.NumMahDol.Size = New System.Drawing.Size(53, 21)
        Me.NumMahDol.TabIndex = 86
        Me.NumMahDol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumMahDol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'numSalDol
        '
        Me.numSalDol.Location = New System.Drawing.Point(257, 22)
        Me.numSalDol.Maximum = 50
        Me.numSalDol.Name = "numSalDol"
        Me.numSalDol.Size = New System.Drawing.Size(53, 21)
        Me.numSalDol.TabIndex = 86
        Me.numSalDol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numSalDol.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumHJebhe
        '
        Me.NumHJebhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHJebhe.Location = New System.Drawing.Point(432, 413)
        Me.NumHJebhe.Name = "NumHJebhe"
        Me.NumHJebhe.Size = New System.Drawing.Size(55, 21)
        Me.NumHJebhe.TabIndex = 85
        Me.NumHJebhe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumHJebhe.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumAzadegi
        '
        Me.NumAzadegi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumAzadegi.Location = New System.Drawing.Point(432, 386)
        Me.NumAzadegi.Name = "NumAzadegi"
        Me.NumAzadegi.Size = New System.Drawing.Size(55, 21)
        Me.NumAzadegi.TabIndex = 85
        Me.NumAzadegi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumAzadegi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'numDarsadJanbaziKH
        '
        Me.numDarsadJanbaziKH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numDarsadJanbaziKH.Location = New System.Drawing.Point(432, 359)
        Me.numDarsadJanbaziKH.Name = "numDarsadJanbaziKH"
        Me.numDarsadJanbaziKH.Size = New System.Drawing.Size(55, 21)
        Me.numDarsadJanbaziKH.TabIndex = 85
        Me.numDarsadJanbaziKH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numDarsadJanbaziKH.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumOladKh
        '
        Me.NumOladKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumOladKh.Location = New System.Drawing.Point(434, 234)
        Me.NumOladKh.Name = "NumOladKh"
        Me.NumOladKh.Size = New System.Drawing.Size(55, 21)
        Me.NumOladKh.TabIndex = 85
        Me.NumOladKh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumOladKh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbReshtehShoghliKh
        '
        Me.CmbReshtehShoghliKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbReshtehShoghliKh.Location = New System.Drawing.Point(696, 259)
        Me.CmbReshtehShoghliKh.Name = "CmbReshtehShoghliKh"
        Me.CmbReshtehShoghliKh.SelectInDataSource = True
        Me.CmbReshtehShoghliKh.Size = New System.Drawing.Size(172, 21)
        Me.CmbReshtehShoghliKh.TabIndex = 84
        Me.CmbReshtehShoghliKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRastehKh
        '
        Me.CmbRastehKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRastehKh.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRastehKh.Location = New System.Drawing.Point(696, 232)
        Me.CmbRastehKh.Name = "CmbRastehKh"
        Me.CmbRastehKh.SelectInDataSource = True
        Me.CmbRastehKh.Size = New System.Drawing.Size(172, 21)
        Me.CmbRastehKh.TabIndex = 83
        Me.CmbRastehKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbTaaholKh
        '
        Me.CmbTaaholKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTaaholKh.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbTaaholKh.Location = New System.Drawing.Point(319, 207)
        Me.CmbTaaholKh.Name = "CmbTaaholKh"
        Me.CmbTaaholKh.SelectInDataSource = True
        Me.CmbTaaholKh.Size = New System.Drawing.Size(169, 21)
        Me.CmbTaaholKh.TabIndex = 82
        Me.CmbTaaholKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumTabahgTashvighiKh
        '
        Me.NumTabahgTashvighiKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabahgTashvighiKh.Location = New System.Drawing.Point(815, 205)
        Me.NumTabahgTashvighiKh.Maximum = 1
        Me.NumTabahgTashvighiKh.Name = "NumTabahgTashvighiKh"
        Me.NumTabahgTashvighiKh.Size = New System.Drawing.Size(53, 21)
        Me.NumTabahgTashvighiKh.TabIndex = 81
        Me.NumTabahgTashvighiKh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumTabahgTashvighiKh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbReshteh_MadrakKh
        '
        Me.CmbReshteh_MadrakKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbReshteh_MadrakKh.Location = New System.Drawing.Point(318, 180)
        Me.CmbReshteh_MadrakKh.Name = "CmbReshteh_MadrakKh"
        Me.CmbReshteh_MadrakKh.Size = New System.Drawing.Size(171, 21)
        Me.CmbReshteh_MadrakKh.TabIndex = 80
        Me.CmbReshteh_MadrakKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbMadrakKh
        '
        Me.CmbMadrakKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMadrakKh.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbMadrakKh.Location = New System.Drawing.Point(696, 178)
        Me.CmbMadrakKh.Name = "CmbMadrakKh"
        Me.CmbMadrakKh.SelectInDataSource = True
        Me.CmbMadrakKh.Size = New System.Drawing.Size(172, 21)
        Me.CmbMadrakKh.TabIndex = 79
        Me.CmbMadrakKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TxtMahalKhedmatKh
        '
        Me.TxtMahalKhedmatKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMahalKhedmatKh.Location = New System.Drawing.Point(696, 357)
        Me.TxtMahalKhedmatKh.Name = "TxtMahalKhedmatKh"
        Me.TxtMahalKhedmatKh.Size = New System.Drawing.Size(171, 21)
        Me.TxtMahalKhedmatKh.TabIndex = 78
        Me.TxtMahalKhedmatKh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'TxtShPost
        '
        Me.TxtShPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShPost.Location = New System.Drawing.Point(319, 153)
        Me.TxtShPost.Name = "TxtShPost"
        Me.TxtShPost.Size = New System.Drawing.Size(170, 21)
        Me.TxtShPost.TabIndex = 78
        Me.TxtShPost.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbPostKh
        '
        Me.CmbPostKh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPostKh.Location = New System.Drawing.Point(696, 151)
        Me.CmbPostKh.Name = "CmbPostKh"
        Me.CmbPostKh.SelectInDataSource = True
        Me.CmbPostKh.Size = New System.Drawing.Size(172, 21)
        Me.CmbPostKh.TabIndex = 77
        Me.CmbPostKh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRankOld
        '
        Me.CmbRankOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRankOld.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRankOld.Location = New System.Drawing.Point(319, 124)
        Me.CmbRankOld.Name = "CmbRankOld"
        Me.CmbRankOld.SelectInDataSource = True
        Me.CmbRankOld.Size = New System.Drawing.Size(170, 21)
        Me.CmbRankOld.TabIndex = 76
        Me.CmbRankOld.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRankNew
        '
        Me.CmbRankNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRankNew.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRankNew.Location = New System.Drawing.Point(696, 124)
        Me.CmbRankNew.Name = "CmbRankNew"
        Me.CmbRankNew.SelectInDataSource = True
        Me.CmbRankNew.Size = New System.Drawing.Size(172, 21)
        Me.CmbRankNew.TabIndex = 75
        Me.CmbRankNew.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumGradeKhOld
        '
        Me.NumGradeKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGradeKhOld.Location = New System.Drawing.Point(434, 94)
        Me.NumGradeKhOld.Maximum = 5
        Me.NumGradeKhOld.Name = "NumGradeKhOld"
        Me.NumGradeKhOld.Size = New System.Drawing.Size(54, 21)
        Me.NumGradeKhOld.TabIndex = 74
        Me.NumGradeKhOld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumGradeKhOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumGradeKhNew
        '
        Me.NumGradeKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumGradeKhNew.Location = New System.Drawing.Point(815, 97)
        Me.NumGradeKhNew.Maximum = 5
        Me.NumGradeKhNew.Name = "NumGradeKhNew"
        Me.NumGradeKhNew.Size = New System.Drawing.Size(52, 21)
        Me.NumGradeKhNew.TabIndex = 73
        Me.NumGradeKhNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumGradeKhNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CmbRotbeHerfeiKhOld
        '
        Me.CmbRotbeHerfeiKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeHerfeiKhOld.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRotbeHerfeiKhOld.Location = New System.Drawing.Point(318, 67)
        Me.CmbRotbeHerfeiKhOld.Name = "CmbRotbeHerfeiKhOld"
        Me.CmbRotbeHerfeiKhOld.SelectInDataSource = True
        Me.CmbRotbeHerfeiKhOld.Size = New System.Drawing.Size(170, 21)
        Me.CmbRotbeHerfeiKhOld.TabIndex = 72
        Me.CmbRotbeHerfeiKhOld.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRotbeHerfeiKhNew
        '
        Me.CmbRotbeHerfeiKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeHerfeiKhNew.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRotbeHerfeiKhNew.Location = New System.Drawing.Point(696, 70)
        Me.CmbRotbeHerfeiKhNew.Name = "CmbRotbeHerfeiKhNew"
        Me.CmbRotbeHerfeiKhNew.SelectInDataSource = True
        Me.CmbRotbeHerfeiKhNew.Size = New System.Drawing.Size(172, 21)
        Me.CmbRotbeHerfeiKhNew.TabIndex = 71
        Me.CmbRotbeHerfeiKhNew.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRotbeKhOld
        '
        Me.CmbRotbeKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeKhOld.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRotbeKhOld.Location = New System.Drawing.Point(318, 40)
        Me.CmbRotbeKhOld.Name = "CmbRotbeKhOld"
        Me.CmbRotbeKhOld.SelectInDataSource = True
        Me.CmbRotbeKhOld.Size = New System.Drawing.Size(170, 21)
        Me.CmbRotbeKhOld.TabIndex = 70
        Me.CmbRotbeKhOld.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'CmbRotbeKhNew
        '
        Me.CmbRotbeKhNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRotbeKhNew.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbRotbeKhNew.Location = New System.Drawing.Point(696, 43)
        Me.CmbRotbeKhNew.Name = "CmbRotbeKhNew"
        Me.CmbRotbeKhNew.SelectInDataSource = True
        Me.CmbRotbeKhNew.Size = New System.Drawing.Size(171, 21)
        Me.CmbRotbeKhNew.TabIndex = 69
        Me.CmbRotbeKhNew.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'NumTabagheOld
        '
        Me.NumTabagheOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabagheOld.Location = New System.Drawing.Point(435, 13)
        Me.NumTabagheOld.Maximum = 16
        Me.NumTabagheOld.Name = "NumTabagheOld"
        Me.NumTabagheOld.Size = New System.Drawing.Size(52, 21)
        Me.NumTabagheOld.TabIndex = 68
        Me.NumTabagheOld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumTabagheOld.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'NumTabagheNew
        '
        Me.NumTabagheNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabagheNew.Location = New System.Drawing.Point(815, 16)
        Me.NumTabagheNew.Maximum = 16
        Me.NumTabagheNew.Minimum = 1
        Me.NumTabagheNew.Name = "NumTabagheNew"
        Me.NumTabagheNew.Size = New System.Drawing.Size(52, 21)
        Me.NumTabagheNew.TabIndex = 67
        Me.NumTabagheNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumTabagheNew.Value = 1
        Me.NumTabagheNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label147
        '
        Me.Label147.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Location = New System.Drawing.Point(495, 447)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(96, 13)
        Me.Label147.TabIndex = 65
        Me.Label147.Text = "مقطع محل خدمت :"
        '
        'Label146
        '
        Me.Label146.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Location = New System.Drawing.Point(-126, 470)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(63, 13)
        Me.Label146.TabIndex = 60
        Me.Label146.Text = "بر حسب روز"
        '
        'Label145
        '
        Me.Label145.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Location = New System.Drawing.Point(-126, 444)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(63, 13)
        Me.Label145.TabIndex = 59
        Me.Label145.Text = "بر حسب روز"
        '
        'Label144
        '
        Me.Label144.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Location = New System.Drawing.Point(495, 391)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(69, 13)
        Me.Label144.TabIndex = 55
        Me.Label144.Text = "مدت آزادگی :"
        '
        'Label143
        '
        Me.Label143.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(495, 362)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(75, 13)
        Me.Label143.TabIndex = 54
        Me.Label143.Text = "درصد جانبازی :"
        '
        'Label142
        '
        Me.Label142.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Location = New System.Drawing.Point(495, 421)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(101, 13)
        Me.Label142.TabIndex = 54
        Me.Label142.Text = "مدت حضور در جبهه :"
        '
        'Label141
        '
        Me.Label141.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Location = New System.Drawing.Point(877, 441)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(88, 13)
        Me.Label141.TabIndex = 54
        Me.Label141.Text = "وضعیت ایثارگری :"
        '
        'Label140
        '
        Me.Label140.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Location = New System.Drawing.Point(874, 413)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(82, 13)
        Me.Label140.TabIndex = 54
        Me.Label140.Text = "نسبت با ایثارگر :"
        '
        'Label139
        '
        Me.Label139.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Location = New System.Drawing.Point(874, 389)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(73, 13)
        Me.Label139.TabIndex = 54
        Me.Label139.Text = "نوع استخدام :"
        '
        'Label137
        '
        Me.Label137.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Location = New System.Drawing.Point(874, 210)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(115, 13)
        Me.Label137.TabIndex = 53
        Me.Label137.Text = "طبقه شغلی تشویقی :"
        '
        'Label138
        '
        Me.Label138.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Location = New System.Drawing.Point(876, 362)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(79, 13)
        Me.Label138.TabIndex = 45
        Me.Label138.Text = "واحد سازمانی :"
        '
        'Label136
        '
        Me.Label136.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Location = New System.Drawing.Point(494, 158)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(72, 13)
        Me.Label136.TabIndex = 45
        Me.Label136.Text = "شماره پست :"
        '
        'Label129
        '
        Me.Label129.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Location = New System.Drawing.Point(874, 158)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(39, 13)
        Me.Label129.TabIndex = 45
        Me.Label129.Text = "پست :"
        '
        'Label130
        '
        Me.Label130.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Location = New System.Drawing.Point(872, 183)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(79, 13)
        Me.Label130.TabIndex = 43
        Me.Label130.Text = "مدرك تحصیلی :"
        '
        'Label131
        '
        Me.Label131.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Location = New System.Drawing.Point(876, 237)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(39, 13)
        Me.Label131.TabIndex = 41
        Me.Label131.Text = "رسته :"
        '
        'Label132
        '
        Me.Label132.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Location = New System.Drawing.Point(495, 185)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(80, 13)
        Me.Label132.TabIndex = 39
        Me.Label132.Text = "رشته تحصیلی :"
        '
        'Label133
        '
        Me.Label133.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Location = New System.Drawing.Point(874, 264)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(74, 13)
        Me.Label133.TabIndex = 42
        Me.Label133.Text = "رشته شغلی :"
        '
        'Label134
        '
        Me.Label134.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Location = New System.Drawing.Point(495, 239)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(63, 13)
        Me.Label134.TabIndex = 40
        Me.Label134.Text = "تعداد فرزند :"
        '
        'Label135
        '
        Me.Label135.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Location = New System.Drawing.Point(495, 209)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(73, 13)
        Me.Label135.TabIndex = 44
        Me.Label135.Text = "وضعیت تاهل :"
        '
        'LblRotbeHerfeiKhOld
        '
        Me.LblRotbeHerfeiKhOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRotbeHerfeiKhOld.AutoSize = True

    End Sub
End Class
