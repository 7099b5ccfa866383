''' <summary>
''' Reads, inserts, updates and deletes the rows of table Tb01 that a ClsTbInsuranceData.InfoTable
''' describes, and reads a person view that combines Tb22 person rows with their Tb01 rows. Each
''' method creates its own ClsDataBase, writes the statement into _StrSql and, for the Tb01 methods
''' other than Delete, fills the parallel lists _lstParameterName and _lstParameterValue before
''' calling _ReadData, _InsertData or _ExecuteData. When the global ClsGlobal._Current_DataBase is
''' Network or Local_SqlExperss, column expressions go through the ClsGlobal passphrase helpers or
''' SQL Server's DecryptByPassPhrase with ClsDataBase._Keys; otherwise plain column names are
''' written. A field takes part only when it differs from its type's default or its _Update_ flag is
''' _Yes. Every method catches its own exceptions, shows the message and returns a neutral result.
''' </summary>
Public Class ClsTbInsuranceAccess
    ''' <summary>
    ''' Returns the Tb01 rows that match every field set in InfoClsTbInsuranceData, with the
    ''' conditions joined by And. When no field is set, no WHERE is written and every row is read.
    ''' _Var_TypeDataBase and _StrPath are handed on to _ReadData unchanged. Any value of
    ''' _Var_TypeDataBase other than None also forces the plain-column branch, whatever the global
    ''' database type is.
    ''' </summary>
    Public Function Search_ClsTbInsuranceData(ByVal InfoClsTbInsuranceData As ClsTbInsuranceData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInsuranceData
        Try

            Dim _StrSql As String = String.Empty
            Dim _Condition_Sql As String = String.Empty
            ' Stays False until the first condition is written. That way " And " is put only
            ' between conditions and never before the first one, and the flag later decides
            ' whether a WHERE is added at all.
            Dim _Write_And As Boolean = False
            ' One ClsDataBase per call. Each time a name goes into _lstParameterName, its value
            ' goes into _lstParameterValue at once, so the name at each index pairs with the value
            ' at the same index.
            Dim _ClsDataBase As New ClsDataBase

            With InfoClsTbInsuranceData

                ' Encrypted comparisons are used only when the caller passes no explicit target
                ' and the global database is Network or Local_SqlExperss. An explicit target, or
                ' any other global type, takes the Else branch with plain ColNNN=@name
                ' comparisons.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list comes from ClsTbInsuranceData.GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase. The Else branch asks for
                    ' _Select_Source_By_Caption instead, so the column list matches the comparison
                    ' style of each branch.
                    _StrSql &= " Select " & ClsTbInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb01"

                    ' In VB, comparing with Nothing means comparing with the field type's default
                    ' value, so a zero or empty value counts as unset. Setting
                    ' _Update_ID_Log_TbInsurance to _Yes still makes the default value a filter,
                    ' which is the only way to search for a default in this field.
                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        ' The condition text comes from ClsGlobal._GetString_DecryptByPassPhrase,
                        ' given the column and the parameter name, instead of the plain
                        ' Col007=@ID_Log_TbInsurance used in the Else branch. The parameter it
                        ' refers to is registered on the next two lines under the same name.
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col007", _
                                                                             "ID_Log_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' The name must match the one written into the condition text, because the
                        ' value is bound as a parameter and is not concatenated into the SQL.
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    ' ID_TbPrs has no _Update_ flag, so a default value here never becomes a
                    ' filter.
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col008", _
                                                                             "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' Primary, One, Two and Three follow the same rule as ID_Log: the field is
                    ' set, or its _Update_ flag is _Yes.
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col009", _
                                                                             "Primary_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col010", _
                                                                             "One_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col011", _
                                                                             "Two_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col012", _
                                                                             "Three_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    ' DtModified_TbInsurance has no _Update_ flag either, so it filters only when
                    ' it holds a non-default value.
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col013", _
                                                                             "DtModified_TbInsurance", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    ' ID_TbUser is the last optional field, and like ID_TbPrs and DtModified it
                    ' carries no _Update_ flag.
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col014", _
                                                                             "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                Else
                    ' Plain branch. Each set field adds a direct ColNNN=@name comparison, with the
                    ' same pairing and order as the encrypted branch: Col007 for
                    ' ID_Log_TbInsurance through Col014 for ID_TbUser.
                    _StrSql &= " Select " & ClsTbInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb01"

                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        ' The parameter name written into the text is the one added to
                        ' _lstParameterName just below, so the two stay in step.
                        _Condition_Sql &= "Col007=@ID_Log_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col008=@ID_TbPrs"
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col009=@Primary_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col010=@One_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col011=@Two_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col012=@Three_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    ' As in the other branch, a default DtModified_TbInsurance is skipped, because
                    ' there is no flag to force it.
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col013=@DtModified_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql &= " And "
                        End If
                        _Write_And = True
                        _Condition_Sql &= "Col014=@ID_TbUser"
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                End If

                ' ID_TbInsurance is handled after either branch and always as a plain Col006
                ' comparison, even on the encrypted path. It is therefore always the last
                ' condition and the last parameter.
                If ._ID_TbInsurance <> Nothing Then
                    If _Write_And = True Then
                        _Condition_Sql &= " And "
                    End If
                    _Write_And = True
                    _Condition_Sql &= "Col006=@ID_TbInsurance"
                    _ClsDataBase._lstParameterName.Add("@ID_TbInsurance")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbInsurance)
                End If

            End With

            ' Example: with only _ID_TbPrs and _ID_TbInsurance set on the plain path, the text
            ' becomes " Select ... From Tb01 WHERE Col008=@ID_TbPrs And Col006=@ID_TbInsurance",
            ' with the parameters in the same order.
            If _Write_And = True Then
                _StrSql = _StrSql & " WHERE " & _Condition_Sql
            End If

            ' The finished text is handed to the same ClsDataBase that holds the parameter lists,
            ' so _ReadData sees both together.
            _ClsDataBase._StrSql = _StrSql
            ' A fresh ClsTbInsuranceData is passed to _ReadData together with the caller's target
            ' and path, and the returned object is cast back with CType. If the cast fails, the
            ' exception lands in the Catch below.
            Search_ClsTbInsuranceData = CType(_ClsDataBase._ReadData(New ClsTbInsuranceData, _Var_TypeDataBase, _StrPath, False), ClsTbInsuranceData)

        Catch ex As Exception
            ' Any failure while building or reading shows the exception message in an information
            ' box, with a fixed title.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' An empty new ClsTbInsuranceData is returned instead of Nothing, so callers always
            ' receive an object.
            Search_ClsTbInsuranceData = New ClsTbInsuranceData
        End Try
    End Function
    ''' <summary>
    ''' Returns a DataTable in one of two shapes. When _Exist_Prs_In_Insurance is False, Tb22 person
    ''' rows are left-joined to their Tb01 rows. When it is True, only Tb22 person rows are
    ''' returned, limited to those linked to filtered Tb01 rows or passing the Col144/Col888 test.
    ''' All filter values are written into the SQL text as literals, and the parameter lists of
    ''' ClsDataBase stay unused.
    ''' </summary>
    Public Function Search_ClsTbPrsInsuranceView(ByVal InfoClsTbInsuranceData As ClsTbPrsInsuranceView.InfoTable, Optional ByVal _Exist_Prs_In_Insurance As Boolean = False, Optional ByVal _Lst As List(Of Long) = Nothing, Optional ByVal _Type_Selected As ClsPrintAllFormView._Selected = ClsPrintAllFormView._Selected._None) As DataTable
        Try

            With InfoClsTbInsuranceData

                ' Collects one WHERE list at a time. It is emptied after each use, so it can be
                ' reused for the next subquery.
                Dim _Condition_Sql As String = String.Empty
                Dim _ClsDataBase As New ClsDataBase
                ' Only the global database type decides the branch here, since this method has no
                ' target argument. Both branches build the same query shapes; they differ only in
                ' whether columns are wrapped in DecryptByPassPhrase with ClsDataBase._Keys.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    If _Exist_Prs_In_Insurance = False Then
                        ' The outer select list comes from
                        ' ClsTbPrsInsuranceView._GetSqlCommand(True). It reads from two derived
                        ' tables, aliased Tb22 and Tb01 below.
                        _ClsDataBase._StrSql &= " Select " & ClsTbPrsInsuranceView._GetSqlCommand(True)
                        _ClsDataBase._StrSql &= " From ("
                        ' Inner person query on Tb22. Its column list comes from
                        ' ClsPrs._GetSqlCommand with the decrypting source, _Test and _None.
                        _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                        If ._Id_TbPrs <> Nothing Then
                            ' The person id is compared with Col170 as a literal number, without
                            ' decryption, even on this path.
                            _Condition_Sql &= "Col170=" & ._Id_TbPrs
                        End If
                        ' Dt_Ejra is a string, and VB string comparison treats Nothing as "", so
                        ' an unset date adds no filter.
                        If ._Dt_Ejra <> String.Empty Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            ' Decrypts Col892 and builds a number from its characters 1-4, 6-7 and
                            ' 9-10. SQL substring counts from 1, so positions 1, 6 and 9 read the
                            ' same characters as the 0-based Substring(0), (5) and (8) calls on
                            ' the VB side.
                            _Condition_Sql &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),  1 , 4 )* 10000 + "
                            _Condition_Sql &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)) , 6 , 2 ) * 100 + "
                            _Condition_Sql &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)) , 9 , 2 ) "
                            ' Worked example: a Dt_Ejra of "1234-56-78" gives 1234*10000 + 56*100
                            ' + 78 = 12345678, and only rows whose Col892 number is at least that
                            ' are kept. Dt_Ejra must be at least 10 characters long, or Substring
                            ' throws and the Catch returns an empty DataTable.
                            _Condition_Sql &= ">=" & ._Dt_Ejra.Substring(0, 4) * 10000 + ._Dt_Ejra.Substring(5, 2) * 100 + ._Dt_Ejra.Substring(8, 2)
                        End If
                        ' The id list becomes an IN list: {5, 9, 12} gives "Col170 in ( 5,9,12 )
                        ' ". _Lst(0) is read without a count check, so the list must hold at least
                        ' one id.
                        If Not IsNothing(_Lst) Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "Col170 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                _Condition_Sql &= "," & _Lst(i)
                            Next
                            _Condition_Sql &= " ) "
                        End If

                        ' The person conditions become the inner WHERE, and the variable is then
                        ' cleared. Without the reset, the Tb22 conditions would be copied into the
                        ' Tb01 subquery's WHERE that is built next.
                        If _Condition_Sql <> String.Empty Then
                            _ClsDataBase._StrSql &= " where " & _Condition_Sql
                            _Condition_Sql = String.Empty
                        End If

                        _ClsDataBase._StrSql &= ") as Tb22"
                        ' The left outer join keeps every filtered person, even one without a
                        ' matching Tb01 row; that row's insurance columns come back as null.
                        _ClsDataBase._StrSql &= " Left outer join "
                        _ClsDataBase._StrSql &= " ( select " & ClsTbInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb01"
                        If ._Id_TbPrs <> Nothing Then
                            ' The Tb01 side is filtered by decrypted Col008 through the ClsGlobal
                            ' helper. Here the id value itself is passed, not a parameter name.
                            _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col008", ._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, False, "long", True)
                        End If
                        ' _Logged keeps Tb01 rows whose decrypted Col007 is not null, and
                        ' _No_Logged keeps those where it is null; any other _Selection adds
                        ' nothing. Because of the left join, a person whose Tb01 rows are filtered
                        ' out still appears, with nulls.
                        If ._Selection = ClsGlobal._Selection_Log._Logged Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col007)) is not null"
                        ElseIf ._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col007)) is  null"
                        End If
                        ' The same id list cuts the Tb01 side by decrypted Col008, so both sides
                        ' of the join are limited to the same ids.
                        If Not IsNothing(_Lst) Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col008)) in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                _Condition_Sql &= "," & _Lst(i)
                            Next
                            _Condition_Sql &= " ) "
                        End If

                        ' The Tb01 subquery gets a WHERE only when one of the three filters above
                        ' added something.
                        If _Condition_Sql <> String.Empty Then
                            _ClsDataBase._StrSql &= " where " & _Condition_Sql
                        End If
                        ' Joins on the ID_TbPrs column, which both inner select lists must expose
                        ' under that name.
                        _ClsDataBase._StrSql &= ") as Tb01 on "
                        _ClsDataBase._StrSql &= "Tb22.ID_TbPrs="
                        _ClsDataBase._StrSql &= "Tb01.ID_TbPrs"


                        ' Returns at once, so the code after this block runs only when
                        ' _Exist_Prs_In_Insurance is True.
                        Return _ClsDataBase._ReadData(New ClsTbPrsInsuranceView, ClsGlobal._TypeDataBase.None, "", False)

                    End If

                    ' Person-only shape: rows come from Tb22 alone and are later read through
                    ' ClsPrs rather than the view class.
                    _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                    ' " where " is written before any filter is known. This works because the
                    ' grouped Col170 IN ... OR ... expression always follows, so the WHERE is
                    ' never empty.
                    _ClsDataBase._StrSql &= " where "
                    If Not IsNothing(_Lst) Then
                        ' In this shape, _Lst filters the decrypted Col024 of Tb22, not Col170 as
                        ' in the join shape.
                        _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col024)) in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            _Condition_Sql &= "," & _Lst(i)
                        Next
                        _Condition_Sql &= " ) "
                    End If
                    If ._Dt_Ejra <> String.Empty Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)), 1 , 4 )* 10000 + "
                        _Condition_Sql &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)), 6 , 2 ) * 100 + "
                        _Condition_Sql &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)), 9 , 2 ) "
                        _Condition_Sql &= "  >= " & ._Dt_Ejra.Substring(0, 4) * 10000 + ._Dt_Ejra.Substring(5, 2) * 100 + ._Dt_Ejra.Substring(8, 2)
                    End If
                    ' Filters found so far are closed with " and ", so they join the grouped
                    ' expression that follows; the variable is then emptied for the Tb01 subquery.
                    If _Condition_Sql <> String.Empty Then
                        _ClsDataBase._StrSql &= _Condition_Sql & " and "
                        _Condition_Sql = String.Empty
                    End If
                    ' Keeps persons whose Col170 appears among the decrypted Col008 values of Tb01
                    ' rows that pass the id, _Selection and _Lst filters built next.
                    _ClsDataBase._StrSql &= "  ( Col170 in "
                    _ClsDataBase._StrSql &= " ( select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col008)) from Tb01"
                    If ._Id_TbPrs <> Nothing Then
                        _Condition_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Col008", ._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                    End If
                    If ._Selection = ClsGlobal._Selection_Log._Logged Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col007)) is not null"
                    ElseIf ._Selection = ClsGlobal._Selection_Log._No_Logged Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col007)) is  null"
                    End If
                    If Not IsNothing(_Lst) Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col008)) in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            _Condition_Sql &= "," & _Lst(i)
                        Next
                        _Condition_Sql &= " ) "
                    End If
                    ' The subquery gets its own WHERE only when at least one of its filters was
                    ' added.
                    If _Condition_Sql <> String.Empty Then
                        _ClsDataBase._StrSql &= " where " & _Condition_Sql
                    End If
                    _ClsDataBase._StrSql &= " )"
                    ' The OR alternative keeps a person whose Col144 matches 2 through the helper
                    ' and whose decrypted Col888 differs from 2, even with no Tb01 row. Resulting
                    ' shape: "<filters> and ( Col170 in ( select ... ) or ( ... and ... ))".
                    _ClsDataBase._StrSql &= " or ( "
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col144", 2, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                    _ClsDataBase._StrSql &= " and "
                    _ClsDataBase._StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col888)) <> " & 2
                    _ClsDataBase._StrSql &= " )) "

                    ' Read through a fresh ClsPrs and returned as the method's DataTable.
                    Return _ClsDataBase._ReadData(New ClsPrs, ClsGlobal._TypeDataBase.None, "", False)

                Else

                    ' Plain-column version of the same join shape. Positions, literals and the
                    ' reset of _Condition_Sql follow the same rules as the branch above.
                    If _Exist_Prs_In_Insurance = False Then
                        _ClsDataBase._StrSql &= " Select " & ClsTbPrsInsuranceView._GetSqlCommand(True)
                        _ClsDataBase._StrSql &= " From ("
                        _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                        If ._Id_TbPrs <> Nothing Then
                            _Condition_Sql &= "Col170=" & ._Id_TbPrs
                        End If
                        If ._Dt_Ejra <> String.Empty Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            ' The same date number is built directly from Col892, since this path
                            ' stores no encrypted column: "1234-56-78" again compares as 12345678.
                            _Condition_Sql &= " substring(Col892,  1 , 4 )* 10000 + substring(Col892 , 6 , 2 ) * 100 + substring(Col892 , 9 , 2 ) "
                            _Condition_Sql &= ">=" & ._Dt_Ejra.Substring(0, 4) * 10000 + ._Dt_Ejra.Substring(5, 2) * 100 + ._Dt_Ejra.Substring(8, 2)
                        End If
                        If Not IsNothing(_Lst) Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            ' Needs at least one id in _Lst, as in the encrypted branch.
                            _Condition_Sql &= "Col170 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                _Condition_Sql &= "," & _Lst(i)
                            Next
                            _Condition_Sql &= " ) "
                        End If

                        If _Condition_Sql <> String.Empty Then
                            _ClsDataBase._StrSql &= " where " & _Condition_Sql
                            ' Cleared for the same reason as above, so the Tb22 filters do not
                            ' enter the Tb01 subquery.
                            _Condition_Sql = String.Empty
                        End If

                        _ClsDataBase._StrSql &= ") as Tb22"
                        _ClsDataBase._StrSql &= " Left outer join "
                        _ClsDataBase._StrSql &= " ( select " & ClsTbInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb01"
                        If ._Id_TbPrs <> Nothing Then
                            ' On this path, the Tb01 person filter is a plain Col008 literal
                            ' comparison.
                            _Condition_Sql &= "Col008=" & ._Id_TbPrs
                        End If
                        If ._Selection = ClsGlobal._Selection_Log._Logged Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "Col007 is not null"
                        ElseIf ._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            _Condition_Sql &= "Col007 is  null"
                        End If
                        If Not IsNothing(_Lst) Then
                            If _Condition_Sql <> String.Empty Then
                                _Condition_Sql &= " and "
                            End If
                            ' Cuts the Tb01 side to the same ids as the person side.
                            _Condition_Sql &= "Col008 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                _Condition_Sql &= "," & _Lst(i)
                            Next
                            _Condition_Sql &= " ) "
                        End If

                        If _Condition_Sql <> String.Empty Then
                            _ClsDataBase._StrSql &= " where " & _Condition_Sql
                        End If
                        _ClsDataBase._StrSql &= ") as Tb01 on "
                        _ClsDataBase._StrSql &= "Tb22.ID_TbPrs="
                        _ClsDataBase._StrSql &= "Tb01.ID_TbPrs"


                        ' Returns the joined view, so the person-only shape below is skipped.
                        Return _ClsDataBase._ReadData(New ClsTbPrsInsuranceView, ClsGlobal._TypeDataBase.None, "", False)

                    End If

                    ' Plain person-only shape, built the same way as its encrypted counterpart.
                    _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                    _ClsDataBase._StrSql &= " where "
                    If Not IsNothing(_Lst) Then
                        ' As in the encrypted shape, the list filters Col024 here.
                        _Condition_Sql &= "Col024 in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            _Condition_Sql &= "," & _Lst(i)
                        Next
                        _Condition_Sql &= " ) "
                    End If
                    If ._Dt_Ejra <> String.Empty Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= " substring(Col892, 1 , 4 )* 10000 + substring(Col892, 6 , 2 ) * 100 + substring(Col892, 9 , 2 ) "
                        _Condition_Sql &= "  >= " & ._Dt_Ejra.Substring(0, 4) * 10000 + ._Dt_Ejra.Substring(5, 2) * 100 + ._Dt_Ejra.Substring(8, 2)
                    End If
                    ' Filters are closed with " and " before the grouped expression, then reset
                    ' for the subquery.
                    If _Condition_Sql <> String.Empty Then
                        _ClsDataBase._StrSql &= _Condition_Sql & " and "
                        _Condition_Sql = String.Empty
                    End If
                    _ClsDataBase._StrSql &= "  ( Col170 in "
                    ' The subquery selects plain Col008 ids from Tb01 for the IN test against
                    ' Col170.
                    _ClsDataBase._StrSql &= " ( select Col008 from Tb01"
                    If ._Id_TbPrs <> Nothing Then
                        _Condition_Sql &= "Col008=" & ._Id_TbPrs
                    End If
                    If ._Selection = ClsGlobal._Selection_Log._Logged Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "Col007 is not null"
                    ElseIf ._Selection = ClsGlobal._Selection_Log._No_Logged Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "Col007 is  null"
                    End If
                    If Not IsNothing(_Lst) Then
                        If _Condition_Sql <> String.Empty Then
                            _Condition_Sql &= " and "
                        End If
                        _Condition_Sql &= "Col008 in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            _Condition_Sql &= "," & _Lst(i)
                        Next
                        _Condition_Sql &= " ) "
                    End If
                    If _Condition_Sql <> String.Empty Then
                        _ClsDataBase._StrSql &= " where " & _Condition_Sql
                    End If
                    _ClsDataBase._StrSql &= " )"
                    _ClsDataBase._StrSql &= " or ( "
                    ' The OR alternative is written here as direct comparisons on Col144 and
                    ' Col888.
                    _ClsDataBase._StrSql &= "Col144 = " & 2
                    _ClsDataBase._StrSql &= " and "
                    _ClsDataBase._StrSql &= "Col888 <> " & 2
                    _ClsDataBase._StrSql &= " )) "

                    Return _ClsDataBase._ReadData(New ClsPrs, ClsGlobal._TypeDataBase.None, "", False)

                End If

            End With

        Catch ex As Exception
            ' Any failure shows the exception message in an information box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' An empty DataTable stands for "no rows", so callers can bind the result without a
            ' null check.
            Return New DataTable
        End Try
    End Function
    ''' <summary>
    ''' Inserts one Tb01 row from the set fields of InfoClsTbInsuranceData. The column list and the
    ''' value list grow in step, so the n-th column takes the n-th value. Returns _InsertData's
    ''' result, or -1 when no field qualifies or an exception occurs.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbInsuranceData As ClsTbInsuranceData.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try

            Dim _Write_And As Boolean = False
            ' Here the separator is a comma: it goes between column names and between values, not
            ' between conditions.
            Dim And_ As String = ","
            Dim _ClsDataBase As New ClsDataBase
            ' Holds the column names inside the parentheses after "Insert into Tb01".
            Dim _Condition_Sql_Pr1 As String = String.Empty
            ' Holds the matching value expressions, one for each column in _Condition_Sql_Pr1.
            Dim _Condition_Sql_Val As String = String.Empty

            With InfoClsTbInsuranceData

                ' Same branch choice as in Search_ClsTbInsuranceData: encrypted values only when
                ' no explicit target is passed and the global database is Network or
                ' Local_SqlExperss.
                If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        ' The column name is always plain; only the value side changes between the
                        ' branches.
                        _Condition_Sql_Pr1 &= "Col007"
                        ' The value expression comes from ClsGlobal._GetString_EncryptByPassPhrase
                        ' with _Insert_Value, given the field name twice. The Else branch writes
                        ' only "@ID_Log_TbInsurance".
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbInsurance", "ID_Log_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    ' As in Search, ID_TbPrs, DtModified_TbInsurance and ID_TbUser have no
                    ' _Update_ flag and are inserted only when they hold non-default values.
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col008"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col009"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("Primary_TbInsurance", "Primary_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col010"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("One_TbInsurance", "One_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col011"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("Two_TbInsurance", "Two_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col012"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("Three_TbInsurance", "Three_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col013"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("DtModified_TbInsurance", "DtModified_TbInsurance", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col014"
                        _Condition_Sql_Val &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                Else
                    ' Plain branch: every value is a bare @name placeholder. Any explicit target,
                    ' such as Send, always comes here, because it differs from None.
                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col007"
                        _Condition_Sql_Val &= "@ID_Log_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col008"
                        _Condition_Sql_Val &= "@ID_TbPrs"
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col009"
                        _Condition_Sql_Val &= "@Primary_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col010"
                        _Condition_Sql_Val &= "@One_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col011"
                        _Condition_Sql_Val &= "@Two_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col012"
                        _Condition_Sql_Val &= "@Three_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    ' DtModified_TbInsurance is written only when it is non-default; there is no
                    ' flag to force it.
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col013"
                        _Condition_Sql_Val &= "@DtModified_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _Condition_Sql_Pr1 &= And_
                            _Condition_Sql_Val &= And_
                        End If
                        _Write_And = True
                        _Condition_Sql_Pr1 &= "Col014"
                        _Condition_Sql_Val &= "@ID_TbUser"
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                    ' Only a Send target supplies Col006 from _ID_TbInsurance; every other call
                    ' leaves Col006 out of the column list. Since Send can only reach this branch,
                    ' the check is never bypassed by the branch choice above.
                    If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                        If ._ID_TbInsurance <> Nothing Then
                            If _Write_And = True Then
                                _Condition_Sql_Pr1 &= And_
                                _Condition_Sql_Val &= And_
                            End If
                            _Write_And = True
                            _Condition_Sql_Pr1 &= "Col006"
                            _Condition_Sql_Val &= "@ID_TbInsurance"
                            _ClsDataBase._lstParameterName.Add("@ID_TbInsurance")
                            _ClsDataBase._lstParameterValue.Add(._ID_TbInsurance)
                        End If
                    End If

                End If

            End With

            ' Nothing qualified: -1 is returned without calling the database. Both lists grow
            ' together, so either one being empty means both are.
            If _Condition_Sql_Pr1.Trim = String.Empty Or _Condition_Sql_Val.Trim = String.Empty Then
                Insert = -1
                Exit Function
            End If

            Dim _Str_Insert As String = String.Empty
            _Str_Insert &= " Insert into Tb01"
            ' Example: with only _ID_TbPrs and _ID_TbUser set on the plain path, this gives "
            ' Insert into Tb01 ( Col008,Col014 ) values ( @ID_TbPrs,@ID_TbUser )", with the
            ' parameters added in the same order.
            _Str_Insert &= " ( " & _Condition_Sql_Pr1 & " ) values ( " & _Condition_Sql_Val & " )"

            _ClsDataBase._StrSql = _Str_Insert

            ' The caller's target and path go to _InsertData, and its Long result is returned as
            ' is.
            Return _ClsDataBase._InsertData(_Var_TypeDatabase, _StrPath, False)

        Catch ex As Exception
            ' Insert failures show the exception message in an information box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' -1 is the same result as "nothing to insert", so callers cannot tell the two apart
            ' from the return value.
            Insert = -1
        End Try
    End Function
    ''' <summary>
    ''' Updates the Tb01 row whose Col006 equals _ID_TbInsurance, writing only the fields that are
    ''' set or flagged for update. There is no target or path argument, so only the global database
    ''' type chooses the branch, and _ExecuteData always receives None and an empty path.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbInsuranceData As ClsTbInsuranceData.InfoTable) As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim _Write_And As Boolean = False
            ' The comma separates the SET items.
            Dim And_ As String = ","
            Dim _ClsDataBase As New ClsDataBase

            ' SET items follow this prefix, and the WHERE clause is added after both branches.
            _StrSql &= " Update Tb01 Set "

            With InfoClsTbInsuranceData

                ' Unlike Search and Insert, only the global database type decides whether
                ' encrypted SET items are written.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        ' Each SET item comes from ClsGlobal._GetString_EncryptByPassPhrase with
                        ' the column, the parameter name and _Update_Value; the Else branch writes
                        ' Col007=@ID_Log_TbInsurance.
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col007", "ID_Log_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    ' A default ID_TbPrs is never written, because it has no _Update_ flag. The
                    ' same holds for DtModified_TbInsurance and ID_TbUser below.
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col008", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' A _Yes flag lets a caller write a default value, such as zero, into Col009.
                    ' Without the flag, that value would be skipped as unset.
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col009", "Primary_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col010", "One_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col011", "Two_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col012", "Three_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col013", "DtModified_TbInsurance", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col014", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                Else

                    ' Plain branch: direct ColNNN=@name assignments, using the same column pairing
                    ' as the encrypted branch.
                    If ._ID_Log_TbInsurance <> Nothing Or ._Update_ID_Log_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col007=@ID_Log_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@ID_Log_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._ID_Log_TbInsurance)
                    End If
                    If ._ID_TbPrs <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col008=@ID_TbPrs"
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' Flagged fields can be reset to their default value here too.
                    If ._Primary_TbInsurance <> Nothing Or ._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col009=@Primary_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Primary_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Primary_TbInsurance)
                    End If
                    If ._One_TbInsurance <> Nothing Or ._Update_One_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col010=@One_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@One_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._One_TbInsurance)
                    End If
                    If ._Two_TbInsurance <> Nothing Or ._Update_Two_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col011=@Two_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Two_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Two_TbInsurance)
                    End If
                    If ._Three_TbInsurance <> Nothing Or ._Update_Three_TbInsurance = ClsGlobal._Updated._Yes Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col012=@Three_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@Three_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._Three_TbInsurance)
                    End If
                    If ._DtModified_TbInsurance <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col013=@DtModified_TbInsurance"
                        _ClsDataBase._lstParameterName.Add("@DtModified_TbInsurance")
                        _ClsDataBase._lstParameterValue.Add(._DtModified_TbInsurance)
                    End If
                    If ._ID_TbUser <> Nothing Then
                        If _Write_And = True Then
                            _StrSql &= And_
                        End If
                        _Write_And = True
                        _StrSql &= "Col014=@ID_TbUser"
                        _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                End If

                ' The key condition is always plain Col006 and is added whatever the branch. Its
                ' parameter is registered after all SET parameters, and _ID_TbInsurance is used
                ' even when it holds its default value.
                _StrSql &= " Where Col006=@ID_TbInsurance"
                _ClsDataBase._lstParameterName.Add("@ID_TbInsurance")
                _ClsDataBase._lstParameterValue.Add(._ID_TbInsurance)

            End With

            _ClsDataBase._StrSql = _StrSql
            ' Example: with _ID_TbPrs and _ID_TbUser set on the plain path, this runs " Update
            ' Tb01 Set Col008=@ID_TbPrs,Col014=@ID_TbUser Where Col006=@ID_TbInsurance".
            ' _ExecuteData's Boolean is returned.
            Update = _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

        Catch ex As Exception
            ' Update failures show the exception message in an information box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' False covers both a failed statement and an exception, as reported by the Catch.
            Update = False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the Tb01 rows whose Col006 equals NSerial, using a ClsDataBase created just for this
    ''' call, with no parameter lists.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean
        Try
            With New ClsDataBase
                ' NSerial is a Long, so its text form is only digits and an optional sign when it
                ' is concatenated into the statement. Col006 is compared plainly, as in Search and
                ' Update.
                ._StrSql = " Delete From Tb01 Where Col006  = " & NSerial
                ' Returns _ExecuteData's Boolean, always run against the default database target
                ' with no path.
                Delete = ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End With
        Catch ex As Exception
            ' Delete failures show the exception message in an information box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' False is returned after the message, matching a failed _ExecuteData.
            Delete = False
        End Try
    End Function

End Class
