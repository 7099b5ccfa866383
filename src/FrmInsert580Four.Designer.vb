<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsert580Four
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbSharhe = New Janus.Windows.EditControls.UIComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtStartDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.GrpKhedmat = New System.Windows.Forms.GroupBox()
        Me.NumYear = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumMonth = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumDay = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumDayToDay = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumBedhi = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDtMadrak = New System.Windows.Forms.MaskedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSnMadrak = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDtVariz = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtMabna = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTozih = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.TltMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpKhedmat.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(290, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = " عنوان خدمت : "
        '
        'CmbSharhe
        '
        Me.CmbSharhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSharhe.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.CmbSharhe.Location = New System.Drawing.Point(10, 15)
        Me.CmbSharhe.Name = "CmbSharhe"
        Me.CmbSharhe.Size = New System.Drawing.Size(270, 21)
        Me.CmbSharhe.TabIndex = 0
        Me.CmbSharhe.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(285, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = " از تاریخ : "
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtStartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtStartDate.Location = New System.Drawing.Point(210, 47)
        Me.TxtStartDate.Mask = "1000/00/00"
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.RejectInputOnFirstFailure = True
        Me.TxtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtStartDate.Size = New System.Drawing.Size(70, 21)
        Me.TxtStartDate.TabIndex = 1
        Me.TltMain.SetToolTip(Me.TxtStartDate, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(85, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = " تا تاریخ : "
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtEndDate.Location = New System.Drawing.Point(10, 47)
        Me.TxtEndDate.Mask = "1000/00/00"
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.RejectInputOnFirstFailure = True
        Me.TxtEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEndDate.Size = New System.Drawing.Size(70, 21)
        Me.TxtEndDate.TabIndex = 2
        Me.TltMain.SetToolTip(Me.TxtEndDate, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'NumYear
        '
        Me.NumYear.Location = New System.Drawing.Point(300, 20)
        Me.NumYear.Maximum = 40
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(41, 21)
        Me.NumYear.TabIndex = 3
        Me.NumYear.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(345, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = " سال : "
        '
        'NumMonth
        '
        Me.NumMonth.Location = New System.Drawing.Point(170, 20)
        Me.NumMonth.Maximum = 11
        Me.NumMonth.Name = "NumMonth"
        Me.NumMonth.Size = New System.Drawing.Size(41, 21)
        Me.NumMonth.TabIndex = 4
        Me.NumMonth.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(215, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = " ماه : "
        '
        'NumDay
        '
        Me.NumDay.Location = New System.Drawing.Point(40, 20)
        Me.NumDay.Maximum = 29
        Me.NumDay.Name = "NumDay"
        Me.NumDay.Size = New System.Drawing.Size(41, 21)
        Me.NumDay.TabIndex = 5
        Me.NumDay.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(85, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = " روز : "
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(285, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "روز به روز :"
        '
        'NumDayToDay
        '
        Me.NumDayToDay.Location = New System.Drawing.Point(210, 135)
        Me.NumDayToDay.Maximum = 99999
        Me.NumDayToDay.Name = "NumDayToDay"
        Me.NumDayToDay.Size = New System.Drawing.Size(70, 21)
        Me.NumDayToDay.TabIndex = 6
        Me.NumDayToDay.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(125, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "بدهی :"
        '
        'NumBedhi
        '
        Me.NumBedhi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBedhi.DecimalDigits = 0
        Me.NumBedhi.Location = New System.Drawing.Point(10, 135)
        Me.NumBedhi.Name = "NumBedhi"
        Me.NumBedhi.Size = New System.Drawing.Size(110, 21)
        Me.NumBedhi.TabIndex = 7
        Me.NumBedhi.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumBedhi.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int64
        Me.NumBedhi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(285, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "تاریخ مدرک :"
        '
        'txtDtMadrak
        '
        Me.txtDtMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtMadrak.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtDtMadrak.Location = New System.Drawing.Point(210, 165)
        Me.txtDtMadrak.Mask = "1000/00/00"
        Me.txtDtMadrak.Name = "txtDtMadrak"
        Me.txtDtMadrak.RejectInputOnFirstFailure = True
        Me.txtDtMadrak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtMadrak.Size = New System.Drawing.Size(70, 21)
        Me.txtDtMadrak.TabIndex = 8
        Me.TltMain.SetToolTip(Me.txtDtMadrak, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(125, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "شماره مدرک :"
        '
        'TxtSnMadrak
        '
        Me.TxtSnMadrak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSnMadrak.Location = New System.Drawing.Point(10, 165)
        Me.TxtSnMadrak.MaxLength = 50
        Me.TxtSnMadrak.Name = "TxtSnMadrak"
        Me.TxtSnMadrak.Size = New System.Drawing.Size(110, 21)
        Me.TxtSnMadrak.TabIndex = 9
        Me.TxtSnMadrak.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(285, 198)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "تاریخ واریز :"
        '
        'TxtDtVariz
        '
        Me.TxtDtVariz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtVariz.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDtVariz.Location = New System.Drawing.Point(210, 195)
        Me.TxtDtVariz.Mask = "1000/00/00"
        Me.TxtDtVariz.Name = "TxtDtVariz"
        Me.TxtDtVariz.RejectInputOnFirstFailure = True
        Me.TxtDtVariz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtVariz.Size = New System.Drawing.Size(70, 21)
        Me.TxtDtVariz.TabIndex = 10
        Me.TltMain.SetToolTip(Me.TxtDtVariz, "تاریخ را به صورت 1393/01/01 وارد فرمایید")
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(125, 198)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "مبنای کسور :"
        '
        'TxtMabna
        '
        Me.TxtMabna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMabna.Location = New System.Drawing.Point(10, 195)
        Me.TxtMabna.MaxLength = 18
        Me.TxtMabna.Name = "TxtMabna"
        Me.TxtMabna.Size = New System.Drawing.Size(110, 21)
        Me.TxtMabna.TabIndex = 11
        Me.TxtMabna.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(290, 228)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "توضیحات :"
        '
        'TxtTozih
        '
        Me.TxtTozih.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTozih.Location = New System.Drawing.Point(10, 225)
        Me.TxtTozih.MaxLength = 4000
        Me.TxtTozih.Multiline = True
        Me.TxtTozih.Name = "TxtTozih"
        Me.TxtTozih.Size = New System.Drawing.Size(270, 40)
        Me.TxtTozih.TabIndex = 12
        Me.TxtTozih.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GrpKhedmat
        '
        Me.GrpKhedmat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpKhedmat.BackColor = System.Drawing.Color.Transparent
        Me.GrpKhedmat.Controls.Add(Me.NumYear)
        Me.GrpKhedmat.Controls.Add(Me.Label6)
        Me.GrpKhedmat.Controls.Add(Me.NumMonth)
        Me.GrpKhedmat.Controls.Add(Me.Label5)
        Me.GrpKhedmat.Controls.Add(Me.NumDay)
        Me.GrpKhedmat.Controls.Add(Me.Label4)
        Me.GrpKhedmat.Location = New System.Drawing.Point(10, 75)
        Me.GrpKhedmat.Name = "GrpKhedmat"
        Me.GrpKhedmat.Size = New System.Drawing.Size(400, 51)
        Me.GrpKhedmat.TabIndex = 3
        Me.GrpKhedmat.TabStop = False
        Me.GrpKhedmat.Text = "سنوات قابل قبول"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.Label1)
        Me.grpBack.Controls.Add(Me.CmbSharhe)
        Me.grpBack.Controls.Add(Me.Label3)
        Me.grpBack.Controls.Add(Me.TxtStartDate)
        Me.grpBack.Controls.Add(Me.Label2)
        Me.grpBack.Controls.Add(Me.TxtEndDate)
        Me.grpBack.Controls.Add(Me.GrpKhedmat)
        Me.grpBack.Controls.Add(Me.Label7)
        Me.grpBack.Controls.Add(Me.NumDayToDay)
        Me.grpBack.Controls.Add(Me.Label8)
        Me.grpBack.Controls.Add(Me.NumBedhi)
        Me.grpBack.Controls.Add(Me.Label9)
        Me.grpBack.Controls.Add(Me.txtDtMadrak)
        Me.grpBack.Controls.Add(Me.Label10)
        Me.grpBack.Controls.Add(Me.TxtSnMadrak)
        Me.grpBack.Controls.Add(Me.Label11)
        Me.grpBack.Controls.Add(Me.TxtDtVariz)
        Me.grpBack.Controls.Add(Me.Label12)
        Me.grpBack.Controls.Add(Me.TxtMabna)
        Me.grpBack.Controls.Add(Me.Label13)
        Me.grpBack.Controls.Add(Me.TxtTozih)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(420, 315)
        Me.grpBack.TabIndex = 0
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(20, 280)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 14
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(120, 280)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 13
        Me.BtnOk.Text = "ثبت"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'FrmInsert580Four
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(420, 315)
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsert580Four"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "سوابق خدمت جدول چهار"
        Me.GrpKhedmat.ResumeLayout(False)
        Me.GrpKhedmat.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbSharhe As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtStartDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtEndDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GrpKhedmat As System.Windows.Forms.GroupBox
    Friend WithEvents NumYear As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumMonth As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumDay As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumDayToDay As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumBedhi As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDtMadrak As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtSnMadrak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDtVariz As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtMabna As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtTozih As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents TltMain As System.Windows.Forms.ToolTip
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
End Class
