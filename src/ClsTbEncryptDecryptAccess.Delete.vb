' Deletes the Tb115 rows whose Col2176 equals the given serial, runs the statement through
' ClsDataBase for the chosen database type and path, and reports success as a Boolean.
Option Infer On
Partial Public Class ClsTbEncryptDecryptAccess

        ''' <summary> 
        ''' حذف اطلاعات جدول 115 بر اساس شماره سريال
        ''' </summary> 
        Public Function Delete(ByVal NSerial As Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
            Try
                Dim _DataBase As New ClsDataBase
                _DataBase._StrSql = " Delete From Tb115 Where Col2176  =  " & NSerial
                Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
            Catch ex As Exception
                ' Any exception is shown to the user in a message box and turned into a False
                ' result instead of being rethrown.
                MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
                Return False
            End Try
        End Function
End Class
