' Trims table Tb20 so that, for the current ClsGlobal._CurrentMantaghe value, each of fourteen
' Col106 codes keeps only its row with the largest Col108. _Alter_Key builds one DELETE per code
' in DB._StrSql and runs each one through the same ClsDataBase instance. The target database comes
' from the optional argument, or from ClsGlobal._Current_DataBase when that argument is None. The
' statements run in a fixed order, and the first failed execution ends the function with False, so
' later codes are not processed. Every statement after the first also removes all rows whose
' Col453 is NULL.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Alter"

    ''' <summary>
    ''' Returns True only if all fourteen DELETE executions report success. _strPath and the
    ''' database type are passed unchanged to every _ExecuteDatabase call, so all statements go to
    ''' the same target.
    ''' </summary>
    Public Function _Alter_Key(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                               Optional ByVal _strPath As String = "") As Boolean
        ' One ClsDataBase instance is reused: each block overwrites _StrSql with a fresh statement
        ' before it executes, so the blocks do not depend on each other's text.
        Dim DB As New ClsDataBase
        ' This initial True is overwritten by the first execution result. It only decides the
        ' return value if the code path changes so that nothing runs.
        _Alter_Key = True
        ' Example for the first statement: with Col106=57, a Col453 group holding Col108 values
        ' 10, 15 and 12 gives 15 from the subquery. Rows 10 and 12 are deleted and 15 survives. If
        ' two rows share the top Col108, both survive, because NOT IN tests values rather than
        ' rows.
        DB._StrSql = "Delete From Tb20 Where "
        ' TOP(1) with ORDER BY Col108 DESC picks the largest Col108 in the group. When the group
        ' is empty, the subquery returns no rows, but the outer Col106/Col453 filter also matches
        ' nothing, so nothing is deleted.
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 57
        DB._StrSql &= " And "
        ' _CurrentMantaghe is concatenated directly into the SQL text, so it must render as a
        ' valid literal for the Col453 column.
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc ) "
        ' The outer filter repeats the Col106 and Col453 conditions so the deletion stays inside
        ' the same group the subquery ranked. Without them, rows of every other code would fall
        ' outside the kept set and be removed.
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 57
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        ' IIf evaluates both branches and returns Object, and the result is passed on as the
        ' database type. A None argument falls back to the global current database.
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' No transaction is opened here, so a failure leaves the deletions that earlier statements
        ' already executed in place.
        If _Alter_Key = False Then Exit Function

        ' From here on, the group conditions sit inside parentheses so that the trailing OR
        ' applies to the whole group test rather than only to its last condition.
        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 54
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 54
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        ' The OR branch deletes every Col453 NULL row regardless of Col106. After the first such
        ' statement succeeds, the later repetitions normally find no NULL rows left.
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        ' Same pattern with code 55: keep the highest Col108 for Col106=55 in the current Col453
        ' group, and drop NULL-Col453 rows.
        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 55
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 55
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        ' Each remaining block differs only in the Col106 code written twice, once in the subquery
        ' and once in the outer filter. Both occurrences must match, or the kept row would be
        ' chosen from a different group than the one being deleted.
        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 56
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 56
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 29
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 29
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        ' Execution order is 57, 54, 55, 56, 29, 25, 28, 24, 48, 58, 47, 43, 44, 52. A failure at
        ' any step skips every code after it.
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 25
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 25
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 28
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 28
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 24
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 24
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 48
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 48
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        ' Code 58 follows the same keep-the-largest-Col108 rule. Groups with a single row are
        ' untouched because that row is its own top result.
        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 58
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 58
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 47
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 47
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 43
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 43
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        ' When adding or changing a code, copy a full block, including the execute call and the
        ' early exit, so that failure handling stays uniform.
        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 44
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 44
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Alter_Key = False Then Exit Function

        DB._StrSql = "Delete From Tb20 Where ("
        DB._StrSql &= "Col108 Not in ( Select top(1) "
        DB._StrSql &= "Col108 From Tb20 Where "
        DB._StrSql &= "Col106=" & 52
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " order by Col108 Desc )"
        DB._StrSql &= " And "
        DB._StrSql &= "Col106=" & 52
        DB._StrSql &= " And "
        DB._StrSql &= "Col453=" & ClsGlobal._CurrentMantaghe
        DB._StrSql &= " ) or "
        DB._StrSql &= "Col453 IS NULL "
        _Alter_Key = DB._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, _
                      ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' The last check matters only for the early exit. When execution reaches the Return below,
        ' every statement has succeeded.
        If _Alter_Key = False Then Exit Function

        ' Reaching this point means all fourteen executions returned True, so this always returns
        ' True.
        Return _Alter_Key
    End Function

#End Region

End Class
