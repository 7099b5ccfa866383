Partial Public Class ClsTbH580Access

    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _Obj As New ClsDataBase
        With _Obj
            ._StrSql = "Delete Tb69"
            ._StrSql &= " Where Col744=@ID_TbH580"
            ._lstParameterName.Add("@ID_TbH580")
            ._lstParameterValue.Add(CStr(_Nserial))
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With
    End Function

    Public Function _Delete_All_Transfer(ByVal _Nserial As List(Of Long), ByVal _strPath As String) As Boolean
        Dim _Obj As New ClsDataBase
        With _Obj
            ._StrSql = "Delete Tb69"
            ' Col746 is compared as stored, since _Insert with a named target writes plain values.
            ._StrSql &= " Where Col746 not in ( "
            For _Column As Integer = 0 To _Nserial.Count - 1
                ._StrSql &= "'" & CStr(_Nserial(_Column)) & "',"
            Next
            ' Drops the comma left after the last number, then closes the list; with no numbers every row is deleted.
            ._StrSql = If(_Nserial.Count = 0, "Delete Tb69", ._StrSql.Remove(._StrSql.Length - 1, 1) & ")")
            ' Runs against the transfer database file at _strPath.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
        End With
    End Function
End Class
