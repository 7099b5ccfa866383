' Partial form class that holds the form's public and private state fields, each set to a starting
' value, and disposes its designer component container; construction runs InitializeComponent
' before anything else.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region " Var Const"
    Public _Var_TypeGhanon As ClsGlobal._TypeGhanon = ClsGlobal._TypeGhanon.Before70
    Public _Var_TypeBedehiKosor As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
    Public _Var_Jensiat As ClsGlobal._Jensiat = ClsGlobal._Jensiat.Mard


    Private _formLoad As Boolean = False
    Private objClsTbDBedehiKosorData As New ClsTbDBedehiKosorData
    ''' <summary>
    ''' The serial and id fields start at -1 rather than zero, as a value that differs from an
    ''' assigned one.
    ''' </summary>
    Public _Nserial As Long = -1
    Public _Id_Prs As Long = -1
    Public _Type_User As Integer = 0
    Public _Nserial_Hokm As Long = -1
    Public _Nserial_Hokm_Temp As Long = -1
    Public _Nserial_Temp As Long = -1
    Public _Show_FormInsert As Boolean = False
    Private _Calculator_Hokm As Boolean = True
    Private Enum _Stage
        One
        Two
    End Enum
    Private _Var_Stage As _Stage = _Stage.One
    Private _var_Type_Hokm_Calc As ClsGlobal._Selected_Hokm_For_Bedehi = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
    ''' <summary>
    ''' 0S is a Short literal that widens to Long, so the sum simply starts at 0.
    ''' </summary>
    Public _Sum_Hoghogh As Long = 0S
    Public _DtEjra As String = "1300/01/01"

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' The components container is disposed only on an explicit Dispose call (disposing
            ' True) and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
