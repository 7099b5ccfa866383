Partial Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm580ForRegisterCalrorio))
        Dim grdInfoOne_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdinfoTwo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdinfoThree_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.LblOne_RozBime.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_RozBime.TabIndex = 2
        Me.LblOne_RozBime.Text = "روز"
        Me.LblOne_RozBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOne_SalBime
        '
        Me.LblOne_SalBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_SalBime.Enabled = False
        Me.LblOne_SalBime.Location = New System.Drawing.Point(360, 20)
        Me.LblOne_SalBime.Name = "LblOne_SalBime"
        Me.LblOne_SalBime.ReadOnly = True
        Me.LblOne_SalBime.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_SalBime.TabIndex = 2
        Me.LblOne_SalBime.Text = "سال"
        Me.LblOne_SalBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOne_MahBime
        '
        Me.TxtOne_MahBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_MahBime.Location = New System.Drawing.Point(161, 20)
        Me.TxtOne_MahBime.Name = "TxtOne_MahBime"
        Me.TxtOne_MahBime.ReadOnly = True
        Me.TxtOne_MahBime.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_MahBime.TabIndex = 55
        Me.TxtOne_MahBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOne_SalBime
        '
        Me.TxtOne_SalBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_SalBime.Location = New System.Drawing.Point(313, 20)
        Me.TxtOne_SalBime.Name = "TxtOne_SalBime"
        Me.TxtOne_SalBime.ReadOnly = True
        Me.TxtOne_SalBime.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_SalBime.TabIndex = 55
        Me.TxtOne_SalBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOne_MahBime
        '
        Me.LblOne_MahBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_MahBime.Enabled = False
        Me.LblOne_MahBime.Location = New System.Drawing.Point(208, 20)
        Me.LblOne_MahBime.Name = "LblOne_MahBime"
        Me.LblOne_MahBime.ReadOnly = True
        Me.LblOne_MahBime.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_MahBime.TabIndex = 2
        Me.LblOne_MahBime.Text = "ماه"
        Me.LblOne_MahBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrpKhedmat
        '
        Me.GrpKhedmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpKhedmat.BackColor = System.Drawing.Color.Transparent
        Me.GrpKhedmat.Controls.Add(Me.TxtOne_Roz)
        Me.GrpKhedmat.Controls.Add(Me.LblOne_Roz)
        Me.GrpKhedmat.Controls.Add(Me.TxtOne_Mah)
        Me.GrpKhedmat.Controls.Add(Me.LblOne_Mah)
        Me.GrpKhedmat.Controls.Add(Me.TxtOne_Sal)
        Me.GrpKhedmat.Controls.Add(Me.LblOne_Sal)
        Me.GrpKhedmat.Location = New System.Drawing.Point(690, 49)
        Me.GrpKhedmat.Name = "GrpKhedmat"
        Me.GrpKhedmat.Size = New System.Drawing.Size(439, 52)
        Me.GrpKhedmat.TabIndex = 57
        Me.GrpKhedmat.TabStop = False
        Me.GrpKhedmat.Text = "مدت خدمت قابل قبول برای محاسبه"
        '
        'TxtOne_Roz
        '
        Me.TxtOne_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_Roz.Location = New System.Drawing.Point(10, 20)
        Me.TxtOne_Roz.Name = "TxtOne_Roz"
        Me.TxtOne_Roz.ReadOnly = True
        Me.TxtOne_Roz.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_Roz.TabIndex = 55
        Me.TxtOne_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOne_Roz
        '
        Me.LblOne_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_Roz.Enabled = False
        Me.LblOne_Roz.Location = New System.Drawing.Point(57, 20)
        Me.LblOne_Roz.Name = "LblOne_Roz"
        Me.LblOne_Roz.ReadOnly = True
        Me.LblOne_Roz.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_Roz.TabIndex = 2
        Me.LblOne_Roz.Text = "روز"
        Me.LblOne_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOne_Mah
        '
        Me.TxtOne_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_Mah.Location = New System.Drawing.Point(158, 20)
        Me.TxtOne_Mah.Name = "TxtOne_Mah"
        Me.TxtOne_Mah.ReadOnly = True
        Me.TxtOne_Mah.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_Mah.TabIndex = 55
        Me.TxtOne_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOne_Mah
        '
        Me.LblOne_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_Mah.Enabled = False
        Me.LblOne_Mah.Location = New System.Drawing.Point(205, 20)
        Me.LblOne_Mah.Name = "LblOne_Mah"
        Me.LblOne_Mah.ReadOnly = True
        Me.LblOne_Mah.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_Mah.TabIndex = 2
        Me.LblOne_Mah.Text = "ماه"
        Me.LblOne_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOne_Sal
        '
        Me.TxtOne_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_Sal.Location = New System.Drawing.Point(310, 20)
        Me.TxtOne_Sal.Name = "TxtOne_Sal"
        Me.TxtOne_Sal.ReadOnly = True
        Me.TxtOne_Sal.Size = New System.Drawing.Size(47, 21)
        Me.TxtOne_Sal.TabIndex = 55
        Me.TxtOne_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOne_Sal
        '
        Me.LblOne_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_Sal.Enabled = False
        Me.LblOne_Sal.Location = New System.Drawing.Point(357, 20)
        Me.LblOne_Sal.Name = "LblOne_Sal"
        Me.LblOne_Sal.ReadOnly = True
        Me.LblOne_Sal.Size = New System.Drawing.Size(40, 21)
        Me.LblOne_Sal.TabIndex = 2
        Me.LblOne_Sal.Text = "سال"
        Me.LblOne_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOne_DtEnd
        '
        Me.TxtOne_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_DtEnd.Location = New System.Drawing.Point(226, 22)
        Me.TxtOne_DtEnd.Name = "TxtOne_DtEnd"
        Me.TxtOne_DtEnd.ReadOnly = True
        Me.TxtOne_DtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtOne_DtEnd.TabIndex = 56
        Me.TxtOne_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOne_DtStart
        '
        Me.TxtOne_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_DtStart.Location = New System.Drawing.Point(527, 22)
        Me.TxtOne_DtStart.Name = "TxtOne_DtStart"
        Me.TxtOne_DtStart.ReadOnly = True
        Me.TxtOne_DtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtOne_DtStart.TabIndex = 55
        Me.TxtOne_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOne_SharheBime
        '
        Me.TxtOne_SharheBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_SharheBime.Location = New System.Drawing.Point(226, 107)
        Me.TxtOne_SharheBime.Name = "TxtOne_SharheBime"
        Me.TxtOne_SharheBime.ReadOnly = True
        Me.TxtOne_SharheBime.Size = New System.Drawing.Size(777, 21)
        Me.TxtOne_SharheBime.TabIndex = 5
        '
        'TxtOne_Sharhe
        '
        Me.TxtOne_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOne_Sharhe.Location = New System.Drawing.Point(722, 22)
        Me.TxtOne_Sharhe.Name = "TxtOne_Sharhe"
        Me.TxtOne_Sharhe.ReadOnly = True
        Me.TxtOne_Sharhe.Size = New System.Drawing.Size(281, 21)
        Me.TxtOne_Sharhe.TabIndex = 5
        '
        'LblOne_SharheBime
        '
        Me.LblOne_SharheBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_SharheBime.Enabled = False
        Me.LblOne_SharheBime.Location = New System.Drawing.Point(1003, 107)
        Me.LblOne_SharheBime.Name = "LblOne_SharheBime"
        Me.LblOne_SharheBime.ReadOnly = True
        Me.LblOne_SharheBime.Size = New System.Drawing.Size(126, 21)
        Me.LblOne_SharheBime.TabIndex = 0
        Me.LblOne_SharheBime.Text = "شرح"
        Me.LblOne_SharheBime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOne_Sharhe
        '
        Me.LblOne_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_Sharhe.Enabled = False
        Me.LblOne_Sharhe.Location = New System.Drawing.Point(1003, 22)
        Me.LblOne_Sharhe.Name = "LblOne_Sharhe"
        Me.LblOne_Sharhe.ReadOnly = True
        Me.LblOne_Sharhe.Size = New System.Drawing.Size(126, 21)
        Me.LblOne_Sharhe.TabIndex = 0
        Me.LblOne_Sharhe.Text = "عنوان خدمت"
        Me.LblOne_Sharhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOne_DtStart
        '
        Me.LblOne_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_DtStart.Enabled = False
        Me.LblOne_DtStart.Location = New System.Drawing.Point(594, 22)
        Me.LblOne_DtStart.Name = "LblOne_DtStart"
        Me.LblOne_DtStart.ReadOnly = True
        Me.LblOne_DtStart.Size = New System.Drawing.Size(63, 21)
        Me.LblOne_DtStart.TabIndex = 0
        Me.LblOne_DtStart.Text = "از تاریخ"
        Me.LblOne_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOne_DtEnd
        '
        Me.LblOne_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOne_DtEnd.Enabled = False
        Me.LblOne_DtEnd.Location = New System.Drawing.Point(293, 22)
        Me.LblOne_DtEnd.Name = "LblOne_DtEnd"
        Me.LblOne_DtEnd.ReadOnly = True
        Me.LblOne_DtEnd.Size = New System.Drawing.Size(63, 21)
        Me.LblOne_DtEnd.TabIndex = 0
        Me.LblOne_DtEnd.Text = "تا تاریخ"
        Me.LblOne_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grdInfoOne
        '
        Me.grdInfoOne.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdInfoOne.AlternatingColors = True
        Me.grdInfoOne.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.grdInfoOne.AutomaticSort = False
        Me.grdInfoOne.ColumnAutoResize = True
        grdInfoOne_DesignTimeLayout.LayoutString = resources.GetString("grdInfoOne_DesignTimeLayout.LayoutString")
        Me.grdInfoOne.DesignTimeLayout = grdInfoOne_DesignTimeLayout
        Me.grdInfoOne.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdInfoOne.GroupByBoxVisible = False
        Me.grdInfoOne.Location = New System.Drawing.Point(10, 3)
        Me.grdInfoOne.Name = "grdInfoOne"
        Me.grdInfoOne.Size = New System.Drawing.Size(1149, 275)
        Me.grdInfoOne.TabIndex = 15
        Me.grdInfoOne.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpFormTwo_Two
        '
        Me.TbpFormTwo_Two.Controls.Add(Me.GrpTwo)
        Me.TbpFormTwo_Two.Controls.Add(Me.GrdinfoTwo)
        Me.TbpFormTwo_Two.Location = New System.Drawing.Point(0, 42)
        Me.TbpFormTwo_Two.Name = "TbpFormTwo_Two"
        Me.TbpFormTwo_Two.Size = New System.Drawing.Size(1170, 410)
        Me.TbpFormTwo_Two.TabStop = True
        Me.TbpFormTwo_Two.Text = "خدمت هاي تحت عناوين نيمه خدمت/آماده به خدمت/غيبت موجه/ماموريت به دستگاه هاي غير مشمول"
        '
        'GrpTwo
        '
        Me.GrpTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpTwo.AutoScroll = True
        Me.GrpTwo.BackColor = System.Drawing.Color.Transparent
        Me.GrpTwo.Controls.Add(Me.TxtTwo_Roz)
        Me.GrpTwo.Controls.Add(Me.LblTwo_Roz)
        Me.GrpTwo.Controls.Add(Me.TxtTwo_DtEnd)
        Me.GrpTwo.Controls.Add(Me.TxtTwo_Mah)
        Me.GrpTwo.Controls.Add(Me.TxtTwo_DtStart)
        Me.GrpTwo.Controls.Add(Me.LblTwo_Mah)
        Me.GrpTwo.Controls.Add(Me.TxtTwo_Sharhe)
        Me.GrpTwo.Controls.Add(Me.TxtTwo_Sal)
        Me.GrpTwo.Controls.Add(Me.LblTwo_Sharhe)
        Me.GrpTwo.Controls.Add(Me.LblTwo_Sal)
        Me.GrpTwo.Controls.Add(Me.LblTwo_DtStart)
        Me.GrpTwo.Controls.Add(Me.LblTwo_DtEnd)
        Me.GrpTwo.Location = New System.Drawing.Point(10, 353)
        Me.GrpTwo.Name = "GrpTwo"
        Me.GrpTwo.Size = New System.Drawing.Size(1149, 54)
        Me.GrpTwo.TabIndex = 66
        Me.GrpTwo.Text = "اطلاعات انتخاب شده"
        Me.GrpTwo.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtTwo_Roz
        '
        Me.TxtTwo_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_Roz.Location = New System.Drawing.Point(143, 22)
        Me.TxtTwo_Roz.Name = "TxtTwo_Roz"
        Me.TxtTwo_Roz.ReadOnly = True
        Me.TxtTwo_Roz.Size = New System.Drawing.Size(40, 21)
        Me.TxtTwo_Roz.TabIndex = 55
        Me.TxtTwo_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTwo_Roz
        '
        Me.LblTwo_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_Roz.Enabled = False
        Me.LblTwo_Roz.Location = New System.Drawing.Point(183, 22)
        Me.LblTwo_Roz.Name = "LblTwo_Roz"
        Me.LblTwo_Roz.ReadOnly = True
        Me.LblTwo_Roz.Size = New System.Drawing.Size(40, 21)
        Me.LblTwo_Roz.TabIndex = 2
        Me.LblTwo_Roz.Text = "روز"
        Me.LblTwo_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTwo_DtEnd
        '
        Me.TxtTwo_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_DtEnd.Location = New System.Drawing.Point(456, 22)
        Me.TxtTwo_DtEnd.Name = "TxtTwo_DtEnd"
        Me.TxtTwo_DtEnd.ReadOnly = True
        Me.TxtTwo_DtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtTwo_DtEnd.TabIndex = 56
        Me.TxtTwo_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTwo_Mah
        '
        Me.TxtTwo_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_Mah.Location = New System.Drawing.Point(245, 22)
        Me.TxtTwo_Mah.Name = "TxtTwo_Mah"
        Me.TxtTwo_Mah.ReadOnly = True
        Me.TxtTwo_Mah.Size = New System.Drawing.Size(40, 21)
        Me.TxtTwo_Mah.TabIndex = 55
        Me.TxtTwo_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTwo_DtStart
        '
        Me.TxtTwo_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_DtStart.Location = New System.Drawing.Point(617, 22)
        Me.TxtTwo_DtStart.Name = "TxtTwo_DtStart"
        Me.TxtTwo_DtStart.ReadOnly = True
        Me.TxtTwo_DtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtTwo_DtStart.TabIndex = 55
        Me.TxtTwo_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTwo_Mah
        '
        Me.LblTwo_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_Mah.Enabled = False
        Me.LblTwo_Mah.Location = New System.Drawing.Point(285, 22)
        Me.LblTwo_Mah.Name = "LblTwo_Mah"
        Me.LblTwo_Mah.ReadOnly = True
        Me.LblTwo_Mah.Size = New System.Drawing.Size(40, 21)
        Me.LblTwo_Mah.TabIndex = 2
        Me.LblTwo_Mah.Text = "ماه"
        Me.LblTwo_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTwo_Sharhe
        '
        Me.TxtTwo_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_Sharhe.Location = New System.Drawing.Point(766, 22)
        Me.TxtTwo_Sharhe.Name = "TxtTwo_Sharhe"
        Me.TxtTwo_Sharhe.ReadOnly = True
        Me.TxtTwo_Sharhe.Size = New System.Drawing.Size(286, 21)
        Me.TxtTwo_Sharhe.TabIndex = 5
        '
        'TxtTwo_Sal
        '
        Me.TxtTwo_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTwo_Sal.Location = New System.Drawing.Point(349, 22)
        Me.TxtTwo_Sal.Name = "TxtTwo_Sal"
        Me.TxtTwo_Sal.ReadOnly = True
        Me.TxtTwo_Sal.Size = New System.Drawing.Size(40, 21)
        Me.TxtTwo_Sal.TabIndex = 55
        Me.TxtTwo_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTwo_Sharhe
        '
        Me.LblTwo_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_Sharhe.Enabled = False
        Me.LblTwo_Sharhe.Location = New System.Drawing.Point(1051, 22)
        Me.LblTwo_Sharhe.Name = "LblTwo_Sharhe"
        Me.LblTwo_Sharhe.ReadOnly = True
        Me.LblTwo_Sharhe.Size = New System.Drawing.Size(78, 21)
        Me.LblTwo_Sharhe.TabIndex = 0
        Me.LblTwo_Sharhe.Text = "عنوان خدمت"
        Me.LblTwo_Sharhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTwo_Sal
        '
        Me.LblTwo_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_Sal.Enabled = False
        Me.LblTwo_Sal.Location = New System.Drawing.Point(389, 22)
        Me.LblTwo_Sal.Name = "LblTwo_Sal"
        Me.LblTwo_Sal.ReadOnly = True
        Me.LblTwo_Sal.Size = New System.Drawing.Size(40, 21)
        Me.LblTwo_Sal.TabIndex = 2
        Me.LblTwo_Sal.Text = "سال"
        Me.LblTwo_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTwo_DtStart
        '
        Me.LblTwo_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_DtStart.Enabled = False
        Me.LblTwo_DtStart.Location = New System.Drawing.Point(684, 22)
        Me.LblTwo_DtStart.Name = "LblTwo_DtStart"
        Me.LblTwo_DtStart.ReadOnly = True
        Me.LblTwo_DtStart.Size = New System.Drawing.Size(63, 21)
        Me.LblTwo_DtStart.TabIndex = 0
        Me.LblTwo_DtStart.Text = "از تاریخ"
        Me.LblTwo_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTwo_DtEnd
        '
        Me.LblTwo_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTwo_DtEnd.Enabled = False
        Me.LblTwo_DtEnd.Location = New System.Drawing.Point(523, 22)
        Me.LblTwo_DtEnd.Name = "LblTwo_DtEnd"
        Me.LblTwo_DtEnd.ReadOnly = True
        Me.LblTwo_DtEnd.Size = New System.Drawing.Size(63, 21)
        Me.LblTwo_DtEnd.TabIndex = 0
        Me.LblTwo_DtEnd.Text = "تا تاریخ"
        Me.LblTwo_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrdinfoTwo
        '
        Me.GrdinfoTwo.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoTwo.AlternatingColors = True
        Me.GrdinfoTwo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoTwo.ColumnAutoResize = True
        GrdinfoTwo_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoTwo_DesignTimeLayout.LayoutString")
        Me.GrdinfoTwo.DesignTimeLayout = GrdinfoTwo_DesignTimeLayout
        Me.GrdinfoTwo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoTwo.GroupByBoxVisible = False
        Me.GrdinfoTwo.Location = New System.Drawing.Point(11, 3)
        Me.GrdinfoTwo.Name = "GrdinfoTwo"
        Me.GrdinfoTwo.Size = New System.Drawing.Size(1148, 344)
        Me.GrdinfoTwo.TabIndex = 16
        Me.GrdinfoTwo.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GrdinfoTwo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpFormTwo_Three
        '
        Me.TbpFormTwo_Three.Controls.Add(Me.GrpThree)
        Me.TbpFormTwo_Three.Controls.Add(Me.GrdinfoThree)
        Me.TbpFormTwo_Three.Location = New System.Drawing.Point(0, 42)
        Me.TbpFormTwo_Three.Name = "TbpFormTwo_Three"
        Me.TbpFormTwo_Three.Size = New System.Drawing.Size(1170, 410)
        Me.TbpFormTwo_Three.TabStop = True
        Me.TbpFormTwo_Three.Text = "فواصل خدمتي (نظير مرخصي بدون حقوق/انفصال خدمت/غيبت و ...)"
        '
        'GrpThree
        '
        Me.GrpThree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpThree.AutoScroll = True
        Me.GrpThree.BackColor = System.Drawing.Color.Transparent
        Me.GrpThree.Controls.Add(Me.TxtThree_Roz)
        Me.GrpThree.Controls.Add(Me.LblThree_Roz)
        Me.GrpThree.Controls.Add(Me.TxtThree_DtEnd)
        Me.GrpThree.Controls.Add(Me.TxtThree_Mah)
        Me.GrpThree.Controls.Add(Me.TxtThree_DtStart)
        Me.GrpThree.Controls.Add(Me.LblThree_Mah)
        Me.GrpThree.Controls.Add(Me.TxtThree_Sharhe)
        Me.GrpThree.Controls.Add(Me.TxtThree_Sal)
        Me.GrpThree.Controls.Add(Me.LblThree_Sharhe)
        Me.GrpThree.Controls.Add(Me.LblThree_Sal)
        Me.GrpThree.Controls.Add(Me.LblThree_DtStart)
        Me.GrpThree.Controls.Add(Me.LblThree_DtEnd)
        Me.GrpThree.Location = New System.Drawing.Point(10, 353)
        Me.GrpThree.Name = "GrpThree"
        Me.GrpThree.Size = New System.Drawing.Size(1149, 54)
        Me.GrpThree.TabIndex = 67
        Me.GrpThree.Text = "اطلاعات انتخاب شده"
        Me.GrpThree.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'TxtThree_Roz
        '
        Me.TxtThree_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_Roz.Location = New System.Drawing.Point(143, 22)
        Me.TxtThree_Roz.Name = "TxtThree_Roz"
        Me.TxtThree_Roz.ReadOnly = True
        Me.TxtThree_Roz.Size = New System.Drawing.Size(40, 21)
        Me.TxtThree_Roz.TabIndex = 55
        Me.TxtThree_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblThree_Roz
        '
        Me.LblThree_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_Roz.Enabled = False
        Me.LblThree_Roz.Location = New System.Drawing.Point(183, 22)
        Me.LblThree_Roz.Name = "LblThree_Roz"
        Me.LblThree_Roz.ReadOnly = True
        Me.LblThree_Roz.Size = New System.Drawing.Size(40, 21)
        Me.LblThree_Roz.TabIndex = 2
        Me.LblThree_Roz.Text = "روز"
        Me.LblThree_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtThree_DtEnd
        '
        Me.TxtThree_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_DtEnd.Location = New System.Drawing.Point(456, 22)
        Me.TxtThree_DtEnd.Name = "TxtThree_DtEnd"
        Me.TxtThree_DtEnd.ReadOnly = True
        Me.TxtThree_DtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtThree_DtEnd.TabIndex = 56
        Me.TxtThree_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtThree_Mah
        '
        Me.TxtThree_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_Mah.Location = New System.Drawing.Point(245, 22)
        Me.TxtThree_Mah.Name = "TxtThree_Mah"
        Me.TxtThree_Mah.ReadOnly = True
        Me.TxtThree_Mah.Size = New System.Drawing.Size(40, 21)
        Me.TxtThree_Mah.TabIndex = 55
        Me.TxtThree_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtThree_DtStart
        '
        Me.TxtThree_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_DtStart.Location = New System.Drawing.Point(617, 22)
        Me.TxtThree_DtStart.Name = "TxtThree_DtStart"
        Me.TxtThree_DtStart.ReadOnly = True
        Me.TxtThree_DtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtThree_DtStart.TabIndex = 55
        Me.TxtThree_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblThree_Mah
        '
        Me.LblThree_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_Mah.Enabled = False
        Me.LblThree_Mah.Location = New System.Drawing.Point(285, 22)
        Me.LblThree_Mah.Name = "LblThree_Mah"
        Me.LblThree_Mah.ReadOnly = True
        Me.LblThree_Mah.Size = New System.Drawing.Size(40, 21)
        Me.LblThree_Mah.TabIndex = 2
        Me.LblThree_Mah.Text = "ماه"
        Me.LblThree_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtThree_Sharhe
        '
        Me.TxtThree_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_Sharhe.Location = New System.Drawing.Point(767, 22)
        Me.TxtThree_Sharhe.Name = "TxtThree_Sharhe"
        Me.TxtThree_Sharhe.ReadOnly = True
        Me.TxtThree_Sharhe.Size = New System.Drawing.Size(284, 21)
        Me.TxtThree_Sharhe.TabIndex = 5
        '
        'TxtThree_Sal
        '
        Me.TxtThree_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtThree_Sal.Location = New System.Drawing.Point(349, 22)
        Me.TxtThree_Sal.Name = "TxtThree_Sal"
        Me.TxtThree_Sal.ReadOnly = True
        Me.TxtThree_Sal.Size = New System.Drawing.Size(40, 21)
        Me.TxtThree_Sal.TabIndex = 55
        Me.TxtThree_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblThree_Sharhe
        '
        Me.LblThree_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_Sharhe.Enabled = False
        Me.LblThree_Sharhe.Location = New System.Drawing.Point(1051, 22)
        Me.LblThree_Sharhe.Name = "LblThree_Sharhe"
        Me.LblThree_Sharhe.ReadOnly = True
        Me.LblThree_Sharhe.Size = New System.Drawing.Size(78, 21)
        Me.LblThree_Sharhe.TabIndex = 0
        Me.LblThree_Sharhe.Text = "عنوان خدمت"
        Me.LblThree_Sharhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblThree_Sal
        '
        Me.LblThree_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_Sal.Enabled = False
        Me.LblThree_Sal.Location = New System.Drawing.Point(389, 22)
        Me.LblThree_Sal.Name = "LblThree_Sal"
        Me.LblThree_Sal.ReadOnly = True
        Me.LblThree_Sal.Size = New System.Drawing.Size(40, 21)
        Me.LblThree_Sal.TabIndex = 2
        Me.LblThree_Sal.Text = "سال"
        Me.LblThree_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblThree_DtStart
        '
        Me.LblThree_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_DtStart.Enabled = False
        Me.LblThree_DtStart.Location = New System.Drawing.Point(684, 22)
        Me.LblThree_DtStart.Name = "LblThree_DtStart"
        Me.LblThree_DtStart.ReadOnly = True
        Me.LblThree_DtStart.Size = New System.Drawing.Size(63, 21)
        Me.LblThree_DtStart.TabIndex = 0
        Me.LblThree_DtStart.Text = "از تاریخ"
        Me.LblThree_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblThree_DtEnd
        '
        Me.LblThree_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblThree_DtEnd.Enabled = False
        Me.LblThree_DtEnd.Location = New System.Drawing.Point(523, 22)
        Me.LblThree_DtEnd.Name = "LblThree_DtEnd"
        Me.LblThree_DtEnd.ReadOnly = True
        Me.LblThree_DtEnd.Size = New System.Drawing.Size(63, 21)
        Me.LblThree_DtEnd.TabIndex = 0
        Me.LblThree_DtEnd.Text = "تا تاریخ"
        Me.LblThree_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrdinfoThree
        '
        Me.GrdinfoThree.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdinfoThree.AlternatingColors = True
        Me.GrdinfoThree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdinfoThree.ColumnAutoResize = True
        GrdinfoThree_DesignTimeLayout.LayoutString = resources.GetString("GrdinfoThree_DesignTimeLayout.LayoutString")
        Me.GrdinfoThree.DesignTimeLayout = GrdinfoThree_DesignTimeLayout
        Me.GrdinfoThree.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GrdinfoThree.GroupByBoxVisible = False
        Me.GrdinfoThree.Location = New System.Drawing.Point(10, 3)
        Me.GrdinfoThree.Name = "GrdinfoThree"
        Me.GrdinfoThree.Size = New System.Drawing.Size(1149, 354)
        Me.GrdinfoThree.TabIndex = 17
        Me.GrdinfoThree.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpFormTwo_Four
        '
        Me.TbpFormTwo_Four.Controls.Add(Me.GrpFour)
        Me.TbpFormTwo_Four.Controls.Add(Me.grdInfoFour)
        Me.TbpFormTwo_Four.Location = New System.Drawing.Point(0, 42)
        Me.TbpFormTwo_Four.Name = "TbpFormTwo_Four"
        Me.TbpFormTwo_Four.Size = New System.Drawing.Size(1170, 410)
        Me.TbpFormTwo_Four.TabStop = True
        Me.TbpFormTwo_Four.Text = "وضعيت پرداخت كسور خدمت دولتي غير رسمي ( قراردادي/روزمزد/سربازي و ...)"
        '
        'GrpFour
        '
        Me.GrpFour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpFour.AutoScroll = True
        Me.GrpFour.BackColor = System.Drawing.Color.Transparent
        Me.GrpFour.Controls.Add(Me.GroupBox1)
        Me.GrpFour.Controls.Add(Me.txtFour_DayToDay)
        Me.GrpFour.Controls.Add(Me.LblFour_DayToDay)
        Me.GrpFour.Controls.Add(Me.TxtFour_Roz)
        Me.GrpFour.Controls.Add(Me.TxtFour_Tozih)
        Me.GrpFour.Controls.Add(Me.LblFour_Roz)
        Me.GrpFour.Controls.Add(Me.LblFour_Tozih)
        Me.GrpFour.Controls.Add(Me.TxtFour_Mabna)
        Me.GrpFour.Controls.Add(Me.TxtFour_Bedehi)
        Me.GrpFour.Controls.Add(Me.TxtFour_DtEnd)
        Me.GrpFour.Controls.Add(Me.TxtFour_Mah)
        Me.GrpFour.Controls.Add(Me.TxtFour_DtStart)
        Me.GrpFour.Controls.Add(Me.LblFour_Mah)
        Me.GrpFour.Controls.Add(Me.TxtFour_Sharhe)
        Me.GrpFour.Controls.Add(Me.TxtFour_Sal)
        Me.GrpFour.Controls.Add(Me.LblFour_Sharhe)
        Me.GrpFour.Controls.Add(Me.LblFour_Mabna)
        Me.GrpFour.Controls.Add(Me.LblFour_Bedehi)
        Me.GrpFour.Controls.Add(Me.LblFour_Sal)
        Me.GrpFour.Controls.Add(Me.LblFour_DtStart)
        Me.GrpFour.Controls.Add(Me.LblFour_DtEnd)
        Me.GrpFour.Location = New System.Drawing.Point(8, 260)
        Me.GrpFour.Name = "GrpFour"
        Me.GrpFour.Size = New System.Drawing.Size(1149, 138)
        Me.GrpFour.TabIndex = 67
        Me.GrpFour.Text = "اطلاعات انتخاب شده"
        Me.GrpFour.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LblFour_DtMadrak)
        Me.GroupBox1.Controls.Add(Me.LblFour_DtVariz)
        Me.GroupBox1.Controls.Add(Me.TxtFour_DtMadrak)
        Me.GroupBox1.Controls.Add(Me.TxtFour_DtVariz)
        Me.GroupBox1.Controls.Add(Me.TxtFour_SnMadrak)
        Me.GroupBox1.Controls.Add(Me.LblFour_SnMadrak)
        Me.GroupBox1.Location = New System.Drawing.Point(491, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(645, 54)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "اطلاعات مدارك واریز "
        '
        'LblFour_DtMadrak
        '
        Me.LblFour_DtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_DtMadrak.Enabled = False
        Me.LblFour_DtMadrak.Location = New System.Drawing.Point(206, 20)
        Me.LblFour_DtMadrak.Name = "LblFour_DtMadrak"
        Me.LblFour_DtMadrak.ReadOnly = True
        Me.LblFour_DtMadrak.Size = New System.Drawing.Size(63, 21)
        Me.LblFour_DtMadrak.TabIndex = 0
        Me.LblFour_DtMadrak.Text = "تاریخ مدرک"
        Me.LblFour_DtMadrak.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFour_DtVariz
        '
        Me.LblFour_DtVariz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_DtVariz.Enabled = False
        Me.LblFour_DtVariz.Location = New System.Drawing.Point(70, 20)
        Me.LblFour_DtVariz.Name = "LblFour_DtVariz"
        Me.LblFour_DtVariz.ReadOnly = True
        Me.LblFour_DtVariz.Size = New System.Drawing.Size(63, 21)
        Me.LblFour_DtVariz.TabIndex = 0
        Me.LblFour_DtVariz.Text = "تاریخ واریز"
        Me.LblFour_DtVariz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFour_DtMadrak
        '
        Me.TxtFour_DtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_DtMadrak.Location = New System.Drawing.Point(139, 20)
        Me.TxtFour_DtMadrak.Name = "TxtFour_DtMadrak"
        Me.TxtFour_DtMadrak.ReadOnly = True
        Me.TxtFour_DtMadrak.Size = New System.Drawing.Size(67, 21)
        Me.TxtFour_DtMadrak.TabIndex = 55
        Me.TxtFour_DtMadrak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_DtVariz
        '
        Me.TxtFour_DtVariz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_DtVariz.Location = New System.Drawing.Point(3, 20)
        Me.TxtFour_DtVariz.Name = "TxtFour_DtVariz"
        Me.TxtFour_DtVariz.ReadOnly = True
        Me.TxtFour_DtVariz.Size = New System.Drawing.Size(67, 21)
        Me.TxtFour_DtVariz.TabIndex = 56
        Me.TxtFour_DtVariz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_SnMadrak
        '
        Me.TxtFour_SnMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_SnMadrak.Location = New System.Drawing.Point(275, 20)
        Me.TxtFour_SnMadrak.Name = "TxtFour_SnMadrak"
        Me.TxtFour_SnMadrak.ReadOnly = True
        Me.TxtFour_SnMadrak.Size = New System.Drawing.Size(285, 21)
        Me.TxtFour_SnMadrak.TabIndex = 5
        '
        'LblFour_SnMadrak
        '
        Me.LblFour_SnMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_SnMadrak.Enabled = False
        Me.LblFour_SnMadrak.Location = New System.Drawing.Point(560, 20)
        Me.LblFour_SnMadrak.Name = "LblFour_SnMadrak"
        Me.LblFour_SnMadrak.ReadOnly = True
        Me.LblFour_SnMadrak.Size = New System.Drawing.Size(78, 21)
        Me.LblFour_SnMadrak.TabIndex = 0
        Me.LblFour_SnMadrak.Text = "شماره مدرک"
        Me.LblFour_SnMadrak.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFour_DayToDay
        '
        Me.txtFour_DayToDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFour_DayToDay.Location = New System.Drawing.Point(108, 22)
        Me.txtFour_DayToDay.Name = "txtFour_DayToDay"
        Me.txtFour_DayToDay.ReadOnly = True
        Me.txtFour_DayToDay.Size = New System.Drawing.Size(66, 21)
        Me.txtFour_DayToDay.TabIndex = 55
        Me.txtFour_DayToDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblFour_DayToDay
        '
        Me.LblFour_DayToDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_DayToDay.Enabled = False
        Me.LblFour_DayToDay.Location = New System.Drawing.Point(174, 22)
        Me.LblFour_DayToDay.Name = "LblFour_DayToDay"
        Me.LblFour_DayToDay.ReadOnly = True
        Me.LblFour_DayToDay.Size = New System.Drawing.Size(49, 21)
        Me.LblFour_DayToDay.TabIndex = 2
        Me.LblFour_DayToDay.Text = "تعداد روز"
        Me.LblFour_DayToDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFour_Roz
        '
        Me.TxtFour_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Roz.Location = New System.Drawing.Point(236, 22)
        Me.TxtFour_Roz.Name = "TxtFour_Roz"
        Me.TxtFour_Roz.ReadOnly = True
        Me.TxtFour_Roz.Size = New System.Drawing.Size(40, 21)
        Me.TxtFour_Roz.TabIndex = 55
        Me.TxtFour_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_Tozih
        '
        Me.TxtFour_Tozih.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Tozih.Location = New System.Drawing.Point(108, 109)
        Me.TxtFour_Tozih.Name = "TxtFour_Tozih"
        Me.TxtFour_Tozih.ReadOnly = True
        Me.TxtFour_Tozih.Size = New System.Drawing.Size(943, 21)
        Me.TxtFour_Tozih.TabIndex = 5
        '
        'LblFour_Roz
        '
        Me.LblFour_Roz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Roz.Enabled = False
        Me.LblFour_Roz.Location = New System.Drawing.Point(276, 22)
        Me.LblFour_Roz.Name = "LblFour_Roz"
        Me.LblFour_Roz.ReadOnly = True
        Me.LblFour_Roz.Size = New System.Drawing.Size(40, 21)
        Me.LblFour_Roz.TabIndex = 2
        Me.LblFour_Roz.Text = "روز"
        Me.LblFour_Roz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFour_Tozih
        '
        Me.LblFour_Tozih.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Tozih.Enabled = False
        Me.LblFour_Tozih.Location = New System.Drawing.Point(1051, 109)
        Me.LblFour_Tozih.Name = "LblFour_Tozih"
        Me.LblFour_Tozih.ReadOnly = True
        Me.LblFour_Tozih.Size = New System.Drawing.Size(78, 21)
        Me.LblFour_Tozih.TabIndex = 0
        Me.LblFour_Tozih.Text = "توضیحات"
        Me.LblFour_Tozih.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFour_Mabna
        '
        Me.TxtFour_Mabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Mabna.Location = New System.Drawing.Point(108, 69)
        Me.TxtFour_Mabna.Name = "TxtFour_Mabna"
        Me.TxtFour_Mabna.ReadOnly = True
        Me.TxtFour_Mabna.Size = New System.Drawing.Size(105, 21)
        Me.TxtFour_Mabna.TabIndex = 56
        Me.TxtFour_Mabna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_Bedehi
        '
        Me.TxtFour_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Bedehi.Location = New System.Drawing.Point(322, 69)
        Me.TxtFour_Bedehi.Name = "TxtFour_Bedehi"
        Me.TxtFour_Bedehi.ReadOnly = True
        Me.TxtFour_Bedehi.Size = New System.Drawing.Size(96, 21)
        Me.TxtFour_Bedehi.TabIndex = 56
        Me.TxtFour_Bedehi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_DtEnd
        '
        Me.TxtFour_DtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_DtEnd.Location = New System.Drawing.Point(494, 22)
        Me.TxtFour_DtEnd.Name = "TxtFour_DtEnd"
        Me.TxtFour_DtEnd.ReadOnly = True
        Me.TxtFour_DtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtFour_DtEnd.TabIndex = 56
        Me.TxtFour_DtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_Mah
        '
        Me.TxtFour_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Mah.Location = New System.Drawing.Point(322, 22)
        Me.TxtFour_Mah.Name = "TxtFour_Mah"
        Me.TxtFour_Mah.ReadOnly = True
        Me.TxtFour_Mah.Size = New System.Drawing.Size(40, 21)
        Me.TxtFour_Mah.TabIndex = 55
        Me.TxtFour_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFour_DtStart
        '
        Me.TxtFour_DtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_DtStart.Location = New System.Drawing.Point(630, 22)
        Me.TxtFour_DtStart.Name = "TxtFour_DtStart"
        Me.TxtFour_DtStart.ReadOnly = True
        Me.TxtFour_DtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtFour_DtStart.TabIndex = 55
        Me.TxtFour_DtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblFour_Mah
        '
        Me.LblFour_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Mah.Enabled = False
        Me.LblFour_Mah.Location = New System.Drawing.Point(362, 22)
        Me.LblFour_Mah.Name = "LblFour_Mah"
        Me.LblFour_Mah.ReadOnly = True
        Me.LblFour_Mah.Size = New System.Drawing.Size(40, 21)
        Me.LblFour_Mah.TabIndex = 2
        Me.LblFour_Mah.Text = "ماه"
        Me.LblFour_Mah.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFour_Sharhe
        '
        Me.TxtFour_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Sharhe.Location = New System.Drawing.Point(766, 22)
        Me.TxtFour_Sharhe.Name = "TxtFour_Sharhe"
        Me.TxtFour_Sharhe.ReadOnly = True
        Me.TxtFour_Sharhe.Size = New System.Drawing.Size(285, 21)
        Me.TxtFour_Sharhe.TabIndex = 5
        '
        'TxtFour_Sal
        '
        Me.TxtFour_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFour_Sal.Location = New System.Drawing.Point(408, 22)
        Me.TxtFour_Sal.Name = "TxtFour_Sal"
        Me.TxtFour_Sal.ReadOnly = True
        Me.TxtFour_Sal.Size = New System.Drawing.Size(40, 21)
        Me.TxtFour_Sal.TabIndex = 55
        Me.TxtFour_Sal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblFour_Sharhe
        '
        Me.LblFour_Sharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Sharhe.Enabled = False
        Me.LblFour_Sharhe.Location = New System.Drawing.Point(1051, 22)
        Me.LblFour_Sharhe.Name = "LblFour_Sharhe"
        Me.LblFour_Sharhe.ReadOnly = True
        Me.LblFour_Sharhe.Size = New System.Drawing.Size(78, 21)
        Me.LblFour_Sharhe.TabIndex = 0
        Me.LblFour_Sharhe.Text = "عنوان خدمت"
        Me.LblFour_Sharhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFour_Mabna
        '
        Me.LblFour_Mabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Mabna.Enabled = False
        Me.LblFour_Mabna.Location = New System.Drawing.Point(213, 69)
        Me.LblFour_Mabna.Name = "LblFour_Mabna"
        Me.LblFour_Mabna.ReadOnly = True
        Me.LblFour_Mabna.Size = New System.Drawing.Size(103, 21)
        Me.LblFour_Mabna.TabIndex = 2
        Me.LblFour_Mabna.Text = "مبنای محاسبه کسور"
        Me.LblFour_Mabna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFour_Bedehi
        '
        Me.LblFour_Bedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Bedehi.Enabled = False
        Me.LblFour_Bedehi.Location = New System.Drawing.Point(418, 69)
        Me.LblFour_Bedehi.Name = "LblFour_Bedehi"
        Me.LblFour_Bedehi.ReadOnly = True
        Me.LblFour_Bedehi.Size = New System.Drawing.Size(70, 21)
        Me.LblFour_Bedehi.TabIndex = 2
        Me.LblFour_Bedehi.Text = "مبلغ بدهی"
        Me.LblFour_Bedehi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblFour_Sal
        '
        Me.LblFour_Sal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFour_Sal.Enabled = False
        Me.LblFour_Sal.Location = New System.Drawing.Point(448, 22)
        Me.LblFour_Sal.Name = "LblFour_Sal"
        Me.LblFour_Sal.ReadOnly = True
        Me.LblFour_Sal.Size = New System.Drawing.Size(40, 21)
        Me.LblFour_Sal.TabIndex = 2
        Me.LblFour_Sal.Text = "سال"
    End Sub
End Class
