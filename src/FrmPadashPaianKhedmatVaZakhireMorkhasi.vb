' Declares the designer-maintained half of a Windows Forms form: its Janus and standard controls
' as WithEvents fields, public fields a caller can set before showing it, private counters, and
' string constants. Serial fields start at -1, the state and status enums start at _None, and the
' payment type starts at _Bazneshastegi, so a caller that assigns nothing leaves these initial
' markers in place. The constructor runs InitializeComponent. Dispose releases the components
' container and then hands off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents fields, these controls can be wired to handlers with Handles clauses. Being
    ''' Friend, other code in the same assembly can reach them directly.
    ''' </summary>
    Friend WithEvents NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As System.Windows.Forms.Label
    Friend WithEvents LblSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As System.Windows.Forms.Label
    Friend WithEvents GrpSum_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LblSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As System.Windows.Forms.Label
    Friend WithEvents LblSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents LblPadashPaianKhedmat As System.Windows.Forms.Label
    Friend WithEvents LblZakhirMorkhasi As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPadashPaianKhedmat As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents TxtDt As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblDt As System.Windows.Forms.Label
    Friend WithEvents TxtSn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblSn As System.Windows.Forms.Label
    Friend WithEvents TxtPadashPaianKhedmatFinal As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents LblPadashPaianKhedmatFinal As System.Windows.Forms.Label
    Friend WithEvents TxtZakhirMorkhasi As Janus.Windows.GridEX.EditControls.NumericEditBox

    ''' <summary>
    ''' A value of -1 stays in place until a caller assigns a real serial, so -1 can act as the "no
    ''' record chosen" marker.
    ''' </summary>
    Public _Nserial_Prs As Long = -1
    Public _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = -1
    ''' <summary>
    ''' The _Old serial has its own field, so an earlier serial can be kept alongside the current
    ''' one instead of being overwritten.
    ''' </summary>
    Public _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi_Old As Long = -1
    ''' <summary>
    ''' Both enum fields default to their _None members, so a form opened without setting them
    ''' carries no mode or status.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' This field has no initializer, so it is Nothing until a caller assigns it.
    ''' </summary>
    Public _DtEjra As String
    Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
    ''' <summary>
    ''' Unlike the serials, the payment type has a concrete default, so callers that want a
    ''' different type must set it explicitly.
    ''' </summary>
    Public _Var_TypePadashPaianKhedmat As ClsGlobal._TypePadashPaianKhedmat = ClsGlobal._TypePadashPaianKhedmat._Bazneshastegi

    ''' <summary>
    ''' These three counters are private and start at zero, so they begin afresh with every new
    ''' instance of the form.
    ''' </summary>
    Dim _max_Try_Load_Hokm As Integer = 0
    Dim _max_Try_Load_Savabegh As Integer = 0
    Dim _max_Reload As Integer = 0


#Region "Const"
    ''' <summary>
    ''' Each constant's value is the same text as its name without the leading underscore, so a key
    ''' written in code stays tied to one string spelling.
    ''' </summary>
    Private Const _Name As String = "Name"
    Private Const _Year As String = "Year"
    Private Const _Month As String = "Month"
    Private Const _Day As String = "Day"

    ''' <summary>
    ''' The _Fi_Padash constants come in groups for Ghanon, Options, User and All, and most groups
    ''' pair a plain key with a _Raw key.
    ''' </summary>
    Private Const _Type_Calc_PadashPaianKhedmat As String = "Type_Calc_PadashPaianKhedmat"
    'Fi_Padash 
    Private Const _Fi_Padash_By_Zarib_Ghanon As String = "Fi_Padash_By_Zarib_Ghanon"
    Private Const _Name_Fi_Padash_Ghanon As String = "Name_Fi_Padash_Ghanon"

    Private Const _Fi_Padash_By_Zarib_Options As String = "Fi_Padash_By_Zarib_Options"
    Private Const _Fi_Padash_By_Zarib_Options_Raw As String = "Fi_Padash_By_Zarib_Options_Raw"
    Private Const _Name_Fi_Padash_Options As String = "Name_Fi_Padash_Options"
    Private Const _Name_Fi_Padash_Options_Raw As String = "Name_Fi_Padash_Options_Raw"

    Private Const _Fi_Padash_By_Zarib_User As String = "Fi_Padash_By_Zarib_User"
    Private Const _Fi_Padash_By_Zarib_User_Raw As String = "Fi_Padash_By_Zarib_User_Raw"
    Private Const _Name_Fi_Padash_User As String = "Name_Fi_Padash_User"
    Private Const _Name_Fi_Padash_User_Raw As String = "Name_Fi_Padash_User_Raw"

    Private Const _Fi_Padash_By_Zarib_All As String = "Fi_Padash_By_Zarib_All"
    Private Const _Fi_Padash_By_Zarib_All_Raw As String = "Fi_Padash_By_Zarib_All_Raw"
    Private Const _Name_Fi_Padash_All As String = "Name_Fi_Padash_All"
    Private Const _Name_Fi_Padash_All_Raw As String = "Name_Fi_Padash_All_Raw"

    Private Const _Zarib_Padash_Ghanon As String = "Zarib_Padash_Ghanon"
    Private Const _Zarib_Padash_Options As String = "Zarib_Padash_Options"
    Private Const _Zarib_Padash_User As String = "Zarib_Padash_User"

    'ZakhireMorkhasi
    Private Const _Fi_ZakhireMorkhasi_Options_Raw As String = "Fi_ZakhireMorkhasi_Options_raw"
    ''' <summary>
    ''' The ZakhireMorkhasi constants follow the same pattern: Options and User each have plain and
    ''' _Raw forms, while Ghanon has only a plain form.
    ''' </summary>
    Private Const _Fi_ZakhireMorkhasi_Options As String = "Fi_ZakhireMorkhasi_Options"
    Private Const _Name_Fi_ZakhireMorkhasi_Options_Raw As String = "Name_Fi_ZakhireMorkhasi_Options_Raw"
    Private Const _Name_Fi_ZakhireMorkhasi_Options As String = "Name_Fi_ZakhireMorkhasi_Options"

    Private Const _Fi_ZakhireMorkhasi_User_Raw As String = "Fi_ZakhireMorkhasi_User_raw"
    Private Const _Fi_ZakhireMorkhasi_User As String = "Fi_ZakhireMorkhasi_User"
    Private Const _Name_Fi_ZakhireMorkhasi_User_Raw As String = "Name_Fi_ZakhireMorkhasi_User_Raw"
    Private Const _Name_Fi_ZakhireMorkhasi_User As String = "Name_Fi_ZakhireMorkhasi_User"


    Private Const _Fi_ZakhireMorkhasi_Ghanon As String = "Fi_ZakhireMorkhasi_Ghanon"
    Private Const _Name_Fi_ZakhireMorkhasi_Ghanon As String = "Name_Fi_ZakhireMorkhasi_Ghanon"


#End Region

#Region "Public Var"
    ''' <summary>
    ''' Starts False, so a new instance is not marked as loaded until code sets it.
    ''' </summary>
    Dim _Loaded_Form As Boolean = False
    ''' <summary>
    ''' These sums are Long fields with no initializer, so they start at zero until assigned.
    ''' </summary>
    Public SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long
    Public SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long
    Public SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until then every WithEvents
    ''' field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose even if disposing the container throws.
        Try
            ' components is Nothing when the form holds no container, and disposing is False on a
            ' finalizer call, so the container is released only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, so the base Form decides what to release in
            ' each case.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
