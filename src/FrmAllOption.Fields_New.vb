Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public _Var_ViewItemForm As _ViewItemForm = _ViewItemForm._All
    ''' <summary>
    ''' Each current-row field starts at -1 until a row is chosen.
    ''' </summary>
    Dim _current_CodePardakht As Integer = -1
    Dim _current_Savabegh As Integer = -1
    Dim _current_HazineSafar As Integer = -1
    Dim _current_BedehiKosor As Integer = -1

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
            ' Runs in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
