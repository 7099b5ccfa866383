''' <summary>
''' Data access for the Tb81 header rows. Search, Search_ClsTbHeaderHistoryModiriatView, Insert and
''' Update branch on ClsGlobal._Current_DataBase. On Network or Local_SqlExperss they go through the
''' EncryptByPassPhrase and DecryptByPassPhrase helpers; on any other database they use the columns
''' as they are. Both branches keep the same skip rules and parameter names. If one branch changes
''' without the other, the same input gives different rows depending on the database. Every method
''' except _Insert_All catches its own errors, shows a message box, and returns an empty result, -1
''' or False.
''' </summary>
Public Class ClsTbHeaderHistoryModiriatAccess

#Region "Function Search"

    ''' <summary>
    ''' Returns the Tb81 rows that match every non-zero, non-empty field of the InfoTable. A zero or
    ''' empty field means that column is not filtered. ._Selection then either adds a preset filter
    ''' or, for _SelectNext, _Delete and _Last, replaces the field filters with its own.
    ''' </summary>
    Public Function Search_ClsTbHeaderHistoryModiriatData(ByVal InfoClsTbHeaderHistoryModiriatData As ClsTbHeaderHistoryModiriatData.InfoTable) As ClsTbHeaderHistoryModiriatData

        ' The Try covers both building the SQL and reading it. A failure inside a helper such as
        ' _GetString_DecryptByPassPhrase lands in the same Catch as a failure from _ReadData, so
        ' the caller gets a ClsTbHeaderHistoryModiriatData object in every case.
        Try

            ' Str_Sql holds the Select and From text, and Str_Where collects the conditions
            ' without the WHERE keyword. The two are joined only at the end, so the Selection
            ' cases can still discard or extend the conditions before the statement is finished.
            Dim Str_Sql As String = String.Empty
            Dim Str_Where As String = String.Empty
            ' BlnWhere has two jobs. It decides whether the next condition needs a leading " And
            ' ", and at the end it decides whether " WHERE " is written at all. Any code that
            ' writes into Str_Where must also set it to True, or that text is never added to the
            ' statement.
            Dim BlnWhere As Boolean = False
            ' Each call builds its own ClsDataBase. The parameter names and values added in this
            ' method therefore belong to this one statement and reach _ReadData together with
            ' Clsdb._StrSql.
            Dim Clsdb As New ClsDataBase()

            ' Every member read with a leading dot comes from the InfoTable argument. The method
            ' reads its fields and flags but never assigns to them.
            With InfoClsTbHeaderHistoryModiriatData

                ' Or evaluates both comparisons. A match on either sends the search through the
                ' decrypting conditions, and any other database type, None included, uses the
                ' direct conditions in the Else branch.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    ' The column list comes from GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase. This is the same option
                    ' Search_ClsTbHeaderHistoryModiriatView passes for its Tb81 derived table in
                    ' this mode.
                    Str_Sql += " Select " & ClsTbHeaderHistoryModiriatData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb81"

                    ' A zero log id normally means "no filter". Setting
                    ' _Update_ID_Log_TbHeaderHistoryModiriat to _Yes forces the condition in, so a
                    ' caller can search for rows whose log id is exactly 0.
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        ' The same three steps repeat for every filter: add " And " only if a
                        ' condition already exists, set BlnWhere, then append the condition.
                        ' Example: with only _ID_TbPrs = 7 and _Status_TbHeaderHistoryModiriat = 1
                        ' set, the person condition is written bare and the status condition gets
                        ' one " And " in front of it.
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        ' For field filters the helper gets the column, the parameter name without
                        ' its @ and the arguments False, "" and False. The Selection cases instead
                        ' pass a literal value with True, "long" and True. The name given here is
                        ' the same stem that goes into _lstParameterName with an @ prefix.
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1097", "ID_Log_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Names and values go into two parallel lists that are always added to and
                        ' cleared together. They pair up by position, so a name and its value must
                        ' be added at the same step.
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If

                    ' The person has no _Update flag, so a person id of 0 cannot be searched for.
                    ' Here 0 always keeps the rows of every person.
                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        ' Col1098 holds the person id throughout this class. The direct branch
                        ' compares it with @ID_TbPrs, the Selection cases write the person id
                        ' against it as a literal, and the view filters Tb22.Col170 with the same
                        ' @ID_TbPrs value.
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    ' The user id follows the plain rule that zero means unfiltered. With no
                    ' forcing flag, a search cannot ask for rows whose user id is 0.
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1099", "ID_TbUser_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If

                    ' A type of 0 is never used as a filter. _Form580 later adds its own test for
                    ' types 1, 2 and 3, joined to this one with " and ". Setting type 4 together
                    ' with _Form580 therefore matches no row.
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1100", "Type_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If

                    ' A status of 0 means the status is not filtered.
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", "Status_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If

                    ' The date is compared as text. In Visual Basic a Nothing string counts as
                    ' equal to String.Empty, so both Nothing and "" leave the date unfiltered. A
                    ' string of spaces still adds a condition.
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1102", "DateModified_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If

                    ' _SelectNext, _Delete and _Last discard this equality test. _Delete then uses
                    ' the same serial field again, in a greater-than test.
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1103", "Serial_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If

                    ' This follows the same forcing rule as the log id.
                    ' _Update_ID_TbHeaderHistoryModiriat_Transfer = _Yes adds the condition even
                    ' when the id is 0.
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1104", "ID_TbHeaderHistoryModiriat_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                    ' None, _Form580, Logged and NotLogged add to the field filters. _SelectNext,
                    ' _Delete and _Last throw them away and start again. _serial writes its own
                    ' count text into Clsdb._StrSql. A Selection value not listed here adds
                    ' nothing.
                    Select Case ._Selection
                        Case ClsTbH580Data.Selection.None
                            If BlnWhere = True Then
                                ' Adding the ordering to Str_Where puts it after the last
                                ' condition once " WHERE " and Str_Where are joined, so the text
                                ' reads WHERE ... order by Col1103.
                                Str_Where += " order by Col1103"
                            Else
                                Clsdb._StrSql += " order by Col1103"
                            End If
                        Case ClsTbH580Data.Selection._SelectNext

                            ' This case discards every field filter and its parameters built
                            ' above. Only the person and the fixed status 1 remain, plus the row
                            ' id added after this Select. Any other field the caller set is
                            ' ignored here.
                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            ' BlnWhere is set before the new conditions are written. That way the
                            ' row id condition added after the Select Case is joined with " And ",
                            ' and the finished statement gets its WHERE.
                            BlnWhere = True

                            ' The person id is given to the helper as a value rather than a
                            ' parameter name, because the parameter lists were just emptied.
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " and "
                            ' The status 1 is passed as a literal with "long", so only the
                            ' person's status 1 rows remain. Example: person 7 gives a Col1098
                            ' condition for 7, then " and ", then a Col1101 condition for 1.
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", 1, ClsGlobal._TypeItem._Select_Condition, True, "long", True)

                        Case ClsTbH580Data.Selection._serial

                            BlnWhere = False
                            ' This text counts Col1103 over the person's rows whose decrypted
                            ' Col1101 is not 5, and it names the result column
                            ' Serial_TbHeaderHistoryModiriat. Example: person 7 with stored
                            ' statuses 1, 5 and 1 gives a count of 2.
                            Clsdb._StrSql = "Select Count(Col1103) as Serial_TbHeaderHistoryModiriat From Tb81"
                            ' ClsDataBase._Keys is concatenated into the command text inside
                            ' DecryptByPassPhrase, not passed as a parameter. The same holds for
                            ' every hand-written decrypting condition in this class.
                            Clsdb._StrSql += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1101))<> " & 5
                            Clsdb._StrSql += " and "
                            ' The person id is written into the text through the helper's
                            ' literal-value form, in the same way as in _SelectNext.
                            Clsdb._StrSql += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)

                        Case ClsTbH580Data.Selection._Delete

                            ' Selects the person's status 1 rows whose serial is above the given
                            ' one. Example: _Serial_TbHeaderHistoryModiriat = 3 for person 7
                            ' selects that person's status 1 rows with serial 4, 5 and so on.
                            ' Outside this case the same field filters for an equal serial.
                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            ' BlnWhere is set so that the three conditions that follow, and any
                            ' row id test added later, end up after WHERE.
                            BlnWhere = True

                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " and "
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", 1, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " and "
                            ' The serial is concatenated into the text rather than bound, because
                            ' the parameter lists were emptied when this case began.
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103)) > " & ._Serial_TbHeaderHistoryModiriat

                        Case ClsTbH580Data.Selection._Last

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            ' As in _SelectNext and _Delete, the field filters and their
                            ' parameters are dropped, so only the person id and
                            ' _ID_TbHeaderHistoryModiriat from the InfoTable still affect the
                            ' result.
                            BlnWhere = True

                            ' The grouping reads: person AND (status 5 OR status 0 OR (highest
                            ' serial among the person's rows with Col1104 null, and this row's
                            ' Col1104 null) OR (the same for Col1104 not null)). Each Max subquery
                            ' is limited to the same person, so one person's latest row never
                            ' hides another's. The outer Col1104 test stops a row from matching
                            ' the other group's maximum when serial values coincide.
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " and ("
                            ' Status 5 rows of the person pass whatever their serial or Col1104
                            ' value.
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", 5, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " or "
                            ' Status 0 rows pass the same way. This is the only place where Search
                            ' asks for status 0, because a status field of 0 means no filter.
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", 0, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " or "
                            Str_Where += " ( "
                            ' Both the outer serial and the Max inside the subquery are taken from
                            ' the decrypted nvarchar(MAX) text of the serial column.
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103)) "
                            Str_Where += "in (Select Max( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat & "))"
                            Str_Where += ") From Tb81 Where "
                            ' Inside the subquery, the unaliased Tb81 refers to the inner From
                            ' Tb81. The Col1104 and person tests there narrow the rows the Max is
                            ' taken over, not the outer row.
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is NULL  and "
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " ) and "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is Null ) "
                            ' The second group has the same shape as the first, with "is not NULL"
                            ' in place of "is NULL" both inside the subquery and on the outer row.
                            Str_Where += " or ( "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103)) "
                            Str_Where += " in (Select Max( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat & "))"
                            Str_Where += ") From Tb81 Where "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is not NULL  and "
                            Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", ._ID_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True) & " ) and "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is not Null ) "
                            ' This closes the parenthesis opened after the person condition, so
                            ' the person test applies to every alternative inside it.
                            Str_Where += " ) "

                        Case ClsTbH580Data.Selection._Form580

                            ' The leading "and" joins this test to whatever field filters are
                            ' already built.
                            If BlnWhere = True Then
                                Str_Where += " and "
                            End If
                            BlnWhere = True


                            ' The type is decrypted and compared as text with 1, 3 and 2. The
                            ' order of an IN list has no effect on which rows match.
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1100 ))"
                            ' Keeps only rows of type 1, 2 or 3. Unlike _SelectNext, _Delete and
                            ' _Last, this case leaves the field filters and their parameters in
                            ' force.
                            Str_Where += " in (" & 1
                            Str_Where += "," & 3
                            Str_Where += "," & 2 & ")"

                        ' Logged means Col1097 holds a value other than 0. A NULL and a 0 both
                        ' fail this test.
                        Case ClsTbH580Data.Selection.Logged

                            If BlnWhere = True Then
                                Str_Where += " And "
                            End If
                            BlnWhere = True

                            ' Both tests read the same decrypted Col1097 text that the
                            ' _ID_Log_TbHeaderHistoryModiriat field filter uses.
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) IS NOT NULL "
                            Str_Where += " And "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) <> 0 "

                        Case ClsTbH580Data.Selection.NotLogged

                            If BlnWhere = True Then
                                Str_Where += " And "
                            End If
                            BlnWhere = True

                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) IS  NULL "
                            Str_Where += " And "
                            Str_Where += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) = 0 "

                        ' Sorted writes nothing, so Str_Where keeps only the field filters. Unlike
                        ' None, no ordering is added.
                        Case ClsTbH580Data.Selection.Sorted

                    End Select

                Else

                    ' The plain branch selects columns by caption. Its comparisons are direct, but
                    ' its parameter names are the same as in the encrypted branch.
                    Str_Sql += " Select " & ClsTbHeaderHistoryModiriatData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb81"

                    ' The forcing flag works as in the decrypting branch. With the flag set and an
                    ' id of 0, the condition becomes Tb81.Col1097=@ID_Log_TbHeaderHistoryModiriat
                    ' with 0 bound to it.
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        ' Direct conditions compare the stored column with the bound value,
                        ' without a decrypt and convert step.
                        Str_Where += "Tb81.Col1097=@ID_Log_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If

                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        ' Example: _ID_TbPrs = 7 and _Type_TbHeaderHistoryModiriat = 2 give
                        ' "Tb81.Col1098=@ID_TbPrs And Tb81.Col1100=@Type_TbHeaderHistoryModiriat",
                        ' with the parameters added in that order.
                        Str_Where += "Tb81.Col1098=@ID_TbPrs"
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += "Tb81.Col1099=@ID_TbUser_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If

                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += "Tb81.Col1100=@Type_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If

                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += "Tb81.Col1101=@Status_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If

                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        ' The date is bound as the string held in the field; this method does not
                        ' convert it.
                        Str_Where += "Tb81.Col1102=@DateModified_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If

                    If ._Serial_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += "Tb81.Col1103=@Serial_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If

                    ' With the transfer flag _Yes and an id of 0, this compares Col1104 with 0. In
                    ' SQL a NULL Col1104 is not equal to 0, so rows with no transfer id fail this
                    ' test.
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Where += " And "
                        End If
                        BlnWhere = True
                        Str_Where += "Tb81.Col1104=@ID_TbHeaderHistoryModiriat_Transfer"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                    Select Case ._Selection
                        Case ClsTbH580Data.Selection.None
                            If BlnWhere = True Then
                                Str_Where += " order by Col1103"
                            Else
                                Clsdb._StrSql += " order by Col1103"
                            End If
                        Case ClsTbH580Data.Selection._SelectNext

                            ' Both lists are cleared together, which keeps each name paired with
                            ' its value by position.
                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            BlnWhere = True

                            ' The person id is written into the text because the parameter lists
                            ' were just cleared.
                            Str_Where += "Tb81.Col1098 = " & ._ID_TbPrs & " and "
                            ' Example: person 7 gives "Tb81.Col1098 = 7 and Tb81.Col1101 = 1".
                            Str_Where += "Tb81.Col1101 = " & 1

                        Case ClsTbH580Data.Selection._serial

                            BlnWhere = False
                            ' Example: person 7 gives "Select Count(Col1103) as
                            ' Serial_TbHeaderHistoryModiriat From Tb81 where Col1101 <> 5 and
                            ' Col1098 = 7".
                            Clsdb._StrSql = "Select Count(Col1103) as Serial_TbHeaderHistoryModiriat From Tb81"
                            Clsdb._StrSql += " where Col1101 <> " & 5
                            Clsdb._StrSql += " and "
                            Clsdb._StrSql += "Col1098 = " & ._ID_TbPrs

                        Case ClsTbH580Data.Selection._Delete

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            BlnWhere = True

                            Str_Where += "Tb81.Col1098 = " & ._ID_TbPrs & " and "
                            Str_Where += "Tb81.Col1101 = " & 1 & " and "
                            ' Example: person 7 and serial 3 give "Tb81.Col1098 = 7 and
                            ' Tb81.Col1101 = 1 and Tb81.Col1103 > 3". A serial of 0 gives "> 0"
                            ' and so keeps every status 1 row of the person that has a positive
                            ' serial.
                            Str_Where += "Tb81.Col1103 > " & ._Serial_TbHeaderHistoryModiriat

                        Case ClsTbH580Data.Selection._Last

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty
                            BlnWhere = True

                            ' Example for person 7 with serials 1 to 4, statuses 1, 5, 1, 1, and
                            ' Col1104 set only on serial 4. The result is serial 2 (status 5),
                            ' serial 3 (highest serial with Col1104 null) and serial 4 (highest
                            ' serial with Col1104 set). Any status 0 row of that person is added
                            ' as well.
                            Str_Where += "Tb81.Col1098 = " & ._ID_TbPrs & " and ("
                            Str_Where += "Tb81.Col1101 = " & 5 & " or "
                            Str_Where += "Tb81.Col1101 = " & 0 & " or "
                            Str_Where += " ( "
                            ' The subquery takes its column from
                            ' _Col_Serial_TbHeaderHistoryModiriat, while the outer side names
                            ' Tb81.Col1103 directly. The Max is compared with the outer serial
                            ' only if both name the same column.
                            Str_Where += "Tb81.Col1103 in (Select Max( " & ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                            Str_Where += ") From Tb81 Where "
                            Str_Where += "Tb81.Col1104 is NULL  and "
                            ' The person test inside the subquery keeps each Max within one
                            ' person, as in the decrypting branch.
                            Str_Where += "Tb81.Col1098= " & ._ID_TbPrs & " ) and "
                            Str_Where += "Tb81.Col1104 is Null ) "
                            Str_Where += " or ( "
                            Str_Where += "Tb81.Col1103 in (Select Max( " & ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                            Str_Where += ") From Tb81 Where "
                            Str_Where += "Tb81.Col1104 is not NULL  and "
                            Str_Where += "Tb81.Col1098= " & ._ID_TbPrs & " ) and "
                            Str_Where += "Tb81.Col1104 is not Null ) "
                            Str_Where += " ) "

                        Case ClsTbH580Data.Selection._Form580

                            If BlnWhere = True Then
                                Str_Where += " and "
                            End If
                            BlnWhere = True

                            ' Here the type is compared as stored, giving Tb81.Col1100 in (1,3,2).
                            Str_Where += "Tb81.Col1100 in (" & 1
                            Str_Where += "," & 3
                            Str_Where += "," & 2 & ")"

                        Case ClsTbH580Data.Selection.Logged

                            If BlnWhere = True Then
                                Str_Where += " And "
                            End If
                            BlnWhere = True

                            ' Logged needs Col1097 to be present and not 0 at the same time.
                            Str_Where += "Tb81.Col1097 IS NOT NULL "
                            Str_Where += " And "
                            Str_Where += "Tb81.Col1097 <> 0 "

                        Case ClsTbH580Data.Selection.NotLogged

                            If BlnWhere = True Then
                                Str_Where += " And "
                            End If
                            BlnWhere = True

                            Str_Where += "Tb81.Col1097 IS  NULL "
                            Str_Where += " And "
                            Str_Where += "Tb81.Col1097 = 0 "

                        ' As in the decrypting branch, Sorted keeps the field filters and adds no
                        ' ordering.
                        Case ClsTbH580Data.Selection.Sorted

                    End Select

                End If

                ' The row id filter is added after the Selection block in both branches, so it
                ' still applies in the cases that reset Str_Where. Col1096 is compared without
                ' DecryptByPassPhrase, the same way Delete and _Insert_All use it.
                If ._ID_TbHeaderHistoryModiriat <> 0 Then
                    If BlnWhere = True Then
                        Str_Where += " And "
                    End If
                    BlnWhere = True
                    ' Example: _SelectNext for person 7 with _ID_TbHeaderHistoryModiriat = 20 in
                    ' direct mode ends as "Tb81.Col1098 = 7 and Tb81.Col1101 = 1 And
                    ' Tb81.Col1096=@ID_TbHeaderHistoryModiriat", with 20 as the only bound value.
                    Str_Where += "Tb81.Col1096=@ID_TbHeaderHistoryModiriat"
                    Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                    Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                End If

            End With


            ' WHERE is written only when at least one condition was added. Otherwise the Select
            ' reads the whole table.
            If BlnWhere = True Then
                ' Example: with no field set, no forcing flag, Selection Sorted and a row id of 0,
                ' BlnWhere stays False and the statement is the bare Select over all of Tb81.
                Str_Sql += " WHERE " & Str_Where
            End If

            ' The finished text reaches Clsdb here, together with the parameter lists filled
            ' above, just before _ReadData runs it.
            Clsdb._StrSql = Str_Sql
            ' A new, empty ClsTbHeaderHistoryModiriatData is passed in as the object to fill, and
            ' the result is cast back to that type.
            Return DirectCast(Clsdb._ReadData(New ClsTbHeaderHistoryModiriatData(), ClsGlobal._TypeDataBase.None, "", False), ClsTbHeaderHistoryModiriatData)

        Catch ex As Exception
            ' On any failure the user sees the message and the caller gets an empty data object,
            ' not an exception. An empty result can therefore mean either no rows or an error.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbHeaderHistoryModiriatData
        End Try

    End Function
