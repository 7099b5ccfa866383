' Partial form class that declares the shared state of the 580 form (serials starting at -1,
' multipliers starting at 1, score maxima starting at 0 and several flags) and handles building
' its controls and releasing them on dispose.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public _DtEjra_Global As String = String.Empty ' تاریخ اجرای اصلاحیه
    Public _Show_None_Calc As Int32 = 0
    Public _Serial_TbH580 As Int64 = -1
    Public _Serial_TbHokm As Int64 = -1 ' این کد به منظور  ارتباط با جدول حکم ریشه شناسایی است
    Public _EmpID As Int64 = 0
    Public _Selected As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs


    'private variable
    Dim _DtStart_Last As String = String.Empty
    Dim _Form_Loaded As Boolean = False
    Dim _Form_Closed As Boolean = False
    Private _Calc_Item As Boolean = False
    Public _State As ClsGlobal._TypeGhanon = ClsGlobal._TypeGhanon.Khadamat
    Public info As New ClsHokm.InfoTable
    Public _Sum_score_Vige As Int64 = 0
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    Public _Last_Tadil As Int64 = 0
    Public _Tadil_Hokm_Calc As Int64 = 0


    Dim _dtStart As String = String.Empty
    Public _Calc_Vige As Boolean = False
    Private _old_darsad As Double = 0.0
    ''' <summary>
    ''' The four multipliers start at 1, so multiplying by any of them leaves a value unchanged
    ''' until it is set.
    ''' </summary>
    Public _Zarib_For_Calc_Hoghogh_Form580 As Double = 1
    Public _Zarib_Score_Hokm As Double = 1
    Public _Zarib_Fi_Hokm As Double = 1
    Public _Zarib_ZaribYears_Hokm As Double = 1
    Public _str_Calculated_Parameter As String = String.Empty
    Public _Max_Score_TafavotBandYe98_Hokm As Double = 0.0
    Public _Max_Score_Tadil_Hokm As Double = 0.0
    Public _Last_TafavotBandYe98_Hokm As Double = 0.0
    Public _Last_Tadil_Hokm As Double = 0.0
    Public _Year_Last_Fi_TafavotBandYe98 As Double = 0.0
    Public _Year_Last_Fi_Tadil As Double = 0.0
    Public _Max_Score_TafavotBandYe98 As Double = 0.0
    Public _Max_Score_Tadil As Double = 0.0


    Public _Intialized As Boolean = False
    Public _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580
    Public _Fill_Item As Boolean = False

    ''' <summary>
    ''' Field initializers above run before this body, so their defaults are in place when the
    ''' designer controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer path,
            ' and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
