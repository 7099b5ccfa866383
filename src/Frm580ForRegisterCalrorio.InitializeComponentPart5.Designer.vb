Imports System.Drawing.Printing
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Janus.Windows.GridEX.EditControls
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm580ForRegisterCalrorio))
        Dim GrdInfoError_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Label1.Location = New System.Drawing.Point(253, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "وضعیت استخدام :"
        Me.LblEsrekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEsrekhdam.AutoSize = True
        Me.LblEsrekhdam.Location = New System.Drawing.Point(251, 53)
        Me.LblEsrekhdam.Name = "LblEsrekhdam"
        Me.LblEsrekhdam.Size = New System.Drawing.Size(91, 13)
        Me.LblEsrekhdam.TabIndex = 0
        Me.LblEsrekhdam.Text = "قانون استخدامی :"
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1007, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "پست سایت بازنشستگی :"
        Me.LblPost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPost.AutoSize = True
        Me.LblPost.Location = New System.Drawing.Point(1007, 26)
        Me.LblPost.Name = "LblPost"
        Me.LblPost.Size = New System.Drawing.Size(39, 13)
        Me.LblPost.TabIndex = 0
        Me.LblPost.Text = "پست :"
        Me.LblDtEstekhdam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEstekhdam.AutoSize = True
        Me.LblDtEstekhdam.Location = New System.Drawing.Point(169, 79)
        Me.LblDtEstekhdam.Name = "LblDtEstekhdam"
        Me.LblDtEstekhdam.Size = New System.Drawing.Size(176, 13)
        Me.LblDtEstekhdam.TabIndex = 2
        Me.LblDtEstekhdam.Text = "  تاریخ عضویت صندوق بازنشستگی :"
        Me.LblRaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRaste.AutoSize = True
        Me.LblRaste.Location = New System.Drawing.Point(624, 26)
        Me.LblRaste.Name = "LblRaste"
        Me.LblRaste.Size = New System.Drawing.Size(39, 13)
        Me.LblRaste.TabIndex = 0
        Me.LblRaste.Text = "رسته :"
        Me.GrpBank.AutoScroll = True
        Me.GrpBank.BackColor = System.Drawing.Color.Transparent
        Me.GrpBank.Controls.Add(Me.TxtNBank)
        Me.GrpBank.Controls.Add(Me.LblNbank)
        Me.GrpBank.Controls.Add(Me.LblcodeShobe)
        Me.GrpBank.Controls.Add(Me.LblNameShobe)
        Me.GrpBank.Controls.Add(Me.txtShHesab)
        Me.GrpBank.Controls.Add(Me.LblShHesab)
        Me.GrpBank.Controls.Add(Me.TxtCshobe)
        Me.GrpBank.Controls.Add(Me.TxtNshobe)
        Me.GrpBank.Location = New System.Drawing.Point(9, 114)
        Me.GrpBank.Name = "GrpBank"
        Me.GrpBank.Size = New System.Drawing.Size(327, 138)
        Me.GrpBank.TabIndex = 64
        Me.GrpBank.Text = "اطلاعات حساب واریز حقوق"
        Me.GrpBank.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.TxtNBank.Location = New System.Drawing.Point(6, 22)
        Me.TxtNBank.Name = "TxtNBank"
        Me.TxtNBank.ReadOnly = True
        Me.TxtNBank.Size = New System.Drawing.Size(222, 21)
        Me.TxtNBank.TabIndex = 2
        Me.TxtNBank.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.LblNbank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNbank.AutoSize = True
        Me.LblNbank.Location = New System.Drawing.Point(234, 27)
        Me.LblNbank.Name = "LblNbank"
        Me.LblNbank.Size = New System.Drawing.Size(51, 13)
        Me.LblNbank.TabIndex = 0
        Me.LblNbank.Text = " نام بانك :"
        Me.LblcodeShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblcodeShobe.AutoSize = True
        Me.LblcodeShobe.Location = New System.Drawing.Point(234, 53)
        Me.LblcodeShobe.Name = "LblcodeShobe"
        Me.LblcodeShobe.Size = New System.Drawing.Size(58, 13)
        Me.LblcodeShobe.TabIndex = 0
        Me.LblcodeShobe.Text = " كد شعبه :"
        Me.LblNameShobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameShobe.AutoSize = True
        Me.LblNameShobe.Location = New System.Drawing.Point(232, 84)
        Me.LblNameShobe.Name = "LblNameShobe"
        Me.LblNameShobe.Size = New System.Drawing.Size(60, 13)
        Me.LblNameShobe.TabIndex = 0
        Me.LblNameShobe.Text = " نام شعبه :"
        Me.txtShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShHesab.Location = New System.Drawing.Point(6, 103)
        Me.txtShHesab.MaxLength = 20
        Me.txtShHesab.Name = "txtShHesab"
        Me.txtShHesab.ReadOnly = True
        Me.txtShHesab.Size = New System.Drawing.Size(222, 21)
        Me.txtShHesab.TabIndex = 3
        Me.LblShHesab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShHesab.AutoSize = True
        Me.LblShHesab.Location = New System.Drawing.Point(231, 109)
        Me.LblShHesab.Name = "LblShHesab"
        Me.LblShHesab.Size = New System.Drawing.Size(81, 13)
        Me.LblShHesab.TabIndex = 0
        Me.LblShHesab.Text = " شماره حساب :"
        Me.TxtCshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCshobe.Location = New System.Drawing.Point(6, 49)
        Me.TxtCshobe.Name = "TxtCshobe"
        Me.TxtCshobe.ReadOnly = True
        Me.TxtCshobe.Size = New System.Drawing.Size(222, 21)
        Me.TxtCshobe.TabIndex = 1
        Me.TxtNshobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNshobe.Location = New System.Drawing.Point(5, 76)
        Me.TxtNshobe.Name = "TxtNshobe"
        Me.TxtNshobe.ReadOnly = True
        Me.TxtNshobe.Size = New System.Drawing.Size(222, 21)
        Me.TxtNshobe.TabIndex = 1
        Me.GrpBimeTakmili.BackColor = System.Drawing.Color.Transparent
        Me.GrpBimeTakmili.Controls.Add(Me.TxtDarman)
        Me.GrpBimeTakmili.Controls.Add(Me.CkbDarman)
        Me.GrpBimeTakmili.Controls.Add(Me.Label8)
        Me.GrpBimeTakmili.Location = New System.Drawing.Point(762, 312)
        Me.GrpBimeTakmili.Name = "GrpBimeTakmili"
        Me.GrpBimeTakmili.Size = New System.Drawing.Size(381, 48)
        Me.GrpBimeTakmili.TabIndex = 61
        Me.GrpBimeTakmili.Text = "بیمه تكمیلی"
        Me.GrpBimeTakmili.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.TxtDarman.Location = New System.Drawing.Point(9, 17)
        Me.TxtDarman.Name = "TxtDarman"
        Me.TxtDarman.ReadOnly = True
        Me.TxtDarman.Size = New System.Drawing.Size(53, 21)
        Me.TxtDarman.TabIndex = 3
        Me.TxtDarman.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.CkbDarman.AutoSize = True
        Me.CkbDarman.BackColor = System.Drawing.Color.Transparent
        Me.CkbDarman.Enabled = False
        Me.CkbDarman.Location = New System.Drawing.Point(203, 20)
        Me.CkbDarman.Name = "CkbDarman"
        Me.CkbDarman.Size = New System.Drawing.Size(163, 17)
        Me.CkbDarman.TabIndex = 0
        Me.CkbDarman.Text = "بهره مندی بیمه تكمیلی درمان"
        Me.CkbDarman.UseVisualStyleBackColor = False
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(68, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "تعداد افراد واجد شرايط  :"
        Me.GrpDastgah.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpDastgah.AutoScroll = True
        Me.GrpDastgah.BackColor = System.Drawing.Color.Transparent
        Me.GrpDastgah.Controls.Add(Me.Cmb_Calrorio_CodeMsodor)
        Me.GrpDastgah.Controls.Add(Me.Cmb_Calrorio_CodeShahrestanMantaghe)
        Me.GrpDastgah.Controls.Add(Me.CmbCodeDastgahCalrorio)
        Me.GrpDastgah.Controls.Add(Me.Cmb_Calrorio_Msodor)
        Me.GrpDastgah.Controls.Add(Me.Cmb_Calrorio_ShahrestanMantaghe)
        Me.GrpDastgah.Controls.Add(Me.CmbDastgahCalrorio)
        Me.GrpDastgah.Controls.Add(Me.Label11)
        Me.GrpDastgah.Controls.Add(Me.Label14)
        Me.GrpDastgah.Controls.Add(Me.Label13)
        Me.GrpDastgah.Location = New System.Drawing.Point(9, 9)
        Me.GrpDastgah.Name = "GrpDastgah"
        Me.GrpDastgah.Size = New System.Drawing.Size(0, 50)
        Me.GrpDastgah.TabIndex = 59
        Me.GrpDastgah.Text = "اطلاعات"
        Me.GrpDastgah.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.Cmb_Calrorio_CodeMsodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodeMsodor.Location = New System.Drawing.Point(-976, 20)
        Me.Cmb_Calrorio_CodeMsodor.Name = "Cmb_Calrorio_CodeMsodor"
        Me.Cmb_Calrorio_CodeMsodor.ReadOnly = True
        Me.Cmb_Calrorio_CodeMsodor.Size = New System.Drawing.Size(80, 21)
        Me.Cmb_Calrorio_CodeMsodor.TabIndex = 17
        Me.Cmb_Calrorio_CodeMsodor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.Location = New System.Drawing.Point(-606, 20)
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.Name = "Cmb_Calrorio_CodeShahrestanMantaghe"
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.ReadOnly = True
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.Size = New System.Drawing.Size(80, 21)
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.TabIndex = 18
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.CmbCodeDastgahCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCodeDastgahCalrorio.Location = New System.Drawing.Point(-220, 20)
        Me.CmbCodeDastgahCalrorio.Name = "CmbCodeDastgahCalrorio"
        Me.CmbCodeDastgahCalrorio.ReadOnly = True
        Me.CmbCodeDastgahCalrorio.Size = New System.Drawing.Size(80, 21)
        Me.CmbCodeDastgahCalrorio.TabIndex = 19
        Me.CmbCodeDastgahCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Cmb_Calrorio_Msodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_Msodor.Location = New System.Drawing.Point(-1132, 20)
        Me.Cmb_Calrorio_Msodor.Name = "Cmb_Calrorio_Msodor"
        Me.Cmb_Calrorio_Msodor.ReadOnly = True
        Me.Cmb_Calrorio_Msodor.Size = New System.Drawing.Size(152, 21)
        Me.Cmb_Calrorio_Msodor.TabIndex = 15
        Me.Cmb_Calrorio_Msodor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Cmb_Calrorio_ShahrestanMantaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Calrorio_ShahrestanMantaghe.IncludeLiterals = False
        Me.Cmb_Calrorio_ShahrestanMantaghe.Location = New System.Drawing.Point(-761, 20)
        Me.Cmb_Calrorio_ShahrestanMantaghe.Name = "Cmb_Calrorio_ShahrestanMantaghe"
        Me.Cmb_Calrorio_ShahrestanMantaghe.ReadOnly = True
        Me.Cmb_Calrorio_ShahrestanMantaghe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cmb_Calrorio_ShahrestanMantaghe.Size = New System.Drawing.Size(152, 21)
        Me.Cmb_Calrorio_ShahrestanMantaghe.TabIndex = 14
        Me.Cmb_Calrorio_ShahrestanMantaghe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.CmbDastgahCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDastgahCalrorio.Location = New System.Drawing.Point(-378, 20)
        Me.CmbDastgahCalrorio.Name = "CmbDastgahCalrorio"
        Me.CmbDastgahCalrorio.ReadOnly = True
        Me.CmbDastgahCalrorio.Size = New System.Drawing.Size(152, 21)
        Me.CmbDastgahCalrorio.TabIndex = 16
        Me.CmbDastgahCalrorio.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-520, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "شهرستان محل خدمت :"
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(-134, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نام دستگاه :"
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(-890, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = " محل صدور :"
        Me.GrpShenasname.AutoScroll = True
        Me.GrpShenasname.BackColor = System.Drawing.Color.Transparent
        Me.GrpShenasname.Controls.Add(Me.TxtSeriHarf)
        Me.GrpShenasname.Controls.Add(Me.TxtSeriNumber)
        Me.GrpShenasname.Controls.Add(Me.TxtSerial)
        Me.GrpShenasname.Controls.Add(Me.Label9)
        Me.GrpShenasname.Controls.Add(Me.Label10)
        Me.GrpShenasname.Controls.Add(Me.Label12)
        Me.GrpShenasname.Location = New System.Drawing.Point(762, 255)
        Me.GrpShenasname.Name = "GrpShenasname"
        Me.GrpShenasname.Size = New System.Drawing.Size(381, 50)
        Me.GrpShenasname.TabIndex = 60
        Me.GrpShenasname.Text = "مشخصات شناسنامه"
        Me.GrpShenasname.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.TxtSeriHarf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriHarf.Location = New System.Drawing.Point(9, 21)
        Me.TxtSeriHarf.Name = "TxtSeriHarf"
        Me.TxtSeriHarf.ReadOnly = True
        Me.TxtSeriHarf.Size = New System.Drawing.Size(49, 21)
        Me.TxtSeriHarf.TabIndex = 3
        Me.TxtSeriHarf.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.TxtSeriNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriNumber.Location = New System.Drawing.Point(83, 21)
        Me.TxtSeriNumber.Name = "TxtSeriNumber"
        Me.TxtSeriNumber.ReadOnly = True
        Me.TxtSeriNumber.Size = New System.Drawing.Size(30, 21)
        Me.TxtSeriNumber.TabIndex = 3
        Me.TxtSeriNumber.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.TxtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerial.Location = New System.Drawing.Point(165, 20)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.ReadOnly = True
        Me.TxtSerial.Size = New System.Drawing.Size(80, 21)
        Me.TxtSerial.TabIndex = 3
        Me.TxtSerial.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(66, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "/"
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(114, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "سري  :"
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(251, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = " سريال :"
        Me.GrpConnectPrs.AutoScroll = True
        Me.GrpConnectPrs.BackColor = System.Drawing.Color.Transparent
        Me.GrpConnectPrs.Controls.Add(Me.Txtmob)
        Me.GrpConnectPrs.Controls.Add(Me.TxtKPosti)
        Me.GrpConnectPrs.Controls.Add(Me.TxtTel)
        Me.GrpConnectPrs.Controls.Add(Me.TxtAddress)
        Me.GrpConnectPrs.Controls.Add(Me.Label18)
        Me.GrpConnectPrs.Controls.Add(Me.LblMob)
        Me.GrpConnectPrs.Controls.Add(Me.LblTel)
        Me.GrpConnectPrs.Controls.Add(Me.CmbRegionShahrdari_TbPrs)
        Me.GrpConnectPrs.Controls.Add(Me.LblAddress)
        Me.GrpConnectPrs.Controls.Add(Me.LblKPosti)
        Me.GrpConnectPrs.Location = New System.Drawing.Point(9, 258)
        Me.GrpConnectPrs.Name = "GrpConnectPrs"
        Me.GrpConnectPrs.Size = New System.Drawing.Size(747, 102)
        Me.GrpConnectPrs.TabIndex = 63
        Me.GrpConnectPrs.Text = "اطلاعات تماس"
        Me.GrpConnectPrs.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.Txtmob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtmob.Location = New System.Drawing.Point(34, 48)
        Me.Txtmob.Name = "Txtmob"
        Me.Txtmob.ReadOnly = True
        Me.Txtmob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmob.Size = New System.Drawing.Size(224, 21)
        Me.Txtmob.TabIndex = 3
        Me.Txtmob.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.TxtKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKPosti.Location = New System.Drawing.Point(404, 74)
        Me.TxtKPosti.Name = "TxtKPosti"
        Me.TxtKPosti.ReadOnly = True
        Me.TxtKPosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtKPosti.Size = New System.Drawing.Size(231, 21)
        Me.TxtKPosti.TabIndex = 3
        Me.TxtKPosti.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.TxtTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTel.Location = New System.Drawing.Point(404, 48)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.ReadOnly = True
        Me.TxtTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTel.Size = New System.Drawing.Size(231, 21)
        Me.TxtTel.TabIndex = 3
        Me.TxtTel.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.TxtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAddress.Location = New System.Drawing.Point(34, 21)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.ReadOnly = True
        Me.TxtAddress.Size = New System.Drawing.Size(601, 21)
        Me.TxtAddress.TabIndex = 3
        Me.TxtAddress.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(265, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "منطقه شهرداری :"
        Me.LblMob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMob.AutoSize = True
        Me.LblMob.Location = New System.Drawing.Point(262, 53)
        Me.LblMob.Name = "LblMob"
        Me.LblMob.Size = New System.Drawing.Size(66, 13)
        Me.LblMob.TabIndex = 0
        Me.LblMob.Text = "تلفن همراه :"
        Me.LblTel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTel.AutoSize = True
        Me.LblTel.Location = New System.Drawing.Point(641, 53)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(35, 13)
        Me.LblTel.TabIndex = 0
        Me.LblTel.Text = "تلفن :"
        Me.CmbRegionShahrdari_TbPrs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRegionShahrdari_TbPrs.Location = New System.Drawing.Point(34, 74)
        Me.CmbRegionShahrdari_TbPrs.Name = "CmbRegionShahrdari_TbPrs"
        Me.CmbRegionShahrdari_TbPrs.ReadOnly = True
        Me.CmbRegionShahrdari_TbPrs.Size = New System.Drawing.Size(225, 21)
        Me.CmbRegionShahrdari_TbPrs.TabIndex = 2
        Me.CmbRegionShahrdari_TbPrs.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.LblAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAddress.AutoSize = True
        Me.LblAddress.Location = New System.Drawing.Point(636, 26)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(39, 13)
        Me.LblAddress.TabIndex = 0
        Me.LblAddress.Text = "آدرس :"
        Me.LblKPosti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKPosti.AutoSize = True
        Me.LblKPosti.Location = New System.Drawing.Point(641, 75)
        Me.LblKPosti.Name = "LblKPosti"
        Me.LblKPosti.Size = New System.Drawing.Size(58, 13)
        Me.LblKPosti.TabIndex = 0
        Me.LblKPosti.Text = "كد پستی :"
        Me.LblMsBargharari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsBargharari.BackColor = System.Drawing.Color.Transparent
        Me.LblMsBargharari.Location = New System.Drawing.Point(-1308, 235)
        Me.LblMsBargharari.Name = "LblMsBargharari"
        Me.LblMsBargharari.Size = New System.Drawing.Size(221, 17)
        Me.LblMsBargharari.TabIndex = 72
        Me.LblMsBargharari.Text = " مستند يرقراري حقوق بازنشستگي يا وظيفه :"
        Me.TbpCalrorio.Controls.Add(Me.WbrMain)
        Me.TbpCalrorio.Controls.Add(Me.LblVares)
        Me.TbpCalrorio.Controls.Add(Me.Lbl39)
        Me.TbpCalrorio.Controls.Add(Me.Lbl38)
        Me.TbpCalrorio.Controls.Add(Me.Lbl37)
        Me.TbpCalrorio.Controls.Add(Me.Lbl36)
        Me.TbpCalrorio.Controls.Add(Me.LblHokm)
        Me.TbpCalrorio.Controls.Add(Me.LblInfoMain)
        Me.TbpCalrorio.Controls.Add(Me.LblInfoHoviati)
        Me.TbpCalrorio.Controls.Add(Me.LnkCalrorio)
        Me.TbpCalrorio.Controls.Add(Me.GrdInfoError)
        Me.TbpCalrorio.Controls.Add(Me.LnkVares)
        Me.TbpCalrorio.Controls.Add(Me.Lnk39)
        Me.TbpCalrorio.Controls.Add(Me.Lnk38)
        Me.TbpCalrorio.Controls.Add(Me.Lnk37)
        Me.TbpCalrorio.Controls.Add(Me.Lnk36)
        Me.TbpCalrorio.Controls.Add(Me.LnkHokm)
        Me.TbpCalrorio.Controls.Add(Me.LnkInfoMain)
        Me.TbpCalrorio.Controls.Add(Me.LnkInfoHoviati)
        Me.TbpCalrorio.Controls.Add(Me.PrgInfoHoviati)
        Me.TbpCalrorio.Controls.Add(Me.PrgInfoMain)
        Me.TbpCalrorio.Controls.Add(Me.PrgHokm)
        Me.TbpCalrorio.Controls.Add(Me.Prg36)
        Me.TbpCalrorio.Controls.Add(Me.PrgVares)
        Me.TbpCalrorio.Controls.Add(Me.Prg39)
        Me.TbpCalrorio.Controls.Add(Me.Prg38)
        Me.TbpCalrorio.Controls.Add(Me.Prg37)
        Me.TbpCalrorio.Key = "TbpCalrorio"
        Me.TbpCalrorio.Location = New System.Drawing.Point(1, 21)
        Me.TbpCalrorio.Name = "TbpCalrorio"
        Me.TbpCalrorio.Size = New System.Drawing.Size(1178, 566)
        Me.TbpCalrorio.TabStop = True
        Me.TbpCalrorio.Text = "سامانه جمع آوری اطلاعات حقوق صندوق بازنشستگی کشوری"
        Me.WbrMain.Location = New System.Drawing.Point(10, 256)
        Me.WbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbrMain.Name = "WbrMain"
        Me.WbrMain.Size = New System.Drawing.Size(513, 253)
        Me.WbrMain.TabIndex = 1
        Me.WbrMain.Url = New System.Uri("https://calrorio.ir", System.UriKind.Absolute)
        Me.LblVares.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVares.BackColor = System.Drawing.Color.Transparent
        Me.LblVares.Location = New System.Drawing.Point(314, 204)
        Me.LblVares.Name = "LblVares"
        Me.LblVares.Size = New System.Drawing.Size(857, 19)
        Me.LblVares.TabIndex = 2
        Me.LblVares.Text = "در حال بارگزاری اطلاعات جدول وراث"
        Me.LblVares.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl39.BackColor = System.Drawing.Color.Transparent
        Me.Lbl39.Location = New System.Drawing.Point(314, 177)
        Me.Lbl39.Name = "Lbl39"
        Me.Lbl39.Size = New System.Drawing.Size(857, 19)
        Me.Lbl39.TabIndex = 2
        Me.Lbl39.Text = "در حال بارگزاری اطلاعات جدول وضعيت پرداخت كسور خدمت دولتي غير رسمي ( قراردادي/" & _
            "روزمزد/سربازي و ...)"
        Me.Lbl39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl38.BackColor = System.Drawing.Color.Transparent
        Me.Lbl38.Location = New System.Drawing.Point(314, 150)
        Me.Lbl38.Name = "Lbl38"
        Me.Lbl38.Size = New System.Drawing.Size(857, 19)
        Me.Lbl38.TabIndex = 2
        Me.Lbl38.Text = "در حال بارگزاری اطلاعات جدول فواصل خدمتي (نظير مرخصي بدون حقوق/انفصال خدمت/غيبت" & _
            " و ...)"
        Me.Lbl38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl37.BackColor = System.Drawing.Color.Transparent
        Me.Lbl37.Location = New System.Drawing.Point(314, 123)
        Me.Lbl37.Name = "Lbl37"
        Me.Lbl37.Size = New System.Drawing.Size(857, 19)
        Me.Lbl37.TabIndex = 2
        Me.Lbl37.Text = "در حال بارگزاری اطلاعات جدول خدمت هاي تحت عناوين نيمه خدمت/آماده به خدمت/غيبت م" & _
            "وجه/ماموريت به دستگاه هاي غير مشمول"
        Me.Lbl37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl36.BackColor = System.Drawing.Color.Transparent
        Me.Lbl36.Location = New System.Drawing.Point(314, 96)
        Me.Lbl36.Name = "Lbl36"
        Me.Lbl36.Size = New System.Drawing.Size(857, 19)
        Me.Lbl36.TabIndex = 2
        Me.Lbl36.Text = "در حال بارگزاری اطلاعات جدول سوابق خدمت رسمي/غيررسمي/غيردولتي/ارفاقي"
        Me.Lbl36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHokm.BackColor = System.Drawing.Color.Transparent
        Me.LblHokm.Location = New System.Drawing.Point(314, 69)
        Me.LblHokm.Name = "LblHokm"
        Me.LblHokm.Size = New System.Drawing.Size(857, 19)
        Me.LblHokm.TabIndex = 2
        Me.LblHokm.Text = "در حال بارگزاری اطلاعات حکم"
        Me.LblHokm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoMain.BackColor = System.Drawing.Color.Transparent
        Me.LblInfoMain.Location = New System.Drawing.Point(314, 42)
        Me.LblInfoMain.Name = "LblInfoMain"
        Me.LblInfoMain.Size = New System.Drawing.Size(857, 19)
        Me.LblInfoMain.TabIndex = 2
        Me.LblInfoMain.Text = "در حال بارگزاری اطلاعات اصلی"
        Me.LblInfoMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfoHoviati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHoviati.BackColor = System.Drawing.Color.Transparent
        Me.LblInfoHoviati.Location = New System.Drawing.Point(314, 15)
        Me.LblInfoHoviati.Name = "LblInfoHoviati"
        Me.LblInfoHoviati.Size = New System.Drawing.Size(857, 19)
        Me.LblInfoHoviati.TabIndex = 2
        Me.LblInfoHoviati.Text = "در حال بارگزاری اطلاعات هویتی"
        Me.LblInfoHoviati.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LnkCalrorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LnkCalrorio.AutoSize = True
        Me.LnkCalrorio.BackColor = System.Drawing.Color.Transparent
        Me.LnkCalrorio.Location = New System.Drawing.Point(902, 540)
        Me.LnkCalrorio.Name = "LnkCalrorio"
        Me.LnkCalrorio.Size = New System.Drawing.Size(268, 13)
        Me.LnkCalrorio.TabIndex = 5
        Me.LnkCalrorio.TabStop = True
        Me.LnkCalrorio.Tag = "https://www1.retirement.ir/Ahkamweb_n/Public/Login.aspx"
        Me.LnkCalrorio.Text = "ثبت نهایی اطلاعات در تارنما صندوق بازنشستگی کشوری"
        Me.GrdInfoError.AllowColumnDrag = False
        Me.GrdInfoError.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GrdInfoError.AlternatingColors = True
        Me.GrdInfoError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdInfoError.ColumnAutoResize = True
        GrdInfoError_DesignTimeLayout.LayoutString = resources.GetString("GrdInfoError_DesignTimeLayout.LayoutString")
        Me.GrdInfoError.DesignTimeLayout = GrdInfoError_DesignTimeLayout
        Me.GrdInfoError.GroupByBoxVisible = False
        Me.GrdInfoError.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.GrdInfoError.Location = New System.Drawing.Point(10, 232)
        Me.GrdInfoError.Name = "GrdInfoError"
        Me.GrdInfoError.Size = New System.Drawing.Size(1161, 295)
        Me.GrdInfoError.TabIndex = 3
        Me.GrdInfoError.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.LnkVares.AutoSize = True
        Me.LnkVares.BackColor = System.Drawing.Color.Transparent
        Me.LnkVares.Location = New System.Drawing.Point(258, 207)
        Me.LnkVares.Name = "LnkVares"
        Me.LnkVares.Size = New System.Drawing.Size(51, 13)
        Me.LnkVares.TabIndex = 5
        Me.LnkVares.TabStop = True
        Me.LnkVares.Tag = ""
        Me.LnkVares.Text = "ثبت مجدد"
        Me.Lnk39.AutoSize = True
        Me.Lnk39.BackColor = System.Drawing.Color.Transparent
        Me.Lnk39.Location = New System.Drawing.Point(258, 180)
        Me.Lnk39.Name = "Lnk39"
        Me.Lnk39.Size = New System.Drawing.Size(51, 13)
        Me.Lnk39.TabIndex = 5
        Me.Lnk39.TabStop = True
        Me.Lnk39.Tag = ""
        Me.Lnk39.Text = "ثبت مجدد"
        Me.Lnk38.AutoSize = True
        Me.Lnk38.BackColor = System.Drawing.Color.Transparent
        Me.Lnk38.Location = New System.Drawing.Point(258, 153)
        Me.Lnk38.Name = "Lnk38"
        Me.Lnk38.Size = New System.Drawing.Size(51, 13)
        Me.Lnk38.TabIndex = 5
        Me.Lnk38.TabStop = True
        Me.Lnk38.Tag = ""
        Me.Lnk38.Text = "ثبت مجدد"
        Me.Lnk37.AutoSize = True
        Me.Lnk37.BackColor = System.Drawing.Color.Transparent
        Me.Lnk37.Location = New System.Drawing.Point(258, 126)
        Me.Lnk37.Name = "Lnk37"
        Me.Lnk37.Size = New System.Drawing.Size(51, 13)
        Me.Lnk37.TabIndex = 5
        Me.Lnk37.TabStop = True
        Me.Lnk37.Tag = ""
        Me.Lnk37.Text = "ثبت مجدد"
        Me.Lnk36.AutoSize = True
        Me.Lnk36.BackColor = System.Drawing.Color.Transparent
        Me.Lnk36.Location = New System.Drawing.Point(258, 99)
        Me.Lnk36.Name = "Lnk36"
        Me.Lnk36.Size = New System.Drawing.Size(51, 13)
        Me.Lnk36.TabIndex = 5
        Me.Lnk36.TabStop = True
        Me.Lnk36.Tag = ""
        Me.Lnk36.Text = "ثبت مجدد"
        Me.LnkHokm.AutoSize = True

    End Sub

#End Region

End Class
