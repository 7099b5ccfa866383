' Drops every table named in the temporary-table list, sending one Drop Table statement per name
' through a single ClsDataBase instance.
Partial Public Class ClsTbInputDetailAllHokmAccess
    Dim _lst_Tables_Temp As New List(Of String)
    Public Sub _Clear_DataBase(ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase)
        Dim _Cls_DB As New ClsDataBase
        ' An empty list sends no statements, and the names stay in the list afterwards.
        For _NumTable As Integer = 0 To _lst_Tables_Temp.Count - 1 Step 1
            _Cls_DB._StrSql = " Drop Table " & _lst_Tables_Temp(_NumTable)
            _Cls_DB._ExecuteDatabase(_Var_TypeDatabase, "", False)
        Next
    End Sub
End Class
