' Holds the designer half of the form: public state fields with preset defaults that code outside
' the form can read or set, two private counters starting at zero, a constructor that builds the
' controls through InitializeComponent, and disposal of the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public _Sn As Int64 = 0
    Public _Nserial_HBedehiKosor As Int64 = -1
    Public _Nserial_Prs As Int64 = -1
    Public _Type_User As Integer = 0
    Public _ID_Mantaghe As Integer = 0
    Public _DtEjra As String = String.Empty
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._Pish
    Public _Var_TypeBedehiKosor As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
    Public _DtStart As String = String.Empty
    Private _max_Try_To_Calc_Bedhi As Integer = 0
    Private _max_Try_Load_Hokm As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer adds no components, so it is checked
            ' first; when disposing is False, it is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
