<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsertBedehiKosor_Estesnaei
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
        Me.TlTMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtDtStart = New System.Windows.Forms.MaskedTextBox
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.numPer = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.LblMabna = New System.Windows.Forms.Label
        Me.LblReshteMadrak = New System.Windows.Forms.Label
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.LblSum = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtSum = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtBedehiKarfarma = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtBedehiMostakhdem = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TxtMabna = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumTedadGhest = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.LblDtStart = New System.Windows.Forms.Label
        Me.LblDtEnd = New System.Windows.Forms.Label
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDtStart
        '
        Me.TxtDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtStart.Location = New System.Drawing.Point(272, 14)
        Me.TxtDtStart.Mask = "1000/00/00"
        Me.TxtDtStart.Name = "TxtDtStart"
        Me.TxtDtStart.ReadOnly = True
        Me.TxtDtStart.RejectInputOnFirstFailure = True
        Me.TxtDtStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtStart.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtStart.TabIndex = 0
        Me.TlTMain.SetToolTip(Me.TxtDtStart, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtEnd.Location = New System.Drawing.Point(58, 14)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.ReadOnly = True
        Me.TxtDtEnd.RejectInputOnFirstFailure = True
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(67, 21)
        Me.TxtDtEnd.TabIndex = 1
        Me.TlTMain.SetToolTip(Me.TxtDtEnd, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'numPer
        '
        Me.numPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPer.Location = New System.Drawing.Point(22, 41)
        Me.numPer.Maximum = 10000
        Me.numPer.Name = "numPer"
        Me.numPer.Size = New System.Drawing.Size(103, 21)
        Me.numPer.TabIndex = 0
        Me.numPer.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'LblMabna
        '
        Me.LblMabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMabna.AutoSize = True
        Me.LblMabna.BackColor = System.Drawing.Color.Transparent
        Me.LblMabna.Location = New System.Drawing.Point(128, 46)
        Me.LblMabna.Name = "LblMabna"
        Me.LblMabna.Size = New System.Drawing.Size(91, 13)
        Me.LblMabna.TabIndex = 1
        Me.LblMabna.Text = "مدت ارفاق به روز :"
        '
        'LblReshteMadrak
        '
        Me.LblReshteMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReshteMadrak.AutoSize = True
        Me.LblReshteMadrak.BackColor = System.Drawing.Color.Transparent
        Me.LblReshteMadrak.Location = New System.Drawing.Point(345, 46)
        Me.LblReshteMadrak.Name = "LblReshteMadrak"
        Me.LblReshteMadrak.Size = New System.Drawing.Size(96, 13)
        Me.LblReshteMadrak.TabIndex = 0
        Me.LblReshteMadrak.Text = "جمع حقوق و مزایا :"
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.LblSum)
        Me.grpBack.Controls.Add(Me.Label4)
        Me.grpBack.Controls.Add(Me.TxtSum)
        Me.grpBack.Controls.Add(Me.TxtBedehiKarfarma)
        Me.grpBack.Controls.Add(Me.TxtBedehiMostakhdem)
        Me.grpBack.Controls.Add(Me.TxtMabna)
        Me.grpBack.Controls.Add(Me.Label5)
        Me.grpBack.Controls.Add(Me.TxtDtEnd)
        Me.grpBack.Controls.Add(Me.Label3)
        Me.grpBack.Controls.Add(Me.TxtDtStart)
        Me.grpBack.Controls.Add(Me.LblReshteMadrak)
        Me.grpBack.Controls.Add(Me.NumTedadGhest)
        Me.grpBack.Controls.Add(Me.numPer)
        Me.grpBack.Controls.Add(Me.LblMabna)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.LblDtStart)
        Me.grpBack.Controls.Add(Me.LblDtEnd)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(572, 161)
        Me.grpBack.TabIndex = 0
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'LblSum
        '
        Me.LblSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSum.AutoSize = True
        Me.LblSum.BackColor = System.Drawing.Color.Transparent
        Me.LblSum.Location = New System.Drawing.Point(128, 100)
        Me.LblSum.Name = "LblSum"
        Me.LblSum.Size = New System.Drawing.Size(77, 13)
        Me.LblSum.TabIndex = 9
        Me.LblSum.Text = "مجموع بدهی :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(128, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "تعداد اقساط :"
        '
        'TxtSum
        '
        Me.TxtSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSum.Enabled = False
        Me.TxtSum.Location = New System.Drawing.Point(22, 95)
        Me.TxtSum.Name = "TxtSum"
        Me.TxtSum.ReadOnly = True
        Me.TxtSum.Size = New System.Drawing.Size(103, 21)
        Me.TxtSum.TabIndex = 8
        Me.TxtSum.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtBedehiKarfarma
        '
        Me.TxtBedehiKarfarma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBedehiKarfarma.Enabled = False
        Me.TxtBedehiKarfarma.Location = New System.Drawing.Point(231, 95)
        Me.TxtBedehiKarfarma.Name = "TxtBedehiKarfarma"
        Me.TxtBedehiKarfarma.ReadOnly = True
        Me.TxtBedehiKarfarma.Size = New System.Drawing.Size(108, 21)
        Me.TxtBedehiKarfarma.TabIndex = 8
        Me.TxtBedehiKarfarma.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtBedehiMostakhdem
        '
        Me.TxtBedehiMostakhdem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBedehiMostakhdem.Enabled = False
        Me.TxtBedehiMostakhdem.Location = New System.Drawing.Point(231, 68)
        Me.TxtBedehiMostakhdem.Name = "TxtBedehiMostakhdem"
        Me.TxtBedehiMostakhdem.ReadOnly = True
        Me.TxtBedehiMostakhdem.Size = New System.Drawing.Size(108, 21)
        Me.TxtBedehiMostakhdem.TabIndex = 8
        Me.TxtBedehiMostakhdem.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtMabna
        '
        Me.TxtMabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMabna.Enabled = False
        Me.TxtMabna.Location = New System.Drawing.Point(231, 41)
        Me.TxtMabna.Name = "TxtMabna"
        Me.TxtMabna.ReadOnly = True
        Me.TxtMabna.Size = New System.Drawing.Size(108, 21)
        Me.TxtMabna.TabIndex = 8
        Me.TxtMabna.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(345, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(221, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "مبلغ بدهی کارفرما (1/5 برابر سهم مستخدم) :"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(345, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "مبلغ بدهی سهم مستخدم (%9) :"
        '
        'NumTedadGhest
        '
        Me.NumTedadGhest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTedadGhest.Enabled = False
        Me.NumTedadGhest.Location = New System.Drawing.Point(22, 68)
        Me.NumTedadGhest.Maximum = 10000
        Me.NumTedadGhest.Name = "NumTedadGhest"
        Me.NumTedadGhest.ReadOnly = True
        Me.NumTedadGhest.Size = New System.Drawing.Size(103, 21)
        Me.NumTedadGhest.TabIndex = 0
        Me.NumTedadGhest.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Image = Global.misarel.My.Resources.Resources.Trust
        Me.BtnOk.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnOk.Location = New System.Drawing.Point(126, 126)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Image = Global.misarel.My.Resources.Resources._223
        Me.BtnCancel.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.BtnCancel.Location = New System.Drawing.Point(22, 126)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'LblDtStart
        '
        Me.LblDtStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtStart.AutoSize = True
        Me.LblDtStart.BackColor = System.Drawing.Color.Transparent
        Me.LblDtStart.Location = New System.Drawing.Point(354, 17)
        Me.LblDtStart.Name = "LblDtStart"
        Me.LblDtStart.Size = New System.Drawing.Size(66, 13)
        Me.LblDtStart.TabIndex = 0
        Me.LblDtStart.Text = "تاریخ شروع :"
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(124, 19)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(57, 13)
        Me.LblDtEnd.TabIndex = 0
        Me.LblDtEnd.Text = "تاریخ پایان :"
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2010
        '
        'FrmInsertBedehiKosor_Estesnaei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(572, 161)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsertBedehiKosor_Estesnaei"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "مشخصات گواهی محاسباتی قابل قبول"
        Me.TlTMain.SetToolTip(Me, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblMabna As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents LblDtEnd As System.Windows.Forms.Label
    Friend WithEvents LblDtStart As System.Windows.Forms.Label
    Friend WithEvents numPer As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents TxtMabna As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtBedehiKarfarma As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtBedehiMostakhdem As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumTedadGhest As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblSum As System.Windows.Forms.Label
    Friend WithEvents TxtSum As Janus.Windows.GridEX.EditControls.EditBox
End Class