#End Region

#Region "Function Search_ClsTbHeaderHistoryModiriatView"

    ''' <summary>
    ''' Returns header rows joined with their detail rows from Tb80 and their person row from Tb22.
    ''' Both joins are inner joins, so a header with no detail row, or whose person is not in Tb22,
    ''' is left out. When _lst is given, the result is limited to those header ids.
    ''' </summary>
    Public Function Search_ClsTbHeaderHistoryModiriatView(ByVal InfoClsTbHeaderHistoryModiriatView As ClsTbHeaderHistoryModiriatView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing) As ClsTbHeaderHistoryModiriatView

        ' As in Search, the Try covers both building the statement and reading it, so any failure
        ' ends in the Catch and returns an empty view object.
        Try

            Dim Str_Sql As String = String.Empty
            ' One Str_Where serves four uses in turn: the Tb81, Tb80 and Tb22 derived tables, and
            ' then the outer WHERE.
            Dim Str_Where As String = String.Empty

            ' A single ClsDataBase holds the parameters for all three derived tables. This is why
            ' a parameter added once for Tb81 can also be named in the Tb80 and Tb22 conditions.
            Dim Clsdb As New ClsDataBase()

            ' The statement is built from three derived tables aliased Tb81, Tb80 and Tb22. The
            ' outer Select reads the columns named by ClsTbHeaderHistoryModiriatView.GetSqlCommand
            ' from them.
            Str_Sql = " Select " & ClsTbHeaderHistoryModiriatView.GetSqlCommand() & " From ("

            ' IIf chooses the same decrypt or caption option that the If below tests, so the Tb81
            ' columns and the Tb81 conditions follow one mode. IIf returns an Object, which is
            ' passed on to GetSqlCommand.
            Str_Sql += " Select " & ClsTbHeaderHistoryModiriatData.GetSqlCommand(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                                                     ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption))

            Str_Sql += " From Tb81"

            With InfoClsTbHeaderHistoryModiriatView

                ' Both branches build the same three derived tables and the same two joins. They
                ' differ only in whether conditions go through _GetString_DecryptByPassPhrase or
                ' compare columns directly.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        ' This is the first possible condition, so it needs no leading And. Every
                        ' later condition checks whether Str_Where is still empty instead of using
                        ' a flag.
                        Str_Where += "Tb81.Col1096=@ID_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        ' Example: with a header id of 0 and the log flag _Yes, Str_Where is still
                        ' empty here, so IIf adds no " And " and the log condition starts the
                        ' list.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1097", "ID_Log_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbPrs <> 0 Then
                        ' The person filter goes into the Tb81 derived table here. The same bound
                        ' value also limits the Tb22 derived table further on.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1098", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1099", "ID_TbUser_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1100", "Type_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1101", "Status_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        ' As in Search, only an empty or Nothing date is left unfiltered; any
                        ' other text adds a condition on the decrypted Col1102.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1102", "DateModified_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1103", "Serial_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        ' The transfer id follows the forcing rule, so with its flag _Yes an id of
                        ' 0 is still compared.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb81.Col1104", "ID_TbHeaderHistoryModiriat_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                    ' Nothing means no id filter. The list is seeded with 0 so that an empty list
                    ' still gives valid SQL. An empty _lst gives "in ( 0 )", which matches only a
                    ' header whose id is 0. The list {12, 40} gives "in ( 0 ,12,40)". The ids are
                    ' written into the text, not passed as parameters.
                    If Not IsNothing(_lst) Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1096 in ( 0 "
                        For intI As Integer = 0 To _lst.Count - 1
                            Str_Where += "," & _lst(intI)
                        Next
                        Str_Where += ")"
                    End If

                    ' IIf adds " where " only when some condition exists. Otherwise the Tb81
                    ' derived table reads every header row.
                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    ' Str_Where is emptied after each derived table, so one table's conditions
                    ' never leak into the next table's WHERE.
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb81"

                    'Join Tb80
                    Str_Sql += " inner join ("

                    ' The detail columns come from ClsTbDetailHistoryModiriatData.GetSqlCommand
                    ' with the same mode choice used for the header columns.
                    Str_Sql += " Select " & ClsTbDetailHistoryModiriatData.GetSqlCommand(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                                                                             ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption))

                    Str_Sql += " From Tb80"
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        ' This reuses @ID_TbHeaderHistoryModiriat, which was added once for the
                        ' header filter under the same test. No second parameter is added, so both
                        ' places must stay guarded by the same condition.
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb80.Col1081", "ID_TbHeaderHistoryModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    End If
                    ' The same id list is applied to Tb80.Col1081, so the detail subquery returns
                    ' only details of the listed headers. Here the column is decrypted before the
                    ' comparison.
                    If Not IsNothing(_lst) Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb80.Col1081)) in ( 0 "
                        For intI As Integer = 0 To _lst.Count - 1
                            Str_Where += "," & _lst(intI)
                        Next
                        Str_Where += ")"
                    End If
                    ' If neither a header id nor a list was given, the Tb80 derived table has no
                    ' WHERE and every detail row is offered to the join.
                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb80"

                    ' The join matches on output column names. The header and detail column lists
                    ' must both keep producing a column called ID_TbHeaderHistoryModiriat.
                    Str_Sql += " on Tb81.ID_TbHeaderHistoryModiriat"
                    Str_Sql += " = Tb80.ID_TbHeaderHistoryModiriat"

                    'Join Tb22
                    Str_Sql += " inner join ("

                    ' Unlike the other two column lists, the person list takes two extra
                    ' arguments, passed here as _AllTypeHokm._Test and _StateHokm._None.
                    Str_Sql += " Select " & ClsPrs._GetSqlCommand(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                                                      ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption), ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None)

                    Str_Sql += " From Tb22"
                    ' This reuses the @ID_TbPrs parameter added for the header filter under the
                    ' same condition. No second parameter is added here.
                    If ._ID_TbPrs <> 0 Then
                        Str_Where += "Tb22.Col170=@ID_TbPrs"
                    End If
                    ' Without a person id the Tb22 derived table is unfiltered, and only the inner
                    ' join ties person rows to headers.
                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb22"

                    ' Likewise, the header and person column lists must both produce a column
                    ' called ID_TbPrs.
                    Str_Sql += " on Tb81.ID_TbPrs"
                    Str_Sql += " = Tb22.ID_TbPrs"

                    ' The conditions written by this Select Case name Tb81 columns. In the outer
                    ' query, Tb81 refers to the derived table given that alias, not to the stored
                    ' table.
                    Select Case ._Selection
                        Case ClsTbH580Data.Selection.None
                            Clsdb._StrSql += " order by Col1103"
                        Case ClsTbH580Data.Selection._SelectNext

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81." & "Col1098 = " + ._ID_TbPrs + ")) and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1101)) = " & 1

                        Case ClsTbH580Data.Selection._serial

                            Clsdb._StrSql = "Select Count(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                                ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat & "))) as " & ClsTbHeaderHistoryModiriatData._Field_Serial_TbHeaderHistoryModiriat & " From " & ClsTbHeaderHistoryModiriatData._TableName
                            Clsdb._StrSql += " where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                            ClsTbHeaderHistoryModiriatData._Col_Status_TbHeaderHistoryModiriat & ")) <> " & 5
                            Clsdb._StrSql += " and "
                            Clsdb._StrSql += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsTbHeaderHistoryModiriatData._Col_ID_TbPrs & "))= " & ._ID_TbPrs

                        Case ClsTbH580Data.Selection._Delete

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81." & "Col1098 ))= " & ._ID_TbPrs & " and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1101)) = " & 1 & " and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103)) > " & ._Serial_TbHeaderHistoryModiriat

                        Case ClsTbH580Data.Selection._Last

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81." & "Col1098 = " + ._ID_TbPrs + ")) and ("
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1101)) = " & 5 & " or "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1101)) = " & 0 & " or "
                            Str_Where += " ( "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103 in (Select Max( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                            Str_Where += "))) From Tb81 Where "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is NULL  and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81." & "Col1098 = " + ._ID_TbPrs + ")) ) and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is Null ) "
                            Str_Where += " or ( "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1103)) in (Select Max( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "', + ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat"
                            Str_Where += "))) From Tb81 Where "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is not NULL  and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81." & "Col1098 = " + ._ID_TbPrs + ")) ) and "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1104)) is not Null ) "
                            Str_Where += " ) "

                        Case ClsTbH580Data.Selection._Form580

                            ' Str_Where is empty at this point, so IIf writes no " And " before
                            ' the type test. The field filters already sit inside the Tb81 derived
                            ' table.
                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1100)) in (" & 1
                            Str_Where += "," & 3
                            Str_Where += "," & 2 & ")"

                        Case ClsTbH580Data.Selection.Logged

                            ' Logged reads the decrypted Col1097 of the joined rows and keeps
                            ' those where it is present and not 0.
                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) IS NOT NULL "
                            Str_Where += " And "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) <> 0 "

                        Case ClsTbH580Data.Selection.NotLogged

                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) IS  NULL "
                            Str_Where += " And "
                            Str_Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb81.Col1097)) = 0 "

                        ' Sorted adds no outer condition and no ordering, so the result is the
                        ' joined rows as filtered inside the derived tables.
                        Case ClsTbH580Data.Selection.Sorted
                    End Select
                Else
                    ' This branch checks the fields in the same order and binds them under the
                    ' same names as the decrypting branch, but writes direct comparisons.
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += "Tb81.Col1096=@ID_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1097=@ID_Log_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbPrs <> 0 Then
                        ' Example: person 7 and user 3 with header id 0 give
                        ' "Tb81.Col1098=@ID_TbPrs And
                        ' Tb81.Col1099=@ID_TbUser_TbHeaderHistoryModiriat" for the Tb81 derived
                        ' table.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1098=@ID_TbPrs"
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1099=@ID_TbUser_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1100=@Type_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1101=@Status_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1102=@DateModified_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1103=@Serial_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1104=@ID_TbHeaderHistoryModiriat_Transfer"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                    If Not IsNothing(_lst) Then
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1096 in ( 0 "
                        For intI As Integer = 0 To _lst.Count - 1
                            Str_Where += "," & _lst(intI)
                        Next
                        Str_Where += ")"
                    End If

                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb81"

                    'Join Tb80
                    Str_Sql += " inner join ("

                    Str_Sql += " Select " & ClsTbDetailHistoryModiriatData.GetSqlCommand(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, _
                                                                                             ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption))

                    Str_Sql += " From Tb80"

                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        ' In this branch Tb80.Col1081 is compared directly, while the decrypting
                        ' branch passes it through _GetString_DecryptByPassPhrase.
                        Str_Where += "Tb80.Col1081=@ID_TbHeaderHistoryModiriat"
                    End If
                    If Not IsNothing(_lst) Then
                        ' Example: _lst {12, 40} with header id 0 gives "Tb80.Col1081 in ( 0
                        ' ,12,40)" as the whole Tb80 WHERE.
                        Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb80.Col1081 in ( 0 "
                        For intI As Integer = 0 To _lst.Count - 1
                            Str_Where += "," & _lst(intI)
                        Next
                        Str_Where += ")"
                    End If
                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb80"

                    Str_Sql += " on Tb81.ID_TbHeaderHistoryModiriat"
                    Str_Sql += " = Tb80.ID_TbHeaderHistoryModiriat"

                    'Join Tb22
                    Str_Sql += " inner join ("

                    Str_Sql += " Select " & ClsPrs._GetSqlCommand(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                                                      ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption), ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None)

                    Str_Sql += " From Tb22"

                    If ._ID_TbPrs <> 0 Then
                        ' This again reuses @ID_TbPrs from the Tb81 filter, under the same test on
                        ' _ID_TbPrs.
                        Str_Where += "Tb22.Col170=@ID_TbPrs"
                    End If
                    Str_Sql += IIf(Str_Where = String.Empty, "", " where " & Str_Where)
                    Str_Where = String.Empty

                    Str_Sql += " ) as Tb22"

                    Str_Sql += " on Tb81.ID_TbPrs"
                    Str_Sql += " = Tb22.ID_TbPrs"

                    Select Case ._Selection
                        Case ClsTbH580Data.Selection.None
                            ' Str_Where was emptied after the Tb22 subquery, so no WHERE text is
                            ' appended after this order by.
                            Str_Sql += " order by Serial_TbHeaderHistoryModiriat"
                        Case ClsTbH580Data.Selection._SelectNext

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "Tb81." & "Col1098 = " & ._ID_TbPrs & " and "
                            Str_Where += "Tb81.Col1101 = " & 1

                        Case ClsTbH580Data.Selection._serial

                            Clsdb._StrSql = "Select Count(Col1103) as Serial_TbHeaderHistoryModiriat From Tb81"
                            Clsdb._StrSql += " where Col1101 <> " & 5
                            Clsdb._StrSql += " and "
                            Clsdb._StrSql += "Col1098 = " & ._ID_TbPrs

                        Case ClsTbH580Data.Selection._Delete

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "Tb81." & "Col1098 = " & ._ID_TbPrs & " and "
                            Str_Where += "Tb81.Col1101 = " & 1 & " and "
                            Str_Where += "Tb81.Col1103 > " & ._Serial_TbHeaderHistoryModiriat

                        Case ClsTbH580Data.Selection._Last

                            Clsdb._lstParameterName.Clear()
                            Clsdb._lstParameterValue.Clear()
                            Str_Where = String.Empty

                            Str_Where += "Tb81." & "Col1098 = " & ._ID_TbPrs & " and ("
                            Str_Where += "Tb81.Col1101 = " & 5 & " or "
                            Str_Where += "Tb81.Col1101 = " & 0 & " or "
                            Str_Where += " ( "
                            Str_Where += "Tb81.Col1103 in (Select Max( " & ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                            Str_Where += ") From Tb81 Where "
                            Str_Where += "Tb81.Col1104 is NULL  and "
                            Str_Where += "Tb81." & "Col1098 = " & ._ID_TbPrs & " ) and "
                            Str_Where += "Tb81.Col1104 is Null ) "
                            Str_Where += " or ( "
                            Str_Where += "Tb81.Col1103 in (Select Max( " & ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                            Str_Where += ") From Tb81 Where "
                            Str_Where += "Tb81.Col1104 is not NULL  and "
                            Str_Where += "Tb81." & "Col1098 = " & ._ID_TbPrs & " ) and "
                            Str_Where += "Tb81.Col1104 is not Null ) "
                            Str_Where += " ) "

                        Case ClsTbH580Data.Selection._Form580

                            ' This is appended to the outer WHERE, so it filters the joined rows
                            ' rather than the Tb81 subquery.
                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1100 in (" & 1
                            Str_Where += "," & 3
                            Str_Where += "," & 2 & ")"

                        Case ClsTbH580Data.Selection.Logged

                            ' Logged keeps joined rows whose stored Col1097 is present and not 0.
                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1097 IS NOT NULL "
                            Str_Where += " And "
                            Str_Where += "Tb81.Col1097 <> 0 "

                        Case ClsTbH580Data.Selection.NotLogged

                            Str_Where += IIf(Str_Where = String.Empty, "", " And ") & "Tb81.Col1097 IS  NULL "
                            Str_Where += " And "
                            Str_Where += "Tb81.Col1097 = 0 "

                        ' As in the decrypting branch, Sorted adds nothing to the outer statement.
                        Case ClsTbH580Data.Selection.Sorted
                    End Select
                End If

            End With

            ' Only conditions from the Selection cases are left in Str_Where here. The field
            ' filters already sit inside the derived tables.
            Str_Sql += IIf(Str_Where = String.Empty, "", " where ") & Str_Where
            ' The whole statement, with its three derived tables, joins and any outer WHERE,
            ' reaches Clsdb here along with every parameter added for the derived tables.
            Clsdb._StrSql = Str_Sql

            ' Same pattern as Search: a new, empty view object is passed in to be filled and the
            ' result is cast back to its type.
            Return DirectCast(Clsdb._ReadData(New ClsTbHeaderHistoryModiriatView(), ClsGlobal._TypeDataBase.None, "", False), ClsTbHeaderHistoryModiriatView)

        Catch ex As Exception

            ' The caller gets an empty view object after an error, never an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbHeaderHistoryModiriatView

        End Try

    End Function

#End Region

#Region "Function Insert"

    ''' <summary>
    ''' Inserts one Tb81 row from the non-zero, non-empty fields of the InfoTable and returns the
    ''' result of _InsertData. It returns -1 when there is nothing to insert or on error.
    ''' _Col_ID_TbHeaderHistoryModiriat is never listed, so that column takes whatever the table
    ''' supplies.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbHeaderHistoryModiriatData As ClsTbHeaderHistoryModiriatData.InfoTable) As Long

        ' The Try covers building the column and value lists as well as _InsertData, so any
        ' exception becomes a message box and -1.
        Try

            ' Here BlnWhere marks that a column is already listed, so the next entry gets Spc in
            ' front of it in both lists.
            Dim BlnWhere As Boolean = False

            ' Spc is the comma written between entries in the field list and in the value list at
            ' the same time.
            Const Spc As String = ","

            Dim Clsdb As New ClsDataBase()
            ' The field list and the value list grow in the same order with Spc between entries,
            ' so the n-th column always lines up with the n-th value.
            Dim Str_Sql_Field As String = String.Empty
            Dim StrSql_Value As String = String.Empty

            ' The InfoTable fields are only read. Which of them qualify decides both the columns
            ' named and the parameters bound.
            With InfoClsTbHeaderHistoryModiriatData

                ' In this branch each value text comes from _GetString_EncryptByPassPhrase. The
                ' parameter still carries the plain field value, under the same name the plain
                ' branch uses.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    ' Example: _ID_Log_TbHeaderHistoryModiriat = 0 with its _Update flag _Yes
                    ' lists the log column and binds 0. The stored value is then 0, not whatever
                    ' the table would supply for a column left out.
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_Log_TbHeaderHistoryModiriat
                        ' In this branch the field-list entry is the _Col_ constant, and
                        ' _GetString_EncryptByPassPhrase gets the _Field_ name twice with
                        ' _Insert_Value. Update instead gives the helper the _Col_ constant and
                        ' the _Field_ name with _Update_Value, since its SET items must name the
                        ' column themselves.
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_ID_Log_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_ID_Log_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    ' A person id of 0 leaves the person column out of the insert. No flag allows
                    ' 0 to be written.
                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbPrs
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_ID_TbPrs, ClsTbHeaderHistoryModiriatData._Field_ID_TbPrs, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbUser_TbHeaderHistoryModiriat
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_ID_TbUser_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_ID_TbUser_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Type_TbHeaderHistoryModiriat
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_Type_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Type_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Status_TbHeaderHistoryModiriat
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_Status_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Status_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    ' The date is listed whenever it is neither empty nor Nothing, and its text is
                    ' bound as it stands.
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_DateModified_TbHeaderHistoryModiriat
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_DateModified_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_DateModified_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    ' Serial is written when it is non-zero or when
                    ' _Update_Serial_TbHeaderHistoryModiriat is _Yes, so a serial of 0 can be
                    ' stored on purpose. Search has no such flag for serial: a 0 there always
                    ' means no filter.
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Or ._Update_Serial_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_Serial_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Serial_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    ' With its flag _Yes, the transfer id is listed even when it is 0, so the
                    ' stored value becomes 0.
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbHeaderHistoryModiriat_Transfer
                        StrSql_Value += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Field_ID_TbHeaderHistoryModiriat_Transfer, ClsTbHeaderHistoryModiriatData._Field_ID_TbHeaderHistoryModiriat_Transfer, ClsGlobal._TypeItem._Insert_Value)
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                Else

                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_Log_TbHeaderHistoryModiriat
                        ' In this branch the value text is just the parameter name, so the
                        ' statement reads values ( @ID_Log_TbHeaderHistoryModiriat, ... ) in field
                        ' order.
                        StrSql_Value += "@ID_Log_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbPrs
                        StrSql_Value += "@ID_TbPrs"
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbUser_TbHeaderHistoryModiriat
                        StrSql_Value += "@ID_TbUser_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Type_TbHeaderHistoryModiriat
                        StrSql_Value += "@Type_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Status_TbHeaderHistoryModiriat
                        StrSql_Value += "@Status_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_DateModified_TbHeaderHistoryModiriat
                        StrSql_Value += "@DateModified_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Or ._Update_Serial_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat
                        StrSql_Value += "@Serial_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql_Field += Spc
                            StrSql_Value += Spc
                        End If
                        BlnWhere = True
                        Str_Sql_Field += ClsTbHeaderHistoryModiriatData._Col_ID_TbHeaderHistoryModiriat_Transfer
                        StrSql_Value += "@ID_TbHeaderHistoryModiriat_Transfer"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                End If

            End With

            ' With no qualifying field, the method returns -1 without touching the database. -1 is
            ' also returned after an exception, so callers cannot tell the two apart.
            If Str_Sql_Field.Trim = String.Empty Or StrSql_Value.Trim = String.Empty Then
                Return -1
            End If

            Dim Str As String = String.Empty
            Str += " Insert into Tb81"
            ' Example: in direct mode with only person 7 and status 1 set, the field list holds
            ' the _Col_ID_TbPrs and _Col_Status_TbHeaderHistoryModiriat texts, and the values part
            ' is "@ID_TbPrs,@Status_TbHeaderHistoryModiriat", with 7 and 1 bound in that order.
            Str += " ( " & Str_Sql_Field & " ) values ( " & StrSql_Value & " )"
            Clsdb._StrSql = Str

            ' The Long from _InsertData is returned unchanged; this method gives it no further
            ' meaning.
            Return Clsdb._InsertData(ClsGlobal._TypeDataBase.None, "", False)

        Catch ex As Exception

            ' -1 here matches the value returned when no field was set.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1

        End Try

    End Function

