' Declares the designer-generated part of a Windows Forms dialog, with public fields that callers
' can set before showing it. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before the base form.
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmStageFormFiveOne
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both serial fields start at -1 until a caller assigns them.
    ''' </summary>
    Public _Nserial_TbPrs As Long = -1
    Public _NSerial_TbHeaderFormFiveOne As Long = -1
    Dim _New_Nserial As Boolean = False
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
    Public _Status_TbHeaderFormFiveOne As ClsGlobal._StateHokm = ClsGlobal._StateHokm._Pish
    Public _Type_FormFiveOne As ClsGlobal._Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati
    Public _Str_sn As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
