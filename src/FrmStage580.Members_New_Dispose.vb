' Holds the per-instance state of a partial Windows Forms form, along with its constructor and
' disposal. The fields below are plain values and enum settings with defaults, and their use lies
' in other parts of the class. Construction runs the field initializers and then
' InitializeComponent. Dispose releases the component container before the base form does its own
' cleanup.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region " Members "
    ''' <summary>
    ''' Each of these serial fields starts at -1 and keeps that value until other code in the class
    ''' assigns it.
    ''' </summary>
    Public _Nserial As Long = -1
    Public _Nserial_TbH580 As Long = -1
    Public _Nserial_Insurance As Long = -1
    Public _Nserial_TbH580_Old As Long = -1
    Public _SnForm As String = String.Empty
    Public _DtForm As String = String.Empty
    ''' <summary>
    ''' A new ClsHokm instance is created for each form instance when the form is constructed.
    ''' </summary>
    Dim objClsHokm As New ClsHokm
    Public _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi
    Public _Var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580
    Private _Col_Danesh_TbVares As String = "ColDanesh_TbVares"
    Private _Col_BandG_TbVares As String = "ColBandG_TbVares"
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    ''' <summary>
    ''' Field initializers run once, when the form is constructed, so this keeps the value
    ''' ClsGlobal._CurrentDate returned at that moment and does not follow later changes unless it
    ''' is reassigned.
    ''' </summary>
    Public _DtEjra_Global As String = ClsGlobal._CurrentDate
    Public _Flg_Fot As Boolean = False
    Public _Str_sn As String = String.Empty
    Public _Default_Zarib As Double = 0
    ''' <summary>
    ''' These row and value fields all start at -1.
    ''' </summary>
    Dim _Modify_Row As Integer = -1
    Dim _Tabaghe_Modify As Long = -1
    Dim _Rotbe_Modify As Long = -1
    Dim _Rank_Modify As Long = -1
    Dim _RotbeHerfei_Modify As Long = -1
    Dim _GradeRotbe_Modify As Long = -1
    Dim _TafavotTatbigh_Modify As Long = -1
    Dim _TafavotTatbigh_Hokm_Modify As Long = -1
    Dim _TafavotTatbigh_Maghamat_Modify As Long = -1
    Dim _TafavotTatbigh_Maghamat_Hokm_Modify As Long = -1
    Dim _Max_Score_Tadil_Hokm_Modify As Double = -1
    Dim _Max_Score_TafavotBandYe98_Hokm_Modify As Double = -1
    Dim _Max_Score_Tadil_Modify As Double = -1
    Dim _Max_Score_TafavotBandYe98_Modify As Double = -1
    Dim _Last_Tadil_Hokm_Modify As Double = -1
    Dim _Last_TafavotBandYe98_Hokm_Modify As Double = -1
    Dim _Last_TafavotBandYe98_Modify As Double = -1
    Dim _Tadil_Modify As Double = -1
    Dim _TafavotBandYe98_Modify As Double = -1
    Dim _Year_Last_Fi_Tadil_Modify As Long = -1
    Dim _Year_Last_Fi_TafavotBandYe98_Modify As Long = -1
    Dim _Score_Tadil_Modify As Double = -1
    Dim _Score_TafavotBandYe98_Modify As Double = -1
    Dim _Score_Tadil_Hokm_Modify As Double = -1
    Dim _Score_TafavotBandYe98_Hokm_Modify As Double = -1
    Public _Status_TbH580 As ClsGlobal._StateHokm = ClsGlobal._StateHokm._Pish
    Private _Loaded As Integer = 0
    Private _initialized As Boolean = False
    Dim _View_Validation_DtOzv As Boolean = False
    Dim _View_Validation_BimeTakmili As Boolean = False
    Dim _View_Validation_Tadakhol_Four As Boolean = False
    Dim _View_Validation_Made29_P7T As Boolean = False
    Dim _Recalled_BedehiKosor As Boolean = False
    Public _ID_Mantaghe As Integer = 0
    Dim _SumDays_Before_14030503 As Long = 0
#End Region

    ''' <summary>
    ''' VB runs the field initializers above before this body, so they have their default values by
    ''' the time InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if releasing components throws.
        Try
            ' When disposing is False, managed components are left alone, and the Nothing check
            ' covers a form whose component container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
