' Partial Windows Forms form that declares its controls, some public fields that callers can set,
' and private counters and flags, then builds the controls in its constructor and releases its
' component container when disposed. The public serial fields start at -1 and the two state fields
' start at their _None members, so each has a known value until a caller assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFormAzKarOftadegi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TxtHoghogh As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtTypeBimari As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CmbTypeBimari As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtDtBimari As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents TxtNazarMahalKhedmat As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TxtNazarShora As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CmbNazarMahalKhedmat As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbNazarShora As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtCmeli As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtMBorn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

    Public _Nserial_Prs As Int64 = -1
    Public _Nserial_TbHFormAzKarOftadegi As Int64 = -1
    Public _Nserial_TbHFormAzKarOftadegi_Old As Int64 = -1
    Public _DtEjra As String
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
    ''' <summary>
    ''' These private counters start at zero and the flags start at False for each new instance.
    ''' </summary>
    Dim _max_Try_Load_Hokm As Integer = 0
    Dim _max_Reload As Integer = 0
    Dim _Loaded_Form As Boolean = False
    Dim _initialized As Boolean = False
    Dim _Closed_Btn As Boolean = False

    ''' <summary>
    ''' Control fields declared without New stay Nothing until InitializeComponent runs, so it comes
    ''' first in the constructor.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
