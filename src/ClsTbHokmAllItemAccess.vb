Imports misarel.ClsGlobal
Public Class ClsTbHokmAllItemAccess
    Public Function _Search(ByVal _info As ClsTbHokmAllItemData.infoTable) As ClsTbHokmAllItemData
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = " Select " & ClsTbHokmAllItemData._GetSqlCommand & " From Tb60"
        Dim strWhere As String = String.Empty
        Dim bl_Where As Boolean = False
        With _info
            If ._CodePardakht <> 0 Then
                bl_Where = True
                strWhere &= "Col660=@Col660"
                _DataBase._lstParameterName.Add("@Col660")
                _DataBase._lstParameterValue.Add(._CodePardakht)
            End If

            If ._SharhPardakht <> String.Empty Then
                ' bl_Where records whether an earlier condition was written, so the separator goes
                ' only between conditions and never before the first.
                If bl_Where = True Then
                    strWhere &= " and "
                End If
                bl_Where = True
                strWhere &= "Col668=@Col668"
                _DataBase._lstParameterName.Add("@Col668")
                _DataBase._lstParameterValue.Add(._SharhPardakht)
            End If

            If ._FiNew <> 0 Then
                If bl_Where = True Then
                    strWhere &= " and "
                End If
                bl_Where = True
                strWhere &= "Col662=@Col662"
                _DataBase._lstParameterName.Add("@Col662")
                _DataBase._lstParameterValue.Add(._FiNew)
            End If

            If ._ID_TbHokmAllItem <> 0 Then
                If bl_Where = True Then
                    strWhere &= " and "
                End If
                bl_Where = True
                strWhere &= "Col665=@Col665"
                _DataBase._lstParameterName.Add("@Col665")
                _DataBase._lstParameterValue.Add(._ID_TbHokmAllItem)
            End If

            If ._ID_TbHokmAll <> 0 Then
                If bl_Where = True Then
                    strWhere &= " and "
                End If
                bl_Where = True
                strWhere &= "Col664=@Col664"
                _DataBase._lstParameterName.Add("@Col664")
                _DataBase._lstParameterValue.Add(._ID_TbHokmAll)
            End If

        End With

        If bl_Where = True Then
            _DataBase._StrSql &= " Where " & strWhere
        End If
        ' The result comes back in a new ClsTbHokmAllItemData that _ReadData fills.
        Return _DataBase._ReadData(New ClsTbHokmAllItemData)
    End Function


    ''' <summary>
    ''' Lists only the set fields in both the column list and the values list, in the same order.
    ''' Col665 is never written here. A field left at zero or empty therefore cannot be inserted
    ''' with that value. The Long result is whatever _InsertData returns.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHokmAllItemData.infoTable) As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb60 ( "
        Dim strField As String = String.Empty
        Dim strValue As String = String.Empty
        Dim bl_Where As Boolean = False
        With _info
            If ._CodePardakht <> 0 Then
                bl_Where = True
                ' This is plain assignment rather than appending, which works because this is the
                ' first field checked and both strings are still empty.
                strField = "Col660"
                strValue = "@Col660"
                _DataBase._lstParameterName.Add("@Col660")
                _DataBase._lstParameterValue.Add(._CodePardakht)
            End If

            If ._SharhPardakht <> String.Empty Then
                If bl_Where = True Then
                    strField &= ","
                    strValue &= ","
                End If
                bl_Where = True
                strField &= "Col668"
                strValue &= "@Col668"
                _DataBase._lstParameterName.Add("@Col668")
                _DataBase._lstParameterValue.Add(._SharhPardakht)
            End If

            If ._FiNew <> 0 Then
                If bl_Where = True Then
                    strField &= ","
                    strValue &= ","
                End If
                bl_Where = True
                strField &= "Col662"
                strValue &= "@Col662"
                _DataBase._lstParameterName.Add("@Col662")
                _DataBase._lstParameterValue.Add(._FiNew)
            End If

            If ._ID_TbHokmAll <> 0 Then
                If bl_Where = True Then
                    strField &= ","
                    strValue &= ","
                End If
                bl_Where = True
                strField &= "Col664"
                strValue &= "@Col664"
                _DataBase._lstParameterName.Add("@Col664")
                _DataBase._lstParameterValue.Add(._ID_TbHokmAll)
            End If

        End With
        If bl_Where = True Then
            ' The column list and the values list are built side by side, so the column at each
            ' position matches its parameter. For example, only _FiNew and _ID_TbHokmAll set gives
            ' "(Col662,Col664) Values (@Col662,@Col664)".
            _DataBase._StrSql &= strField & " ) Values ( " & strValue & ")"
        End If
        Return _DataBase._InsertData()
    End Function

    ''' <summary>
    ''' Writes a Set entry only for each field that is set, so columns left at zero or empty keep
    ''' their stored values. The row to change is chosen by _ID_TbHokmAllItem against Col665. That
    ''' key is added last, after the Set parameters, which keeps the name and value lists aligned.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHokmAllItemData.infoTable) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb60 Set "
        Dim bl_Where As Boolean = False
        With _info
            If ._CodePardakht <> 0 Then
                bl_Where = True
                _DataBase._StrSql &= "Col660=@Col660"
                _DataBase._lstParameterName.Add("@Col660")
                _DataBase._lstParameterValue.Add(._CodePardakht)
            End If

            If ._SharhPardakht <> String.Empty Then
                If bl_Where = True Then
                    _DataBase._StrSql &= ","
                End If
                bl_Where = True
                _DataBase._StrSql &= "Col668=@Col668"
                _DataBase._lstParameterName.Add("@Col668")
                _DataBase._lstParameterValue.Add(._SharhPardakht)
            End If

            If ._FiNew <> 0 Then
                If bl_Where = True Then
                    _DataBase._StrSql &= ","
                End If
                bl_Where = True
                _DataBase._StrSql &= "Col662=@Col662"
                _DataBase._lstParameterName.Add("@Col662")
                _DataBase._lstParameterValue.Add(._FiNew)
            End If

            If ._ID_TbHokmAll <> 0 Then
                If bl_Where = True Then
                    _DataBase._StrSql &= ","
                End If
                bl_Where = True
                _DataBase._StrSql &= "Col664=@Col664"
                _DataBase._lstParameterName.Add("@Col664")
                _DataBase._lstParameterValue.Add(._ID_TbHokmAll)
            End If

            ' The statement runs only when at least one Set entry was written. Then the Boolean
            ' from _ExecuteData is returned.
            If bl_Where = True Then
                _DataBase._StrSql &= " Where Col665=@Col665"
                _DataBase._lstParameterName.Add("@Col665")
                _DataBase._lstParameterValue.Add(._ID_TbHokmAllItem)
                Return _DataBase._ExecuteData

            End If

        End With

    End Function


    ''' <summary>
    ''' Deletes the single row whose Col665 equals nserial.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb60"
        _DataBase._StrSql &= " Where Col665=@Col665"
        _DataBase._lstParameterName.Add("@Col665")
        _DataBase._lstParameterValue.Add(nserial)
        Return _DataBase._ExecuteData
    End Function
    ''' <summary>
    ''' Deletes every row whose Col664 equals nserial, which may be several rows or none.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb60"
        _DataBase._StrSql &= " Where Col664=@Col664"
        _DataBase._lstParameterName.Add("@Col664")
        _DataBase._lstParameterValue.Add(nserial)
        Return _DataBase._ExecuteData
    End Function
End Class
