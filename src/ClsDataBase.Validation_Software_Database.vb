' Checks whether SQL Server Compact can be used for the chosen database type by creating a compact
' connection and treating any exception as failure. A failure is reported to the user in a
' critical message box, and the function then returns False.
Partial Public Class ClsDataBase

    Public Shared Function _Validation_Software_Database(Optional ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _var_Path As String = "") As Boolean
        Dim _Result As Boolean = True
        Try
            Dim _odatabase As New ClsDataBase
            ' Network and Local_SqlExperss skip the check and return True, while None, the
            ' default, is checked.
            If Not (_var_TypeDataBase = ClsGlobal._TypeDataBase.Network) And Not (_var_TypeDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The connection is only constructed and never opened, so only an exception here
                ' marks the provider as unusable.
                Dim ConnectionCe As New System.Data.SqlServerCe.SqlCeConnection(_odatabase.GetConnectionString(_var_TypeDataBase, _var_Path, False))
            End If

        Catch ex As Exception
            ' The exception text is matched case-insensitively by lower-casing both sides.
            If ex.Message.ToLower = "Unable to load the native components of SQL Server Compact corresponding to the ADO.NET provider of version 8080. Install the correct version of SQL Server Compact. Refer to KB article 974247 for more details.".ToLower Then
                MsgBox("جهت پشتبانی از بانک اطلاعات نرم افزار نسخه معتبر را نصب ننموده اید." & vbNewLine & "نسبت به نصب نسخه معتبر اقدام فرمایید.", MsgBoxStyle.Critical, "خطا")
            Else
                MsgBox("جهت پشتبانی از بانک اطلاعات نرم افزار نسخه معتبر را نصب ننموده اید." & vbNewLine & "نسبت به نصب نسخه معتبر اقدام فرمایید.", MsgBoxStyle.Critical, "خطا")
            End If
            _Result = False
        End Try

        Return _Result
    End Function

End Class
