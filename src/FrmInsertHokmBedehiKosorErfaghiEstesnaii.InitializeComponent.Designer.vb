Partial Class FrmInsertHokmBedehiKosorErfaghiEstesnaii
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.GrpSayer_Mashmol_Kosor = New Janus.Windows.EditControls.UIGroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumEmtiazTafavotTatbigh_Maghamat = New System.Windows.Forms.NumericUpDown
        Me.numTafavotTatbigh_Maghamat = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazSayer_Mashmol_Kosor = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazHadeaghalDaryafti = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazIsargari51 = New System.Windows.Forms.NumericUpDown
        Me.NumFi_Sayer_Mashmol_Kosor = New System.Windows.Forms.NumericUpDown
        Me.NumHadeaghalDaryafti = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazTadil = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazTafavotBandYe98 = New System.Windows.Forms.NumericUpDown
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = New System.Windows.Forms.NumericUpDown
        Me.NumTadil = New System.Windows.Forms.NumericUpDown
        Me.NumTafavotBandYe98 = New System.Windows.Forms.NumericUpDown
        Me.NumIsargari51 = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazFogholAdeShoghl = New System.Windows.Forms.NumericUpDown
        Me.NumFogholAdeShoghl = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazTafavotTatbigh = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazVige = New System.Windows.Forms.NumericUpDown
        Me.NumVige = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazNeshanDolati = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazTarmim = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazRotbeBandi = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazSakhtiKar = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazKhGang = New System.Windows.Forms.NumericUpDown
        Me.NumTarmim = New System.Windows.Forms.NumericUpDown
        Me.NumRotbeBandi = New System.Windows.Forms.NumericUpDown
        Me.NumSakhtiKar = New System.Windows.Forms.NumericUpDown
        Me.NumKhGang = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazIsargari = New System.Windows.Forms.NumericUpDown
        Me.NumNeshanDolati = New System.Windows.Forms.NumericUpDown
        Me.NumIsargari = New System.Windows.Forms.NumericUpDown
        Me.NumModiriat = New System.Windows.Forms.NumericUpDown
        Me.NumShaghel = New System.Windows.Forms.NumericUpDown
        Me.NumShoghl = New System.Windows.Forms.NumericUpDown
        Me.NumTafavotTatbigh = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazShoghl = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumEmtiazShaghel = New System.Windows.Forms.NumericUpDown
        Me.NumEMtiazModiriat = New System.Windows.Forms.NumericUpDown
        Me.NumMabeoTefavoteT2BandZM87Isaragran = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.LblTadil = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.LblEmtiazShoghl = New System.Windows.Forms.Label
        Me.TxtSnHokm = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NumSum = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblDtStart = New System.Windows.Forms.Label
        Me.TxtDtEjraBedehi = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtEjra = New System.Windows.Forms.MaskedTextBox
        Me.LblDtEjraBedehi = New System.Windows.Forms.Label
        Me.TxtDtSodor = New System.Windows.Forms.MaskedTextBox
        Me.LblDtEnd = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.NumTabaghe = New System.Windows.Forms.NumericUpDown
        Me.Khata = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LblFogholadeKhas = New System.Windows.Forms.Label
        Me.NumEmtiazFogholadeKhas = New System.Windows.Forms.NumericUpDown
        Me.NumFogholadeKhas = New System.Windows.Forms.NumericUpDown
        Me.LblFogholadeTakhassosi = New System.Windows.Forms.Label
        Me.NumEmtiazFogholadeTakhassosi = New System.Windows.Forms.NumericUpDown
        Me.NumFogholadeTakhassosi = New System.Windows.Forms.NumericUpDown
        Me.NumEmtiazFogholadeMashaghelKhadamati = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumFogholadeMashaghelKhadamati = New System.Windows.Forms.NumericUpDown
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.GrpSayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSayer_Mashmol_Kosor.SuspendLayout()
        CType(Me.NumEmtiazTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazSayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazIsargari51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFi_Sayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotBandYe98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTadil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotBandYe98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumIsargari51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholAdeShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholAdeShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTafavotTatbigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazVige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazNeshanDolati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazTarmim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazRotbeBandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazSakhtiKar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazKhGang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTarmim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRotbeBandi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSakhtiKar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumKhGang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazIsargari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNeshanDolati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumIsargari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumModiriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShaghel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTafavotTatbigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShoghl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazShaghel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEMtiazModiriat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTabaghe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeKhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeKhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEmtiazFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ButtonFace
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.Label4)
        Me.GrpBack.Controls.Add(Me.GrpSayer_Mashmol_Kosor)
        Me.GrpBack.Controls.Add(Me.TxtSnHokm)
        Me.GrpBack.Controls.Add(Me.NumSum)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.LblDtStart)
        Me.GrpBack.Controls.Add(Me.TxtDtEjraBedehi)
        Me.GrpBack.Controls.Add(Me.TxtDtEjra)
        Me.GrpBack.Controls.Add(Me.LblDtEjraBedehi)
        Me.GrpBack.Controls.Add(Me.TxtDtSodor)
        Me.GrpBack.Controls.Add(Me.LblDtEnd)
        Me.GrpBack.Controls.Add(Me.Label46)
        Me.GrpBack.Controls.Add(Me.NumTabaghe)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(882, 452)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2010
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.BtnCancel.Location = New System.Drawing.Point(40, 426)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "&انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.BtnOk.Location = New System.Drawing.Point(139, 426)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 4
        Me.BtnOk.Text = "&تایید"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(671, 430)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "حقوق و فوق العاده های مشمول کسور :"
        '
        'GrpSayer_Mashmol_Kosor
        '
        Me.GrpSayer_Mashmol_Kosor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSayer_Mashmol_Kosor.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazFogholadeMashaghelKhadamati)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumFogholadeTakhassosi)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazFogholadeTakhassosi)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumFogholadeMashaghelKhadamati)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumFogholadeKhas)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazFogholadeKhas)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label9)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label6)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label7)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label8)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazTafavotTatbigh_Maghamat)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.numTafavotTatbigh_Maghamat)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazSayer_Mashmol_Kosor)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazHadeaghalDaryafti)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazIsargari51)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumFi_Sayer_Mashmol_Kosor)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumHadeaghalDaryafti)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazTadil)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazTafavotBandYe98)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumTadil)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumTafavotBandYe98)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumIsargari51)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazFogholAdeShoghl)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumFogholAdeShoghl)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label57)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazTafavotTatbigh)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazVige)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumVige)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazNeshanDolati)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazTarmim)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazRotbeBandi)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazSakhtiKar)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazKhGang)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumTarmim)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumRotbeBandi)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumSakhtiKar)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumKhGang)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazIsargari)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumNeshanDolati)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumIsargari)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumModiriat)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumShaghel)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumShoghl)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumTafavotTatbigh)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazShoghl)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label5)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEmtiazShaghel)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumEMtiazModiriat)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.NumMabeoTefavoteT2BandZM87Isaragran)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label55)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label77)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label47)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label80)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label48)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.LblTadil)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label87)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label43)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label90)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label40)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label103)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label93)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label100)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label11)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.LblFogholadeKhas)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label10)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label96)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.LblFogholadeTakhassosi)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label3)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label84)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.Label97)
        Me.GrpSayer_Mashmol_Kosor.Controls.Add(Me.LblEmtiazShoghl)
        Me.GrpSayer_Mashmol_Kosor.Location = New System.Drawing.Point(12, 40)
        Me.GrpSayer_Mashmol_Kosor.Name = "GrpSayer_Mashmol_Kosor"
        Me.GrpSayer_Mashmol_Kosor.Size = New System.Drawing.Size(858, 380)
        Me.GrpSayer_Mashmol_Kosor.TabIndex = 80
        Me.GrpSayer_Mashmol_Kosor.Text = "حقوق و فوق العاده های مشمول کسور"
        Me.GrpSayer_Mashmol_Kosor.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2010
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(35, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "مبلغ قابل احتساب"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(532, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "مبلغ قابل احتساب"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(163, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "امتیاز / درصد"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(261, 351)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(220, 13)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = " سایر فوق العاده های مشمول برداشت کسور:"
        '
        'NumEmtiazTafavotTatbigh_Maghamat
        '
        Me.NumEmtiazTafavotTatbigh_Maghamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh_Maghamat.Enabled = False
        Me.NumEmtiazTafavotTatbigh_Maghamat.Location = New System.Drawing.Point(139, 241)
        Me.NumEmtiazTafavotTatbigh_Maghamat.Name = "NumEmtiazTafavotTatbigh_Maghamat"
        Me.NumEmtiazTafavotTatbigh_Maghamat.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh_Maghamat.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazTafavotTatbigh_Maghamat.TabIndex = 86
        Me.NumEmtiazTafavotTatbigh_Maghamat.Tag = "120;21"
        Me.NumEmtiazTafavotTatbigh_Maghamat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numTafavotTatbigh_Maghamat
        '
        Me.numTafavotTatbigh_Maghamat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTafavotTatbigh_Maghamat.Enabled = False
        Me.numTafavotTatbigh_Maghamat.Location = New System.Drawing.Point(12, 241)
        Me.numTafavotTatbigh_Maghamat.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.numTafavotTatbigh_Maghamat.Name = "numTafavotTatbigh_Maghamat"
        Me.numTafavotTatbigh_Maghamat.Size = New System.Drawing.Size(120, 21)
        Me.numTafavotTatbigh_Maghamat.TabIndex = 87
        Me.numTafavotTatbigh_Maghamat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numTafavotTatbigh_Maghamat.ThousandsSeparator = True
        '
        'NumEmtiazSayer_Mashmol_Kosor
        '
        Me.NumEmtiazSayer_Mashmol_Kosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazSayer_Mashmol_Kosor.Enabled = False
        Me.NumEmtiazSayer_Mashmol_Kosor.Location = New System.Drawing.Point(138, 349)
        Me.NumEmtiazSayer_Mashmol_Kosor.Name = "NumEmtiazSayer_Mashmol_Kosor"
        Me.NumEmtiazSayer_Mashmol_Kosor.ReadOnly = True
        Me.NumEmtiazSayer_Mashmol_Kosor.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazSayer_Mashmol_Kosor.TabIndex = 86
        Me.NumEmtiazSayer_Mashmol_Kosor.Tag = "120;21"
        Me.NumEmtiazSayer_Mashmol_Kosor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazHadeaghalDaryafti
        '
        Me.NumEmtiazHadeaghalDaryafti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazHadeaghalDaryafti.Enabled = False
        Me.NumEmtiazHadeaghalDaryafti.Location = New System.Drawing.Point(139, 187)
        Me.NumEmtiazHadeaghalDaryafti.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazHadeaghalDaryafti.Name = "NumEmtiazHadeaghalDaryafti"
        Me.NumEmtiazHadeaghalDaryafti.ReadOnly = True
        Me.NumEmtiazHadeaghalDaryafti.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazHadeaghalDaryafti.TabIndex = 84
        Me.NumEmtiazHadeaghalDaryafti.Tag = "120;21"
        Me.NumEmtiazHadeaghalDaryafti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazIsargari51
        '
        Me.NumEmtiazIsargari51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargari51.Enabled = False
        Me.NumEmtiazIsargari51.Location = New System.Drawing.Point(138, 79)
        Me.NumEmtiazIsargari51.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazIsargari51.Name = "NumEmtiazIsargari51"
        Me.NumEmtiazIsargari51.ReadOnly = True
        Me.NumEmtiazIsargari51.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazIsargari51.TabIndex = 76
        Me.NumEmtiazIsargari51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFi_Sayer_Mashmol_Kosor
        '
        Me.NumFi_Sayer_Mashmol_Kosor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFi_Sayer_Mashmol_Kosor.Enabled = False
        Me.NumFi_Sayer_Mashmol_Kosor.Location = New System.Drawing.Point(12, 349)
        Me.NumFi_Sayer_Mashmol_Kosor.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumFi_Sayer_Mashmol_Kosor.Name = "NumFi_Sayer_Mashmol_Kosor"
        Me.NumFi_Sayer_Mashmol_Kosor.ReadOnly = True
        Me.NumFi_Sayer_Mashmol_Kosor.Size = New System.Drawing.Size(120, 21)
        Me.NumFi_Sayer_Mashmol_Kosor.TabIndex = 81
        Me.NumFi_Sayer_Mashmol_Kosor.TabStop = False
        Me.NumFi_Sayer_Mashmol_Kosor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFi_Sayer_Mashmol_Kosor.ThousandsSeparator = True
        '
        'NumHadeaghalDaryafti
        '
        Me.NumHadeaghalDaryafti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHadeaghalDaryafti.Enabled = False
        Me.NumHadeaghalDaryafti.Location = New System.Drawing.Point(12, 187)
        Me.NumHadeaghalDaryafti.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumHadeaghalDaryafti.Name = "NumHadeaghalDaryafti"
        Me.NumHadeaghalDaryafti.Size = New System.Drawing.Size(120, 21)
        Me.NumHadeaghalDaryafti.TabIndex = 85
        Me.NumHadeaghalDaryafti.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumHadeaghalDaryafti.ThousandsSeparator = True
        '
        'NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        '
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.DecimalPlaces = 11
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(139, 160)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabIndex = 82
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Tag = "120;21"
        Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTadil
        '
        Me.NumEmtiazTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTadil.DecimalPlaces = 11
        Me.NumEmtiazTadil.Enabled = False
        Me.NumEmtiazTadil.Location = New System.Drawing.Point(139, 133)
        Me.NumEmtiazTadil.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTadil.Name = "NumEmtiazTadil"
        Me.NumEmtiazTadil.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazTadil.TabIndex = 80
        Me.NumEmtiazTadil.Tag = "120;21"
        Me.NumEmtiazTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotBandYe98
        '
        Me.NumEmtiazTafavotBandYe98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotBandYe98.DecimalPlaces = 11
        Me.NumEmtiazTafavotBandYe98.Enabled = False
        Me.NumEmtiazTafavotBandYe98.Location = New System.Drawing.Point(138, 106)
        Me.NumEmtiazTafavotBandYe98.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotBandYe98.Name = "NumEmtiazTafavotBandYe98"
        Me.NumEmtiazTafavotBandYe98.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazTafavotBandYe98.TabIndex = 78
        Me.NumEmtiazTafavotBandYe98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        '
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Location = New System.Drawing.Point(12, 160)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Name = "NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Size = New System.Drawing.Size(120, 21)
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TabIndex = 83
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ThousandsSeparator = True
        '
        'NumTadil
        '
        Me.NumTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTadil.Enabled = False
        Me.NumTadil.Location = New System.Drawing.Point(12, 133)
        Me.NumTadil.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumTadil.Name = "NumTadil"
        Me.NumTadil.ReadOnly = True
        Me.NumTadil.Size = New System.Drawing.Size(120, 21)
        Me.NumTadil.TabIndex = 81
        Me.NumTadil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTadil.ThousandsSeparator = True
        '
        'NumTafavotBandYe98
        '
        Me.NumTafavotBandYe98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotBandYe98.Enabled = False
        Me.NumTafavotBandYe98.Location = New System.Drawing.Point(12, 106)
        Me.NumTafavotBandYe98.Maximum = New Decimal(New Integer() {199912309, 0, 0, 0})
        Me.NumTafavotBandYe98.Name = "NumTafavotBandYe98"
        Me.NumTafavotBandYe98.ReadOnly = True
        Me.NumTafavotBandYe98.Size = New System.Drawing.Size(120, 21)
        Me.NumTafavotBandYe98.TabIndex = 79
        Me.NumTafavotBandYe98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotBandYe98.ThousandsSeparator = True
        '
        'NumIsargari51
        '
        Me.NumIsargari51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargari51.Enabled = False
        Me.NumIsargari51.Location = New System.Drawing.Point(12, 79)
        Me.NumIsargari51.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumIsargari51.Name = "NumIsargari51"
        Me.NumIsargari51.Size = New System.Drawing.Size(120, 21)
        Me.NumIsargari51.TabIndex = 77
        Me.NumIsargari51.TabStop = False
        Me.NumIsargari51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumIsargari51.ThousandsSeparator = True
        '
        'NumEmtiazFogholAdeShoghl
        '
        Me.NumEmtiazFogholAdeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazFogholAdeShoghl.DecimalPlaces = 3
        Me.NumEmtiazFogholAdeShoghl.Enabled = False
        Me.NumEmtiazFogholAdeShoghl.Location = New System.Drawing.Point(641, 187)
        Me.NumEmtiazFogholAdeShoghl.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazFogholAdeShoghl.Name = "NumEmtiazFogholAdeShoghl"
        Me.NumEmtiazFogholAdeShoghl.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazFogholAdeShoghl.TabIndex = 74
        Me.NumEmtiazFogholAdeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumFogholAdeShoghl
        '
        Me.NumFogholAdeShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumFogholAdeShoghl.Enabled = False
        Me.NumFogholAdeShoghl.Location = New System.Drawing.Point(515, 187)
        Me.NumFogholAdeShoghl.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumFogholAdeShoghl.Name = "NumFogholAdeShoghl"
        Me.NumFogholAdeShoghl.ReadOnly = True
        Me.NumFogholAdeShoghl.Size = New System.Drawing.Size(120, 21)
        Me.NumFogholAdeShoghl.TabIndex = 75
        Me.NumFogholAdeShoghl.TabStop = False
        Me.NumFogholAdeShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumFogholAdeShoghl.ThousandsSeparator = True
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 10.25!, System.Drawing.FontStyle.Bold)
        Me.Label57.Location = New System.Drawing.Point(236, 55)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(25, 17)
        Me.Label57.TabIndex = 73
        Me.Label57.Text = "%"
        '
        'NumEmtiazMabeoTefavoteT2BandZM87Isaragran
        '
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Enabled = False
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Location = New System.Drawing.Point(138, 214)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Name = "NumEmtiazMabeoTefavoteT2BandZM87Isaragran"
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.ReadOnly = True
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.TabIndex = 62
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.Tag = "120;21"
        Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTafavotTatbigh
        '
        Me.NumEmtiazTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTafavotTatbigh.Enabled = False
        Me.NumEmtiazTafavotTatbigh.Location = New System.Drawing.Point(641, 133)
        Me.NumEmtiazTafavotTatbigh.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumEmtiazTafavotTatbigh.Name = "NumEmtiazTafavotTatbigh"
        Me.NumEmtiazTafavotTatbigh.ReadOnly = True
        Me.NumEmtiazTafavotTatbigh.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazTafavotTatbigh.TabIndex = 58
        Me.NumEmtiazTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazVige
        '
        Me.NumEmtiazVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazVige.DecimalPlaces = 1
        Me.NumEmtiazVige.Enabled = False
        Me.NumEmtiazVige.Location = New System.Drawing.Point(138, 52)
        Me.NumEmtiazVige.Name = "NumEmtiazVige"
        Me.NumEmtiazVige.Size = New System.Drawing.Size(96, 21)
        Me.NumEmtiazVige.TabIndex = 70
        Me.NumEmtiazVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumVige
        '
        Me.NumVige.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumVige.Enabled = False
        Me.NumVige.Location = New System.Drawing.Point(12, 52)
        Me.NumVige.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumVige.Name = "NumVige"
        Me.NumVige.ReadOnly = True
        Me.NumVige.Size = New System.Drawing.Size(120, 21)
        Me.NumVige.TabIndex = 71
        Me.NumVige.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumVige.ThousandsSeparator = True
        '
        'NumEmtiazNeshanDolati
        '
        Me.NumEmtiazNeshanDolati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazNeshanDolati.Enabled = False
        Me.NumEmtiazNeshanDolati.Location = New System.Drawing.Point(641, 214)
        Me.NumEmtiazNeshanDolati.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazNeshanDolati.Name = "NumEmtiazNeshanDolati"
        Me.NumEmtiazNeshanDolati.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazNeshanDolati.TabIndex = 64
        Me.NumEmtiazNeshanDolati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazTarmim
        '
        Me.NumEmtiazTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazTarmim.Enabled = False
        Me.NumEmtiazTarmim.Location = New System.Drawing.Point(138, 268)
        Me.NumEmtiazTarmim.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazTarmim.Name = "NumEmtiazTarmim"
        Me.NumEmtiazTarmim.Size = New System.Drawing.Size(121, 21)
        Me.NumEmtiazTarmim.TabIndex = 68
        Me.NumEmtiazTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazRotbeBandi
        '
        Me.NumEmtiazRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazRotbeBandi.Enabled = False
        Me.NumEmtiazRotbeBandi.Location = New System.Drawing.Point(641, 295)
        Me.NumEmtiazRotbeBandi.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumEmtiazRotbeBandi.Name = "NumEmtiazRotbeBandi"
        Me.NumEmtiazRotbeBandi.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazRotbeBandi.TabIndex = 68
        Me.NumEmtiazRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazSakhtiKar
        '
        Me.NumEmtiazSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazSakhtiKar.Enabled = False
        Me.NumEmtiazSakhtiKar.Location = New System.Drawing.Point(641, 268)
        Me.NumEmtiazSakhtiKar.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.NumEmtiazSakhtiKar.Name = "NumEmtiazSakhtiKar"
        Me.NumEmtiazSakhtiKar.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazSakhtiKar.TabIndex = 68
        Me.NumEmtiazSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEmtiazKhGang
        '
        Me.NumEmtiazKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazKhGang.Enabled = False
        Me.NumEmtiazKhGang.Location = New System.Drawing.Point(641, 241)
        Me.NumEmtiazKhGang.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazKhGang.Name = "NumEmtiazKhGang"
        Me.NumEmtiazKhGang.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazKhGang.TabIndex = 66
        Me.NumEmtiazKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumTarmim
        '
        Me.NumTarmim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTarmim.Enabled = False
        Me.NumTarmim.Location = New System.Drawing.Point(12, 268)
        Me.NumTarmim.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumTarmim.Name = "NumTarmim"
        Me.NumTarmim.ReadOnly = True
        Me.NumTarmim.Size = New System.Drawing.Size(120, 21)
        Me.NumTarmim.TabIndex = 69
        Me.NumTarmim.TabStop = False
        Me.NumTarmim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTarmim.ThousandsSeparator = True
        '
        'NumRotbeBandi
        '
        Me.NumRotbeBandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumRotbeBandi.Enabled = False
        Me.NumRotbeBandi.Location = New System.Drawing.Point(515, 295)
        Me.NumRotbeBandi.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumRotbeBandi.Name = "NumRotbeBandi"
        Me.NumRotbeBandi.ReadOnly = True
        Me.NumRotbeBandi.Size = New System.Drawing.Size(120, 21)
        Me.NumRotbeBandi.TabIndex = 69
        Me.NumRotbeBandi.TabStop = False
        Me.NumRotbeBandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumRotbeBandi.ThousandsSeparator = True
        '
        'NumSakhtiKar
        '
        Me.NumSakhtiKar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSakhtiKar.Enabled = False
        Me.NumSakhtiKar.Location = New System.Drawing.Point(515, 268)
        Me.NumSakhtiKar.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumSakhtiKar.Name = "NumSakhtiKar"
        Me.NumSakhtiKar.ReadOnly = True
        Me.NumSakhtiKar.Size = New System.Drawing.Size(120, 21)
        Me.NumSakhtiKar.TabIndex = 69
        Me.NumSakhtiKar.TabStop = False
        Me.NumSakhtiKar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumSakhtiKar.ThousandsSeparator = True
        '
        'NumKhGang
        '
        Me.NumKhGang.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumKhGang.Enabled = False
        Me.NumKhGang.Location = New System.Drawing.Point(515, 241)
        Me.NumKhGang.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumKhGang.Name = "NumKhGang"
        Me.NumKhGang.ReadOnly = True
        Me.NumKhGang.Size = New System.Drawing.Size(120, 21)
        Me.NumKhGang.TabIndex = 67
        Me.NumKhGang.TabStop = False
        Me.NumKhGang.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumKhGang.ThousandsSeparator = True
        '
        'NumEmtiazIsargari
        '
        Me.NumEmtiazIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazIsargari.Enabled = False
        Me.NumEmtiazIsargari.Location = New System.Drawing.Point(641, 160)
        Me.NumEmtiazIsargari.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumEmtiazIsargari.Name = "NumEmtiazIsargari"
        Me.NumEmtiazIsargari.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazIsargari.TabIndex = 60
        Me.NumEmtiazIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNeshanDolati
        '
        Me.NumNeshanDolati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumNeshanDolati.Enabled = False
        Me.NumNeshanDolati.Location = New System.Drawing.Point(515, 214)
        Me.NumNeshanDolati.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumNeshanDolati.Name = "NumNeshanDolati"
        Me.NumNeshanDolati.ReadOnly = True
        Me.NumNeshanDolati.Size = New System.Drawing.Size(120, 21)
        Me.NumNeshanDolati.TabIndex = 65
        Me.NumNeshanDolati.TabStop = False
        Me.NumNeshanDolati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumNeshanDolati.ThousandsSeparator = True
        '
        'NumIsargari
        '
        Me.NumIsargari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumIsargari.Enabled = False
        Me.NumIsargari.Location = New System.Drawing.Point(515, 160)
        Me.NumIsargari.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumIsargari.Name = "NumIsargari"
        Me.NumIsargari.ReadOnly = True
        Me.NumIsargari.Size = New System.Drawing.Size(120, 21)
        Me.NumIsargari.TabIndex = 61
        Me.NumIsargari.TabStop = False
        Me.NumIsargari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumIsargari.ThousandsSeparator = True
        '
        'NumModiriat
        '
        Me.NumModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumModiriat.Enabled = False
        Me.NumModiriat.Location = New System.Drawing.Point(515, 79)
        Me.NumModiriat.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumModiriat.Name = "NumModiriat"
        Me.NumModiriat.ReadOnly = True
        Me.NumModiriat.Size = New System.Drawing.Size(120, 21)
        Me.NumModiriat.TabIndex = 55
        Me.NumModiriat.TabStop = False
        Me.NumModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumModiriat.ThousandsSeparator = True
        '
        'NumShaghel
        '
        Me.NumShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShaghel.Enabled = False
        Me.NumShaghel.Location = New System.Drawing.Point(515, 106)
        Me.NumShaghel.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumShaghel.Name = "NumShaghel"
        Me.NumShaghel.ReadOnly = True
        Me.NumShaghel.Size = New System.Drawing.Size(120, 21)
        Me.NumShaghel.TabIndex = 57
        Me.NumShaghel.TabStop = False
        Me.NumShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShaghel.ThousandsSeparator = True
        '
        'NumShoghl
        '
        Me.NumShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumShoghl.Enabled = False
        Me.NumShoghl.Location = New System.Drawing.Point(515, 52)
        Me.NumShoghl.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumShoghl.Name = "NumShoghl"
        Me.NumShoghl.ReadOnly = True
        Me.NumShoghl.Size = New System.Drawing.Size(120, 21)
        Me.NumShoghl.TabIndex = 53
        Me.NumShoghl.TabStop = False
        Me.NumShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumShoghl.ThousandsSeparator = True
        '
        'NumTafavotTatbigh
        '
        Me.NumTafavotTatbigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTafavotTatbigh.Enabled = False
        Me.NumTafavotTatbigh.Location = New System.Drawing.Point(515, 133)
        Me.NumTafavotTatbigh.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumTafavotTatbigh.Name = "NumTafavotTatbigh"
        Me.NumTafavotTatbigh.Size = New System.Drawing.Size(120, 21)
        Me.NumTafavotTatbigh.TabIndex = 59
        Me.NumTafavotTatbigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTafavotTatbigh.ThousandsSeparator = True
        '
        'NumEmtiazShoghl
        '
        Me.NumEmtiazShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShoghl.DecimalPlaces = 3
        Me.NumEmtiazShoghl.Enabled = False
        Me.NumEmtiazShoghl.Location = New System.Drawing.Point(641, 52)
        Me.NumEmtiazShoghl.Maximum = New Decimal(New Integer() {11550, 0, 0, 0})
        Me.NumEmtiazShoghl.Name = "NumEmtiazShoghl"
        Me.NumEmtiazShoghl.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazShoghl.TabIndex = 52
        Me.NumEmtiazShoghl.TabStop = False
        Me.NumEmtiazShoghl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(652, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "امتیاز / درصد"
        '
        'NumEmtiazShaghel
        '
        Me.NumEmtiazShaghel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEmtiazShaghel.DecimalPlaces = 3
        Me.NumEmtiazShaghel.Enabled = False
        Me.NumEmtiazShaghel.Location = New System.Drawing.Point(641, 106)
        Me.NumEmtiazShaghel.Maximum = New Decimal(New Integer() {86625, 0, 0, 65536})
        Me.NumEmtiazShaghel.Name = "NumEmtiazShaghel"
        Me.NumEmtiazShaghel.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazShaghel.TabIndex = 56
        Me.NumEmtiazShaghel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumEMtiazModiriat
        '
        Me.NumEMtiazModiriat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumEMtiazModiriat.DecimalPlaces = 3
        Me.NumEMtiazModiriat.Enabled = False
        Me.NumEMtiazModiriat.Location = New System.Drawing.Point(641, 79)
        Me.NumEMtiazModiriat.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEMtiazModiriat.Name = "NumEMtiazModiriat"
        Me.NumEMtiazModiriat.Size = New System.Drawing.Size(90, 21)
        Me.NumEMtiazModiriat.TabIndex = 54
        Me.NumEMtiazModiriat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumMabeoTefavoteT2BandZM87Isaragran
        '
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Enabled = False
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Location = New System.Drawing.Point(12, 214)
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Name = "NumMabeoTefavoteT2BandZM87Isaragran"
        Me.NumMabeoTefavoteT2BandZM87Isaragran.Size = New System.Drawing.Size(120, 21)
        Me.NumMabeoTefavoteT2BandZM87Isaragran.TabIndex = 63
        Me.NumMabeoTefavoteT2BandZM87Isaragran.TabStop = False
        Me.NumMabeoTefavoteT2BandZM87Isaragran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumMabeoTefavoteT2BandZM87Isaragran.ThousandsSeparator = True
        '
        'Label55
        '
        Me.Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(261, 243)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(108, 13)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "تفاوت تطبیق مقامات :"
        '
        'Label77
        '
        Me.Label77.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Location = New System.Drawing.Point(732, 81)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(98, 13)
        Me.Label77.TabIndex = 41
        Me.Label77.Text = "فوق العاده مدیریت :"
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(261, 108)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(177, 13)
        Me.Label47.TabIndex = 39
        Me.Label47.Text = "تفاوت بند ی تبصره 12 ق ب سال 98 :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Location = New System.Drawing.Point(732, 108)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(63, 13)
        Me.Label80.TabIndex = 47
        Me.Label80.Text = "حق شاغل :"
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(261, 162)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(207, 13)
        Me.Label48.TabIndex = 40
        Me.Label48.Text = "کاهش جز (1) بند الف تبصره 12 ق ب 1400 :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTadil
        '
        Me.LblTadil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTadil.AutoSize = True
        Me.LblTadil.BackColor = System.Drawing.Color.Transparent
        Me.LblTadil.Location = New System.Drawing.Point(261, 135)
        Me.LblTadil.Name = "LblTadil"
        Me.LblTadil.Size = New System.Drawing.Size(208, 13)
        Me.LblTadil.TabIndex = 38
        Me.LblTadil.Text = "تفاوت جزء1 بند الف تبصره 12 ق ب سال 97 :"
        Me.LblTadil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Location = New System.Drawing.Point(732, 162)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(102, 13)
        Me.Label87.TabIndex = 44
        Me.Label87.Text = "فوق العاده ایثارگری :"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(261, 189)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 35
        Me.Label43.Text = "حداقل دریافتی :"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Location = New System.Drawing.Point(261, 216)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(167, 13)
        Me.Label90.TabIndex = 34
        Me.Label90.Text = "مابه التفاوت تبصره 2 بند ذ ماده 87 :"
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(261, 81)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(139, 13)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "فوق العاده ایثارگری ماده 51 :"
        '
        'Label103
        '
        Me.Label103.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Location = New System.Drawing.Point(732, 189)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(90, 13)
        Me.Label103.TabIndex = 46
        Me.Label103.Text = "فوق العاده شغل :"
        '
        'Label93
        '
        Me.Label93.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Location = New System.Drawing.Point(732, 216)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(121, 13)
        Me.Label93.TabIndex = 49
        Me.Label93.Text = "فوق العاده نشان دولتی :"
        '
        'Label100
        '
        Me.Label100.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Location = New System.Drawing.Point(261, 54)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(83, 13)
        Me.Label100.TabIndex = 48
        Me.Label100.Text = "فوق العاده ويژه :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(261, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "ترمیم حقوق :"
        '
        'Label96
        '
        Me.Label96.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Location = New System.Drawing.Point(732, 243)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(130, 13)
        Me.Label96.TabIndex = 43
        Me.Label96.Text = "خدمت در مناطق جنگ زده :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(732, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "فوق العاده رتبه بندی :"
        '
        'Label84
        '
        Me.Label84.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Location = New System.Drawing.Point(732, 135)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(72, 13)
        Me.Label84.TabIndex = 42
        Me.Label84.Text = "تفاوت تطبیق :"
        '
        'Label97
        '
        Me.Label97.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Location = New System.Drawing.Point(732, 270)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(113, 13)
        Me.Label97.TabIndex = 45
        Me.Label97.Text = "فوق العاده سختی کار :"
        '
        'LblEmtiazShoghl
        '
        Me.LblEmtiazShoghl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEmtiazShoghl.AutoSize = True
        Me.LblEmtiazShoghl.BackColor = System.Drawing.Color.Transparent
        Me.LblEmtiazShoghl.Location = New System.Drawing.Point(732, 54)
        Me.LblEmtiazShoghl.Name = "LblEmtiazShoghl"
        Me.LblEmtiazShoghl.Size = New System.Drawing.Size(59, 13)
        Me.LblEmtiazShoghl.TabIndex = 36
        Me.LblEmtiazShoghl.Text = "حق شغل :"
        '
        'TxtSnHokm
        '
        Me.TxtSnHokm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnHokm.Location = New System.Drawing.Point(495, 12)
        Me.TxtSnHokm.Name = "TxtSnHokm"
        Me.TxtSnHokm.Size = New System.Drawing.Size(104, 21)
        Me.TxtSnHokm.TabIndex = 79
        Me.TxtSnHokm.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'NumSum
        '
        Me.NumSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumSum.Enabled = False
        Me.NumSum.Location = New System.Drawing.Point(478, 426)
        Me.NumSum.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumSum.Name = "NumSum"
        Me.NumSum.ReadOnly = True
        Me.NumSum.Size = New System.Drawing.Size(140, 21)
        Me.NumSum.TabIndex = 81
        Me.NumSum.TabStop = False
        Me.NumSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumSum.ThousandsSeparator = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(82, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "طبقه :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(604, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "شماره حکم :"
        '
        'LblDtStart
        '
        Me.LblDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtStart.AutoSize = True
        Me.LblDtStart.BackColor = System.Drawing.Color.Transparent
        Me.LblDtStart.Location = New System.Drawing.Point(391, 17)
        Me.LblDtStart.Name = "LblDtStart"
        Me.LblDtStart.Size = New System.Drawing.Size(86, 13)
        Me.LblDtStart.TabIndex = 75
        Me.LblDtStart.Text = "تاریخ صدور حکم :"
        '
        'TxtDtEjraBedehi
        '
        Me.TxtDtEjraBedehi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjraBedehi.Enabled = False
        Me.TxtDtEjraBedehi.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjraBedehi.Location = New System.Drawing.Point(685, 11)
        Me.TxtDtEjraBedehi.Mask = "1000/00/00"
        Me.TxtDtEjraBedehi.Name = "TxtDtEjraBedehi"
        Me.TxtDtEjraBedehi.ReadOnly = True
        Me.TxtDtEjraBedehi.RejectInputOnFirstFailure = True
        Me.TxtDtEjraBedehi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEjraBedehi.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEjraBedehi.TabIndex = 77
        '
        'TxtDtEjra
        '
        Me.TxtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEjra.Enabled = False
        Me.TxtDtEjra.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEjra.Location = New System.Drawing.Point(144, 11)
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
        Me.LblDtEjraBedehi.Location = New System.Drawing.Point(758, 17)
        Me.LblDtEjraBedehi.Name = "LblDtEjraBedehi"
        Me.LblDtEjraBedehi.Size = New System.Drawing.Size(87, 13)
        Me.LblDtEjraBedehi.TabIndex = 74
        Me.LblDtEjraBedehi.Text = "تاریخ اجرا بدهی :"
        '
        'TxtDtSodor
        '
        Me.TxtDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtSodor.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtSodor.Location = New System.Drawing.Point(318, 11)
        Me.TxtDtSodor.Mask = "1000/00/00"
        Me.TxtDtSodor.Name = "TxtDtSodor"
        Me.TxtDtSodor.RejectInputOnFirstFailure = True
        Me.TxtDtSodor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtSodor.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtSodor.TabIndex = 76
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(217, 17)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(80, 13)
        Me.LblDtEnd.TabIndex = 74
        Me.LblDtEnd.Text = "تاریخ اجرا حکم :"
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
        'NumTabaghe
        '
        Me.NumTabaghe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTabaghe.Location = New System.Drawing.Point(24, 11)
        Me.NumTabaghe.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NumTabaghe.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumTabaghe.Name = "NumTabaghe"
        Me.NumTabaghe.Size = New System.Drawing.Size(52, 21)
        Me.NumTabaghe.TabIndex = 72
        Me.NumTabaghe.TabStop = False
        Me.NumTabaghe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTabaghe.ThousandsSeparator = True
        Me.NumTabaghe.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Khata
        '
        Me.Khata.ContainerControl = Me
        Me.Khata.RightToLeft = True
        '
        'LblFogholadeKhas
        '
        Me.LblFogholadeKhas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeKhas.AutoSize = True
        Me.LblFogholadeKhas.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeKhas.Location = New System.Drawing.Point(265, 297)
        Me.LblFogholadeKhas.Name = "LblFogholadeKhas"
        Me.LblFogholadeKhas.Size = New System.Drawing.Size(88, 13)
        Me.LblFogholadeKhas.TabIndex = 45
        Me.LblFogholadeKhas.Text = "فوق العاده خاص :"
        '
        'NumEmtiazFogholadeKhas
        '
        Me.NumEmtiazFogholadeKhas.Location = New System.Drawing.Point(139, 295)
        Me.NumEmtiazFogholadeKhas.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.NumEmtiazFogholadeKhas.Name = "NumEmtiazFogholadeKhas"
        Me.NumEmtiazFogholadeKhas.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazFogholadeKhas.TabIndex = 90
        '
        'NumFogholadeKhas
        '
        Me.NumFogholadeKhas.Enabled = False
        Me.NumFogholadeKhas.Location = New System.Drawing.Point(12, 295)
        Me.NumFogholadeKhas.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumFogholadeKhas.Name = "NumFogholadeKhas"
        Me.NumFogholadeKhas.ReadOnly = True
        Me.NumFogholadeKhas.Size = New System.Drawing.Size(120, 21)
        Me.NumFogholadeKhas.TabIndex = 90
        '
        'LblFogholadeTakhassosi
        '
        Me.LblFogholadeTakhassosi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFogholadeTakhassosi.AutoSize = True
        Me.LblFogholadeTakhassosi.BackColor = System.Drawing.Color.Transparent
        Me.LblFogholadeTakhassosi.Location = New System.Drawing.Point(737, 328)
        Me.LblFogholadeTakhassosi.Name = "LblFogholadeTakhassosi"
        Me.LblFogholadeTakhassosi.Size = New System.Drawing.Size(104, 13)
        Me.LblFogholadeTakhassosi.TabIndex = 45
        Me.LblFogholadeTakhassosi.Text = "فوق العاده تخصصی :"
        '
        'NumEmtiazFogholadeTakhassosi
        '
        Me.NumEmtiazFogholadeTakhassosi.Location = New System.Drawing.Point(641, 322)
        Me.NumEmtiazFogholadeTakhassosi.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumEmtiazFogholadeTakhassosi.Name = "NumEmtiazFogholadeTakhassosi"
        Me.NumEmtiazFogholadeTakhassosi.Size = New System.Drawing.Size(90, 21)
        Me.NumEmtiazFogholadeTakhassosi.TabIndex = 91
        '
        'NumFogholadeTakhassosi
        '
        Me.NumFogholadeTakhassosi.Enabled = False
        Me.NumFogholadeTakhassosi.Location = New System.Drawing.Point(515, 322)
        Me.NumFogholadeTakhassosi.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumFogholadeTakhassosi.Name = "NumFogholadeTakhassosi"
        Me.NumFogholadeTakhassosi.ReadOnly = True
        Me.NumFogholadeTakhassosi.Size = New System.Drawing.Size(120, 21)
        Me.NumFogholadeTakhassosi.TabIndex = 92
        '
        'NumEmtiazFogholadeMashaghelKhadamati
        '
        Me.NumEmtiazFogholadeMashaghelKhadamati.Location = New System.Drawing.Point(139, 322)
        Me.NumEmtiazFogholadeMashaghelKhadamati.Maximum = New Decimal(New Integer() {9816, 0, 0, 0})
        Me.NumEmtiazFogholadeMashaghelKhadamati.Name = "NumEmtiazFogholadeMashaghelKhadamati"
        Me.NumEmtiazFogholadeMashaghelKhadamati.Size = New System.Drawing.Size(120, 21)
        Me.NumEmtiazFogholadeMashaghelKhadamati.TabIndex = 93
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(265, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "فوق العاده مدرسه یاران :"
        '
        'NumFogholadeMashaghelKhadamati
        '
        Me.NumFogholadeMashaghelKhadamati.Enabled = False
        Me.NumFogholadeMashaghelKhadamati.Location = New System.Drawing.Point(12, 322)
        Me.NumFogholadeMashaghelKhadamati.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumFogholadeMashaghelKhadamati.Name = "NumFogholadeMashaghelKhadamati"
        Me.NumFogholadeMashaghelKhadamati.ReadOnly = True
        Me.NumFogholadeMashaghelKhadamati.Size = New System.Drawing.Size(120, 21)
        Me.NumFogholadeMashaghelKhadamati.TabIndex = 90
        '
        'FrmInsertHokmBedehiKosorErfaghiEstesnaii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 452)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInsertHokmBedehiKosorErfaghiEstesnaii"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.GrpSayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSayer_Mashmol_Kosor.ResumeLayout(False)
        Me.GrpSayer_Mashmol_Kosor.PerformLayout()
        CType(Me.NumEmtiazTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTafavotTatbigh_Maghamat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazSayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazIsargari51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFi_Sayer_Mashmol_Kosor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHadeaghalDaryafti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazTadil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazTafavotBandYe98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTadil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTafavotBandYe98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumIsargari51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazFogholAdeShoghl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholAdeShoghl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazTafavotTatbigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazVige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazNeshanDolati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazTarmim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazRotbeBandi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazSakhtiKar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazKhGang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTarmim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRotbeBandi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSakhtiKar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumKhGang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazIsargari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNeshanDolati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumIsargari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumModiriat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumShaghel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumShoghl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTafavotTatbigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazShoghl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazShaghel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEMtiazModiriat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMabeoTefavoteT2BandZM87Isaragran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTabaghe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Khata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazFogholadeKhas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholadeKhas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholadeTakhassosi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEmtiazFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFogholadeMashaghelKhadamati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
