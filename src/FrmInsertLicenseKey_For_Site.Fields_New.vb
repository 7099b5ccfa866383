' Declares the form's public fields with their starting values, a constructor that builds the
' designer controls, and a Dispose override that releases the designer components before the base
' form.
Imports Janus.Windows.GridEX

Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public _Type_Data_Proccess As ClsGlobal._TypeData_Proccess = ClsGlobal._TypeData_Proccess._Key
    Public _Nserial As Long = -1
    Dim _Form_Loaded As Boolean = False
    Public _Default_Type_Descrypt As ClsGlobal._Type_Descrypt = ClsGlobal._Type_Descrypt._AscW

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the components throws.
        Try
            ' Components are released only when disposing is True, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
