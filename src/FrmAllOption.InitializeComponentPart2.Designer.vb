Partial Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAllOption))
        Dim GrdInfo_NoskheForm580_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.UiGroupBox1.Controls.Add(Me.Txt_PasvandSn)
        Me.UiGroupBox1.Controls.Add(Me.Label15)
        Me.UiGroupBox1.Controls.Add(Me.Txt_PishvandSn)
        Me.UiGroupBox1.Controls.Add(Me.Label16)
        Me.UiGroupBox1.Controls.Add(Me.Label17)
        Me.UiGroupBox1.Controls.Add(Me.Num_EndSn)
        Me.UiGroupBox1.Controls.Add(Me.Label18)
        Me.UiGroupBox1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UiGroupBox1.Location = New System.Drawing.Point(8, 182)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(871, 50)
        Me.UiGroupBox1.TabIndex = 2
        Me.UiGroupBox1.Text = "اندیکاتور دبیرخانه"
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeCompact
        '
        'Num_StartSn
        '
        Me.Num_StartSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Num_StartSn.Location = New System.Drawing.Point(677, 19)
        Me.Num_StartSn.Maximum = 199912309
        Me.Num_StartSn.Name = "Num_StartSn"
        Me.Num_StartSn.Size = New System.Drawing.Size(85, 20)
        Me.Num_StartSn.TabIndex = 2
        Me.Num_StartSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Txt_PasvandSn
        '
        Me.Txt_PasvandSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_PasvandSn.Location = New System.Drawing.Point(174, 19)
        Me.Txt_PasvandSn.MaxLength = 100
        Me.Txt_PasvandSn.Name = "Txt_PasvandSn"
        Me.Txt_PasvandSn.Size = New System.Drawing.Size(85, 20)
        Me.Txt_PasvandSn.TabIndex = 5
        Me.Txt_PasvandSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(768, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "شماره شروع :"
        '
        'Txt_PishvandSn
        '
        Me.Txt_PishvandSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_PishvandSn.Location = New System.Drawing.Point(321, 19)
        Me.Txt_PishvandSn.MaxLength = 100
        Me.Txt_PishvandSn.Name = "Txt_PishvandSn"
        Me.Txt_PishvandSn.Size = New System.Drawing.Size(85, 20)
        Me.Txt_PishvandSn.TabIndex = 4
        Me.Txt_PishvandSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(580, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "شماره پایان :"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(411, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "پیشوند  :"
        '
        'Num_EndSn
        '
        Me.Num_EndSn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Num_EndSn.Location = New System.Drawing.Point(489, 19)
        Me.Num_EndSn.Maximum = 199912309
        Me.Num_EndSn.Name = "Num_EndSn"
        Me.Num_EndSn.Size = New System.Drawing.Size(85, 20)
        Me.Num_EndSn.TabIndex = 3
        Me.Num_EndSn.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(268, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "پسوند :"
        '
        'GrpConnectPrs
        '
        Me.GrpConnectPrs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpConnectPrs.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpConnectPrs.Controls.Add(Me.CkbIntegratedSecurity)
        Me.GrpConnectPrs.Controls.Add(Me.Txt_Password)
        Me.GrpConnectPrs.Controls.Add(Me.BtnCheck)
        Me.GrpConnectPrs.Controls.Add(Me.Txt_UserName)
        Me.GrpConnectPrs.Controls.Add(Me.Txt_ServerName)
        Me.GrpConnectPrs.Controls.Add(Me.Label9)
        Me.GrpConnectPrs.Controls.Add(Me.Label10)
        Me.GrpConnectPrs.Controls.Add(Me.Label13)
        Me.GrpConnectPrs.Enabled = False
        Me.GrpConnectPrs.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GrpConnectPrs.Location = New System.Drawing.Point(8, 41)
        Me.GrpConnectPrs.Name = "GrpConnectPrs"
        Me.GrpConnectPrs.Size = New System.Drawing.Size(871, 135)
        Me.GrpConnectPrs.TabIndex = 1
        Me.GrpConnectPrs.Text = "ارتباط با پایگاه داده سیستم پرسنلی پژوهش"
        Me.GrpConnectPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeCompact
        '
        'CkbIntegratedSecurity
        '
        Me.CkbIntegratedSecurity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkbIntegratedSecurity.BackColor = System.Drawing.Color.Transparent
        Me.CkbIntegratedSecurity.Enabled = False
        Me.CkbIntegratedSecurity.Location = New System.Drawing.Point(486, 103)
        Me.CkbIntegratedSecurity.Name = "CkbIntegratedSecurity"
        Me.CkbIntegratedSecurity.Size = New System.Drawing.Size(372, 21)
        Me.CkbIntegratedSecurity.TabIndex = 26
        Me.CkbIntegratedSecurity.Text = "جهت ارتباط با پایگاه اطلاعات نیاز به وارد کردن نام کاربری و رمز عبور نمی باشد."
        Me.CkbIntegratedSecurity.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.CkbIntegratedSecurity.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Txt_Password
        '
        Me.Txt_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Password.HasImage = False
        Me.Txt_Password.HideSelection = False
        Me.Txt_Password.Location = New System.Drawing.Point(16, 77)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_Password.Size = New System.Drawing.Size(674, 20)
        Me.Txt_Password.TabIndex = 6
        Me.Txt_Password.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'BtnCheck
        '
        Me.BtnCheck.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Empty
        Me.BtnCheck.Location = New System.Drawing.Point(16, 103)
        Me.BtnCheck.Name = "BtnCheck"
        Me.BtnCheck.Size = New System.Drawing.Size(76, 21)
        Me.BtnCheck.TabIndex = 7
        Me.BtnCheck.Text = "بررسی اتصال"
        Me.BtnCheck.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Txt_UserName
        '
        Me.Txt_UserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_UserName.HasImage = False
        Me.Txt_UserName.HideSelection = False
        Me.Txt_UserName.Location = New System.Drawing.Point(16, 51)
        Me.Txt_UserName.Name = "Txt_UserName"
        Me.Txt_UserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_UserName.Size = New System.Drawing.Size(674, 20)
        Me.Txt_UserName.TabIndex = 5
        Me.Txt_UserName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Txt_ServerName
        '
        Me.Txt_ServerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_ServerName.HasImage = False
        Me.Txt_ServerName.HideSelection = False
        Me.Txt_ServerName.Location = New System.Drawing.Point(16, 25)
        Me.Txt_ServerName.Name = "Txt_ServerName"
        Me.Txt_ServerName.Size = New System.Drawing.Size(674, 20)
        Me.Txt_ServerName.TabIndex = 4
        Me.Txt_ServerName.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(696, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 21)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "رمز عبور اتصال به پایگاه داده :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(696, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 21)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "نام كاربری اتصال به پایگاه داده :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label13.Location = New System.Drawing.Point(696, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(148, 21)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "نام رایانه محل نصب پایگاه داده :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Set_Location_BackUp
        '
        Me.Txt_Set_Location_BackUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Set_Location_BackUp.HasImage = False
        Me.Txt_Set_Location_BackUp.HideSelection = False
        Me.Txt_Set_Location_BackUp.Location = New System.Drawing.Point(37, 320)
        Me.Txt_Set_Location_BackUp.Name = "Txt_Set_Location_BackUp"
        Me.Txt_Set_Location_BackUp.Size = New System.Drawing.Size(617, 21)
        Me.Txt_Set_Location_BackUp.TabIndex = 4
        Me.Txt_Set_Location_BackUp.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoEllipsis = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label19.Location = New System.Drawing.Point(656, 320)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(226, 21)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "محل ذخیره فایل های پشتیبان بانک داده :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Set_Location_Report_Prs
        '
        Me.Txt_Set_Location_Report_Prs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Set_Location_Report_Prs.HasImage = False
        Me.Txt_Set_Location_Report_Prs.HideSelection = False
        Me.Txt_Set_Location_Report_Prs.Location = New System.Drawing.Point(37, 293)
        Me.Txt_Set_Location_Report_Prs.Name = "Txt_Set_Location_Report_Prs"
        Me.Txt_Set_Location_Report_Prs.Size = New System.Drawing.Size(617, 21)
        Me.Txt_Set_Location_Report_Prs.TabIndex = 4
        Me.Txt_Set_Location_Report_Prs.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Lbl_Set_Location_Report_Prs
        '
        Me.Lbl_Set_Location_Report_Prs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Set_Location_Report_Prs.AutoEllipsis = True
        Me.Lbl_Set_Location_Report_Prs.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Set_Location_Report_Prs.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Lbl_Set_Location_Report_Prs.Location = New System.Drawing.Point(654, 293)
        Me.Lbl_Set_Location_Report_Prs.Name = "Lbl_Set_Location_Report_Prs"
        Me.Lbl_Set_Location_Report_Prs.Size = New System.Drawing.Size(226, 21)
        Me.Lbl_Set_Location_Report_Prs.TabIndex = 2
        Me.Lbl_Set_Location_Report_Prs.Text = "محل نصب نرم افزار سیستم پرسنلی پژوهش:"
        Me.Lbl_Set_Location_Report_Prs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TbpDarsad
        '
        Me.TbpDarsad.Controls.Add(Me.Label1)
        Me.TbpDarsad.Controls.Add(Me.Label2)
        Me.TbpDarsad.Controls.Add(Me.Label3)
        Me.TbpDarsad.Controls.Add(Me.Label4)
        Me.TbpDarsad.Controls.Add(Me.Label5)
        Me.TbpDarsad.Controls.Add(Me.Label8)
        Me.TbpDarsad.Controls.Add(Me.Label6)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadBadiAboHava)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadBarjastegi)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadMahromiatAzTashilat)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadManateghMahrom)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadNavarMarzi)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadRosta)
        Me.TbpDarsad.Controls.Add(Me.NumDarsadShakhtiKar)
        Me.TbpDarsad.Key = "TbpDarsad"
        Me.TbpDarsad.Location = New System.Drawing.Point(1, 22)
        Me.TbpDarsad.Name = "TbpDarsad"
        Me.TbpDarsad.Size = New System.Drawing.Size(863, 622)
        Me.TbpDarsad.TabStop = True
        Me.TbpDarsad.TabVisible = False
        Me.TbpDarsad.Text = "درصدها"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(705, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "درصد مناطق محروم :"
        '
        'TbpForm580
        '
        Me.TbpForm580.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbpForm580.Controls.Add(Me.TbForm580)
        Me.TbpForm580.Key = "TbpForm580"
        Me.TbpForm580.Location = New System.Drawing.Point(1, 75)
        Me.TbpForm580.Name = "TbpForm580"
        Me.TbpForm580.Size = New System.Drawing.Size(890, 531)
        Me.TbpForm580.TabStop = True
        Me.TbpForm580.Text = "فرم 580"
        '
        'TbForm580
        '
        Me.TbForm580.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbForm580.Location = New System.Drawing.Point(0, 0)
        Me.TbForm580.MultiLine = True
        Me.TbForm580.Name = "TbForm580"
        Me.TbForm580.Size = New System.Drawing.Size(890, 531)
        Me.TbForm580.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TbForm580.TabIndex = 78
        Me.TbForm580.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.TbpMainForm580, Me.TbpShoghl, Me.TbpTatbigh, Me.TbpVige, Me.TbpTarmim, Me.TbpTadil, Me.TbpBandYe, Me.TbpRotbeBandi, Me.TbpFogholadeTakhassosi, Me.TbpFogholadeHemayatGhazaei, Me.TbpTatbigh_J_1_B_Alef_T_12_1401, Me.TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, Me.TbpFogholadeKhas, Me.TbpFogholadeMashaghelKhadamati, Me.TbpSayer})
        Me.TbForm580.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2010
        '
        'TbpMainForm580
        '
        Me.TbpMainForm580.Controls.Add(Me.Lbl_Form580_FogholAdeIsargari_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Lbl_Form580_Average_Hoghogh_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Lbl_Form580_Shaghel_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Lbl_Form580_FogholAdeModiriat_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Shaghel_Olaviate_By_Fi)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Calc_All_By_Amozeshi)
        Me.TbpMainForm580.Controls.Add(Me.Cmb_Form580_FogholAdeIsargari_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_View_Only_Fi_NotNull)
        Me.TbpMainForm580.Controls.Add(Me.Cmb_Form580_Average_Hoghogh_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Cmb_Form580_Shaghel_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.Cmb_Form580_FogholAdeModiriat_RoundType)
        Me.TbpMainForm580.Controls.Add(Me.GrdInfo_NoskheForm580)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_ShowHeaderPrs_IN_Form2)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Replace_Rotbe_GradeRotbe)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_ViewDataHokm)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Hoghogh)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_AutomaticSanavat)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Show_Sn_Dt_Form)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_Calc_Sanavat_InForm2_By_Bime_36)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_PrintOKForm580)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_FogholadeIsargari51_Delete)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_FogholadeModiriat_Defined)
        Me.TbpMainForm580.Controls.Add(Me.Ckb_Form580_FogholadeSakhtiKar_Defined)
        Me.TbpMainForm580.Key = "TbpMain"
        Me.TbpMainForm580.Location = New System.Drawing.Point(1, 57)
        Me.TbpMainForm580.Name = "TbpMainForm580"
        Me.TbpMainForm580.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TbpMainForm580.Size = New System.Drawing.Size(888, 473)
        Me.TbpMainForm580.TabStop = True
        Me.TbpMainForm580.Text = "اصلی"
        '
        'Lbl_Form580_FogholAdeIsargari_RoundType
        '
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.AutoSize = True
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.Location = New System.Drawing.Point(641, 473)
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.Name = "Lbl_Form580_FogholAdeIsargari_RoundType"
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.Size = New System.Drawing.Size(224, 13)
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.TabIndex = 86
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.Text = "نحوه اعمال حاصل اعشاری فوق العاده ایثارگری:"
        Me.Lbl_Form580_FogholAdeIsargari_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Form580_Average_Hoghogh_RoundType
        '
        Me.Lbl_Form580_Average_Hoghogh_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Average_Hoghogh_RoundType.AutoSize = True
        Me.Lbl_Form580_Average_Hoghogh_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Average_Hoghogh_RoundType.Location = New System.Drawing.Point(641, 500)
        Me.Lbl_Form580_Average_Hoghogh_RoundType.Name = "Lbl_Form580_Average_Hoghogh_RoundType"
        Me.Lbl_Form580_Average_Hoghogh_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Average_Hoghogh_RoundType.Size = New System.Drawing.Size(244, 13)
        Me.Lbl_Form580_Average_Hoghogh_RoundType.TabIndex = 86
        Me.Lbl_Form580_Average_Hoghogh_RoundType.Text = "نحوه اعمال حاصل اعشاری میانگین و مجموع حقوق:"
        Me.Lbl_Form580_Average_Hoghogh_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Form580_Shaghel_RoundType
        '
        Me.Lbl_Form580_Shaghel_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_Shaghel_RoundType.AutoSize = True
        Me.Lbl_Form580_Shaghel_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_Shaghel_RoundType.Location = New System.Drawing.Point(641, 419)
        Me.Lbl_Form580_Shaghel_RoundType.Name = "Lbl_Form580_Shaghel_RoundType"
        Me.Lbl_Form580_Shaghel_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_Shaghel_RoundType.Size = New System.Drawing.Size(185, 13)
        Me.Lbl_Form580_Shaghel_RoundType.TabIndex = 86
        Me.Lbl_Form580_Shaghel_RoundType.Text = "نحوه اعمال حاصل اعشاری حق شاغل:"
        Me.Lbl_Form580_Shaghel_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Form580_FogholAdeModiriat_RoundType
        '
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.AutoSize = True
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.Location = New System.Drawing.Point(641, 446)
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.Name = "Lbl_Form580_FogholAdeModiriat_RoundType"
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.Size = New System.Drawing.Size(220, 13)
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.TabIndex = 86
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.Text = "نحوه اعمال حاصل اعشاری فوق العاده مدیریت:"
        Me.Lbl_Form580_FogholAdeModiriat_RoundType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ckb_Form580_HadeaghlDaryafti_By_Last_Year
        '
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Location = New System.Drawing.Point(526, 302)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Name = "Ckb_Form580_HadeaghlDaryafti_By_Last_Year"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Size = New System.Drawing.Size(352, 18)
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.TabIndex = 85
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.Text = "حداقل دریافتی بر حسب حداقل دریافتی  سال بازنشستگی محاسبه گردد"
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_HadeaghlDaryafti_By_Last_Year.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In
        '
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Location = New System.Drawing.Point(16, 378)
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Name = "Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In"
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Size = New System.Drawing.Size(862, 30)
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.TabIndex = 85
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Text = resources.GetString("Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.Text")
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form_580_Fit_Item_Info_By_Last_Hokm_In.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_Form580_Shaghel_Olaviate_By_Fi
        '
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.Location = New System.Drawing.Point(228, 354)
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.Name = "Ckb_Form580_Shaghel_Olaviate_By_Fi"
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.Size = New System.Drawing.Size(650, 18)
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.TabIndex = 85
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.Text = "در صورتی که امتیاز و مبلغ حق شاغل در حکم با یکدیگر همخوانی نداشته باشد ، مبلغ حق" & _
            " شاغل حکم مبنای محاسبه در فرم 580 قرار گیرد."
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_Shaghel_Olaviate_By_Fi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_Form580_Calc_All_By_Amozeshi
        '
        Me.Ckb_Form580_Calc_All_By_Amozeshi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Calc_All_By_Amozeshi.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Calc_All_By_Amozeshi.Location = New System.Drawing.Point(26, 326)
        Me.Ckb_Form580_Calc_All_By_Amozeshi.Name = "Ckb_Form580_Calc_All_By_Amozeshi"
        Me.Ckb_Form580_Calc_All_By_Amozeshi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Calc_All_By_Amozeshi.Size = New System.Drawing.Size(852, 15)
        Me.Ckb_Form580_Calc_All_By_Amozeshi.TabIndex = 85
        Me.Ckb_Form580_Calc_All_By_Amozeshi.Text = "همه مزایای نیروهای مشمول بخشنامه230 شاغل در پست های اداری بدون توجه به تنظیمات " & _
            "نرم افزار ، بر حسب مزایای کارکنان شاغل در مدارس در فرم 580 لحاظ گردد."
        Me.Ckb_Form580_Calc_All_By_Amozeshi.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Calc_All_By_Amozeshi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Cmb_Form580_FogholAdeIsargari_RoundType
        '
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDown
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.Location = New System.Drawing.Point(10, 468)
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.Name = "Cmb_Form580_FogholAdeIsargari_RoundType"
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.Size = New System.Drawing.Size(625, 21)
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.TabIndex = 83
        Me.Cmb_Form580_FogholAdeIsargari_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_View_Only_Fi_NotNull
        '
        Me.Ckb_View_Only_Fi_NotNull.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_View_Only_Fi_NotNull.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_View_Only_Fi_NotNull.Location = New System.Drawing.Point(437, 254)
        Me.Ckb_View_Only_Fi_NotNull.Name = "Ckb_View_Only_Fi_NotNull"
        Me.Ckb_View_Only_Fi_NotNull.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_View_Only_Fi_NotNull.Size = New System.Drawing.Size(441, 18)
        Me.Ckb_View_Only_Fi_NotNull.TabIndex = 84
        Me.Ckb_View_Only_Fi_NotNull.Text = "فقط آیتم های دارای مبلغ در زمان تعیین میانگین حقوق دو سال آخر اشتغال نمایش داده" & _
            " شود."
        Me.Ckb_View_Only_Fi_NotNull.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_View_Only_Fi_NotNull.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_View_Only_Fi_NotNull.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Cmb_Form580_Average_Hoghogh_RoundType
        '
        Me.Cmb_Form580_Average_Hoghogh_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Average_Hoghogh_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDown
        Me.Cmb_Form580_Average_Hoghogh_RoundType.Location = New System.Drawing.Point(10, 495)
        Me.Cmb_Form580_Average_Hoghogh_RoundType.Name = "Cmb_Form580_Average_Hoghogh_RoundType"
        Me.Cmb_Form580_Average_Hoghogh_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Average_Hoghogh_RoundType.Size = New System.Drawing.Size(625, 21)
        Me.Cmb_Form580_Average_Hoghogh_RoundType.TabIndex = 83
        Me.Cmb_Form580_Average_Hoghogh_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Cmb_Form580_Shaghel_RoundType
        '
        Me.Cmb_Form580_Shaghel_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_Shaghel_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDown
        Me.Cmb_Form580_Shaghel_RoundType.Location = New System.Drawing.Point(10, 414)
        Me.Cmb_Form580_Shaghel_RoundType.Name = "Cmb_Form580_Shaghel_RoundType"
        Me.Cmb_Form580_Shaghel_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_Shaghel_RoundType.Size = New System.Drawing.Size(625, 21)
        Me.Cmb_Form580_Shaghel_RoundType.TabIndex = 83
        Me.Cmb_Form580_Shaghel_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Cmb_Form580_FogholAdeModiriat_RoundType
        '
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDown
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.Location = New System.Drawing.Point(10, 441)
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.Name = "Cmb_Form580_FogholAdeModiriat_RoundType"
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.Size = New System.Drawing.Size(625, 21)
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.TabIndex = 83
        Me.Cmb_Form580_FogholAdeModiriat_RoundType.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'GrdInfo_NoskheForm580
        '
        Me.GrdInfo_NoskheForm580.AllowCardSizing = False
        Me.GrdInfo_NoskheForm580.AllowColumnDrag = False
        Me.GrdInfo_NoskheForm580.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfo_NoskheForm580.AlternatingColors = True
        Me.GrdInfo_NoskheForm580.ColumnAutoResize = True
        Me.CmmMain.SetContextMenu(Me.GrdInfo_NoskheForm580, Me.Cntmnu)
        GrdInfo_NoskheForm580_DesignTimeLayout.LayoutString = resources.GetString("GrdInfo_NoskheForm580_DesignTimeLayout.LayoutString")
        Me.GrdInfo_NoskheForm580.DesignTimeLayout = GrdInfo_NoskheForm580_DesignTimeLayout
        Me.GrdInfo_NoskheForm580.EmptyRows = True
        Me.GrdInfo_NoskheForm580.GroupByBoxVisible = False
        Me.GrdInfo_NoskheForm580.HideSelection = Janus.Windows.GridEX.HideSelection.ParentCellSelected
        Me.GrdInfo_NoskheForm580.Location = New System.Drawing.Point(16, 18)
        Me.GrdInfo_NoskheForm580.Name = "GrdInfo_NoskheForm580"
        Me.GrdInfo_NoskheForm580.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrdInfo_NoskheForm580.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.GrdInfo_NoskheForm580.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.GrdInfo_NoskheForm580.Size = New System.Drawing.Size(351, 276)
        Me.GrdInfo_NoskheForm580.TabIndex = 76
        Me.GrdInfo_NoskheForm580.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Ckb_Form580_ShowHeaderPrs_IN_Form2
        '
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.Location = New System.Drawing.Point(666, 14)
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.Name = "Ckb_Form580_ShowHeaderPrs_IN_Form2"
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.Size = New System.Drawing.Size(212, 18)
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.TabIndex = 0
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.Text = "نمایش مشخصات پرسنل در فرم شماره دو"
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_ShowHeaderPrs_IN_Form2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_Form580_Replace_Rotbe_GradeRotbe
        '
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.Location = New System.Drawing.Point(511, 278)
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.Name = "Ckb_Form580_Replace_Rotbe_GradeRotbe"
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.Size = New System.Drawing.Size(367, 18)
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.TabIndex = 75
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.Text = "رتبه شغلی مندرج در فرم 580 با  رتبه (نظام رتبه بندی معلمان) جایگزین گردد."
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.Ckb_Form580_Replace_Rotbe_GradeRotbe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Ckb_ViewDataHokm
        '
        Me.Ckb_ViewDataHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ckb_ViewDataHokm.BackColor = System.Drawing.Color.Transparent
        Me.Ckb_ViewDataHokm.Enabled = False
        Me.Ckb_ViewDataHokm.Location = New System.Drawing.Point(584, 230)
        Me.Ckb_ViewDataHokm.Name = "Ckb_ViewDataHokm"
        Me.Ckb_ViewDataHokm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ckb_ViewDataHokm.Size = New System.Drawing.Size(294, 18)
        Me.Ckb_ViewDataHokm.TabIndex = 75
        Me.Ckb_ViewDataHokm.Text = "نمایش اطلاعات حکم در زمان ثبت یا ویرایش به صورت ستونی"
        Me.Ckb_ViewDataHokm.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.Ckb_ViewDataHokm.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
    End Sub


End Class
