<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectDateExport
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
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.RdoDtSodor = New Janus.Windows.EditControls.UIRadioButton()
        Me.RdoDtEjra = New Janus.Windows.EditControls.UIRadioButton()
        Me.CmbYear = New Janus.Windows.EditControls.UIComboBox()
        Me.RdoYear = New Janus.Windows.EditControls.UIRadioButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDtEndSodor = New System.Windows.Forms.MaskedTextBox()
        Me.txtDtStartSodor = New System.Windows.Forms.MaskedTextBox()
        Me.txtDtEndEjra = New System.Windows.Forms.MaskedTextBox()
        Me.txtDtStartEjra = New System.Windows.Forms.MaskedTextBox()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.VisualStyle = Janus.Windows.Ribbon.VisualStyle.Office2007
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.LightGradient
        Me.GrpBack.Controls.Add(Me.RdoDtSodor)
        Me.GrpBack.Controls.Add(Me.RdoDtEjra)
        Me.GrpBack.Controls.Add(Me.CmbYear)
        Me.GrpBack.Controls.Add(Me.RdoYear)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.Label3)
        Me.GrpBack.Controls.Add(Me.Label1)
        Me.GrpBack.Controls.Add(Me.Label2)
        Me.GrpBack.Controls.Add(Me.Label4)
        Me.GrpBack.Controls.Add(Me.txtDtEndSodor)
        Me.GrpBack.Controls.Add(Me.txtDtStartSodor)
        Me.GrpBack.Controls.Add(Me.txtDtEndEjra)
        Me.GrpBack.Controls.Add(Me.txtDtStartEjra)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpBack.Size = New System.Drawing.Size(469, 135)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'RdoDtSodor
        '
        Me.RdoDtSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDtSodor.AutoSize = True
        Me.RdoDtSodor.BackColor = System.Drawing.Color.Transparent
        Me.RdoDtSodor.Location = New System.Drawing.Point(335, 64)
        Me.RdoDtSodor.Name = "RdoDtSodor"
        Me.RdoDtSodor.Size = New System.Drawing.Size(122, 18)
        Me.RdoDtSodor.TabIndex = 17
        Me.RdoDtSodor.Text = "بر حسب تاریخ صدور  :"
        Me.RdoDtSodor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoDtEjra
        '
        Me.RdoDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDtEjra.AutoSize = True
        Me.RdoDtEjra.BackColor = System.Drawing.Color.Transparent
        Me.RdoDtEjra.Location = New System.Drawing.Point(341, 37)
        Me.RdoDtEjra.Name = "RdoDtEjra"
        Me.RdoDtEjra.Size = New System.Drawing.Size(116, 18)
        Me.RdoDtEjra.TabIndex = 16
        Me.RdoDtEjra.Text = "بر حسب تاریخ اجرا  :"
        Me.RdoDtEjra.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CmbYear
        '
        Me.CmbYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbYear.Location = New System.Drawing.Point(184, 10)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(116, 21)
        Me.CmbYear.TabIndex = 15
        Me.CmbYear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoYear
        '
        Me.RdoYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoYear.AutoSize = True
        Me.RdoYear.BackColor = System.Drawing.Color.Transparent
        Me.RdoYear.Checked = True
        Me.RdoYear.Location = New System.Drawing.Point(325, 12)
        Me.RdoYear.Name = "RdoYear"
        Me.RdoYear.Size = New System.Drawing.Size(132, 18)
        Me.RdoYear.TabIndex = 14
        Me.RdoYear.TabStop = True
        Me.RdoYear.Text = "بر حسب اطلاعات سال :"
        Me.RdoYear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoSize = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(42, 99)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(48, 24)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoSize = True
        Me.BtnOk.Location = New System.Drawing.Point(96, 99)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(39, 24)
        Me.BtnOk.TabIndex = 12
        Me.BtnOk.Text = "صدور"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(96, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "تا تاریخ :"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(96, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "تا تاریخ :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(256, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "از تاریخ :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(256, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "از تاریخ :"
        '
        'txtDtEndSodor
        '
        Me.txtDtEndSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEndSodor.Location = New System.Drawing.Point(24, 64)
        Me.txtDtEndSodor.Mask = "1000/00/00"
        Me.txtDtEndSodor.Name = "txtDtEndSodor"
        Me.txtDtEndSodor.ReadOnly = True
        Me.txtDtEndSodor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEndSodor.Size = New System.Drawing.Size(66, 21)
        Me.txtDtEndSodor.TabIndex = 11
        '
        'txtDtStartSodor
        '
        Me.txtDtStartSodor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtStartSodor.Location = New System.Drawing.Point(184, 64)
        Me.txtDtStartSodor.Mask = "1000/00/00"
        Me.txtDtStartSodor.Name = "txtDtStartSodor"
        Me.txtDtStartSodor.ReadOnly = True
        Me.txtDtStartSodor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtStartSodor.Size = New System.Drawing.Size(66, 21)
        Me.txtDtStartSodor.TabIndex = 11
        '
        'txtDtEndEjra
        '
        Me.txtDtEndEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEndEjra.Location = New System.Drawing.Point(24, 37)
        Me.txtDtEndEjra.Mask = "1000/00/00"
        Me.txtDtEndEjra.Name = "txtDtEndEjra"
        Me.txtDtEndEjra.ReadOnly = True
        Me.txtDtEndEjra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEndEjra.Size = New System.Drawing.Size(66, 21)
        Me.txtDtEndEjra.TabIndex = 11
        '
        'txtDtStartEjra
        '
        Me.txtDtStartEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtStartEjra.Location = New System.Drawing.Point(184, 37)
        Me.txtDtStartEjra.Mask = "1000/00/00"
        Me.txtDtStartEjra.Name = "txtDtStartEjra"
        Me.txtDtStartEjra.ReadOnly = True
        Me.txtDtStartEjra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtStartEjra.Size = New System.Drawing.Size(66, 21)
        Me.txtDtStartEjra.TabIndex = 11
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'FrmSelectDateExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 135)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectDateExport"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.Text = "تعیین تاریخ جهت استخراج اطلاعات"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.GrpBack.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDtStartEjra As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents RdoDtSodor As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoDtEjra As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents CmbYear As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents RdoYear As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDtEndSodor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtStartSodor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtEndEjra As System.Windows.Forms.MaskedTextBox
End Class
