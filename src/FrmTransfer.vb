' A fixed-size, right-to-left dialog form whose designer code creates one Cancel button at the
' lower left and sets the form's fonts, scaling and border style. That button has
' DialogResult.Cancel and is also the form's CancelButton. So when the form is shown with
' ShowDialog, pressing Escape or clicking the button closes it with DialogResult.Cancel, without
' any Click handler. The many WithEvents control fields and two private state fields make up the
' rest of the form's members.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTransfer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Action.None, with _index at 0. Neither InitializeComponent nor Dispose reads or
    ''' changes these two private values.
    ''' </summary>
    Private _Action As Action = Action.None
    Private _index As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, because it creates btnCancel,
    ''' adds it to Controls and applies the layout between SuspendLayout and ResumeLayout.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still frees its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched. The Nothing check skips the call when no container was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose also disposes every control held in Controls, which here includes
            ' btnCancel.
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(12, 226)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "انصراف"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FrmTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 261)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTransfer"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Declaring these WithEvents lets any Handles clause bind to whatever control is assigned.
    ''' Assigning a new instance to one of these fields moves its handlers over automatically.
    ''' </summary>
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblFather As System.Windows.Forms.Label
    Friend WithEvents LblFamily As System.Windows.Forms.Label
    Friend WithEvents LblPerseneli As System.Windows.Forms.Label
    Friend WithEvents LblCodeMeli As System.Windows.Forms.Label
    Friend WithEvents LblShenas As System.Windows.Forms.Label
    Friend WithEvents LblJensiat As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamily As System.Windows.Forms.TextBox
    Friend WithEvents TxtNFather As System.Windows.Forms.TextBox
    Friend WithEvents LblSeriShenasname As System.Windows.Forms.Label
    Friend WithEvents LblMsodor As System.Windows.Forms.Label
    Friend WithEvents LbDtBorn As System.Windows.Forms.Label
    Friend WithEvents TxtMsodor As System.Windows.Forms.TextBox
    Friend WithEvents CmbMadrak As System.Windows.Forms.ComboBox
    Friend WithEvents CmbJensiat As System.Windows.Forms.ComboBox
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents TxtReshteMadrak As System.Windows.Forms.TextBox
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents CmbEstekhdam As System.Windows.Forms.ComboBox
    Friend WithEvents LblEsrekhdam As System.Windows.Forms.Label
    Friend WithEvents TxtPost As System.Windows.Forms.TextBox
    Friend WithEvents LblPost As System.Windows.Forms.Label
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblKPosti As System.Windows.Forms.Label
    Friend WithEvents LblMob As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents TxtCmeli As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtShShenasname As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GrpMadrak As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSeri As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TlTMain As System.Windows.Forms.ToolTip
    Friend WithEvents TxtKPosti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDtBorn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtmob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents NumSanavat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GrpConnect As System.Windows.Forms.GroupBox
    Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    ''' <summary>
    ''' Because this button is the form's CancelButton and carries DialogResult.Cancel, Escape and a
    ''' click both end a modal ShowDialog call with Cancel.
    ''' </summary>
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbOstan As System.Windows.Forms.ComboBox
    Friend WithEvents CmbShahr As System.Windows.Forms.ComboBox
    Friend WithEvents CmbReshte As System.Windows.Forms.ComboBox
    Friend WithEvents CmbMaghta As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTypeEnteghal As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStausEnteghal As System.Windows.Forms.ComboBox
End Class
