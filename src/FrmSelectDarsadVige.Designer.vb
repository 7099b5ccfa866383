<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectDarsadVige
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
        Me.GrpBack = New Janus.Windows.EditControls.UIGroupBox()
        Me.LblMsg = New System.Windows.Forms.Label()
        Me.RdoDarsadFour = New Janus.Windows.EditControls.UIRadioButton()
        Me.RdoDarsadThree = New Janus.Windows.EditControls.UIRadioButton()
        Me.RdoDarsadTwo = New Janus.Windows.EditControls.UIRadioButton()
        Me.RdoDarsadOne = New Janus.Windows.EditControls.UIRadioButton()
        Me.BtnOk = New Janus.Windows.EditControls.UIButton()
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton()
        Me.RdoDarsadFive = New Janus.Windows.EditControls.UIRadioButton()
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpBack
        '
        Me.GrpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.GrpBack.Controls.Add(Me.LblMsg)
        Me.GrpBack.Controls.Add(Me.RdoDarsadFive)
        Me.GrpBack.Controls.Add(Me.RdoDarsadFour)
        Me.GrpBack.Controls.Add(Me.RdoDarsadThree)
        Me.GrpBack.Controls.Add(Me.RdoDarsadTwo)
        Me.GrpBack.Controls.Add(Me.RdoDarsadOne)
        Me.GrpBack.Controls.Add(Me.BtnOk)
        Me.GrpBack.Controls.Add(Me.BtnCancel)
        Me.GrpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GrpBack.Location = New System.Drawing.Point(0, 0)
        Me.GrpBack.Name = "GrpBack"
        Me.GrpBack.Size = New System.Drawing.Size(198, 209)
        Me.GrpBack.TabIndex = 0
        Me.GrpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'LblMsg
        '
        Me.LblMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblMsg.Location = New System.Drawing.Point(9, 9)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(184, 32)
        Me.LblMsg.TabIndex = 2
        Me.LblMsg.Text = "جهت محاسبه فوق العاده ویژه یکی از درصد های زیر را انتخاب نمایید"
        Me.LblMsg.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RdoDarsadFour
        '
        Me.RdoDarsadFour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDarsadFour.BackColor = System.Drawing.Color.Transparent
        Me.RdoDarsadFour.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RdoDarsadFour.Location = New System.Drawing.Point(10, 116)
        Me.RdoDarsadFour.Name = "RdoDarsadFour"
        Me.RdoDarsadFour.Size = New System.Drawing.Size(183, 18)
        Me.RdoDarsadFour.TabIndex = 1
        Me.RdoDarsadFour.Text = "درصد یک "
        Me.RdoDarsadFour.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.RdoDarsadFour.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoDarsadThree
        '
        Me.RdoDarsadThree.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDarsadThree.BackColor = System.Drawing.Color.Transparent
        Me.RdoDarsadThree.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RdoDarsadThree.Location = New System.Drawing.Point(10, 92)
        Me.RdoDarsadThree.Name = "RdoDarsadThree"
        Me.RdoDarsadThree.Size = New System.Drawing.Size(183, 18)
        Me.RdoDarsadThree.TabIndex = 1
        Me.RdoDarsadThree.Text = "درصد یک "
        Me.RdoDarsadThree.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.RdoDarsadThree.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoDarsadTwo
        '
        Me.RdoDarsadTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDarsadTwo.BackColor = System.Drawing.Color.Transparent
        Me.RdoDarsadTwo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RdoDarsadTwo.Location = New System.Drawing.Point(10, 68)
        Me.RdoDarsadTwo.Name = "RdoDarsadTwo"
        Me.RdoDarsadTwo.Size = New System.Drawing.Size(183, 18)
        Me.RdoDarsadTwo.TabIndex = 1
        Me.RdoDarsadTwo.Text = "درصد یک "
        Me.RdoDarsadTwo.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.RdoDarsadTwo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoDarsadOne
        '
        Me.RdoDarsadOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDarsadOne.BackColor = System.Drawing.Color.Transparent
        Me.RdoDarsadOne.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RdoDarsadOne.Location = New System.Drawing.Point(10, 44)
        Me.RdoDarsadOne.Name = "RdoDarsadOne"
        Me.RdoDarsadOne.Size = New System.Drawing.Size(183, 18)
        Me.RdoDarsadOne.TabIndex = 1
        Me.RdoDarsadOne.Text = "درصد یک "
        Me.RdoDarsadOne.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.RdoDarsadOne.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.BtnOk.Location = New System.Drawing.Point(107, 174)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "انتخاب"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(12, 174)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'RdoDarsadFive
        '
        Me.RdoDarsadFive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RdoDarsadFive.BackColor = System.Drawing.Color.Transparent
        Me.RdoDarsadFive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RdoDarsadFive.Location = New System.Drawing.Point(10, 140)
        Me.RdoDarsadFive.Name = "RdoDarsadFive"
        Me.RdoDarsadFive.Size = New System.Drawing.Size(183, 18)
        Me.RdoDarsadFive.TabIndex = 1
        Me.RdoDarsadFive.Text = "درصد یک "
        Me.RdoDarsadFive.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.RdoDarsadFive.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'FrmSelectDarsadVige
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(198, 209)
        Me.Controls.Add(Me.GrpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectDarsadVige"
        Me.Text = "انتخاب درصد ویژه"
        CType(Me.GrpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBack.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents RdoDarsadFour As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoDarsadThree As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoDarsadTwo As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents RdoDarsadOne As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents RdoDarsadFive As Janus.Windows.EditControls.UIRadioButton
End Class