#End Region

#Region "Function Update"

    ''' <summary>
    ''' Sets the non-zero, non-empty fields of the InfoTable on the row whose id is
    ''' ._ID_TbHeaderHistoryModiriat. Fields left at 0 or empty keep their stored values unless
    ''' their _Update flag is _Yes. Returns the result of _ExecuteData, or False after an error.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbHeaderHistoryModiriatData As ClsTbHeaderHistoryModiriatData.InfoTable) As Boolean

        ' The Try covers building the SET list and running it, so any failure returns False after
        ' a message box.
        Try

            Dim Str_Sql As String = String.Empty
            Dim BlnWhere As Boolean = False

            ' Spc is the comma placed between SET items.
            Const Spc As String = ","

            ' A fresh ClsDataBase carries the SET parameters and, last of all, the id parameter.
            Dim Clsdb As New ClsDataBase()

            ' Here BlnWhere only tracks whether a comma is needed between SET items. If no field
            ' qualifies, the SET list stays empty, the database rejects the statement, and the
            ' Catch returns False.
            Str_Sql += " Update Tb81 Set "


            ' The InfoTable fields decide which columns are set; the method never assigns to them.
            With InfoClsTbHeaderHistoryModiriatData

                ' Each SET item comes from _GetString_EncryptByPassPhrase, while the bound
                ' parameter still holds the plain field value.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    ' With the flag _Yes the log column is set to 0. Without the flag, a log id of
                    ' 0 leaves the stored value as it is.
                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_ID_Log_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_ID_Log_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    ' A person id of 0 keeps the stored person, since there is no flag to force
                    ' the person column.
                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_ID_TbPrs, ClsTbHeaderHistoryModiriatData._Field_ID_TbPrs, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_ID_TbUser_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_ID_TbUser_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_Type_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Type_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    ' A status of 0 cannot be written through this method. There is no status
                    ' flag, so 0 always keeps the stored status.
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_Status_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Status_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    ' As in Insert, only an empty or Nothing date is skipped; any other text is
                    ' written.
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_DateModified_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_DateModified_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    ' The serial can be set to 0 on purpose through its _Update flag, just as
                    ' Insert allows.
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Or ._Update_Serial_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_Serial_TbHeaderHistoryModiriat, ClsTbHeaderHistoryModiriatData._Field_Serial_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase(ClsTbHeaderHistoryModiriatData._Col_ID_TbHeaderHistoryModiriat_Transfer, ClsTbHeaderHistoryModiriatData._Field_ID_TbHeaderHistoryModiriat_Transfer, ClsGlobal._TypeItem._Update_Value)
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                Else

                    If ._ID_Log_TbHeaderHistoryModiriat <> 0 Or ._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        ' The direct SET items name the columns as literals, while the WHERE takes
                        ' the id column from _Col_ID_TbHeaderHistoryModiriat.
                        Str_Sql += "Col1097=@ID_Log_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_Log_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_Log_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1098=@ID_TbPrs"
                        Clsdb._lstParameterName.Add("@ID_TbPrs")
                        Clsdb._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    If ._ID_TbUser_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1099=@ID_TbUser_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@ID_TbUser_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._ID_TbUser_TbHeaderHistoryModiriat)
                    End If
                    If ._Type_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1100=@Type_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Type_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Type_TbHeaderHistoryModiriat)
                    End If
                    If ._Status_TbHeaderHistoryModiriat <> 0 Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1101=@Status_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Status_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Status_TbHeaderHistoryModiriat)
                    End If
                    If ._DateModified_TbHeaderHistoryModiriat <> String.Empty Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1102=@DateModified_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@DateModified_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._DateModified_TbHeaderHistoryModiriat)
                    End If
                    If ._Serial_TbHeaderHistoryModiriat <> 0 Or ._Update_Serial_TbHeaderHistoryModiriat = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1103=@Serial_TbHeaderHistoryModiriat"
                        Clsdb._lstParameterName.Add("@Serial_TbHeaderHistoryModiriat")
                        Clsdb._lstParameterValue.Add(._Serial_TbHeaderHistoryModiriat)
                    End If
                    If ._ID_TbHeaderHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._Yes Then
                        If BlnWhere = True Then
                            Str_Sql += Spc
                        End If
                        BlnWhere = True
                        Str_Sql += "Col1104=@ID_TbHeaderHistoryModiriat_Transfer"
                        Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat_Transfer")
                        Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat_Transfer)
                    End If

                End If

                ' The id condition and its parameter come last in both branches, after every SET
                ' parameter. The id is compared as stored, without decryption.
                Str_Sql += " Where " & ClsTbHeaderHistoryModiriatData._Col_ID_TbHeaderHistoryModiriat & "=@ID_TbHeaderHistoryModiriat"
                Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                ' The id is not checked before use, so an id of 0 targets rows whose id column
                ' holds 0.
                Clsdb._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
            End With

            Clsdb._StrSql = Str_Sql
            ' The Boolean from _ExecuteData is returned as given; this method does not look at how
            ' many rows changed.
            Return Clsdb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)


        Catch ex As Exception
            ' Update failures, including an empty SET list, end here and return False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try

    End Function

