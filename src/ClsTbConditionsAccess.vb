' Builds parameterized SQL against Tb28 and hands it to ClsDataBase, whose results each method
' returns. Each method makes its own ClsDataBase, writes the SQL text into _StrSql, and fills
' _lstParameterName and _lstParameterValue side by side. The search, insert and update methods
' take an InfoTable and treat each nonzero field as "use this column" and each zero field as "skip
' it". So no method can store, match or set a value of zero in these columns.
Imports misarel.ClsGlobal
Public Class ClsTbConditionsAccess
#Region "Method"
    ''' <summary>
    ''' Zero fields add no condition, so an empty InfoTable returns all of Tb28. The read always
    ''' goes to the default database, as no database type or path can be passed in.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbConditionsdata.InfoTable) As ClsTbConditionsdata
        Dim _ClsDb As New ClsDataBase
        ' _GetSqlCommand supplies the select list, so the column order of the read matches what
        ' ClsTbConditionsdata expects.
        _ClsDb._StrSql = " Select " & ClsTbConditionsdata._GetSqlCommand & " From Tb28"
        Dim _strWher As String = String.Empty
        ' _Tedad records whether a condition has already been written, so that " and " goes only
        ' between conditions and never before the first one.
        Dim _Tedad As Boolean = False
        With _info
            If ._Type <> 0 Then
                _Tedad = True
                _strWher &= "Col230=@Col230"

                ' Each name is added right before its value, so entry i of both lists belongs to
                ' the same placeholder.
                _ClsDb._lstParameterName.Add("@Col230")
                _ClsDb._lstParameterValue.Add(._Type)
            End If
            ' For example, Type=3, Value=0, TypeAlert=5 and Id_TbConditions=0 give "Col230=@Col230
            ' and Col232=@Col232" with @Col230=3 and @Col232=5.
            If ._Value <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Col231=@Col231"

                _ClsDb._lstParameterName.Add("@Col231")
                _ClsDb._lstParameterValue.Add(._Value)
            End If
            If ._TypeAlert <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Col232=@Col232"

                _ClsDb._lstParameterName.Add("@Col232")
                _ClsDb._lstParameterValue.Add(._TypeAlert)
            End If
            ' Unlike in the insert, Col233 can be a filter here, so a lookup by id alone matches
            ' only that id.
            If ._Id_TbConditions <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Col233=@Col233"

                _ClsDb._lstParameterName.Add("@Col233")
                _ClsDb._lstParameterValue.Add(._Id_TbConditions)
            End If

            If _Tedad = True Then
                _ClsDb._StrSql &= " Where " & _strWher
            End If
        End With
        Return _ClsDb._ReadData(New ClsTbConditionsdata, ClsGlobal._TypeDataBase.None, "")
    End Function

    ''' <summary>
    ''' Only Type, Value and TypeAlert are written, each only when nonzero, and Id_TbConditions is
    ''' never part of the insert. The Long result is whatever _InsertData returns.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbConditionsdata.InfoTable) As Long
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = "Insert Into Tb28 ( "
        Dim _stField As String = String.Empty
        Dim _StrValue As String = String.Empty
        Dim _Tedad As Boolean = False
        With _info
            If ._Type <> 0 Then
                _Tedad = True
                ' The first field assigns rather than appends, since both lists are still empty
                ' here.
                _stField = "Col230"
                _StrValue = "@Col230"

                _ClsDb._lstParameterName.Add("@Col230")
                _ClsDb._lstParameterValue.Add(._Type)
            End If
            ' The comma goes before a field only when one is already listed, so both lists stay in
            ' step. For example, Type=2, Value=0, TypeAlert=4 gives "( Col230,Col232 ) Values (
            ' @Col230,@Col232)".
            If ._Value <> 0 Then
                If _Tedad = True Then
                    _stField &= ","
                    _StrValue &= ","
                End If
                _Tedad = True
                _stField &= "Col231"
                _StrValue &= "@Col231"

                _ClsDb._lstParameterName.Add("@Col231")
                _ClsDb._lstParameterValue.Add(._Value)
            End If
            If ._TypeAlert <> 0 Then
                If _Tedad = True Then
                    _stField &= ","
                    _StrValue &= ","
                End If
                _Tedad = True
                _stField &= "Col232"
                _StrValue &= "@Col232"

                _ClsDb._lstParameterName.Add("@Col232")
                _ClsDb._lstParameterValue.Add(._TypeAlert)
            End If

            If _Tedad = True Then
                _ClsDb._StrSql &= _stField & " ) Values ( " _
                        & _StrValue & ")"
            End If
        End With
        Return _ClsDb._InsertData()
    End Function

    ''' <summary>
    ''' Columns whose value is zero keep their stored value; the row is chosen by Col233.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbConditionsdata.InfoTable) As Boolean
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = "Update Tb28 Set "
        Dim _Tedad As Boolean = False
        With _info
            If ._Type <> 0 Then
                _Tedad = True
                ' The assignments are appended straight to _StrSql, with commas between them as in
                ' the insert.
                _ClsDb._StrSql &= "Col230=@Col230"

                _ClsDb._lstParameterName.Add("@Col230")
                _ClsDb._lstParameterValue.Add(._Type)
            End If
            If ._Value <> 0 Then
                If _Tedad = True Then
                    _ClsDb._StrSql &= ","
                End If
                _Tedad = True
                _ClsDb._StrSql &= "Col231=@Col231"

                _ClsDb._lstParameterName.Add("@Col231")
                _ClsDb._lstParameterValue.Add(._Value)
            End If
            If ._TypeAlert <> 0 Then
                If _Tedad = True Then
                    _ClsDb._StrSql &= ","
                End If
                _Tedad = True
                _ClsDb._StrSql &= "Col232=@Col232"

                _ClsDb._lstParameterName.Add("@Col232")
                _ClsDb._lstParameterValue.Add(._TypeAlert)
            End If

            ' The Where clause and the command exist only when a column was set; otherwise nothing
            ' runs and the function returns False, the default value of its Boolean result.
            If _Tedad = True Then
                ' Id_TbConditions is bound even when it is zero, so an InfoTable with no id
                ' updates only rows whose Col233 is zero. For example, Value=7 alone gives "Update
                ' Tb28 Set Col231=@Col231 Where Col233=@Col233".
                _ClsDb._StrSql &= " Where Col233=@Col233"

                _ClsDb._lstParameterName.Add("@Col233")
                _ClsDb._lstParameterValue.Add(._Id_TbConditions)

                Return _ClsDb._ExecuteData()
            End If
        End With
    End Function

    ''' <summary>
    ''' Removes the condition rows whose Col233 equals Nserial.
    ''' </summary>
    Public Function _Delete(ByVal Nserial As Long) As Boolean
        Dim _ClsDb As New ClsDataBase

        ' Nserial travels as the @Col233 parameter rather than as SQL text, so its value cannot
        ' change the statement.
        _ClsDb._StrSql = "Delete From Tb28 where "
        _ClsDb._StrSql &= "Col233=@Col233"

        _ClsDb._lstParameterName.Add("@Col233")
        _ClsDb._lstParameterValue.Add(Nserial)

        Return _ClsDb._ExecuteData()
    End Function

    Public Function _DeleteAll() As Boolean
        Dim _ClsDb As New ClsDataBase

        ' No Where clause, so every row of Tb28 is removed.
        _ClsDb._StrSql = "Delete From Tb28"

        ' The Boolean comes straight from _ExecuteData, just as in _Delete and _Update.
        Return _ClsDb._ExecuteData()
    End Function
#End Region
End Class
