' Drops each table named in a private list, one DROP TABLE statement per name, against the chosen
' database type.
Partial Public Class ClsTbHokmsAccess
    Private _lst_TablesTemp As New List(Of String)
 
    Public Sub _Clear_DataBase(ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase)
        Dim _clsDatabase As New ClsDataBase
        ' An empty list runs nothing; names are never removed, so calling again repeats every
        ' drop.
        For _Counter As Integer = 0 To _lst_TablesTemp.Count - 1
            _clsDatabase._StrSql = " Drop Table " & _lst_TablesTemp.Item(_Counter)
            _clsDatabase._ExecuteDatabase(_Var_TypeDatabase, "", False)
        Next
    End Sub
End Class
