' Builds and runs one parameterized SQL query that filters person rows from Tb22 and rows from
' Tb34, each in its own derived table, then inner-joins the two on the person id and reads the
' result through a ClsOkHokmView. A field of the info argument adds a condition only when it is
' non-empty or non-zero. Each added condition pushes its parameter name and value onto two
' parallel lists of the command, in the same order. The current database type chooses between two
' copies of the same logic: one wraps selected columns and conditions in DecryptByPassPhrase, and
' the other compares columns directly.
Partial Public Class ClsTbHokmsAccess
    'کوئری بر اساس نام و نام خانوادگی (بر اساس جدول اشخاص)
    Public Function _SearchView_OkHokm(ByVal _info As ClsOkHokmView.infoTable) As ClsOkHokmView
        ' The command object collects the SQL text and the parallel parameter name and value lists
        ' until _ReadData runs it at the end.
        Dim cmd As New ClsDataBase
        ' The outer select only names the view columns; the parenthesis opened here is closed just
        ' before the first derived-table alias, Tb22.
        cmd._StrSql = " Select " & ClsOkHokmView._GetSqlCommand & " From ( "
        ' _Where is reused for both derived tables and is reset to empty after each one is written
        ' into the SQL.
        Dim _Where As String = String.Empty
        With _info
            ' Network and Local_SqlExperss databases read these columns through
            ' DecryptByPassPhrase, so this branch asks the helper methods for decrypting select
            ' lists and conditions; every other database type takes the plain branch below.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                cmd._StrSql += " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                If _info._Code <> String.Empty Then
                    ' The first condition needs no leading " and ". Each later one adds it only
                    ' when _Where already holds text, so the conditions stay correctly joined for
                    ' any subset of fields that is set.
                    _Where += _GetString_DecryptByPassPhrase("Tb22.Col135", "Col135", _TypeItem._Select_Condition)
                    ' The name and value are added together so the two lists stay aligned by
                    ' index; every filter repeats this pairing.
                    cmd._lstParameterName.Add("@Col135")
                    cmd._lstParameterValue.Add(_info._Code)
                End If
                If _info._Name <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb22.Col136", "Col136", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@Col136")
                    cmd._lstParameterValue.Add(_info._Name)
                End If
                If _info._Family <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb22.Col137", "Col137", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@Col137")
                    cmd._lstParameterValue.Add(_info._Family)
                End If
                ' Zero means no person-id filter; the same id is tested against Tb22.Col170 here
                ' and against Tb34.Col365 further down.
                If _info._Id_TbPrs <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col170=@ID_TbPrs"
                    cmd._lstParameterName.Add("@Id_TbPrs")
                    cmd._lstParameterValue.Add(_info._Id_TbPrs)
                End If

                ' When no person filter is set, no where clause is written and the derived table
                ' returns all rows of Tb22.
                cmd._StrSql += IIf(_Where <> String.Empty, " where ", "") + _Where
                _Where = String.Empty
                cmd._StrSql += ") as Tb22 inner join ("
                ' The select list for Tb34 comes from ClsTbHokms in the same decrypting mode as
                ' the person list.
                cmd._StrSql += " select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb34"
                If _info._Sharh <> String.Empty Then
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col360", "Sharh", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@Sharh")
                    cmd._lstParameterValue.Add(_info._Sharh)
                End If
                If _info._Id_TbHokms <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col364", "Id_TbHokms", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@Id_TbHokms")
                    cmd._lstParameterValue.Add(_info._Id_TbHokms)
                End If
                If _info._DtEjra <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col332", "DtEjra", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@DtEjra")
                    cmd._lstParameterValue.Add(_info._DtEjra)
                End If
                If _info._ID_Edit <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col363", "ID_Edit", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@ID_Edit")
                    cmd._lstParameterValue.Add(_info._ID_Edit)
                End If
                If _info._TypeHokm <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col345", "TypeHokm", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@TypeHokm")
                    cmd._lstParameterValue.Add(_info._TypeHokm)
                End If
                If _info._State <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col347", "State", _TypeItem._Select_Condition)
                    cmd._lstParameterName.Add("@State")
                    cmd._lstParameterValue.Add(_info._State)
                End If
                ' No parameter is added here because @Id_TbPrs was already added in the Tb22
                ' section, and that one value serves both conditions.
                If _info._Id_TbPrs <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += _GetString_DecryptByPassPhrase("Tb34.Col365", "Id_TbPrs", _TypeItem._Select_Condition)
                End If

                ' This condition is always appended, so the Tb34 derived table always has a where
                ' clause, and rows whose Col345 equals 999 are always excluded.
                _Where += IIf(_Where <> String.Empty, " and ", "")
                ' The stored value is decrypted with ClsDataBase._Keys and converted to nvarchar
                ' before it is compared with 999.
                _Where = _Where & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col345))<>" & 999
                cmd._StrSql += IIf(_Where <> String.Empty, " where ", "") + _Where
                _Where = String.Empty
                ' The inner join keeps only persons that have at least one matching Tb34 row, and
                ' only Tb34 rows whose person passed the Tb22 filters.
                cmd._StrSql += ") as Tb34 on "
                cmd._StrSql += "Tb22.ID_TbPrs"
                cmd._StrSql += "=Tb34.Id_TbPrs"
            Else
                ' This branch has the same structure as the one above, but columns are selected by
                ' caption and compared as they are stored.
                cmd._StrSql += " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                If _info._Code <> String.Empty Then
                    _Where += "Tb22.Col135=@Col135"
                    cmd._lstParameterName.Add("@Col135")
                    cmd._lstParameterValue.Add(_info._Code)
                End If
                If _info._Name <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col136=@Col136"
                    cmd._lstParameterName.Add("@Col136")
                    cmd._lstParameterValue.Add(_info._Name)
                End If
                If _info._Family <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col137=@Col137"
                    cmd._lstParameterName.Add("@Col137")
                    cmd._lstParameterValue.Add(_info._Family)
                End If
                If _info._Id_TbPrs <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col170=@ID_TbPrs"
                    cmd._lstParameterName.Add("@Id_TbPrs")
                    cmd._lstParameterValue.Add(_info._Id_TbPrs)
                End If

                ' Example: with only _Name set and _Id_TbPrs = 5, this appends " where
                ' Tb22.Col136=@Col136 and Tb22.Col170=@ID_TbPrs", and the lists hold @Col136 then
                ' @Id_TbPrs, with their values in that order.
                cmd._StrSql += IIf(_Where <> String.Empty, " where ", "") + _Where
                _Where = String.Empty
                cmd._StrSql += ") as Tb22 inner join ("
                cmd._StrSql += " select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb34"
                If _info._Sharh <> String.Empty Then
                    ' _Where was just reset, so this IIf adds nothing for the first Tb34
                    ' condition.
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col360=@Sharh"
                    cmd._lstParameterName.Add("@Sharh")
                    cmd._lstParameterValue.Add(_info._Sharh)
                End If
                If _info._Id_TbHokms <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col364=@Id_TbHokms"
                    cmd._lstParameterName.Add("@Id_TbHokms")
                    cmd._lstParameterValue.Add(_info._Id_TbHokms)
                End If
                If _info._DtEjra <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col332=@DtEjra"
                    cmd._lstParameterName.Add("@DtEjra")
                    cmd._lstParameterValue.Add(_info._DtEjra)
                End If
                If _info._ID_Edit <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col363=@ID_Edit"
                    cmd._lstParameterName.Add("@ID_Edit")
                    cmd._lstParameterValue.Add(_info._ID_Edit)
                End If
                If _info._TypeHokm <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col345=@TypeHokm"
                    cmd._lstParameterName.Add("@TypeHokm")
                    cmd._lstParameterValue.Add(_info._TypeHokm)
                End If
                If _info._State <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col347=@State"
                    cmd._lstParameterName.Add("@State")
                    cmd._lstParameterValue.Add(_info._State)
                End If
                ' This reuses the @Id_TbPrs parameter already added for Tb22; with _Id_TbPrs = 5
                ' and no other Tb34 field set, the Tb34 where clause becomes
                ' "Tb34.Col365=@Id_TbPrs and Col345<>999".
                If _info._Id_TbPrs <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb34.Col365=@Id_TbPrs"
                End If

                _Where += IIf(_Where <> String.Empty, " and ", "")
                ' The number is concatenated as text, giving "Col345<>999" after any earlier
                ' conditions.
                _Where = _Where & "Col345" & "<>" & 999
                cmd._StrSql += IIf(_Where <> String.Empty, " where ", "") + _Where
                _Where = String.Empty
                ' Closing the second derived table and adding the on clause completes the
                ' statement; no further text is appended.
                cmd._StrSql += ") as Tb34 on "
                cmd._StrSql += "Tb22.ID_TbPrs"
                cmd._StrSql += "=Tb34.Id_TbPrs"
            End If

        End With
        ' _ReadData runs the finished SQL with the collected parameters and receives a new
        ' ClsOkHokmView instance, and its result is returned.
        Return cmd._ReadData(New ClsOkHokmView)
    End Function

End Class
