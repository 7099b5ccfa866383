' Builds a fixed-size, right-to-left dialog around a personnel code box, a read-only name box with
' a select button, a type code box beside a type combo, a masked start date, a hidden end-date
' pair, two bottom buttons and a one-item context menu. The private fields above the constructor
' start as false or -1, and each form instance gets its own new ClsPrs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    Public objClsPrs As New ClsPrs

    Private _View_Khata As Boolean = False

    Private _Select_From_BtnSelect As Boolean = False

    Private _Nserial_Prs As Long = -1

    Private _Intialized As Boolean = False

    Private _Sub_Event As Int32 = -1

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it creates
    ''' the controls.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' With disposing False, the call comes from finalization, so the component container
            ' is not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed if disposing the components throws.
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblDtEjra = New System.Windows.Forms.Label
        Me.CmbTypeHokm = New System.Windows.Forms.ComboBox
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtDtEjra = New System.Windows.Forms.MaskedTextBox
        Me.CnmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CitPersonel = New System.Windows.Forms.ToolStripMenuItem
        Me.grpBack = New Janus.Windows.EditControls.UIGroupBox
        Me.TxtCodeType = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.TxtDtEnd = New System.Windows.Forms.MaskedTextBox
        Me.LblDtEnd = New System.Windows.Forms.Label
        Me.BtnSelect = New Janus.Windows.EditControls.UIButton
        Me.BtnCancel = New Janus.Windows.EditControls.UIButton
        Me.BtnOk = New Janus.Windows.EditControls.UIButton
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CnmMain.SuspendLayout()
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(530, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره پرسنلی :"
        '
        'TxtCode
        '
        Me.TxtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCode.Location = New System.Drawing.Point(449, 6)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(75, 22)
        Me.TxtCode.TabIndex = 0
        Me.TxtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtName
        '
        Me.TxtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(45, 6)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(398, 22)
        Me.TxtName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(530, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "نوع رويداد :"
        '
        'LblDtEjra
        '
        Me.LblDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEjra.AutoSize = True
        Me.LblDtEjra.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEjra.Location = New System.Drawing.Point(530, 65)
        Me.LblDtEjra.Name = "LblDtEjra"
        Me.LblDtEjra.Size = New System.Drawing.Size(60, 14)
        Me.LblDtEjra.TabIndex = 2
        Me.LblDtEjra.Text = "تاریخ اجرا :"
        '
        'CmbTypeHokm
        '
        Me.CmbTypeHokm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTypeHokm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeHokm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmbTypeHokm.FormattingEnabled = True
        Me.CmbTypeHokm.Location = New System.Drawing.Point(12, 34)
        Me.CmbTypeHokm.Name = "CmbTypeHokm"
        Me.CmbTypeHokm.Size = New System.Drawing.Size(467, 22)
        Me.CmbTypeHokm.TabIndex = 3
        '
        'Err
        '
        Me.Err.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.Err.ContainerControl = Me
        Me.Err.RightToLeft = True
        '
        'txtDtEjra
        '
        Me.txtDtEjra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDtEjra.Location = New System.Drawing.Point(449, 62)
        Me.txtDtEjra.Mask = "1000/00/00"
        Me.txtDtEjra.Name = "txtDtEjra"
        Me.txtDtEjra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDtEjra.Size = New System.Drawing.Size(75, 22)
        Me.txtDtEjra.TabIndex = 4
        '
        'CnmMain
        '
        Me.CnmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CitPersonel})
        Me.CnmMain.Name = "CnmMain"
        Me.CnmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CnmMain.Size = New System.Drawing.Size(155, 26)
        '
        'CitPersonel
        '
        Me.CitPersonel.Name = "CitPersonel"
        Me.CitPersonel.Size = New System.Drawing.Size(154, 22)
        Me.CitPersonel.Text = "اطلاعات پرسنلی"
        '
        'grpBack
        '
        Me.grpBack.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpBack.Controls.Add(Me.TxtCodeType)
        Me.grpBack.Controls.Add(Me.TxtDtEnd)
        Me.grpBack.Controls.Add(Me.LblDtEnd)
        Me.grpBack.Controls.Add(Me.BtnSelect)
        Me.grpBack.Controls.Add(Me.BtnCancel)
        Me.grpBack.Controls.Add(Me.BtnOk)
        Me.grpBack.Controls.Add(Me.Label1)
        Me.grpBack.Controls.Add(Me.TxtCode)
        Me.grpBack.Controls.Add(Me.TxtName)
        Me.grpBack.Controls.Add(Me.txtDtEjra)
        Me.grpBack.Controls.Add(Me.LblDtEjra)
        Me.grpBack.Controls.Add(Me.Label3)
        Me.grpBack.Controls.Add(Me.CmbTypeHokm)
        Me.grpBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBack.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpBack.Location = New System.Drawing.Point(0, 0)
        Me.grpBack.Name = "grpBack"
        Me.grpBack.Size = New System.Drawing.Size(625, 124)
        Me.grpBack.TabIndex = 12
        Me.grpBack.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'TxtCodeType
        '
        Me.TxtCodeType.Location = New System.Drawing.Point(485, 34)
        Me.TxtCodeType.Name = "TxtCodeType"
        Me.TxtCodeType.Size = New System.Drawing.Size(39, 22)
        Me.TxtCodeType.TabIndex = 2
        Me.TxtCodeType.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TxtDtEnd
        '
        Me.TxtDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDtEnd.Location = New System.Drawing.Point(282, 62)
        Me.TxtDtEnd.Mask = "1000/00/00"
        Me.TxtDtEnd.Name = "TxtDtEnd"
        Me.TxtDtEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDtEnd.Size = New System.Drawing.Size(75, 22)
        Me.TxtDtEnd.TabIndex = 5
        Me.TxtDtEnd.Visible = False
        '
        'LblDtEnd
        '
        Me.LblDtEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDtEnd.AutoSize = True
        Me.LblDtEnd.BackColor = System.Drawing.Color.Transparent
        Me.LblDtEnd.Location = New System.Drawing.Point(363, 65)
        Me.LblDtEnd.Name = "LblDtEnd"
        Me.LblDtEnd.Size = New System.Drawing.Size(63, 14)
        Me.LblDtEnd.TabIndex = 7
        Me.LblDtEnd.Text = "تاریخ پایان :"
        Me.LblDtEnd.Visible = False
        '
        'BtnSelect
        '
        Me.BtnSelect.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.BtnSelect.Location = New System.Drawing.Point(12, 6)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(27, 22)
        Me.BtnSelect.TabIndex = 1
        Me.BtnSelect.Text = "..."
        Me.BtnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(33, 90)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "انصراف"
        Me.BtnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(134, 90)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "صدور"
        Me.BtnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'FrmInsertBazneshastegi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(625, 124)
        Me.ContextMenuStrip = Me.CnmMain
        Me.ControlBox = False
        Me.Controls.Add(Me.grpBack)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmInsertBazneshastegi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CnmMain.ResumeLayout(False)
        CType(Me.grpBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBack.ResumeLayout(False)
        Me.grpBack.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength caps typed or pasted input at 8 characters; nothing here limits it to digits.
    ''' </summary>
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Disabled and read-only, so the user cannot change the name; only code can set it.
    ''' </summary>
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDtEjra As System.Windows.Forms.Label
    ''' <summary>
    ''' CustomSource autocomplete draws only from AutoCompleteCustomSource, which
    ''' InitializeComponent leaves empty, so no suggestions appear until code fills it.
    ''' </summary>
    Friend WithEvents CmbTypeHokm As System.Windows.Forms.ComboBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' The mask "1000/00/00" fixes the first year digit at 1 and requires all seven remaining
    ''' digits.
    ''' </summary>
    Friend WithEvents txtDtEjra As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Set as the form's ContextMenuStrip, so a right-click anywhere on the form opens this
    ''' single-item menu.
    ''' </summary>
    Friend WithEvents CnmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CitPersonel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpBack As Janus.Windows.EditControls.UIGroupBox
    ''' <summary>
    ''' No DialogResult is set, so clicking it never closes the dialog by itself.
    ''' </summary>
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Also the form's CancelButton, so Esc closes the dialog with Cancel.
    ''' </summary>
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnSelect As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' Same mask as txtDtEjra; starts hidden with LblDtEnd, so both must be made visible before an
    ''' end date can be entered.
    ''' </summary>
    Friend WithEvents TxtDtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEnd As System.Windows.Forms.Label
    ''' <summary>
    ''' No mask is set here, unlike the two date boxes.
    ''' </summary>
    Friend WithEvents TxtCodeType As Janus.Windows.GridEX.EditControls.MaskedEditBox
End Class
