''' <summary>
''' One row of ClsPrintAllFormView. The field names are the view's column names, and the
''' access classes read them with NameOf.
''' </summary>
Public Class ClsPrintAllForm
    Public ID_ClsPrintAllForm As Long = 0
    Public ID_ClsPrintAllForm_Transfer As Long = 0
    Public ID_Edit As Long = 0
    Public Type_Event As Integer = 0
    Public Type_Sub As Integer = 0
    Public dtEjra As String = String.Empty
    Public DtRegister As String = String.Empty
    Public DtEnd As String = String.Empty
    Public GorohErfaghi As Integer = 0
    Public GorohTashvighi As Integer = 0
    Public CodeMSodor_Calrorio As Long = 0
    Public CodeMadrak_Calrorio As Long = 0
    Public CodePost_Calrorio As Long = 0
    Public CodeReshtehMadrak_Calrorio As Long = 0
End Class
