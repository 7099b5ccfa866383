Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllOption))
        Dim GrdInfoMasolOkBedehiOKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NoskheBedehi_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_BedehiKosor_CodePardakht_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_Noskheform_Five_One_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NoskheMoafiatAzKosor_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_NoskhePadashPaianKhedmat_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.Size = New System.Drawing.Size(467, 21)
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.TabIndex = 87
        Me.Cmb_BedehiKosor_Set_Type_Fi_For_Janbazan.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.Location = New System.Drawing.Point(212, 180)
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.Name = "Ckb_BedehiKosor_Show_Sn_Dt_Form"
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.Size = New System.Drawing.Size(274, 18)
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.TabIndex = 79
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم بدهی کسور"
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_BedehiKosor_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GrdInfoMasolOkBedehiOKosor)
        Me.SplitContainer3.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.GrdInfo_NoskheBedehi)
        Me.SplitContainer3.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer3.Size = New System.Drawing.Size(489, 219)
        Me.SplitContainer3.SplitterDistance = 111
        Me.SplitContainer3.TabIndex = 0
        '
        'GrdInfoMasolOkBedehiOKosor
        '
        Me.GrdInfoMasolOkBedehiOKosor.AllowCardSizing = False
        Me.GrdInfoMasolOkBedehiOKosor.AllowColumnDrag = False
        Me.GrdInfoMasolOkBedehiOKosor.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoMasolOkBedehiOKosor.AlternatingColors = True
        Me.GrdInfoMasolOkBedehiOKosor.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfoMasolOkBedehiOKosor, Me.Cntmnu)
        GrdInfoMasolOkBedehiOKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoMasolOkBedehiOKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfoMasolOkBedehiOKosor.DesignTimeLayout = GrdInfoMasolOkBedehiOKosor_DesignTimeLayout
        Me.GrdInfoMasolOkBedehiOKosor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfoMasolOkBedehiOKosor.EmptyRows = True
        Me.GrdInfoMasolOkBedehiOKosor.GroupByBoxVisible = False
        Me.GrdInfoMasolOkBedehiOKosor.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfoMasolOkBedehiOKosor.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfoMasolOkBedehiOKosor.Name = "GrdInfoMasolOkBedehiOKosor"
        Me.GrdInfoMasolOkBedehiOKosor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrdInfoMasolOkBedehiOKosor.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.GrdInfoMasolOkBedehiOKosor.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdInfoMasolOkBedehiOKosor.Size = New System.Drawing.Size(489, 111)
        Me.GrdInfoMasolOkBedehiOKosor.TabIndex = 78
        Me.GrdInfoMasolOkBedehiOKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfo_NoskheBedehi
        '
        Me.GrdInfo_NoskheBedehi.AllowCardSizing = False
        Me.GrdInfo_NoskheBedehi.AllowColumnDrag = False
        Me.GrdInfo_NoskheBedehi.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo_NoskheBedehi.AlternatingColors = True
        Me.GrdInfo_NoskheBedehi.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NoskheBedehi, Me.Cntmnu)
        GrdInfo_NoskheBedehi_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskheBedehi_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskheBedehi.DesignTimeLayout = GrdInfo_NoskheBedehi_DesignTimeLayout
        Me.GrdInfo_NoskheBedehi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NoskheBedehi.EmptyRows = True
        Me.GrdInfo_NoskheBedehi.GroupByBoxVisible = False
        Me.GrdInfo_NoskheBedehi.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfo_NoskheBedehi.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NoskheBedehi.Name = "GrdInfo_NoskheBedehi"
        Me.GrdInfo_NoskheBedehi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrdInfo_NoskheBedehi.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.GrdInfo_NoskheBedehi.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdInfo_NoskheBedehi.Size = New System.Drawing.Size(489, 104)
        Me.GrdInfo_NoskheBedehi.TabIndex = 77
        Me.GrdInfo_NoskheBedehi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfo_BedehiKosor_CodePardakht
        '
        Me.GrdInfo_BedehiKosor_CodePardakht.ColumnAutoResize = True
        GrdInfo_BedehiKosor_CodePardakht_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_BedehiKosor_CodePardakht_DesignTimeLayout.LayoutString")
        Me.GrdInfo_BedehiKosor_CodePardakht.DesignTimeLayout = GrdInfo_BedehiKosor_CodePardakht_DesignTimeLayout
        Me.GrdInfo_BedehiKosor_CodePardakht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_BedehiKosor_CodePardakht.GroupByBoxVisible = False
        Me.GrdInfo_BedehiKosor_CodePardakht.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfo_BedehiKosor_CodePardakht.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_BedehiKosor_CodePardakht.Name = "GrdInfo_BedehiKosor_CodePardakht"
        Me.GrdInfo_BedehiKosor_CodePardakht.Size = New System.Drawing.Size(397, 567)
        Me.GrdInfo_BedehiKosor_CodePardakht.TabIndex = 89
        Me.GrdInfo_BedehiKosor_CodePardakht.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdInfo_BedehiKosor_CodePardakht.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpCalrorio
        '
        Me.TbpCalrorio.AutoScroll = True
        Me.TbpCalrorio.Controls.Add(Me.Ckb_View_FormRegisterCalrorio_By_Ok)
        Me.TbpCalrorio.Controls.Add(Me.GrpSayer)
        Me.TbpCalrorio.Controls.Add(Me.GrpConnectCalrorio)
        Me.TbpCalrorio.Controls.Add(Me.Ckb_Calrorio_IsConnect)
        Me.TbpCalrorio.Key = "TbpCalrorio"
        Me.TbpCalrorio.Location = New System.Drawing.Point(1, 39)
        Me.TbpCalrorio.Name = "TbpCalrorio"
        Me.TbpCalrorio.Size = New System.Drawing.Size(890, 567)
        Me.TbpCalrorio.TabStop = True
        Me.TbpCalrorio.Text = "صندوق بازنشستگی کشوری"
        '
        'Ckb_View_FormRegisterCalrorio_By_Ok
        '
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.Location = New System.Drawing.Point(353, 38)
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.Name = "Ckb_View_FormRegisterCalrorio_By_Ok"
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.Size = New System.Drawing.Size(526, 18)
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.TabIndex = 86
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.Text = "بعد از تایید نهایی فرم پیش نویس، فرم ثبت اطلاعات اولیه سایت صندوق بازنشستگی کشو" & _
        "ری نمایش داده شود."
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_View_FormRegisterCalrorio_By_Ok.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrpSayer
        '
        Me.GrpSayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSayer.AutoScroll = True
        Me.GrpSayer.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpSayer.Controls.Add(Me.Cmb_Calrorio_CodePardakht_Sayer4)
        Me.GrpSayer.Controls.Add(Me.Cmb_Calrorio_CodePardakht_Sayer3)
        Me.GrpSayer.Controls.Add(Me.Cmb_Calrorio_CodePardakht_Sayer2)
        Me.GrpSayer.Controls.Add(Me.Cmb_Calrorio_CodePardakht_Sayer1)
        Me.GrpSayer.Controls.Add(Me.Lbl_Calrorio_CodePardakht_Sayer4)
        Me.GrpSayer.Controls.Add(Me.Lbl_Calrorio_CodePardakht_Sayer3)
        Me.GrpSayer.Controls.Add(Me.Lbl_Calrorio_CodePardakht_Sayer2)
        Me.GrpSayer.Controls.Add(Me.Lbl_Calrorio_CodePardakht_Sayer1)
        Me.GrpSayer.Enabled = False
        Me.GrpSayer.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GrpSayer.Location = New System.Drawing.Point(11, 152)
        Me.GrpSayer.Name = "GrpSayer"
        Me.GrpSayer.Size = New System.Drawing.Size(871, 92)
        Me.GrpSayer.TabIndex = 4
        Me.GrpSayer.Text = "آیتم پرداختی در حکم کارگزینی بازنشسته که در آیتم های سایر در سامانه جمع آوری اط" & _
        "لاعات برقراری حقوق صندوق بازنشستگی کشوری لحاظ گردد "
        Me.GrpSayer.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Cmb_Calrorio_CodePardakht_Sayer4
        '
        Me.Cmb_Calrorio_CodePardakht_Sayer4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodePardakht_Sayer4.Location = New System.Drawing.Point(160, 53)
        Me.Cmb_Calrorio_CodePardakht_Sayer4.Name = "Cmb_Calrorio_CodePardakht_Sayer4"
        Me.Cmb_Calrorio_CodePardakht_Sayer4.Size = New System.Drawing.Size(179, 20)
        Me.Cmb_Calrorio_CodePardakht_Sayer4.TabIndex = 4
        Me.Cmb_Calrorio_CodePardakht_Sayer4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Cmb_Calrorio_CodePardakht_Sayer3
        '
        Me.Cmb_Calrorio_CodePardakht_Sayer3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodePardakht_Sayer3.Location = New System.Drawing.Point(160, 27)
        Me.Cmb_Calrorio_CodePardakht_Sayer3.Name = "Cmb_Calrorio_CodePardakht_Sayer3"
        Me.Cmb_Calrorio_CodePardakht_Sayer3.Size = New System.Drawing.Size(179, 20)
        Me.Cmb_Calrorio_CodePardakht_Sayer3.TabIndex = 4
        Me.Cmb_Calrorio_CodePardakht_Sayer3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Cmb_Calrorio_CodePardakht_Sayer2
        '
        Me.Cmb_Calrorio_CodePardakht_Sayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodePardakht_Sayer2.Location = New System.Drawing.Point(556, 53)
        Me.Cmb_Calrorio_CodePardakht_Sayer2.Name = "Cmb_Calrorio_CodePardakht_Sayer2"
        Me.Cmb_Calrorio_CodePardakht_Sayer2.Size = New System.Drawing.Size(179, 20)
        Me.Cmb_Calrorio_CodePardakht_Sayer2.TabIndex = 4
        Me.Cmb_Calrorio_CodePardakht_Sayer2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Cmb_Calrorio_CodePardakht_Sayer1
        '
        Me.Cmb_Calrorio_CodePardakht_Sayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodePardakht_Sayer1.Location = New System.Drawing.Point(556, 27)
        Me.Cmb_Calrorio_CodePardakht_Sayer1.Name = "Cmb_Calrorio_CodePardakht_Sayer1"
        Me.Cmb_Calrorio_CodePardakht_Sayer1.Size = New System.Drawing.Size(179, 20)
        Me.Cmb_Calrorio_CodePardakht_Sayer1.TabIndex = 4
        Me.Cmb_Calrorio_CodePardakht_Sayer1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Lbl_Calrorio_CodePardakht_Sayer4
        '
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_CodePardakht_Sayer4.AutoEllipsis = True
        Me.Lbl_Calrorio_CodePardakht_Sayer4.AutoSize = True
        Me.Lbl_Calrorio_CodePardakht_Sayer4.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Location = New System.Drawing.Point(339, 57)
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Name = "Lbl_Calrorio_CodePardakht_Sayer4"
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Calrorio_CodePardakht_Sayer4.TabIndex = 3
        Me.Lbl_Calrorio_CodePardakht_Sayer4.Text = "سایر 4 :"
        '
        'Lbl_Calrorio_CodePardakht_Sayer3
        '
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_CodePardakht_Sayer3.AutoEllipsis = True
        Me.Lbl_Calrorio_CodePardakht_Sayer3.AutoSize = True
        Me.Lbl_Calrorio_CodePardakht_Sayer3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Location = New System.Drawing.Point(339, 31)
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Name = "Lbl_Calrorio_CodePardakht_Sayer3"
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Calrorio_CodePardakht_Sayer3.TabIndex = 3
        Me.Lbl_Calrorio_CodePardakht_Sayer3.Text = "سایر 3 :"
        '
        'Lbl_Calrorio_CodePardakht_Sayer2
        '
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_CodePardakht_Sayer2.AutoEllipsis = True
        Me.Lbl_Calrorio_CodePardakht_Sayer2.AutoSize = True
        Me.Lbl_Calrorio_CodePardakht_Sayer2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Location = New System.Drawing.Point(737, 57)
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Name = "Lbl_Calrorio_CodePardakht_Sayer2"
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Calrorio_CodePardakht_Sayer2.TabIndex = 3
        Me.Lbl_Calrorio_CodePardakht_Sayer2.Text = "سایر 2 :"
        '
        'Lbl_Calrorio_CodePardakht_Sayer1
        '
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_CodePardakht_Sayer1.AutoEllipsis = True
        Me.Lbl_Calrorio_CodePardakht_Sayer1.AutoSize = True
        Me.Lbl_Calrorio_CodePardakht_Sayer1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Location = New System.Drawing.Point(737, 31)
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Name = "Lbl_Calrorio_CodePardakht_Sayer1"
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Calrorio_CodePardakht_Sayer1.TabIndex = 2
        Me.Lbl_Calrorio_CodePardakht_Sayer1.Text = "سایر 1 :"
        '
        'GrpConnectCalrorio
        '
        Me.GrpConnectCalrorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpConnectCalrorio.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpConnectCalrorio.Controls.Add(Me.Txt_Calrorio_FamilyRegisterInfo)
        Me.GrpConnectCalrorio.Controls.Add(Me.Txt_Calrorio_NameRegisterInfo)
        Me.GrpConnectCalrorio.Controls.Add(Me.Txt_Calrorio_Password)
        Me.GrpConnectCalrorio.Controls.Add(Me.Lbl_Calrorio_FamilyRegisterInfo)
        Me.GrpConnectCalrorio.Controls.Add(Me.Txt_Calrorio_UserName)
        Me.GrpConnectCalrorio.Controls.Add(Me.Lbl_Calrorio_NameRegisterInfo)
        Me.GrpConnectCalrorio.Controls.Add(Me.Lbl_Calrorio_Password)
        Me.GrpConnectCalrorio.Controls.Add(Me.Lbl_Calrorio_UserName)
        Me.GrpConnectCalrorio.Enabled = False
        Me.GrpConnectCalrorio.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GrpConnectCalrorio.Location = New System.Drawing.Point(11, 62)
        Me.GrpConnectCalrorio.Name = "GrpConnectCalrorio"
        Me.GrpConnectCalrorio.Size = New System.Drawing.Size(868, 84)
        Me.GrpConnectCalrorio.TabIndex = 4
        Me.GrpConnectCalrorio.Text = "مشخصات کاربری ورود به سامانه جمع آوری اطلاعات برقراری حقوق صندوق بازنشستگی کشور" & _
        "ی"
        Me.GrpConnectCalrorio.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'Txt_Calrorio_FamilyRegisterInfo
        '
        Me.Txt_Calrorio_FamilyRegisterInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Calrorio_FamilyRegisterInfo.HasImage = False
        Me.Txt_Calrorio_FamilyRegisterInfo.Location = New System.Drawing.Point(160, 57)
        Me.Txt_Calrorio_FamilyRegisterInfo.Name = "Txt_Calrorio_FamilyRegisterInfo"
        Me.Txt_Calrorio_FamilyRegisterInfo.Size = New System.Drawing.Size(179, 20)
        Me.Txt_Calrorio_FamilyRegisterInfo.TabIndex = 6
        Me.Txt_Calrorio_FamilyRegisterInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Txt_Calrorio_NameRegisterInfo
        '
        Me.Txt_Calrorio_NameRegisterInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Calrorio_NameRegisterInfo.HasImage = False
        Me.Txt_Calrorio_NameRegisterInfo.Location = New System.Drawing.Point(160, 31)
        Me.Txt_Calrorio_NameRegisterInfo.Name = "Txt_Calrorio_NameRegisterInfo"
        Me.Txt_Calrorio_NameRegisterInfo.Size = New System.Drawing.Size(179, 20)
        Me.Txt_Calrorio_NameRegisterInfo.TabIndex = 6
        Me.Txt_Calrorio_NameRegisterInfo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Txt_Calrorio_Password
        '
        Me.Txt_Calrorio_Password.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Calrorio_Password.HasImage = False
        Me.Txt_Calrorio_Password.HideSelection = False
        Me.Txt_Calrorio_Password.Location = New System.Drawing.Point(556, 57)
        Me.Txt_Calrorio_Password.Name = "Txt_Calrorio_Password"
        Me.Txt_Calrorio_Password.Size = New System.Drawing.Size(179, 20)
        Me.Txt_Calrorio_Password.TabIndex = 5
        Me.Txt_Calrorio_Password.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Lbl_Calrorio_FamilyRegisterInfo
        '
        Me.Lbl_Calrorio_FamilyRegisterInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_FamilyRegisterInfo.AutoEllipsis = True
        Me.Lbl_Calrorio_FamilyRegisterInfo.AutoSize = True
        Me.Lbl_Calrorio_FamilyRegisterInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_FamilyRegisterInfo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_FamilyRegisterInfo.Location = New System.Drawing.Point(345, 61)
        Me.Lbl_Calrorio_FamilyRegisterInfo.Name = "Lbl_Calrorio_FamilyRegisterInfo"
        Me.Lbl_Calrorio_FamilyRegisterInfo.Size = New System.Drawing.Size(156, 13)
        Me.Lbl_Calrorio_FamilyRegisterInfo.TabIndex = 17
        Me.Lbl_Calrorio_FamilyRegisterInfo.Text = "نام خانوادگی واردکننده اطلاعات :"
        '
        'Txt_Calrorio_UserName
        '
        Me.Txt_Calrorio_UserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Calrorio_UserName.HasImage = False
        Me.Txt_Calrorio_UserName.HideSelection = False
        Me.Txt_Calrorio_UserName.Location = New System.Drawing.Point(556, 31)
        Me.Txt_Calrorio_UserName.Name = "Txt_Calrorio_UserName"
        Me.Txt_Calrorio_UserName.Size = New System.Drawing.Size(179, 20)
        Me.Txt_Calrorio_UserName.TabIndex = 4
        Me.Txt_Calrorio_UserName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Lbl_Calrorio_NameRegisterInfo
        '
        Me.Lbl_Calrorio_NameRegisterInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_NameRegisterInfo.AutoEllipsis = True
        Me.Lbl_Calrorio_NameRegisterInfo.AutoSize = True
        Me.Lbl_Calrorio_NameRegisterInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_NameRegisterInfo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_NameRegisterInfo.Location = New System.Drawing.Point(345, 35)
        Me.Lbl_Calrorio_NameRegisterInfo.Name = "Lbl_Calrorio_NameRegisterInfo"
        Me.Lbl_Calrorio_NameRegisterInfo.Size = New System.Drawing.Size(111, 13)
        Me.Lbl_Calrorio_NameRegisterInfo.TabIndex = 17
        Me.Lbl_Calrorio_NameRegisterInfo.Text = "نام واردکننده اطلاعات :"
        '
        'Lbl_Calrorio_Password
        '
        Me.Lbl_Calrorio_Password.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_Password.AutoEllipsis = True
        Me.Lbl_Calrorio_Password.AutoSize = True
        Me.Lbl_Calrorio_Password.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_Password.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lbl_Calrorio_Password.Location = New System.Drawing.Point(743, 60)
        Me.Lbl_Calrorio_Password.Name = "Lbl_Calrorio_Password"
        Me.Lbl_Calrorio_Password.Size = New System.Drawing.Size(63, 14)
        Me.Lbl_Calrorio_Password.TabIndex = 2
        Me.Lbl_Calrorio_Password.Text = "کلمه عبور :"
        '
        'Lbl_Calrorio_UserName
        '
        Me.Lbl_Calrorio_UserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Calrorio_UserName.AutoEllipsis = True
        Me.Lbl_Calrorio_UserName.AutoSize = True
        Me.Lbl_Calrorio_UserName.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Calrorio_UserName.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Calrorio_UserName.Location = New System.Drawing.Point(743, 35)
        Me.Lbl_Calrorio_UserName.Name = "Lbl_Calrorio_UserName"
        Me.Lbl_Calrorio_UserName.Size = New System.Drawing.Size(86, 13)
        Me.Lbl_Calrorio_UserName.TabIndex = 2
        Me.Lbl_Calrorio_UserName.Text = "شناسه دستگاه :"
        '
        'Ckb_Calrorio_IsConnect
        '
        Me.Ckb_Calrorio_IsConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Calrorio_IsConnect.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Calrorio_IsConnect.Location = New System.Drawing.Point(279, 14)
        Me.Ckb_Calrorio_IsConnect.Name = "Ckb_Calrorio_IsConnect"
        Me.Ckb_Calrorio_IsConnect.Size = New System.Drawing.Size(600, 18)
        Me.Ckb_Calrorio_IsConnect.TabIndex = 26
        Me.Ckb_Calrorio_IsConnect.Text = "در زمان ورود به سامانه جمع آوری اطلاعات برقراری حقوق صندوق بازنشستگی کشوری اطل" & _
        "اعات زیردر صفحه ورود بارگزاری گردد."
        Me.Ckb_Calrorio_IsConnect.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Calrorio_IsConnect.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'TbpFormFiveOne
        '
        Me.TbpFormFiveOne.AutoScroll = True
        Me.TbpFormFiveOne.Controls.Add(Me.Ckb_Form_Five_One_Show_Sn_Dt_Form)
        Me.TbpFormFiveOne.Controls.Add(Me.Ckb_Form_Five_One_Print_Ok)
        Me.TbpFormFiveOne.Controls.Add(Me.Ckb_Form_Five_One_Print_Pish)
        Me.TbpFormFiveOne.Controls.Add(Me.GrdInfo_Noskheform_Five_One)
        Me.TbpFormFiveOne.Key = "TbpFormFiveOne"
        Me.TbpFormFiveOne.Location = New System.Drawing.Point(1, 39)
        Me.TbpFormFiveOne.Name = "TbpFormFiveOne"
        Me.TbpFormFiveOne.Size = New System.Drawing.Size(890, 567)
        Me.TbpFormFiveOne.TabStop = True
        Me.TbpFormFiveOne.Text = "فرم پنج یک"
        '
        'Ckb_Form_Five_One_Show_Sn_Dt_Form
        '
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.Location = New System.Drawing.Point(644, 55)
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.Name = "Ckb_Form_Five_One_Show_Sn_Dt_Form"
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.TabIndex = 5
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم"
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form_Five_One_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form_Five_One_Print_Ok
        '
        Me.Ckb_Form_Five_One_Print_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form_Five_One_Print_Ok.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form_Five_One_Print_Ok.Location = New System.Drawing.Point(27, 31)
        Me.Ckb_Form_Five_One_Print_Ok.Name = "Ckb_Form_Five_One_Print_Ok"
        Me.Ckb_Form_Five_One_Print_Ok.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_Form_Five_One_Print_Ok.TabIndex = 3
        Me.Ckb_Form_Five_One_Print_Ok.Text = "نمایش پنجره چاپ فرم در زمان تایید پیش نویس"
        Me.Ckb_Form_Five_One_Print_Ok.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_Form_Five_One_Print_Pish
        '
        Me.Ckb_Form_Five_One_Print_Pish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form_Five_One_Print_Pish.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form_Five_One_Print_Pish.Enabled = False
        Me.Ckb_Form_Five_One_Print_Pish.Location = New System.Drawing.Point(27, 7)
        Me.Ckb_Form_Five_One_Print_Pish.Name = "Ckb_Form_Five_One_Print_Pish"
        Me.Ckb_Form_Five_One_Print_Pish.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_Form_Five_One_Print_Pish.TabIndex = 4
        Me.Ckb_Form_Five_One_Print_Pish.Text = "نمایش پنجره چاپ فرم پیش نویس در زمان صدور پیش نویس"
        Me.Ckb_Form_Five_One_Print_Pish.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrdInfo_Noskheform_Five_One
        '
        Me.GrdInfo_Noskheform_Five_One.ColumnAutoResize = True
        GrdInfo_Noskheform_Five_One_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_Noskheform_Five_One_DesignTimeLayout.LayoutString")
        Me.GrdInfo_Noskheform_Five_One.DesignTimeLayout = GrdInfo_Noskheform_Five_One_DesignTimeLayout
        Me.GrdInfo_Noskheform_Five_One.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdInfo_Noskheform_Five_One.GroupByBoxVisible = False
        Me.GrdInfo_Noskheform_Five_One.Location = New System.Drawing.Point(0, 83)
        Me.GrdInfo_Noskheform_Five_One.Name = "GrdInfo_Noskheform_Five_One"
        Me.GrdInfo_Noskheform_Five_One.Size = New System.Drawing.Size(890, 484)
        Me.GrdInfo_Noskheform_Five_One.TabIndex = 2
        Me.GrdInfo_Noskheform_Five_One.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpMoafiatAzBedediKosor
        '
        Me.TbpMoafiatAzBedediKosor.Controls.Add(Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form)
        Me.TbpMoafiatAzBedediKosor.Controls.Add(Me.Ckb_MoafiatAzKosor_Print_OK)
        Me.TbpMoafiatAzBedediKosor.Controls.Add(Me.Ckb_MoafiatAzKosor_Print_Pish)
        Me.TbpMoafiatAzBedediKosor.Controls.Add(Me.GrdInfo_NoskheMoafiatAzKosor)
        Me.TbpMoafiatAzBedediKosor.Key = "TbpMoafiatAzBedehiKosor"
        Me.TbpMoafiatAzBedediKosor.Location = New System.Drawing.Point(1, 39)
        Me.TbpMoafiatAzBedediKosor.Name = "TbpMoafiatAzBedediKosor"
        Me.TbpMoafiatAzBedediKosor.Size = New System.Drawing.Size(890, 567)
        Me.TbpMoafiatAzBedediKosor.TabStop = True
        Me.TbpMoafiatAzBedediKosor.Text = "فرم معافیت از بدهی کسور"
        '
        'Ckb_MoafiatAzKosor_Show_Sn_Dt_Form
        '
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Location = New System.Drawing.Point(644, 62)
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Name = "Ckb_MoafiatAzKosor_Show_Sn_Dt_Form"
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.TabIndex = 4
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم"
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_MoafiatAzKosor_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_MoafiatAzKosor_Print_OK
        '
        Me.Ckb_MoafiatAzKosor_Print_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_MoafiatAzKosor_Print_OK.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_MoafiatAzKosor_Print_OK.Location = New System.Drawing.Point(27, 38)
        Me.Ckb_MoafiatAzKosor_Print_OK.Name = "Ckb_MoafiatAzKosor_Print_OK"
        Me.Ckb_MoafiatAzKosor_Print_OK.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_MoafiatAzKosor_Print_OK.TabIndex = 1
        Me.Ckb_MoafiatAzKosor_Print_OK.Text = "نمایش پنجره چاپ فرم  در زمان تایید پیش نویس"
        Me.Ckb_MoafiatAzKosor_Print_OK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Ckb_MoafiatAzKosor_Print_Pish
        '
        Me.Ckb_MoafiatAzKosor_Print_Pish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_MoafiatAzKosor_Print_Pish.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_MoafiatAzKosor_Print_Pish.Enabled = False
        Me.Ckb_MoafiatAzKosor_Print_Pish.Location = New System.Drawing.Point(27, 14)
        Me.Ckb_MoafiatAzKosor_Print_Pish.Name = "Ckb_MoafiatAzKosor_Print_Pish"
        Me.Ckb_MoafiatAzKosor_Print_Pish.Size = New System.Drawing.Size(852, 18)
        Me.Ckb_MoafiatAzKosor_Print_Pish.TabIndex = 1
        Me.Ckb_MoafiatAzKosor_Print_Pish.Text = "نمایش پنجره چاپ فرم پیش نویس در زمان صدور پیش نویس"
        Me.Ckb_MoafiatAzKosor_Print_Pish.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GrdInfo_NoskheMoafiatAzKosor
        '
        Me.GrdInfo_NoskheMoafiatAzKosor.ColumnAutoResize = True
        GrdInfo_NoskheMoafiatAzKosor_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskheMoafiatAzKosor_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskheMoafiatAzKosor.DesignTimeLayout = GrdInfo_NoskheMoafiatAzKosor_DesignTimeLayout
        Me.GrdInfo_NoskheMoafiatAzKosor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdInfo_NoskheMoafiatAzKosor.GroupByBoxVisible = False
        Me.GrdInfo_NoskheMoafiatAzKosor.Location = New System.Drawing.Point(0, 86)
        Me.GrdInfo_NoskheMoafiatAzKosor.Name = "GrdInfo_NoskheMoafiatAzKosor"
        Me.GrdInfo_NoskheMoafiatAzKosor.Size = New System.Drawing.Size(890, 481)
        Me.GrdInfo_NoskheMoafiatAzKosor.TabIndex = 0
        Me.GrdInfo_NoskheMoafiatAzKosor.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TbpFormPadash
        '
        Me.TbpFormPadash.AutoScroll = True
        Me.TbpFormPadash.Controls.Add(Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form)
        Me.TbpFormPadash.Controls.Add(Me.SplPadashMain)
        Me.TbpFormPadash.Controls.Add(Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok)
        Me.TbpFormPadash.Controls.Add(Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Pish)
        Me.TbpFormPadash.Key = "TbpFormPadash"
        Me.TbpFormPadash.Location = New System.Drawing.Point(1, 39)
        Me.TbpFormPadash.Name = "TbpFormPadash"
        Me.TbpFormPadash.Size = New System.Drawing.Size(890, 567)
        Me.TbpFormPadash.TabStop = True
        Me.TbpFormPadash.Text = "پاداش و ذخیره مرخصی"
        '
        'Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form
        '
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Location = New System.Drawing.Point(644, 61)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Name = "Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Size = New System.Drawing.Size(235, 18)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.TabIndex = 6
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Text = "نمایش شماره اندیكاتور و تاریخ صدور در فرم"
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'SplPadashMain
        '
        Me.SplPadashMain.BackColor = System.Drawing.Color.Transparent
        Me.SplPadashMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplPadashMain.Location = New System.Drawing.Point(0, 87)
        Me.SplPadashMain.Name = "SplPadashMain"
        '
        'SplPadashMain.Panel1
        '
        Me.SplPadashMain.Panel1.Controls.Add(Me.SptPadashZakhire)
        Me.SplPadashMain.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplPadashMain.Panel2
        '
        Me.SplPadashMain.Panel2.Controls.Add(Me.GrdInfo_NoskhePadashPaianKhedmat)
        Me.SplPadashMain.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplPadashMain.Size = New System.Drawing.Size(890, 480)
        Me.SplPadashMain.SplitterDistance = 619
        Me.SplPadashMain.SplitterWidth = 8
        Me.SplPadashMain.TabIndex = 5
        '
        'SptPadashZakhire
        '
        Me.SptPadashZakhire.BackColor = System.Drawing.Color.Transparent
        Me.SptPadashZakhire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SptPadashZakhire.Location = New System.Drawing.Point(0, 0)
        Me.SptPadashZakhire.Name = "SptPadashZakhire"
        '
        'SptPadashZakhire.Panel1
        '
        Me.SptPadashZakhire.Panel1.Controls.Add(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh)
        Me.SptPadashZakhire.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SptPadashZakhire.Panel2
        '
        Me.SptPadashZakhire.Panel2.Controls.Add(Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht)
        Me.SptPadashZakhire.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SptPadashZakhire.Size = New System.Drawing.Size(619, 480)
        Me.SptPadashZakhire.SplitterDistance = 300
        Me.SptPadashZakhire.SplitterWidth = 8
        Me.SptPadashZakhire.TabIndex = 2
        '
        'GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh
        '
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.ColumnAutoResize = True
        GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_DesignTimeLayou" & _
                "t.LayoutString")
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.DesignTimeLayout = GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh_DesignTimeLayout
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.GroupByBoxVisible = False
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.Name = "GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh"
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.Size = New System.Drawing.Size(300, 480)
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.TabIndex = 0
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht
        '
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.ColumnAutoResize = True
        GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_DesignTimeLayout.La" & _
                "youtString")
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.DesignTimeLayout = GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht_DesignTimeLayout
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.GroupByBoxVisible = False
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.Name = "GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht"
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.Size = New System.Drawing.Size(311, 480)
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.TabIndex = 1
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrdInfo_NoskhePadashPaianKhedmat
        '
        Me.GrdInfo_NoskhePadashPaianKhedmat.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NoskhePadashPaianKhedmat, Me.Cntmnu)
        GrdInfo_NoskhePadashPaianKhedmat_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskhePadashPaianKhedmat_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskhePadashPaianKhedmat.DesignTimeLayout = GrdInfo_NoskhePadashPaianKhedmat_DesignTimeLayout
        Me.GrdInfo_NoskhePadashPaianKhedmat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInfo_NoskhePadashPaianKhedmat.GroupByBoxVisible = False
        Me.GrdInfo_NoskhePadashPaianKhedmat.Location = New System.Drawing.Point(0, 0)
        Me.GrdInfo_NoskhePadashPaianKhedmat.Name = "GrdInfo_NoskhePadashPaianKhedmat"
        Me.GrdInfo_NoskhePadashPaianKhedmat.Size = New System.Drawing.Size(263, 480)
        Me.GrdInfo_NoskhePadashPaianKhedmat.TabIndex = 1
        Me.GrdInfo_NoskhePadashPaianKhedmat.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok
        '
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Print_Ok.BackColor = System.Drawing.Color.Transparent
    End Sub

#End Region

End Class
