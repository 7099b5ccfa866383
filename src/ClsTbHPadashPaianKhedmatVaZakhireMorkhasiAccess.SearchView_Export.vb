' Builds and runs an export query that lists Tb117 rows joined to their person rows in Tb22 and to
' bank names, filtered by the options in the passed InfoTable. The SQL accumulates in one
' ClsDataBase instance's _StrSql, while parameter names and values go into its two parallel lists,
' and everything is handed to _ReadData at the end. Two branches build the same query shape. For
' network or local SQL Express databases, every column is read through DecryptByPassPhrase with
' ClsDataBase._Keys; otherwise the columns are used directly. The bank join is appended after
' either branch, and any error is shown in a message box and yields an empty view.
Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
#Region "SearchView_Export"
    Public Function SearchView_Export(ByVal InfoClsTbHPadashPaianKhedmatVaZakhireMorkhasiView As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable) As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView
        Try
            With InfoClsTbHPadashPaianKhedmatVaZakhireMorkhasiView
                Dim Str_Where As String = String.Empty
                Dim _ClsDataBase As New ClsDataBase
                ' Network and Local_SqlExperss read stored columns through DecryptByPassPhrase;
                ' every other database type takes the Else branch with plain column names.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The Tb117 subquery is started here without its opening parenthesis; the
                    ' "from ( " that opens it is put in front only after the whole inner text is
                    ' built, further down.
                    _ClsDataBase._StrSql &= "  select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb117"
                    ' _Type_Selected picks the date column the range is tested on: Col2342 for
                    ' _Dt_Ejra, Col2347 for _Dt_Sodor. Any other value adds no date condition.
                    If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                        ' The date range applies only when _Start is filled in, its upper bound only
                        ' when _End is too.
                        If ._Start <> String.Empty Then
                            If Str_Where <> String.Empty Then Str_Where &= " and "
                            ' The substrings take characters 1-4, 6-7 and 9-10 of a date text such
                            ' as "2021/05/03" and combine them as 2021*10000 + 5*100 + 3 =
                            ' 20210503, so the range test becomes a plain numeric comparison.
                            Str_Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 1 , 4 )* 10000 + "
                            Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 6 , 2 ) * 100 + "
                            Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 9 , 2 ) "
                            ' Val reads only leading digits, so _Start must already be in the same
                            ' eight-digit form, e.g. "20210503". Val("2021/05/03") would give
                            ' 2021.
                            Str_Where &= "  >= " & Val(._Start)
                            If ._End <> String.Empty Then
                                Str_Where &= " and "
                                Str_Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 1 , 4 )* 10000 + "
                                Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 6 , 2 ) * 100 + "
                                Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2342)), 9 , 2 ) "
                                Str_Where &= "  <= " & Val(._End)
                            End If
                        End If
                    ElseIf ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                        If ._Start <> String.Empty Then
                            If Str_Where <> String.Empty Then Str_Where &= " and "
                            Str_Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 1 , 4 )* 10000 + "
                            Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 6 , 2 ) * 100 + "
                            Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 9 , 2 ) "
                            Str_Where &= "  >= " & Val(._Start)
                            If ._End <> String.Empty Then
                                Str_Where &= " and "
                                Str_Where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 1 , 4 )* 10000 + "
                                Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 6 , 2 ) * 100 + "
                                Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2347)), 9 , 2 ) "
                                Str_Where &= "  <= " & Val(._End)
                            End If
                        End If
                    End If
                    ' A zero _ID_TbPrs means no person filter, both here and in the Tb22 subquery
                    ' below.
                    If ._ID_TbPrs <> 0 Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= _GetString_DecryptByPassPhrase("Col2385", "ID_TbPrs", _TypeItem._Select_Condition)
                        ' @ID_TbPrs is registered only here, yet the Tb22 subquery below refers to
                        ' it as well. That later condition must reuse this entry and not add a
                        ' second one.
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' _None leaves the status unfiltered; any other value is passed through CStr
                    ' and bound as @Status_TbHPadashPaianKhedmatVaZakhireMorkhasi.
                    If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._StateHokm._None Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= _GetString_DecryptByPassPhrase("Col2350", "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                        _ClsDataBase._lstParameterValue.Add(CStr(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                    End If
                    ' _Logged keeps rows whose Col2317 has a value, and _No_Logged keeps rows
                    ' where it is null. Any other Selection value adds no condition.
                    If ._Selection = _Selection_Log._Logged Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2317)) is not null"
                    ElseIf ._Selection = _Selection_Log._No_Logged Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2317)) is  null"
                    End If
                    ' A WHERE clause is written only when at least one condition was collected, so
                    ' an empty InfoTable returns every Tb117 row.
                    If Not Str_Where = String.Empty Then _ClsDataBase._StrSql &= " where " & Str_Where
                    ' Cleared so the Tb22 subquery starts with its own conditions instead of
                    ' inheriting those of Tb117.
                    Str_Where = String.Empty
                    ' The alias Tb117 is what the join on ID_TbPrs below refers to.
                    _ClsDataBase._StrSql &= " ) as  Tb117"
                    _ClsDataBase._StrSql &= " inner join "
                    _ClsDataBase._StrSql &= " ( "
                    ' Person columns come from ClsPrs._GetSqlCommand with _AllTypeHokm._Test.
                    ' Filtering Tb22 by the same person on Col170 keeps the joined set small.
                    _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test) & " from Tb22"
                    If ._ID_TbPrs <> 0 Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= _GetString_DecryptByPassPhrase("Col170", "ID_TbPrs", _TypeItem._Select_Condition)
                    End If
                    If Not Str_Where = String.Empty Then _ClsDataBase._StrSql &= " where " & Str_Where
                    _ClsDataBase._StrSql &= " ) as  Tb22"
                    _ClsDataBase._StrSql &= " on Tb117.ID_TbPrs"
                    _ClsDataBase._StrSql &= " = Tb22.ID_TbPrs"
                    ' Str_Where is reused to hold the finished inner text. The outer select with
                    ' the view's columns and "from ( " is then put in front, giving select ...
                    ' from ( Tb117 subquery ) as Tb117 inner join ( Tb22 subquery ) as Tb22 on the
                    ' person id.
                    Str_Where = _ClsDataBase._StrSql
                    _ClsDataBase._StrSql = "  select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand() & " from ( " & Str_Where
                Else
                    ' This branch mirrors the decrypting one step for step, but selects columns by
                    ' caption and compares them without decryption.
                    _ClsDataBase._StrSql &= "  select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb117"
                    If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                        If ._Start <> String.Empty Then
                            If Str_Where <> String.Empty Then Str_Where &= " and "
                            ' This is the same yyyy?mm?dd to yyyymmdd arithmetic as above, applied
                            ' directly to the stored text.
                            Str_Where &= "substring(Col2342, 1 , 4 )* 10000 + "
                            Str_Where &= "substring(Col2342, 6 , 2 ) * 100 + "
                            Str_Where &= "substring(Col2342, 9 , 2 ) "
                            Str_Where &= "  >= " & Val(._Start)
                            If ._End <> String.Empty Then
                                Str_Where &= " and "
                                Str_Where &= "substring(Col2342, 1 , 4 )* 10000 + "
                                Str_Where &= "substring(Col2342, 6 , 2 ) * 100 + "
                                Str_Where &= "substring(Col2342, 9 , 2 ) "
                                Str_Where &= "  <= " & Val(._End)
                            End If
                        End If
                    ElseIf ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                        If ._Start <> String.Empty Then
                            If Str_Where <> String.Empty Then Str_Where &= " and "
                            Str_Where &= "substring(Col2347, 1 , 4 )* 10000 + "
                            Str_Where &= "substring(Col2347, 6 , 2 ) * 100 + "
                            Str_Where &= "substring(Col2347, 9 , 2 ) "
                            Str_Where &= "  >= " & Val(._Start)
                            If ._End <> String.Empty Then
                                Str_Where &= " and "
                                Str_Where &= "substring(Col2347, 1 , 4 )* 10000 + "
                                Str_Where &= "substring(Col2347, 6 , 2 ) * 100 + "
                                Str_Where &= "substring(Col2347, 9 , 2 ) "
                                Str_Where &= "  <= " & Val(._End)
                            End If
                        End If
                    End If
                    If ._ID_TbPrs <> 0 Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        ' Here the person condition is written out literally against the parameter
                        ' added just below.
                        Str_Where &= "Col2385" & "=@ID_TbPrs"
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._StateHokm._None Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= "Col2350" & "=@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                        _ClsDataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                        _ClsDataBase._lstParameterValue.Add(CStr(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                    End If
                    If ._Selection = _Selection_Log._Logged Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= "Col2317 is not null"
                    ElseIf ._Selection = _Selection_Log._No_Logged Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        Str_Where &= "Col2317 is  null"
                    End If
                    If Not Str_Where = String.Empty Then _ClsDataBase._StrSql &= " where " & Str_Where
                    Str_Where = String.Empty
                    _ClsDataBase._StrSql &= " ) as  Tb117"
                    _ClsDataBase._StrSql &= " inner join "
                    _ClsDataBase._StrSql &= " ( "
                    _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test) & " from Tb22"
                    If ._ID_TbPrs <> 0 Then
                        Str_Where &= IIf(Not Str_Where = String.Empty, " and ", String.Empty)
                        ' This reuses the @ID_TbPrs entry already added for the Tb117 condition.
                        Str_Where &= "Col170" & "=@ID_TbPrs"
                    End If
                    If Not Str_Where = String.Empty Then _ClsDataBase._StrSql &= " where " & Str_Where
                    _ClsDataBase._StrSql &= " ) as  Tb22"
                    _ClsDataBase._StrSql &= " on Tb117.ID_TbPrs"
                    _ClsDataBase._StrSql &= " = Tb22.ID_TbPrs"
                    Str_Where = _ClsDataBase._StrSql
                    ' This puts the same outer select and opening parenthesis in front as in the
                    ' decrypting branch.
                    _ClsDataBase._StrSql = "  select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand() & " from ( " & Str_Where
                End If

                ' A left outer join attaches bank names without dropping rows that have no
                ' matching bank.
                _ClsDataBase._StrSql &= " left outer join ( "
                ' Each bank domain row becomes a one-row literal select. Two rows with ids 3 and 7
                ' give "Select 3 as Id_Domain,N'…' as Name_Domain union Select 7 as Id_Domain,N'…'
                ' as Name_Domain union ".
                For Each Row_Domain As DataRow In New ClsDomain(_Enum._Bank).Rows()
                    _ClsDataBase._StrSql &= " Select " & Row_Domain("Id_Domain") & " as Id_Domain"
                    ' Doubling single quotes keeps a name that contains an apostrophe inside its
                    ' N'…' literal.
                    _ClsDataBase._StrSql += ",N'" + Row_Domain("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"
                    _ClsDataBase._StrSql &= " union "
                Next ' Row_Domain
                ' Cuts the trailing " union " after the last row. With no bank rows, one row
                ' that matches nothing is used instead.
                If _ClsDataBase._StrSql.EndsWith(" union ") Then
                    ' Removes Len(" union "), seven characters, from the end of the text.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql.Remove(_ClsDataBase._StrSql.Length - Len(" union "), Len(" union "))
                Else
                    ' A null Id_Domain never compares equal in SQL, so in this case every row gets
                    ' null bank fields.
                    _ClsDataBase._StrSql &= " Select null as Id_Domain, null as Name_Domain"
                End If
                _ClsDataBase._StrSql &= " ) as Domain on "
                _ClsDataBase._StrSql &= "Domain.Id_Domain"
                ' coalesce takes Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi first, falls back to
                ' Nbank, and uses -1 when both are null, so the join always compares against a
                ' non-null value.
                _ClsDataBase._StrSql &= "=coalesce(Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _ClsDataBase._StrSql &= "Nbank,-1)"

                ' _ReadData runs the built text with the collected parameters and fills the new
                ' view instance, which is returned directly.
                Return _ClsDataBase._ReadData(New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView)
            End With
        Catch ex As Exception
            ' Any failure while building or reading is reported here and not rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        ' Reached only after an exception, so callers get an empty view rather than Nothing.
        Return New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView
    End Function
#End Region

End Class
