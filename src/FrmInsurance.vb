' Designer-marked partial form that builds its controls in the constructor, exposes public ID and
' date fields with preset defaults, and releases its component container before the base form is
' disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtNFather As Janus.Windows.GridEX.EditControls.EditBox

    ''' <summary>
    ''' Both IDs start at -1 and keep that value unless a caller assigns them.
    ''' </summary>
    Public _Nserial_ID_TbPrs As Long = -1
    Public _Nserial_ID_TbInsurance As Long = -1
    Public _Dt_Ejra As String = String.Empty

    Private objDataTableKhata As DataTable = New DataTable("Khata")

    Public _Type_Faraiand As ClsGlobal._Faraiand = ClsGlobal._Faraiand.Demo

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base disposal even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal and when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
