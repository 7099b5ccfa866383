''' <summary>
''' Builds parameterized SQL statements against table Tb48 from the fields of a
''' ClsTbVahedData.InfoTable, and each call hands its statement to a fresh ClsDataBase. Each method
''' treats a zero number or an empty string as "not supplied" and includes only the fields that were
''' supplied. For each included field, the placeholder name and its value are pushed onto
''' _lstParameterName and _lstParameterValue at the same position, so the two lists stay paired.
''' _Search turns supplied fields into AND-joined conditions, _Insert turns them into a column list
''' with a matching placeholder list, and _Update turns them into a SET list keyed on Col411.
''' Numeric fields are passed as strings through CStr.
''' </summary>
Public Class ClsTbVahedAccess
    Public Function _Search(ByVal _info As ClsTbVahedData.InfoTable) As ClsTbVahedData
        Dim _ClsDataBase As New ClsDataBase
        ' The selected columns come from ClsTbVahedData._GetSqlCommand, and any WHERE clause is
        ' appended after this base text.
        _ClsDataBase._StrSql = " Select " & ClsTbVahedData._GetSqlCommand() & " From Tb48"

        Dim strWhere As String = String.Empty
        ' Set once the first condition is written, so later conditions put " and " only between
        ' conditions and never before the first.
        Dim chkwhere As Boolean = False

        With _info
            ' A zero here means no filter on Col409, so rows whose Col409 is 0 cannot be selected
            ' through this field; the same holds for the other numeric fields below.
            If ._CodeVahed <> 0 Then
                chkwhere = True
                strWhere &= "Col409=@Col409"
                _ClsDataBase._lstParameterName.Add("@Col409")
                _ClsDataBase._lstParameterValue.Add(CStr(._CodeVahed))
            End If

            If ._NameVahed <> String.Empty Then
                If chkwhere = True Then strWhere &= " and "
                chkwhere = True
                strWhere &= "Col410=@Col410"
                _ClsDataBase._lstParameterName.Add("@Col410")
                _ClsDataBase._lstParameterValue.Add(._NameVahed)
            End If

            If ._ID_TbMantagh <> 0 Then
                If chkwhere = True Then strWhere &= " and "
                chkwhere = True
                strWhere &= "Col414=@Col414"
                _ClsDataBase._lstParameterName.Add("@Col414")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbMantagh))
            End If

            If ._ID_TbVahed <> 0 Then
                If chkwhere = True Then strWhere &= " and "
                chkwhere = True
                strWhere &= "Col411=@Col411"
                _ClsDataBase._lstParameterName.Add("@Col411")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbVahed))
            End If
        End With

        ' When no field was supplied, the query has no WHERE clause and reads every row of Tb48.
        If chkwhere = True Then
            _ClsDataBase._StrSql &= " Where " & strWhere
        End If

        ' Example: _CodeVahed 5, empty _NameVahed, _ID_TbMantagh 3 and _ID_TbVahed 0 give " Where
        ' Col409=@Col409 and Col414=@Col414", with the values "5" and "3" in that order.
        Return _ClsDataBase._ReadData(New ClsTbVahedData, ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Insert(ByVal _info As ClsTbVahedData.InfoTable) As Long
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Insert Into Tb48 ( "

        Dim strcolumn As String = String.Empty
        Dim strvalue As String = String.Empty
        Dim chk As Boolean = False
        '------------------------------------------------------------ 
        With _info
            ' Only Col409, Col410 and Col414 can be written here, and _ID_TbVahed is not part of
            ' the insert.
            If ._CodeVahed <> 0 Then
                chk = True
                ' The first supplied field assigns rather than appends, and chk then tells each
                ' later field to prefix a comma to both the column list and the placeholder list.
                strcolumn = "Col409"
                strvalue = "@Col409"
                _ClsDataBase._lstParameterName.Add("@Col409")
                _ClsDataBase._lstParameterValue.Add(CStr(._CodeVahed))
            End If

            If ._NameVahed <> String.Empty Then
                If chk = True Then
                    strcolumn &= ","
                    strvalue &= ","
                End If
                chk = True
                strcolumn &= "Col410"
                strvalue &= "@Col410"
                _ClsDataBase._lstParameterName.Add("@Col410")
                _ClsDataBase._lstParameterValue.Add(._NameVahed)
            End If

            If ._ID_TbMantagh <> 0 Then
                If chk = True Then
                    strcolumn &= ","
                    strvalue &= ","
                End If
                chk = True
                strcolumn &= "Col414"
                strvalue &= "@Col414"
                _ClsDataBase._lstParameterName.Add("@Col414")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbMantagh))
            End If

        End With


        If chk = True Then
            ' Example: _CodeVahed 7 and _NameVahed "A" give "Insert Into Tb48 ( Col409,Col410 )
            ' Values ( @Col409,@Col410)".
            _ClsDataBase._StrSql &= strcolumn & " ) Values ( " & strvalue & ")"
        End If

        Return _ClsDataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Update(ByVal _info As ClsTbVahedData.InfoTable) As Boolean
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Update Tb48 Set "

        Dim chkValue As Boolean = False

        With _info
            If ._CodeVahed <> 0 Then
                chkValue = True
                _ClsDataBase._StrSql &= "Col409=@Col409"
                _ClsDataBase._lstParameterName.Add("@Col409")
                _ClsDataBase._lstParameterValue.Add(CStr(._CodeVahed))
            End If

            If ._NameVahed <> String.Empty Then
                ' The comma goes only between assignments, so the SET list never starts with one.
                If chkValue = True Then _ClsDataBase._StrSql &= ","
                chkValue = True
                _ClsDataBase._StrSql &= "Col410=@Col410"
                _ClsDataBase._lstParameterName.Add("@Col410")
                _ClsDataBase._lstParameterValue.Add(._NameVahed)
            End If

            If ._ID_TbMantagh <> 0 Then
                If chkValue = True Then _ClsDataBase._StrSql &= ","
                chkValue = True
                _ClsDataBase._StrSql &= "Col414=@Col414"
                _ClsDataBase._lstParameterName.Add("@Col414")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbMantagh))
            End If

            ' If none of the three fields was supplied, nothing is executed and the method returns
            ' False.
            If chkValue = True Then
                ' The key condition is added after the SET fields, so @Col411 is always the last
                ' parameter. It is added whatever its value, including 0.
                _ClsDataBase._StrSql &= " Where Col411=@Col411"
                _ClsDataBase._lstParameterName.Add("@Col411")
                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbVahed))

                Return _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
        Return False
    End Function

End Class
