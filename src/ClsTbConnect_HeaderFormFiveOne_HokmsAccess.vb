''' <summary>
''' Data access for the links in Tb74 between Tb73 headers and Tb34 decrees. Every method checks
''' ClsGlobal._Current_DataBase. Network and Local_SqlExperss go through the passphrase helpers. Any
''' other database type reads and writes plain column values.
''' </summary>
Public Class ClsTbConnect_HeaderFormFiveOne_HokmsAccess
    Public Function Search_ClsTbConnect_HeaderFormFiveOne_HokmsData(ByVal InfoClsTbConnect_HeaderFormFiveOne_HokmsData As ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable) As ClsTbConnect_HeaderFormFiveOne_HokmsData
        Try
            Dim strSql As String = String.Empty
            Dim strWhere As String = String.Empty
            ' StrConect is a Boolean, not text. It does two jobs: it decides the " And "
            ' separators, and at the end it decides whether any WHERE clause is written at all.
            Dim StrConect As Boolean = False

            ' Each call creates its own ClsDataBase, so every name and value added below belongs
            ' only to this one statement. Nothing is shared with other calls on this class.
            Dim _Class As New ClsDataBase

            With InfoClsTbConnect_HeaderFormFiveOne_HokmsData

                ' In this branch each condition is built by the ClsGlobal passphrase helper
                ' instead of a plain "ColNNN=@name" test. Names and values sit in two separate
                ' lists that are filled in pairs, so every name Add needs its value Add in the
                ' same step.
                If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The SELECT list comes from the data class, asked for its
                    ' _Select_Source_By_DecryptByPassPhrase form. The plain branch asks the same
                    ' method for _Select_Source_By_Caption instead. A column added to Tb74
                    ' therefore has to be added in that method, not in this text.
                    strSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb74"

                    ' A numeric filter applies when it is nonzero, and a text filter when it is
                    ' not empty. Setting the matching _Update_ flag to _Yes forces the condition
                    ' even for 0 or empty, which is the only way to search for those values.
                    ' ID_TbHeaderFormFiveOne and ID_TbHokms have no such flag, so a search can
                    ' never match 0 in them.
                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        ' StrConect records that a condition already exists, so " And " goes
                        ' before every condition except the first.
                        If StrConect = True Then strWhere &= " And "
                        ' The helper gets the stored column, the placeholder name without its @,
                        ' and the _Select_Condition item kind. Its result is appended as one whole
                        ' condition. The parameter added on the next line carries the same name
                        ' with a leading @.
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1007", "ID_Log_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' The test compares with String.Empty only. A value made of spaces counts as
                    ' set and becomes a condition. In Visual Basic a string field holding Nothing
                    ' equals String.Empty, so Nothing counts as unset.
                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1008", "DtLog_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' The time field has its own _Update_ flag. Setting that flag to _Yes is the
                    ' only way to search for rows whose time is empty.
                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1009", "Time_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1010", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1011", "ID_TbHokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    ' This is the last condition in the encrypted branch. The key test on Col1006
                    ' follows after the branch ends and is shared by both database types.
                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1012", "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                Else

                    ' In the plain branch every condition below is a literal "ColNNN=@name"
                    ' equality. Each set field therefore narrows the rows by exact match on the
                    ' stored value.
                    strSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb74"

                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        ' Placeholder names are the same as in the encrypted branch, so the values
                        ' bound do not depend on the database type.
                        StrConect = True : strWhere &= "Col1007=@ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
                        ' The name and its value are added on the same line, so ClsDataBase gets
                        ' two parallel lists whose positions line up. Adding one without the other
                        ' would shift every later pair.
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= "Col1008=@DtLog_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= "Col1009=@Time_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' Example: ID_TbHeaderFormFiveOne 4 here and key 2 further down build
                    ' "Col1010=@ID_TbHeaderFormFiveOne And
                    ' Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms". The " And " appears because
                    ' StrConect was already True when the second condition was reached.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= "Col1010=@ID_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= "Col1011=@ID_TbHokms"
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strWhere &= " And "
                        StrConect = True : strWhere &= "Col1012=@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                End If

                ' Col1006 is compared as stored in both modes. It is never passed through the
                ' passphrase helpers anywhere in this class.
                If ._ID_TbConnect_HeaderFormFiveOne_Hokms <> 0 Then
                    ' The key test has no _Update_ flag, so a key of 0 adds no condition. With no
                    ' other field set the call then reads every row of the table.
                    If StrConect = True Then strWhere &= " And "
                    StrConect = True : strWhere &= "Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms"
                    _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms)
                End If

            End With

            ' If no filter is set, no WHERE is added and every Tb74 row is returned. Several
            ' filters combine with AND.
            If StrConect = True Then strSql &= " WHERE " & strWhere
            ' The text is assigned only after all conditions are in place. At that point the
            ' parameter lists hold exactly one value for each placeholder in the text.
            _Class._StrSql = strSql
            ' _ReadData is given a new, empty data object to fill. The Catch below returns the
            ' same type, so both paths give the caller an object of one kind.
            Return _Class._ReadData(New ClsTbConnect_HeaderFormFiveOne_HokmsData)

        Catch ex As Exception
            ' Any failure is shown to the user and an empty result is returned, so callers cannot
            ' tell an error apart from no matches.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbConnect_HeaderFormFiveOne_HokmsData
        End Try
    End Function

    ''' <summary>
    ''' Returns Tb74 rows joined with their header and decree. _lst of Nothing adds no list filter.
    ''' _Select_In_Lst False turns the list test into "not in".
    ''' </summary>
    Public Function Search_ClsTbConnect_HeaderFormFiveOne_HokmsView(ByVal InfoClsTbConnect_HeaderFormFiveOne_HokmsView As ClsTbConnect_HeaderFormFiveOne_HokmsView.InfoTable, _
                                                                         Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Select_In_Lst As Boolean = True) As ClsTbConnect_HeaderFormFiveOne_HokmsView
        ' The whole statement, with all three derived tables and their parameters, is built before
        ' anything runs. Any exception raised while building or reading therefore reaches the one
        ' Catch at the end.
        Try
            Dim strSql As String = String.Empty
            Dim strWhere As String = String.Empty
            Dim StrConect As Boolean = False

            Dim _Class As New ClsDataBase
            ' The outer select wraps three derived tables, each filtered before the joins: Tb74
            ' links, Tb73 headers and Tb34 decrees. Because the joins are inner, a link whose
            ' header or decree is filtered out drops from the result.
            strSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsView.GetSqlCommand(True) & " from ( "
            ' All filters for the three subqueries are read from this one InfoTable. A header or
            ' decree field set here narrows the joined result even though it belongs to another
            ' table.
            With InfoClsTbConnect_HeaderFormFiveOne_HokmsView

                ' Both branches build the same three aliased subqueries and the same two joins.
                ' They differ in three ways: which column lists they request, how each condition
                ' is written, and which columns the _lst filter tests.
                If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    strSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb74"

                    ' Here a separator is added when strWhere is not empty, instead of checking
                    ' StrConect. This works only because strWhere is emptied between the
                    ' subqueries. Col1006 is tested first and, as in the single-table search,
                    ' compared as stored.
                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' Example: ID_Log 3 and ID_TbHokms 7 in this block give "<helper condition for
                    ' Col1007> And <helper condition for Col1011>". The lists receive
                    ' @ID_Log_TbConnect_HeaderFormFiveOne_Hokms with 3, then @ID_TbHokms with 7,
                    ' in that order.
                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1007", "ID_Log_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1008", "DtLog_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1009", "Time_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' The value added here for @ID_TbHeaderFormFiveOne is also the value for the
                    ' Col991 condition in the Tb73 subquery below, which adds none of its own.
                    ' Removing this Add would leave that later placeholder without a value.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1010", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1011", "ID_TbHokms", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1012", "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                    ' The list test sits inside the Tb74 subquery, so links are cut before the
                    ' joins run. In this branch the same list is applied again to the header
                    ' subquery.
                    If Not IsNothing(_lst) Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        ' The stored bytes are decrypted and converted to nvarchar, then tested
                        ' against the numeric list, so SQL Server converts the text for the
                        ' comparison. The list always opens with 0, so an empty _lst still gives
                        ' valid SQL: no items gives " in (0)", and items 5 and 9 give " in
                        ' (0,5,9)". The items are written into the text as numbers, not bound as
                        ' parameters.
                        strWhere &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1010))"
                        ' With "not in", the leading 0 also excludes rows whose value is 0, even
                        ' when 0 is not in _lst.
                        strWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                        ' Each Long is appended with "," & _lst(_i), which writes plain digits
                        ' with an optional minus sign. Example: _lst {5, -2} gives " in (0,5,-2)".
                        ' Duplicates are written as they come.
                        For _i As Integer = 0 To _lst.Count - 1
                            strWhere &= "," & _lst(_i)
                        Next
                        strWhere &= ")"
                    End If

                    ' This WHERE is written before " ) as Tb74" closes the parentheses, so its
                    ' conditions stay inside the link subquery and never filter the outer select.
                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    ' strWhere is emptied after every derived table so that one subquery's
                    ' conditions never reach the next. The parameter lists are not reset: they
                    ' grow across all three subqueries and go with the single statement. Each
                    ' parameter name can therefore be added only once per query.
                    strWhere = String.Empty

                    ' The alias reuses the table name. The outer column list and the join
                    ' conditions therefore refer to this derived table, not to the base Tb74.
                    strSql &= " ) as Tb74"

                    strSql &= " inner join "
                    ' The header subquery takes its column list from ClsTbHeaderFormFiveOneData in
                    ' the same encrypted mode. This gives it the ID_TbHeaderFormFiveOne column
                    ' that the join below compares with the link subquery.
                    strSql &= " ( Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    strSql &= " From Tb73"

                    ' This binds to @ID_TbHeaderFormFiveOne, which the Tb74 block above already
                    ' added to the lists, so no second value is added here. Both derived tables
                    ' filter on the same header id. Col991 is compared as stored.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col991=@ID_TbHeaderFormFiveOne"
                    End If

                    ' Every header filter below follows the single-table rule: it applies when the
                    ' value is nonzero or not empty, or when its _Update_ flag is _Yes. The header
                    ' id above is the only test in this block without a flag.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col992", "ID_Log_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If

                    ' A text filter such as this one counts Nothing as unset, because Visual Basic
                    ' treats Nothing as equal to String.Empty. A value of spaces still adds a
                    ' condition.
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col993", "Sn_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Sn_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If

                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col994", "DtSodor_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If

                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col995", "DtRegister_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col996", "ID_TbUser_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If

                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col997", "TimeRegister_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If

                    ' Example: Sum 0 with _Update_Sum_TbHeaderFormFiveOne set to _Yes adds a
                    ' Col998 condition bound to 0, so only headers whose Sum matches 0 reach the
                    ' join. Without the flag, Sum 0 adds nothing and any Sum passes.
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col998", "Sum_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Sum_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If

                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col999", "Status_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Status_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If

                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1000", "DtStart_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If

                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1001", "DtEnd_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If

                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1002", "Serial_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Serial_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1003", "ID_TbRegion", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbRegion") : _Class._lstParameterValue.Add(._ID_TbRegion)
                    End If

                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1004", "ID_TbHeaderFormFiveOne_Transfer", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If

                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1005", "Type_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Type_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If

                    ' The same id list is applied to Col991, compared as stored. This cuts the
                    ' header subquery to the same ids before the join.
                    If Not IsNothing(_lst) Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        ' Example: _lst {5,9} with _Select_In_Lst True gives "Col991 in (0,5,9)".
                        ' This is the same list already applied to Col1010 in the link subquery,
                        ' compared here as stored rather than through decryption.
                        strWhere &= "Col991"
                        strWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                        For _i As Integer = 0 To _lst.Count - 1
                            strWhere &= "," & _lst(_i)
                        Next
                        strWhere &= ")"
                    End If

                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    strWhere = String.Empty

                    strSql &= " ) as Tb73"

                    ' The join uses the names ID_TbHeaderFormFiveOne and Id_TbHokms rather than
                    ' ColNNN. The column lists from GetSqlCommand and _GetSqlCommand must
                    ' therefore expose those names in both modes.
                    strSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                    strSql &= " = Tb74.ID_TbHeaderFormFiveOne"

                    strSql &= " inner join "
                    ' The decree subquery takes its column list from a third class, ClsTbHokms, in
                    ' the same encrypted mode as the other two subqueries. The final join reads
                    ' its Id_TbHokms column.
                    strSql &= " ( Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb34"

                    ' This is the first condition of the Tb34 block and takes no " And ", because
                    ' strWhere was emptied after the Tb73 block. It has to stay first: a condition
                    ' moved above it would be joined without a separator.
                    If ._ID_TbPrs <> 0 Then
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Id_TbPrs") : _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    ' The decree filters have no _Update_ flags. A zero number or an empty text
                    ' always means no filter, so decrees with 0 or empty values in these columns
                    ' cannot be singled out.
                    If ._DtEjra <> String.Empty Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col332", "DtEjra", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtEjra") : _Class._lstParameterValue.Add(._DtEjra)
                    End If

                    ' The decree date binds as @DtSodor, a different name from the header's
                    ' @DtSodor_TbHeaderFormFiveOne. Both can be set in one call and each binds its
                    ' own value.
                    If ._DtSodor <> String.Empty Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col333", "DtSodor", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@DtSodor") : _Class._lstParameterValue.Add(._DtSodor)
                    End If

                    If ._TypeHokm <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col345", "TypeHokm", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@TypeHokm") : _Class._lstParameterValue.Add(._TypeHokm)
                    End If

                    ' @State and @Serial are distinct from @Status_TbHeaderFormFiveOne and
                    ' @Serial_TbHeaderFormFiveOne. A header serial and a decree serial can
                    ' therefore be given together without a name clash in the shared lists.
                    If ._State <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col347", "State", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@State") : _Class._lstParameterValue.Add(._State)
                    End If

                    If ._Serial <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col346", "Serial", ClsGlobal._TypeItem._Select_Condition)
                        _Class._lstParameterName.Add("@Serial") : _Class._lstParameterValue.Add(._Serial)
                    End If

                    ' If no decree field is set, this subquery has no WHERE and every decree row
                    ' is available to the join. The inner join still keeps only decrees that have
                    ' a matching link.
                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    strWhere = String.Empty
                    ' After this block the parameter lists hold every value for all three
                    ' subqueries, in the order the blocks were built.
                    strSql &= " ) as Tb34"
                    strSql &= " on Tb34.Id_TbHokms"
                    strSql &= " = Tb74.ID_TbHokms"

                Else

                    strSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb74"

                    ' The plain branch also tests Col1006 first and uses the same placeholder
                    ' name. Each condition here is a direct "ColNNN=@name" equality on the stored
                    ' value.
                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1007=@ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1008=@DtLog_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1009=@Time_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1010=@ID_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1011=@ID_TbHokms"
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1012=@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                    ' In this branch the list tests Col1011 of the link subquery, compared as
                    ' stored. Example: _lst {5} with _Select_In_Lst False gives "Col1011 not in
                    ' (0,5)", which drops links whose Col1011 is 0 or 5.
                    If Not IsNothing(_lst) Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1011"
                        strWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                        For _i As Integer = 0 To _lst.Count - 1
                            strWhere &= "," & _lst(_i)
                        Next
                        strWhere &= ")"
                    End If

                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    strWhere = String.Empty

                    strSql &= " ) as Tb74"

                    strSql &= " inner join "
                    ' The plain branch has the same shape: three derived tables, each with its own
                    ' WHERE and strWhere reset after each.
                    strSql &= " ( Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    strSql &= " From Tb73"

                    ' This condition reuses @ID_TbHeaderFormFiveOne, added by the Tb74 block
                    ' above, and adds no new value.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col991=@ID_TbHeaderFormFiveOne"
                    End If

                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col992=@ID_Log_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If

                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col993=@Sn_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@Sn_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If

                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col994=@DtSodor_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If

                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col995=@DtRegister_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col996=@ID_TbUser_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If

                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col997=@TimeRegister_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If

                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col998=@Sum_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@Sum_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If

                    ' Example: Status 2 on the plain database adds
                    ' "Col999=@Status_TbHeaderFormFiveOne" bound to 2. Only headers with that
                    ' status stay in the header subquery.
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col999=@Status_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@Status_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If

                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1000=@DtStart_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If

                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1001=@DtEnd_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If

                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1002=@Serial_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@Serial_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1003=@ID_TbRegion"
                        _Class._lstParameterName.Add("@ID_TbRegion") : _Class._lstParameterValue.Add(._ID_TbRegion)
                    End If

                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1004=@ID_TbHeaderFormFiveOne_Transfer"
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If

                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col1005=@Type_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@Type_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If

                    ' This Tb73 block adds no list test. On the plain database the list reaches
                    ' the query through Col1011 of the links and Col364 of the decrees only.
                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    strWhere = String.Empty

                    strSql &= " ) as Tb73"

                    strSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                    strSql &= " = Tb74.ID_TbHeaderFormFiveOne"

                    strSql &= " inner join "
                    strSql &= " ( Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb34"
                    ' The same rule as in the encrypted branch applies: this condition must stay
                    ' first in its block because it adds no " And ". The later conditions here use
                    ' names built from the column, such as @Col332, and each name is still added
                    ' only once per query.
                    If ._ID_TbPrs <> 0 Then
                        strWhere &= "Col365=@Id_TbPrs"
                        _Class._lstParameterName.Add("@Id_TbPrs") : _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If ._DtEjra <> String.Empty Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col332=@Col332"
                        _Class._lstParameterName.Add("@Col332") : _Class._lstParameterValue.Add(._DtEjra)
                    End If

                    If ._DtSodor <> String.Empty Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col333=@Col333"
                        _Class._lstParameterName.Add("@Col333") : _Class._lstParameterValue.Add(._DtSodor)
                    End If

                    If ._TypeHokm <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col345=@Col345"
                        ' Example: TypeHokm 3 with State 0 adds only "Col345=@Col345" bound to 3.
                        ' State 0 adds nothing, so decrees of any state pass.
                        _Class._lstParameterName.Add("@Col345") : _Class._lstParameterValue.Add(._TypeHokm)
                    End If

                    If ._State <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col347=@Col347"
                        _Class._lstParameterName.Add("@Col347") : _Class._lstParameterValue.Add(._State)
                    End If

                    If ._Serial <> 0 Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col346=@Col346"
                        _Class._lstParameterName.Add("@Col346") : _Class._lstParameterValue.Add(._Serial)
                    End If

                    ' In this branch the list is applied to Col364 of the decree table, with the
                    ' same leading 0 as above.
                    If Not IsNothing(_lst) Then
                        If strWhere <> String.Empty Then strWhere &= " And "
                        strWhere &= "Col364"
                        strWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                        For _i As Integer = 0 To _lst.Count - 1
                            strWhere &= "," & _lst(_i)
                        Next
                        strWhere &= ")"
                    End If

                    If strWhere <> String.Empty Then strSql &= " WHERE " & strWhere
                    strWhere = String.Empty
                    strSql &= " ) as Tb34"
                    strSql &= " on Tb34.Id_TbHokms"
                    ' The finished text reads "Select <view list> from ( ... ) as Tb74 inner join
                    ' ( ... ) as Tb73 on ... inner join ( ... ) as Tb34 on ...". Each subquery
                    ' carries only its own WHERE.
                    strSql &= " = Tb74.ID_TbHokms"

                End If

            End With

            _Class._StrSql = strSql
            ' _ReadData receives the whole joined statement together with the parameters of all
            ' three blocks. The text and the lists are never split between subqueries.
            Return _Class._ReadData(New ClsTbConnect_HeaderFormFiveOne_HokmsView)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbConnect_HeaderFormFiveOne_HokmsView
        End Try
    End Function

    ''' <summary>
    ''' Adds one Tb74 row from the fields that are set, using the same set or _Update_ rule as the
    ''' searches. Col1006 is never in the column list. Returns what _InsertData returns, or -1 when
    ''' no field is set or an exception occurs.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbConnect_HeaderFormFiveOne_HokmsData As ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable) As Long
        Try
            ' The column list and the value list are built side by side. _Str_check puts a comma
            ' into both before every entry except the first, which keeps the two lists the same
            ' length and in the same order.
            Dim _Str_check As Boolean = False
            ' A single comma string is used as the separator for both the column list and the
            ' value list. Both therefore get the same character at the same points.
            Dim _Str_field As String = ","
            Dim _Class As New ClsDataBase
            ' Column names collect here and value expressions collect in _Str_Value_Temp. Entry n
            ' of one belongs with entry n of the other, in the order of the If blocks below.
            Dim _Str_Field_Temp As String = String.Empty
            Dim _Str_Value_Temp As String = String.Empty

            With InfoClsTbConnect_HeaderFormFiveOne_HokmsData

                If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' Insert uses the same set tests as the searches. A field left at 0 or empty,
                    ' without its _Update_ flag, is left out of the statement, and standard SQL
                    ' then gives that column its default or NULL.
                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        ' In encrypted mode the value slot gets the expression from
                        ' _GetString_EncryptByPassPhrase, and the value itself is still added to
                        ' the parameter lists.
                        _Str_check = True : _Str_Field_Temp &= "Col1007" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbConnect_HeaderFormFiveOne_Hokms", "ID_Log_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1008" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("DtLog_TbConnect_HeaderFormFiveOne_Hokms", "DtLog_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1009" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("Time_TbConnect_HeaderFormFiveOne_Hokms", "Time_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' The header and decree ids have no _Update_ flag, so Insert never writes 0
                    ' into Col1010 or Col1011. A caller that leaves them at 0 gets a row without
                    ' those columns written.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1010" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHeaderFormFiveOne", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        ' Example in this branch: with only ID_TbHokms 7 set, the statement is "(
                        ' Col1011 ) values ( <helper expression> )" with one parameter,
                        ' @ID_TbHokms, bound to 7.
                        _Str_check = True : _Str_Field_Temp &= "Col1011" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHokms", "ID_TbHokms", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1012" : _Str_Value_Temp &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", ClsGlobal._TypeItem._Insert_Value)
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                Else

                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        ' On the plain database the value slot is just the placeholder, with the
                        ' same name as in the encrypted branch.
                        _Str_check = True : _Str_Field_Temp &= "Col1007" : _Str_Value_Temp &= "@ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1008" : _Str_Value_Temp &= "@DtLog_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1009" : _Str_Value_Temp &= "@Time_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1010" : _Str_Value_Temp &= "@ID_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1011" : _Str_Value_Temp &= "@ID_TbHokms"
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If _Str_check = True Then _Str_Field_Temp &= _Str_field : _Str_Value_Temp &= _Str_field
                        _Str_check = True : _Str_Field_Temp &= "Col1012" : _Str_Value_Temp &= "@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                End If


            End With

            ' If nothing is set, there is no column to insert. The method then returns -1 without
            ' running SQL, the same value the failure path returns.
            If _Str_Field_Temp.Trim() = String.Empty Or _Str_Value_Temp.Trim() = String.Empty Then
                Return -1
            End If

            Dim _str As String = String.Empty

            ' Example: with only ID_TbHeaderFormFiveOne 4 and ID_TbHokms 7 set on the plain
            ' database, the statement is " Insert into Tb74 ( Col1010,Col1011 ) values (
            ' @ID_TbHeaderFormFiveOne,@ID_TbHokms )".
            _str &= " Insert into Tb74"
            ' Both lists go inside fixed parentheses. An empty list never reaches this line,
            ' because of the early return above.
            _str &= " ( " & _Str_Field_Temp & " ) values ( " & _Str_Value_Temp & " )"

            _Class._StrSql = _str

            ' The result of _InsertData is passed through unchanged as this method's Long result.
            Return _Class._InsertData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the fields that are set, using the same set or _Update_ rule as Insert. Returns
    ''' what _ExecuteData returns, or False on an exception.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbConnect_HeaderFormFiveOne_HokmsData As ClsTbConnect_HeaderFormFiveOne_HokmsData.InfoTable) As Boolean
        Try
            Dim strSql As String = String.Empty
            Dim StrConect As Boolean = False
            ' A comma string separates the SET assignments. The same StrConect flag used in the
            ' searches decides whether it is written before each assignment.
            Dim _Str_field As String = ","
            Dim _Class As New ClsDataBase

            ' " Set " is written before any assignment is known. Each assignment appended below
            ' lands right after it, and the WHERE follows the last one.
            strSql &= " Update Tb74 Set "

            With InfoClsTbConnect_HeaderFormFiveOne_HokmsData

                If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' StrConect puts a comma before every assignment except the first in the SET
                    ' list.
                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        ' Here each assignment comes from the ClsGlobal helper, asked for the
                        ' _Update_Value item kind. The value itself is still passed as the bound
                        ' parameter added next.
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1007", "ID_Log_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1008", "DtLog_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1009", "Time_TbConnect_HeaderFormFiveOne_Hokms", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    ' The header and decree ids have no _Update_ flag. A 0 here leaves the column
                    ' unchanged, so Update can never set Col1010 or Col1011 to 0.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1010", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1011", "ID_TbHokms", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col1012", "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer", ClsGlobal._TypeItem._Update_Value)
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                Else

                    If ._ID_Log_TbConnect_HeaderFormFiveOne_Hokms <> 0 Or ._Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        ' Example on the plain database: with only ID_TbHokms 7 and key 2 set, the
                        ' statement is " Update Tb74 Set Col1011=@ID_TbHokms Where
                        ' Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms", with 7 and then 2 bound.
                        StrConect = True : strSql &= "Col1007=@ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@ID_Log_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_Log_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._DtLog_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= "Col1008=@DtLog_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@DtLog_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._DtLog_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._Time_TbConnect_HeaderFormFiveOne_Hokms <> String.Empty Or ._Update_Time_TbConnect_HeaderFormFiveOne_Hokms = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= "Col1009=@Time_TbConnect_HeaderFormFiveOne_Hokms"
                        _Class._lstParameterName.Add("@Time_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._Time_TbConnect_HeaderFormFiveOne_Hokms)
                    End If

                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= "Col1010=@ID_TbHeaderFormFiveOne"
                        _Class._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : _Class._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TbHokms <> 0 Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= "Col1011=@ID_TbHokms"
                        _Class._lstParameterName.Add("@ID_TbHokms") : _Class._lstParameterValue.Add(._ID_TbHokms)
                    End If

                    If ._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer <> 0 Or ._Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer = ClsGlobal._Updated._Yes Then
                        If StrConect = True Then strSql &= _Str_field
                        StrConect = True : strSql &= "Col1012=@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
                        _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer)
                    End If

                End If

                ' The WHERE sits outside the database-type branch and always compares Col1006 as
                ' stored. Its parameter is added last, after all SET values. The key is used
                ' whatever its value, including 0, so the caller must set it to choose the row.
                strSql &= " Where Col1006=@ID_TbConnect_HeaderFormFiveOne_Hokms"
                _Class._lstParameterName.Add("@ID_TbConnect_HeaderFormFiveOne_Hokms") : _Class._lstParameterValue.Add(._ID_TbConnect_HeaderFormFiveOne_Hokms)
            End With

            _Class._StrSql = strSql

            ' The result of _ExecuteData is passed through unchanged as this method's result.
            Return _Class._ExecuteData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the row whose Col1006 equals NSerial. Col1006 is compared as stored in every mode.
    ''' NSerial is a Long written straight into the statement text. Returns False on an exception.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim _Class As New ClsDataBase
            ' Example: NSerial 15 gives " Delete From Tb74 Where Col1006  = 15". No parameter
            ' lists are used, because the Long already formats as plain digits.
            _Class._StrSql = " Delete From Tb74 Where Col1006  = " & NSerial

            Return _Class._ExecuteData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies Tb74 rows back into Tb74 with Col1010 replaced by _Nserial_Insert; every other column
    ''' in the _Insert_Header list is copied as stored. A _Nserial_Select of -1 copies every row;
    ''' any other value copies only rows whose Col1010 matches. There is no Try, so errors reach the
    ''' caller.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        ' No Try surrounds this method, so any exception from building or running the statement
        ' reaches the caller. Nothing is shown to the user here.
        Dim _Class As New ClsDataBase

        _Class._StrSql = "Insert Into Tb74 ( "
        ' The insert column list is the _Insert_Header list with Col1010 appended. The select list
        ' mirrors it with the new value last, so both must keep the same columns in the same
        ' order.
        _Class._StrSql &= ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & ",Col1010 )"
        ' The SELECT reads the same _Insert_Header list from the same Tb74, so each copied column
        ' takes the value of the column with the same name. Example on the plain database:
        ' _Nserial_Select 4 and _Nserial_Insert 9 give "Insert Into Tb74 ( <list>,Col1010 ) Select
        ' <list>,9 From Tb74 where Col1010=@Col1010" with 4 bound. Every link of header 4 is then
        ' duplicated under header 9.
        _Class._StrSql &= " Select " & ClsTbConnect_HeaderFormFiveOne_HokmsData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)


        If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' In encrypted mode the new id is converted to nvarchar and then encrypted, which is
            ' the form the readers decrypt and convert back. On the plain database it is written
            ' as the bare number.
            _Class._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) "
        Else
            _Class._StrSql &= "," & _Nserial_Insert
        End If

        ' The source and the target are the same table. The SELECT runs over the rows that exist
        ' when the statement starts.
        _Class._StrSql &= " From Tb74"

        ' -1 is the value that means no filter, so a header whose real id is -1 cannot be chosen
        ' alone. It can only be copied as part of a full copy.
        If _Nserial_Select <> -1 Then
            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' In encrypted mode each stored Col1010 is decrypted and converted to nvarchar
                ' before it is compared with the Long bound to @Col1010. The plain database
                ' compares the column directly.
                _Class._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1010))=@Col1010"
            Else
                _Class._StrSql &= " where Col1010=@Col1010"
            End If
            ' The parameter is added only together with the where clause. With -1 the statement
            ' has no placeholder and no parameter is added.
            _Class._lstParameterName.Add("@Col1010") : _Class._lstParameterValue.Add(_Nserial_Select)
        End If

        Return _Class._ExecuteData()

    End Function

    ''' <summary>
    ''' Removes every link of one header. In encrypted mode each row's Col1010 must be decrypted and
    ''' converted to nvarchar before it can be compared. For example, NSerial 12 ends the statement
    ''' with "Col1010))= 12". Returns False on an exception.
    ''' </summary>
    Public Function _Delete_ID_TbHeaderFormFiveOne(ByVal NSerial As Long) As Boolean
        Try
            Dim _Class As New ClsDataBase
            ' Both branches always append a condition to this " where ". The delete therefore
            ' never runs without a filter.
            _Class._StrSql = " Delete From Tb74 where "

            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' NSerial is written into the text as a number, not bound. SQL Server converts for
                ' the comparison between the decrypted nvarchar and that number.
                _Class._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1010))= " & NSerial
            Else
                _Class._StrSql &= "Col1010  = " & NSerial
            End If

            ' The result of _ExecuteData is returned as the Boolean result of this method.
            Return _Class._ExecuteData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes every link of one decree, comparing Col1011 in the same way as the header delete
    ''' does. For example, NSerial 30 ends the statement with "Col1011))= 30" in encrypted mode, or
    ''' "Col1011  = 30" on the plain database.
    ''' </summary>
    Public Function _Delete_ID_TbHokms(ByVal NSerial As Long) As Boolean
        Try
            Dim _Class As New ClsDataBase
            _Class._StrSql = " Delete From Tb74 where "

            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' This mirrors the header delete, only on Col1011. The decrypted text is compared
                ' with the number written into the statement.
                _Class._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1011))= " & NSerial
            Else
                _Class._StrSql &= "Col1011  = " & NSerial
            End If

            ' The result of _ExecuteData is returned unchanged. An exception shows a message and
            ' returns False.
            Return _Class._ExecuteData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
