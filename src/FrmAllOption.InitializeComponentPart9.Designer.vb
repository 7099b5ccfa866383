Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllOption))
        Dim GrdInfo_HazineSafar_CodePardakht_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NoskheHazineSafar_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NazarShora_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NazarMahalKhedmat_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_TypeBimari_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NoskheFormAzKarOftadegi_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Location = New System.Drawing.Point(27, 37)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Name = "Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.TabIndex = 4
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Text = "نمایش پنجره چاپ فرم در زمان تایید پیش نویس"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Enabled = False
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Location = New System.Drawing.Point(27, 13)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Name = "Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.TabIndex = 3
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.Text = "نمایش پنجره چاپ فرم پیش نویس در زمان صدور پیش نویس"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.TbpHazineSafar.Controls.Add(Me.Ckb_HazineSafar_Show_Sn_Dt_Form)
        Me.TbpHazineSafar.Controls.Add(Me.SpltHazineSafar)
        Me.TbpHazineSafar.Controls.Add(Me.Ckb_HazineSafar_Print_OK)
        Me.TbpHazineSafar.Controls.Add(Me.Ckb_HazineSafar_Print_Pish)
        Me.TbpHazineSafar.Key = "TbpHazineSafar"
        Me.TbpHazineSafar.Location = New System.Drawing.Point(1, 39)
        Me.TbpHazineSafar.Name = "TbpHazineSafar"
        Me.TbpHazineSafar.Size = New System.Drawing.Size(890, 567)
        Me.TbpHazineSafar.TabStop = True
        Me.TbpHazineSafar.Text = "کمک هزینه سفر "
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.Location = New System.Drawing.Point(652, 62)
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.Name = "Ckb_HazineSafar_Show_Sn_Dt_Form"
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.TabIndex = 8
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم "
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Center
        Me.Ckb_HazineSafar_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.SpltHazineSafar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SpltHazineSafar.Location = New System.Drawing.Point(0, 86)
        Me.SpltHazineSafar.Name = "SpltHazineSafar"
        '
        'SpltHazineSafar.Panel1
        '
        Me.SpltHazineSafar.Panel1.Controls.Add(Me.GrdInfo_HazineSafar_CodePardakht)
        Me.SpltHazineSafar.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltHazineSafar.Panel2
        '
        Me.SpltHazineSafar.Panel2.Controls.Add(Me.GrdInfo_NoskheHazineSafar)
        Me.SpltHazineSafar.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltHazineSafar.Size = New System.Drawing.Size(890, 481)
        Me.SpltHazineSafar.SplitterDistance = 539
        Me.SpltHazineSafar.TabIndex = 7
        Me.GrdInfo_HazineSafar_CodePardakht.ColumnAutoResize = True
        GrdInfo_HazineSafar_CodePardakht_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_HazineSafar_CodePardakht_DesignTimeLayout.LayoutString")
        Me.GrdInfo_HazineSafar_CodePardakht.DesignTimeLayout = GrdInfo_HazineSafar_CodePardakht_DesignTimeLayout
        Me.GrdInfo_HazineSafar_CodePardakht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_HazineSafar_CodePardakht.GroupByBoxVisible = False
        Me.GrdInfo_HazineSafar_CodePardakht.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfo_HazineSafar_CodePardakht.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_HazineSafar_CodePardakht.Name = "GrdInfo_HazineSafar_CodePardakht"
        Me.GrdInfo_HazineSafar_CodePardakht.Size = New System.Drawing.Size(539, 481)
        Me.GrdInfo_HazineSafar_CodePardakht.TabIndex = 2
        Me.GrdInfo_HazineSafar_CodePardakht.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdInfo_HazineSafar_CodePardakht.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.GrdInfo_NoskheHazineSafar.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NoskheHazineSafar, Me.Cntmnu)
        GrdInfo_NoskheHazineSafar_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskheHazineSafar_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskheHazineSafar.DesignTimeLayout = GrdInfo_NoskheHazineSafar_DesignTimeLayout
        Me.GrdInfo_NoskheHazineSafar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NoskheHazineSafar.GroupByBoxVisible = False
        Me.GrdInfo_NoskheHazineSafar.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NoskheHazineSafar.Name = "GrdInfo_NoskheHazineSafar"
        Me.GrdInfo_NoskheHazineSafar.Size = New System.Drawing.Size(347, 481)
        Me.GrdInfo_NoskheHazineSafar.TabIndex = 2
        Me.GrdInfo_NoskheHazineSafar.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Ckb_HazineSafar_Print_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_HazineSafar_Print_OK.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_HazineSafar_Print_OK.Location = New System.Drawing.Point(35, 38)
        Me.Ckb_HazineSafar_Print_OK.Name = "Ckb_HazineSafar_Print_OK"
        Me.Ckb_HazineSafar_Print_OK.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_HazineSafar_Print_OK.TabIndex = 6
        Me.Ckb_HazineSafar_Print_OK.Text = "نمایش پنجره چاپ فرم در زمان تایید پیش نویس"
        Me.Ckb_HazineSafar_Print_OK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.Ckb_HazineSafar_Print_Pish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_HazineSafar_Print_Pish.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_HazineSafar_Print_Pish.Enabled = False
        Me.Ckb_HazineSafar_Print_Pish.Location = New System.Drawing.Point(489, 14)
        Me.Ckb_HazineSafar_Print_Pish.Name = "Ckb_HazineSafar_Print_Pish"
        Me.Ckb_HazineSafar_Print_Pish.Size = New System.Drawing.Size(398, 18)
        Me.Ckb_HazineSafar_Print_Pish.TabIndex = 5
        Me.Ckb_HazineSafar_Print_Pish.Text = "نمایش پنجره چاپ فرم پیش نویس در زمان صدور پیش نویس"
        Me.Ckb_HazineSafar_Print_Pish.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.TbpFormAzKaroftadegi.Controls.Add(Me.SpltcFirstFormAzkarOftadegi)
        Me.TbpFormAzKaroftadegi.Controls.Add(Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form)
        Me.TbpFormAzKaroftadegi.Controls.Add(Me.Ckb_FormAzKarOftadegi_Print_OK)
        Me.TbpFormAzKaroftadegi.Location = New System.Drawing.Point(1, 39)
        Me.TbpFormAzKaroftadegi.Name = "TbpFormAzKaroftadegi"
        Me.TbpFormAzKaroftadegi.Size = New System.Drawing.Size(890, 567)
        Me.TbpFormAzKaroftadegi.TabStop = True
        Me.TbpFormAzKaroftadegi.Text = "فرم از کارافتادگی"
        Me.SpltcFirstFormAzkarOftadegi.BackColor = System.Drawing.Color.Transparent
        Me.SpltcFirstFormAzkarOftadegi.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SpltcFirstFormAzkarOftadegi.IsSplitterFixed = True
        Me.SpltcFirstFormAzkarOftadegi.Location = New System.Drawing.Point(0, 57)
        Me.SpltcFirstFormAzkarOftadegi.Name = "SpltcFirstFormAzkarOftadegi"
        Me.SpltcFirstFormAzkarOftadegi.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SpltcFirstFormAzkarOftadegi.Panel1
        '
        Me.SpltcFirstFormAzkarOftadegi.Panel1.Controls.Add(Me.SpltcSecondFormAzkarOftadegi)
        Me.SpltcFirstFormAzkarOftadegi.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltcFirstFormAzkarOftadegi.Panel2
        '
        Me.SpltcFirstFormAzkarOftadegi.Panel2.Controls.Add(Me.SpltcThirdFormAzkarOftadegi)
        Me.SpltcFirstFormAzkarOftadegi.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltcFirstFormAzkarOftadegi.Size = New System.Drawing.Size(890, 510)
        Me.SpltcFirstFormAzkarOftadegi.SplitterDistance = 209
        Me.SpltcFirstFormAzkarOftadegi.SplitterWidth = 8
        Me.SpltcFirstFormAzkarOftadegi.TabIndex = 8
        Me.SpltcSecondFormAzkarOftadegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpltcSecondFormAzkarOftadegi.IsSplitterFixed = True
        Me.SpltcSecondFormAzkarOftadegi.Location = New System.Drawing.Point(0, 0)
        Me.SpltcSecondFormAzkarOftadegi.Name = "SpltcSecondFormAzkarOftadegi"
        '
        'SpltcSecondFormAzkarOftadegi.Panel1
        '
        Me.SpltcSecondFormAzkarOftadegi.Panel1.Controls.Add(Me.GrdInfo_NazarShora)
        Me.SpltcSecondFormAzkarOftadegi.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltcSecondFormAzkarOftadegi.Panel2
        '
        Me.SpltcSecondFormAzkarOftadegi.Panel2.Controls.Add(Me.GrdInfo_NazarMahalKhedmat)
        Me.SpltcSecondFormAzkarOftadegi.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltcSecondFormAzkarOftadegi.Size = New System.Drawing.Size(890, 209)
        Me.SpltcSecondFormAzkarOftadegi.SplitterDistance = 445
        Me.SpltcSecondFormAzkarOftadegi.SplitterWidth = 8
        Me.SpltcSecondFormAzkarOftadegi.TabIndex = 0
        Me.GrdInfo_NazarShora.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NazarShora, Me.Cntmnu)
        GrdInfo_NazarShora_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NazarShora_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NazarShora.DesignTimeLayout = GrdInfo_NazarShora_DesignTimeLayout
        Me.GrdInfo_NazarShora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NazarShora.GroupByBoxVisible = False
        Me.GrdInfo_NazarShora.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NazarShora.Name = "GrdInfo_NazarShora"
        Me.GrdInfo_NazarShora.Size = New System.Drawing.Size(445, 209)
        Me.GrdInfo_NazarShora.TabIndex = 11
        Me.GrdInfo_NazarShora.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.GrdInfo_NazarMahalKhedmat.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NazarMahalKhedmat, Me.Cntmnu)
        GrdInfo_NazarMahalKhedmat_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NazarMahalKhedmat_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NazarMahalKhedmat.DesignTimeLayout = GrdInfo_NazarMahalKhedmat_DesignTimeLayout
        Me.GrdInfo_NazarMahalKhedmat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NazarMahalKhedmat.GroupByBoxVisible = False
        Me.GrdInfo_NazarMahalKhedmat.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NazarMahalKhedmat.Name = "GrdInfo_NazarMahalKhedmat"
        Me.GrdInfo_NazarMahalKhedmat.Size = New System.Drawing.Size(437, 209)
        Me.GrdInfo_NazarMahalKhedmat.TabIndex = 10
        Me.GrdInfo_NazarMahalKhedmat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.SpltcThirdFormAzkarOftadegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpltcThirdFormAzkarOftadegi.IsSplitterFixed = True
        Me.SpltcThirdFormAzkarOftadegi.Location = New System.Drawing.Point(0, 0)
        Me.SpltcThirdFormAzkarOftadegi.Name = "SpltcThirdFormAzkarOftadegi"
        '
        'SpltcThirdFormAzkarOftadegi.Panel1
        '
        Me.SpltcThirdFormAzkarOftadegi.Panel1.Controls.Add(Me.GrdInfo_TypeBimari)
        Me.SpltcThirdFormAzkarOftadegi.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SpltcThirdFormAzkarOftadegi.Panel2
        '
        Me.SpltcThirdFormAzkarOftadegi.Panel2.Controls.Add(Me.GrdInfo_NoskheFormAzKarOftadegi)
        Me.SpltcThirdFormAzkarOftadegi.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SpltcThirdFormAzkarOftadegi.Size = New System.Drawing.Size(890, 293)
        Me.SpltcThirdFormAzkarOftadegi.SplitterDistance = 445
        Me.SpltcThirdFormAzkarOftadegi.SplitterWidth = 8
        Me.SpltcThirdFormAzkarOftadegi.TabIndex = 0
        Me.GrdInfo_TypeBimari.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_TypeBimari, Me.Cntmnu)
        GrdInfo_TypeBimari_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_TypeBimari_DesignTimeLayout.LayoutString")
        Me.GrdInfo_TypeBimari.DesignTimeLayout = GrdInfo_TypeBimari_DesignTimeLayout
        Me.GrdInfo_TypeBimari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_TypeBimari.GroupByBoxVisible = False
        Me.GrdInfo_TypeBimari.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_TypeBimari.Name = "GrdInfo_TypeBimari"
        Me.GrdInfo_TypeBimari.Size = New System.Drawing.Size(445, 293)
        Me.GrdInfo_TypeBimari.TabIndex = 8
        Me.GrdInfo_TypeBimari.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.GrdInfo_NoskheFormAzKarOftadegi.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NoskheFormAzKarOftadegi, Me.Cntmnu)
        GrdInfo_NoskheFormAzKarOftadegi_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskheFormAzKarOftadegi_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskheFormAzKarOftadegi.DesignTimeLayout = GrdInfo_NoskheFormAzKarOftadegi_DesignTimeLayout
        Me.GrdInfo_NoskheFormAzKarOftadegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NoskheFormAzKarOftadegi.GroupByBoxVisible = False
        Me.GrdInfo_NoskheFormAzKarOftadegi.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NoskheFormAzKarOftadegi.Name = "GrdInfo_NoskheFormAzKarOftadegi"
        Me.GrdInfo_NoskheFormAzKarOftadegi.Size = New System.Drawing.Size(437, 293)
        Me.GrdInfo_NoskheFormAzKarOftadegi.TabIndex = 7
        Me.GrdInfo_NoskheFormAzKarOftadegi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Location = New System.Drawing.Point(652, 27)
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Name = "Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form"
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.TabIndex = 6
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم"
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Center
        Me.Ckb_FormAzKarOftadegi_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.Ckb_FormAzKarOftadegi_Print_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_FormAzKarOftadegi_Print_OK.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_FormAzKarOftadegi_Print_OK.Location = New System.Drawing.Point(35, 0)
        Me.Ckb_FormAzKarOftadegi_Print_OK.Name = "Ckb_FormAzKarOftadegi_Print_OK"
        Me.Ckb_FormAzKarOftadegi_Print_OK.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_FormAzKarOftadegi_Print_OK.TabIndex = 5
        Me.Ckb_FormAzKarOftadegi_Print_OK.Text = "نمایش پنجره چاپ فرم در زمان تایید پیش نویس"
        Me.Ckb_FormAzKarOftadegi_Print_OK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnOk.Location = New System.Drawing.Point(134, 613)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlContainer
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.TbMain)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(892, 640)
        Me.grpBack.TabIndex = 14
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(25, 612)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.OafMain.Form = Me
        Me.CmmMain.BottomRebar = Me.BottomRebar1
        Me.CmmMain.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew, Me.BtnEdit, Me.BtnDelete})
        Me.CmmMain.ContainerControl = Me
        Me.CmmMain.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.Cntmnu})
        '
        'CmmMain.EditContextMenu
        '
        Me.CmmMain.EditContextMenu.Key = ""
        Me.CmmMain.Id = New System.Guid("3a1175be-fa5e-4854-b6ea-32db19876434")
        Me.CmmMain.LeftRebar = Me.LeftRebar1
        Me.CmmMain.RightRebar = Me.RightRebar1
        Me.CmmMain.TopRebar = Me.TopRebar1
        Me.Cntmnu.CommandManager = Me.CmmMain
        Me.Cntmnu.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.BtnNew2, Me.BtnEdit2, Me.BtnDelete2})
        Me.Cntmnu.Key = "Cntmnu"
        Me.Cntmnu.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.BtnNew2.Key = "BtnNew"
        Me.BtnNew2.Name = "BtnNew2"
        Me.BtnEdit2.Key = "BtnEdit"
        Me.BtnEdit2.Name = "BtnEdit2"
        Me.BtnDelete2.Key = "BtnDelete"
        Me.BtnDelete2.Name = "BtnDelete2"
        Me.BottomRebar1.CommandManager = Me.CmmMain
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 678)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(865, 0)
        Me.BtnNew.Key = "BtnNew"
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Text = "جدید"
        Me.BtnEdit.Key = "BtnEdit"
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Text = "ویرایش"
        Me.BtnDelete.Key = "BtnDelete"
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Text = "حذف"
        Me.LeftRebar1.CommandManager = Me.CmmMain
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 678)
        Me.RightRebar1.CommandManager = Me.CmmMain
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(865, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 678)
        Me.TopRebar1.CommandManager = Me.CmmMain
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(892, 0)
        Me.BtnNew1.Key = "BtnNew"
        Me.BtnNew1.Name = "BtnNew1"
        Me.BtnEdit1.Key = "BtnEdit"
        Me.BtnEdit1.Name = "BtnEdit1"
        Me.BtnDelete1.Key = "BtnDelete"
        Me.BtnDelete1.Name = "BtnDelete1"
        Me.Err.ContainerControl = Me
        Me.UiCommand1.Key = "1"
        Me.UiCommand1.Name = "UiCommand1"
        Me.UiCommand1.Text = "1"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(892, 640)
        Me.Controls.Add(Me.grpBack)
        Me.Controls.Add(Me.TopRebar1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAllOption"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "پارامترهای سیستم"
        CType(Me.NumDarsadShakhtiKar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadBadiAboHava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadMahromiatAzTashilat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadRosta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadNavarMarzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadBarjastegi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDarsadManateghMahrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        Me.TbpMain.ResumeLayout(False)
        Me.TbpMain.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.GrpConnectPrs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConnectPrs.ResumeLayout(False)
        Me.GrpConnectPrs.PerformLayout()
        Me.TbpDarsad.ResumeLayout(False)
        Me.TbpDarsad.PerformLayout()
        Me.TbpForm580.ResumeLayout(False)
        CType(Me.TbForm580, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbForm580.ResumeLayout(False)
        Me.TbpMainForm580.ResumeLayout(False)
        Me.TbpMainForm580.PerformLayout()
        CType(Me.GrdInfo_NoskheForm580, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpShoghl.ResumeLayout(False)
        Me.TbpTatbigh.ResumeLayout(False)
        Me.TbpVige.ResumeLayout(False)
        Me.TbpVige.PerformLayout()
        Me.TbpTarmim.ResumeLayout(False)
        Me.TbpTarmim.PerformLayout()
        Me.TbpTadil.ResumeLayout(False)
        Me.TbpTadil.PerformLayout()
        Me.TbpBandYe.ResumeLayout(False)
        Me.TbpRotbeBandi.ResumeLayout(False)
        Me.TbpRotbeBandi.PerformLayout()
        Me.TbpFogholadeTakhassosi.ResumeLayout(False)
        Me.TbpFogholadeTakhassosi.PerformLayout()
        Me.TbpFogholadeHemayatGhazaei.ResumeLayout(False)
        Me.TbpFogholadeHemayatGhazaei.PerformLayout()
        Me.TbpTatbigh_J_1_B_Alef_T_12_1401.ResumeLayout(False)
        Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ResumeLayout(False)
        Me.TbpFogholadeKhas.ResumeLayout(False)
        Me.TbpFogholadeKhas.PerformLayout()
        Me.TbpFogholadeMashaghelKhadamati.ResumeLayout(False)
        Me.TbpFogholadeMashaghelKhadamati.PerformLayout()
        Me.TbpSayer.ResumeLayout(False)
        Me.TbpBedehiOKosor.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.GrdInfoMasolOkBedehiOKosor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_NoskheBedehi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_BedehiKosor_CodePardakht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpCalrorio.ResumeLayout(False)
        CType(Me.GrpSayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSayer.ResumeLayout(False)
        Me.GrpSayer.PerformLayout()
        CType(Me.GrpConnectCalrorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConnectCalrorio.ResumeLayout(False)
        Me.GrpConnectCalrorio.PerformLayout()
        Me.TbpFormFiveOne.ResumeLayout(False)
        CType(Me.GrdInfo_Noskheform_Five_One, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpMoafiatAzBedediKosor.ResumeLayout(False)
        CType(Me.GrdInfo_NoskheMoafiatAzKosor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormPadash.ResumeLayout(False)
        Me.SplPadashMain.Panel1.ResumeLayout(False)
        Me.SplPadashMain.Panel2.ResumeLayout(False)
        Me.SplPadashMain.ResumeLayout(False)
        Me.SptPadashZakhire.Panel1.ResumeLayout(False)
        Me.SptPadashZakhire.Panel2.ResumeLayout(False)
        Me.SptPadashZakhire.ResumeLayout(False)
        CType(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_NoskhePadashPaianKhedmat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpHazineSafar.ResumeLayout(False)
        Me.SpltHazineSafar.Panel1.ResumeLayout(False)
        Me.SpltHazineSafar.Panel2.ResumeLayout(False)
        Me.SpltHazineSafar.ResumeLayout(False)
        CType(Me.GrdInfo_HazineSafar_CodePardakht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_NoskheHazineSafar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpFormAzKaroftadegi.ResumeLayout(False)
        Me.SpltcFirstFormAzkarOftadegi.Panel1.ResumeLayout(False)
        Me.SpltcFirstFormAzkarOftadegi.Panel2.ResumeLayout(False)
        Me.SpltcFirstFormAzkarOftadegi.ResumeLayout(False)
        Me.SpltcSecondFormAzkarOftadegi.Panel1.ResumeLayout(False)
        Me.SpltcSecondFormAzkarOftadegi.Panel2.ResumeLayout(False)
        Me.SpltcSecondFormAzkarOftadegi.ResumeLayout(False)
        CType(Me.GrdInfo_NazarShora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_NazarMahalKhedmat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpltcThirdFormAzkarOftadegi.Panel1.ResumeLayout(False)
        Me.SpltcThirdFormAzkarOftadegi.Panel2.ResumeLayout(False)
        Me.SpltcThirdFormAzkarOftadegi.ResumeLayout(False)
        CType(Me.GrdInfo_TypeBimari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdInfo_NoskheFormAzKarOftadegi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        CType(Me.OafMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmmMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cntmnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
