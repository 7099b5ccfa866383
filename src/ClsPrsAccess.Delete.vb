' Removes rows of Tb22 by their Col170 key: one row in the default database, or every row whose
' key is outside a given list in a database chosen by type and path.
Imports misarel.ClsGlobal

Partial Public Class ClsPrsAccess
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _Clsdb As New ClsDataBase

        _Clsdb._StrSql = "Delete Tb22"
        _Clsdb._StrSql &= " Where Col170=@ID_TbPrs"

        _Clsdb._lstParameterName.Add("@ID_TbPrs")
        _Clsdb._lstParameterValue.Add(_Nserial)

        Return _Clsdb._ExecuteData()
    End Function
    Public Function _Delete_All_Transfer(ByVal _Nserial As List(Of Long), ByVal _strPath As String) As Boolean
        Dim _Clsdb As New ClsDataBase
        _Clsdb._StrSql = "Delete Tb22"
        ' An empty list adds no Where clause, so every row of Tb22 in that database is deleted.
        ' For keys 4 and 9 the trailing comma is dropped, giving "not in ( 4,9)".
        If _Nserial.Count > 0 Then
            _Clsdb._StrSql &= " Where Col170 not in ( "
            For i As Integer = 0 To _Nserial.Count - 1
                _Clsdb._StrSql &= _Nserial(i) & ","
            Next
            _Clsdb._StrSql = _Clsdb._StrSql.Remove(_Clsdb._StrSql.Length - 1, 1) & ")"
        End If
        Return _Clsdb._ExecuteData(_TypeDataBase.Transfer, _strPath)

    End Function
End Class
