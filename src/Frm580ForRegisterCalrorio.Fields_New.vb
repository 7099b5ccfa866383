' Declares the form's state with starting values, then the constructor and disposal. Flags,
' counters, last-insert indices, selected serials, date strings and level markers all begin at
' False, zero, -1, empty or _None. One helper object per table and one FrmWait instance are
' created with each form. Dispose releases the designer components before handing off to the base
' form.
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

#Region " DefineVars "

    Private _View_Msg_Capcha As Boolean = False
    Private _View_Msg_Error_Calrorio As Boolean = False

    Private _CodePardakht_1 As Integer = 0
    Private _CodePardakht_2 As Integer = 0
    Private _CodePardakht_3 As Integer = 0
    Private _CodePardakht_4 As Integer = 0

    ''' <summary>
    ''' Public, so code outside the form can read or set them. The Int64 serials start at -1 and the
    ''' date strings start empty until something assigns them.
    ''' </summary>
    Public _Nserial As Int64 = -1
    Public _Nserial_Prs As Int64 = -1
    Public _MantagheSelectedPrs As Int64 = -1
    Public _DtEjra_Global As String = String.Empty
    Public _DtFot As String = String.Empty
    Public _DtBargharari As String = String.Empty

    Private _InfoPrs As Boolean = False
    Private _Count_MainInfoPrs As Integer = 0
    Private _Showed_InfoPrs As Boolean = False
    Private _Showed_MainInfoPrs As Boolean = False
    Private _Showed_BimehTakmili As Boolean = False

    Private _Counter_Hokm As Integer = 0
    Private _Counter_One As Integer = 0
    Private _Counter_Two As Integer = 0
    Private _Counter_Three As Integer = 0
    Private _Counter_Four As Integer = 0
    Private _Counter_Vares As Integer = 0
    Private _Counter_SetCode As Integer = 0
    Private _Counter_Info_Hoviiati As Integer = 0
    Private _Counter_Info_Main As Integer = 0
    Private _Counter_Register As Integer = 0
    Private _Counter_HyperLink As Integer = 0
    Private _Counter_Insert As Integer = 0
    Private _Counter_Edit As Integer = 0
    Private _Counter_Delete As Integer = 0

    ''' <summary>
    ''' Defaults differ on purpose in value only: _Register_Calrorio starts True while
    ''' _Register_For_Private starts False, so a new form begins in the first mode.
    ''' </summary>
    Public _Register_Calrorio As Boolean = True
    Public _Register_For_Private As Boolean = False

    Private _Loaded As Boolean = False

    Private _Last_index_Insert_Hokm As Int64 = 0
    Private _Last_index_Insert_One As Int64 = 0
    Private _Last_index_Insert_Two As Int64 = 0
    Private _Last_index_Insert_Three As Int64 = 0
    Private _Last_index_Insert_Four As Int64 = 0
    Private _Last_index_Insert_Vares As Int64 = 0

    Private _Current_Control_Insert As String = String.Empty

    ''' <summary>
    ''' All three level markers start at _None, so current, previous and process level are equal
    ''' until the first assignment.
    ''' </summary>
    Private _Current_Level As _Level = _Level._None
    Private _Previous_Level As _Level = _Level._None
    Private _Current_Level_by_Proccess As _Level = _Level._None

    ''' <summary>
    ''' Field initializers with New build these objects once per form instance, after the base
    ''' constructor and before the body of Sub New runs.
    ''' </summary>
    Private _Var_Table_Moddified As New Table_Moddified

    Private _Show As Boolean = True

    Private objClsHokm_CalrorioView As New ClsHokm_CalrorioView
    Private objClsTbOne As New ClsTbOne
    Private objClsTbTwo As New ClsTbTwo
    Private objClsTbThree As New ClsTbThree
    Private objClsTbFour As New ClsTbFour
    Private objClsTbVares_CalrorioView As New ClsTbVares_CalrorioView

    Private _FormState As ClsGlobal._state = ClsGlobal._state._None

    Private objTable_Error As New Table_Error

    Public _Automat As Boolean = True

    ''' <summary>
    ''' Public click flags, one Ok/Edit/Delete triple per group, all False on a fresh form.
    ''' </summary>
    Public _Click_btnOkHokm As Boolean = False
    Public _Click_BtnEdit_Hokm As Boolean = False
    Public _Click_BtnDelete_Hokm As Boolean = False
    Public _Click_btn36Ok As Boolean = False
    Public _Click_BtnEdit_36 As Boolean = False
    Public _Click_BtnDelete_36 As Boolean = False
    Public _Click_btn37Ok As Boolean = False
    Public _Click_BtnEdit_37 As Boolean = False
    Public _Click_BtnDelete_37 As Boolean = False
    Public _Click_btn38Ok As Boolean = False
    Public _Click_BtnEdit_38 As Boolean = False
    Public _Click_BtnDelete_38 As Boolean = False
    Public _Click_btn39Ok As Boolean = False
    Public _Click_BtnEdit_39 As Boolean = False
    Public _Click_BtnDelete_39 As Boolean = False
    Public _Click_btnVaresOk As Boolean = False
    Public _Click_BtnEdit_Vares As Boolean = False
    Public _Click_BtnDelete_Vares As Boolean = False


    ''' <summary>
    ''' Dim at class level declares Private fields in Visual Basic, so these behave like the Private
    ''' fields above.
    ''' </summary>
    Dim _wbr_Proccess As Int64 = 0
    Dim _wbr_Max_Proccess As Int64 = 0

    ''' <summary>
    ''' The wait form is created eagerly with every instance of this form, even if it is never
    ''' shown.
    ''' </summary>
    Dim objFrmWait As New FrmWait


    Dim _Cancel As Boolean = False
    Dim _Cancel_Proccess_Not_Compeleted As Boolean = False

    Private _record_TbOne_Without_Erfaghi As Integer = 0

    Dim _Msg_Wait As String = String.Empty
    Dim _Proccess_Wait As Integer = 0

    Private objWebBrowserReadyState As WebBrowserReadyState = WebBrowserReadyState.Uninitialized

    Public _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi

    Private _Loaded_page_License As Boolean = True

#End Region

    ''' <summary>
    ''' By the time InitializeComponent runs, every field above already holds its initial value.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not from finalization, and
            ' the Nothing check covers a form where the designer created no component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