#End Region

#Region "Function Delete"

    ''' <summary>
    ''' Deletes the rows whose Col1096 equals NSerial. Detail rows in Tb80 are not removed by this
    ''' method.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean

        ' The Try turns any database failure into a message box and False.
        Try

            Dim Clsdb As New ClsDataBase()

            ' NSerial is a Long, so only digits reach the command text.
            Clsdb._StrSql = " Delete From Tb81 Where Col1096  = " & NSerial

            ' Example: NSerial 42 gives the text " Delete From Tb81 Where Col1096  = 42", which is
            ' run with no bound parameters.
            Return Clsdb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)


        Catch ex As Exception
            ' A failed Delete shows its own message box title and returns False, the same value a
            ' failed Update returns.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try

    End Function

#End Region

#Region "Insert All"

    ''' <summary>
    ''' Copies Tb81 rows back into Tb81 with INSERT ... SELECT, using the same column list on both
    ''' sides, so each copy carries the source row's stored values. This method has no Try block, so
    ''' errors reach the caller instead of a message box.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, _
                                ByVal _Nserial_Insert As Long, _
                                Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                                Optional ByVal _StrPath As String = "") As Boolean

        Dim Clsdb As New ClsDataBase()
        Clsdb._StrSql = "Insert Into Tb81 ( "
        ' The _Insert_Header list fills both the target columns and the Select list, so the n-th
        ' source column feeds the n-th target column by position.
        Clsdb._StrSql += ClsTbHeaderHistoryModiriatData.GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & " )"
        Clsdb._StrSql += " Select " & ClsTbHeaderHistoryModiriatData.GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)
        ' Source and target are the same table. With -1, every existing row is copied once, so a
        ' table of 10 rows holds 20 afterwards, because the Select reads the rows present before
        ' the insert.
        Clsdb._StrSql += " From Tb81"

        ' -1 copies every row in the table. Any other value copies only the row whose Col1096
        ' equals it; for example, 15 copies the row with id 15.
        If _Nserial_Select <> -1 Then
            Clsdb._StrSql += " where Col1096=@ID_TbHeaderHistoryModiriat"
            Clsdb._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
            ' The selection id is bound as @ID_TbHeaderHistoryModiriat, the name Search and Update
            ' also use for Col1096.
            Clsdb._lstParameterValue.Add(_Nserial_Select)
        End If

        ' The Boolean from _ExecuteData is returned directly. Any exception it raises passes to
        ' the caller, since this method catches nothing.
        Return Clsdb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function

#End Region

End Class
