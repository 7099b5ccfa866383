' Partial Windows Forms class that declares the form's controls (Janus group box, combo boxes,
' edit boxes, up-down counters, masked date boxes, a GridEX grid) and a set of public state fields
' with fixed starting values. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsertHokmBedehiKosor_All
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers in other parts of this partial class bind to these controls
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents GrpBack As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LblSnHokm As System.Windows.Forms.Label
    Friend WithEvents LblDtSodor As System.Windows.Forms.Label
    Friend WithEvents TxtDtEjraHokm As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtDtSodor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEjraHokm As System.Windows.Forms.Label
    Friend WithEvents TxtSnHokm As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblTabaghe As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents BtnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents LblSum As System.Windows.Forms.Label
    ''' <summary>
    ''' An ErrorProvider shows an error icon beside whichever control it is given an error message
    ''' for.
    ''' </summary>
    Friend WithEvents Khata As System.Windows.Forms.ErrorProvider
    Friend WithEvents LblSelected_Hokm_For_Bedehi As System.Windows.Forms.Label
    Friend WithEvents CmbSelected_Hokm_For_Bedehi As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents CmbTypeEstestekhdam As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents LblTypeEstestekhdam As System.Windows.Forms.Label
    Friend WithEvents CmbMadrak As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents TxtReshteMadrak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NumPaye As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblPaye As System.Windows.Forms.Label
    Friend WithEvents LblMadrak As System.Windows.Forms.Label
    Friend WithEvents LblReshteMadrak As System.Windows.Forms.Label
    Friend WithEvents NumTabaghe As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents TxtDtEjraBedehi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDtEjraBedehi As System.Windows.Forms.Label
    Friend WithEvents Grdinfo_Hokm As Janus.Windows.GridEX.GridEX
    Friend WithEvents NumSum As Janus.Windows.GridEX.EditControls.NumericEditBox

    '---------------------------------------------- متغیر های عمومی استفاده شده در کل کلاس --------------------------------
    Public _Nserial As Long = -1
    ''' <summary>
    ''' Starts at -1, the same value as _Nserial and _Nserial_Prs.
    ''' </summary>
    Public _Nserial_Hokm As Long = -1
    Public _Nserial_Prs As Long = -1
    ''' <summary>
    ''' Starts as True, unlike the other flag, _LoadedForm, which starts as False.
    ''' </summary>
    Public _Check_All_Item As Boolean = True
    ''' <summary>
    ''' Defaults to the _First member of the ClsGlobal enum until a caller assigns another.
    ''' </summary>
    Public _Selected_Hokm_For_Bedehi As ClsGlobal._Selected_Hokm_For_Bedehi = ClsGlobal._Selected_Hokm_For_Bedehi._First
    '---------------------------------------------- متغیر های عمومی استفاده شده در کل کلاس --------------------------------

    Public Const _Control_Name As String = "Control_Name"
    Public _LoadedForm As Boolean = False

    ''' <summary>
    ''' The controls declared above stay Nothing until InitializeComponent creates them, so nothing
    ''' may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where managed objects
            ' such as the container must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
