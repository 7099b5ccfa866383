''' <summary>
''' Builds parameterized SELECT, INSERT and UPDATE statements for table Tb36 from a
''' ClsTbYearsData.InfoTable. Each method creates its own ClsDataBase and fills its SQL text and its
''' paired parameter name and value lists in the same order. A zero _Status, a zero _ID_TbYears or
''' an empty _Name counts as not supplied and is left out. Searches AND-join the supplied fields,
''' inserts write only Col373 and Col374, and updates set those two columns on the row whose Col375
''' equals _ID_TbYears.
''' </summary>
Public Class ClsTbYearsAccess
    Public Function _Search(ByVal _info As ClsTbYearsData.InfoTable) As ClsTbYearsData
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = " Select " & ClsTbYearsData._GetSqlCommand() & " From Tb36"

        Dim strWhere As String = String.Empty
        Dim chkwhere As Boolean = False

        With _info
            ' Zero means no filter on Col373, so a status of 0 cannot be searched for; the same
            ' holds for _ID_TbYears below.
            If ._Status <> 0 Then
                chkwhere = True
                strWhere &= "Col373=@Col373"
                _ClsDataBase._lstParameterName.Add("@Col373")
                _ClsDataBase._lstParameterValue.Add(CStr(._Status))
            End If

            If ._Name <> String.Empty Then
                ' " and " is added only when an earlier condition exists, so the clause never
                ' begins with it.
                If chkwhere = True Then strWhere &= " and "
                chkwhere = True
                strWhere &= "Col374=@Col374"
                _ClsDataBase._lstParameterName.Add("@Col374")
                _ClsDataBase._lstParameterValue.Add(._Name)
            End If

            If ._ID_TbYears <> 0 Then
                If chkwhere = True Then strWhere &= " and "
                chkwhere = True
                strWhere &= "Col375=@Col375"
                _ClsDataBase._lstParameterName.Add("@Col375")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbYears))
            End If
        End With

        ' Without any supplied field, every row of Tb36 is read.
        If chkwhere = True Then
            _ClsDataBase._StrSql &= " Where " & strWhere
        End If

        ' Example: _Status 0, _Name "X" and _ID_TbYears 2 give " Where Col374=@Col374 and
        ' Col375=@Col375", with the values "X" and "2".
        Return _ClsDataBase._ReadData(New ClsTbYearsData, ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Insert(ByVal _info As ClsTbYearsData.InfoTable) As Long
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Insert Into Tb36 ( "

        Dim strcolumn As String = String.Empty
        Dim strvalue As String = String.Empty
        Dim chk As Boolean = False
        '------------------------------------------------------------ 
        With _info
            If ._Status <> 0 Then
                chk = True
                ' Col375 is never inserted. The first column assigns, and the second prefixes a
                ' comma only when the first was present.
                strcolumn = "Col373"
                strvalue = "@Col373"
                _ClsDataBase._lstParameterName.Add("@Col373")
                _ClsDataBase._lstParameterValue.Add(CStr(._Status))
            End If

            If ._Name <> String.Empty Then
                If chk = True Then
                    strcolumn &= ","
                    strvalue &= ","
                End If
                chk = True
                strcolumn &= "Col374"
                strvalue &= "@Col374"
                _ClsDataBase._lstParameterName.Add("@Col374")
                _ClsDataBase._lstParameterValue.Add(._Name)
            End If

        End With


        If chk = True Then
            ' Example: _Status 1 with an empty _Name gives "Insert Into Tb36 ( Col373 ) Values (
            ' @Col373)" with the value "1".
            _ClsDataBase._StrSql &= strcolumn & " ) Values ( " & strvalue & ")"
        End If

        ' The Long produced by _InsertData is passed straight back to the caller.
        Return _ClsDataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Update(ByVal _info As ClsTbYearsData.InfoTable) As Boolean
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Update Tb36 Set "

        Dim chkValue As Boolean = False

        With _info
            If ._Status <> 0 Then
                chkValue = True
                _ClsDataBase._StrSql &= "Col373=@Col373"
                _ClsDataBase._lstParameterName.Add("@Col373")
                _ClsDataBase._lstParameterValue.Add(CStr(._Status))
            End If

            If ._Name <> String.Empty Then
                If chkValue = True Then _ClsDataBase._StrSql &= ","
                chkValue = True
                _ClsDataBase._StrSql &= "Col374=@Col374"
                _ClsDataBase._lstParameterName.Add("@Col374")
                _ClsDataBase._lstParameterValue.Add(._Name)
            End If

            ' With neither field supplied, the method returns False and runs nothing; otherwise
            ' @Col375 is the last parameter added, whatever its value.
            If chkValue = True Then
                _ClsDataBase._StrSql &= " Where Col375=@Col375"
                _ClsDataBase._lstParameterName.Add("@Col375")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbYears))

                Return _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
        Return False
    End Function

End Class
