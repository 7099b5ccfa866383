Public Class ClsTbDetailHistoryModiriatAccess

#Region "Search"
    ''' <summary>
    ''' Returns the Tb80 rows that match every qualifying field of the InfoTable, with the
    ''' conditions joined by AND. A numeric field qualifies when it is nonzero and a string field
    ''' when it is not empty. A field that also has an _Update_ flag qualifies when that flag is
    ''' _Updated._Yes, even at zero or empty, so a caller can search for a stored 0 or empty value.
    ''' The statement and its parameters are built in a fresh ClsDataBase and read through
    ''' _ReadData.
    ''' </summary>
    Public Function Search_ClsTbDetailHistoryModiriatData(ByVal InfoClsTbDetailHistoryModiriatData As ClsTbDetailHistoryModiriatData.InfoTable) As ClsTbDetailHistoryModiriatData
        Try
            ' temp_string holds the SELECT head and Where_string collects the conditions apart
            ' from it, so the WHERE keyword is attached at the end only if at least one condition
            ' was written.
            Dim temp_string As String = String.Empty
            Dim Where_string As String = String.Empty
            Dim I As Boolean = False
            ' Each call builds its own ClsDataBase, so its parameter lists hold only what this
            ' search adds and nothing carries over from an earlier query.
            Dim db As New ClsDataBase
            With InfoClsTbDetailHistoryModiriatData
                ' The shared _Current_DataBase setting chooses the condition text. Network and
                ' Local_SqlExperss get conditions from _GetString_DecryptByPassPhrase, and any
                ' other value falls to the Else part with literal Col=@Param comparisons. Both
                ' parts test the same fields in the same order and add the same parameter names
                ' and values, so only the SQL text differs between them.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' On the encrypted path the column list comes from GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase, so the SELECT list and the conditions
                    ' below both use the decrypting form.
                    temp_string += " Select " & ClsTbDetailHistoryModiriatData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb80"
                    ' The header ID has no _Update_ flag, so zero always means no filter on
                    ' Col1081, and a search for rows whose Col1081 is 0 cannot be expressed here.
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        ' The helper receives the column, the field name and _Select_Condition.
                        ' The parameter added next is named '@' plus that same field name, so a
                        ' rename must change the helper argument and both parameter lines together
                        ' to keep them matching.
                        Where_string += _GetString_DecryptByPassPhrase("Col1081", "ID_TbHeaderHistoryModiriat", _TypeItem._Select_Condition)
                        ' Every block adds one name and one value together, which keeps
                        ' _lstParameterName and _lstParameterValue the same length and aligned by
                        ' position. Splitting or reordering these two lines would pair a value
                        ' with the wrong name.
                        db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If

                    ' Col1082 is filtered when the transfer ID is nonzero or when
                    ' _Update_ID_TbDetailHistoryModiriat_Transfer is _Yes. With the flag set and
                    ' the ID at 0, the condition is written and bound to 0, so only rows whose
                    ' Col1082 equals 0 are returned.
                    If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1082", "ID_TbDetailHistoryModiriat_Transfer", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                        db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                    End If

                    If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1083", "ID_Log_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                    End If

                    ' The user ID, like the header ID, is tested only for nonzero, so searching by
                    ' user needs a nonzero ID.
                    If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1084", "ID_TbUser_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                    End If

                    ' VB string comparison treats Nothing as equal to String.Empty, so a Name left
                    ' as Nothing is skipped just like an empty one. Text made only of spaces is
                    ' not empty and is bound as given, so it must equal the stored value exactly.
                    If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1085", "Name_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                    End If

                    ' StartDate and EndDate each add a separate equality condition on their own
                    ' column. This is not a range test, so setting both returns only rows that
                    ' hold exactly those two strings.
                    If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1086", "StartDate_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                    End If

                    If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1087", "EndDate_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                    End If

                    ' Year, Month and Day filter only when nonzero. Search does not read their
                    ' _Update_ flags, while Insert and Update do, so 0 can be stored in these
                    ' columns but never used as a search value.
                    If ._Year_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1088", "Year_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                    End If

                    If ._Month_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1089", "Month_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                    End If

                    If ._Day_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1090", "Day_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                    End If

                    ' SnHokm, DateHokm, Ostan and Region each filter when their text is non-empty
                    ' or their _Update_ flag is _Yes. With the flag set and the text empty, the
                    ' condition is bound to an empty string and matches rows that store an empty
                    ' value in that column.
                    If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1091", "SnHokm_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                    End If

                    If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1092", "DateHokm_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                    End If

                    If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1093", "Ostan_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                    End If

                    If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1094", "Region_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                    End If

                    ' DateModified has no _Update_ flag and is filtered only when non-empty. It is
                    ' the last field of this branch before the shared primary key test.
                    If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += _GetString_DecryptByPassPhrase("Col1095", "DateModified_TbDetailHistoryModiriat", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                    End If

                Else
                    ' On the Else path the column list comes from GetSqlCommand with
                    ' _Select_Source_By_Caption, and each condition is a literal equality. With
                    ' only header ID 5 set, the statement becomes ' Select <list> From Tb80 WHERE
                    ' Col1081=@ID_TbHeaderHistoryModiriat' with one parameter of value 5.
                    temp_string += " Select " & ClsTbDetailHistoryModiriatData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb80"
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        ' The literal text names its placeholder with the same string added to
                        ' _lstParameterName two lines down. Renaming only one side leaves a
                        ' placeholder in the SQL with no bound value, or a bound value that no SQL
                        ' uses.
                        Where_string += "Col1081=@ID_TbHeaderHistoryModiriat"
                        db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If

                    ' The flag-driven trigger here is the same as on the encrypted path, so the
                    ' same InfoTable selects the same set of conditions whichever database type is
                    ' active.
                    If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1082=@ID_TbDetailHistoryModiriat_Transfer"
                        db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                        db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                    End If

                    If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1083=@ID_Log_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                    End If

                    If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1084=@ID_TbUser_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                    End If

                    ' Each literal block has the same shape as its encrypted twin: test,
                    ' separator, condition, then the name and value pair. That order should be
                    ' kept when a column is added to either path.
                    If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1085=@Name_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                    End If

                    If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1086=@StartDate_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                    End If

                    If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1087=@EndDate_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                    End If

                    ' Example of the nonzero rule: Year 3 with Month 0 and Day 0 writes only
                    ' Col1088=@Year_TbDetailHistoryModiriat. Month and Day add nothing here, even
                    ' if their _Update_ flags are _Yes.
                    If ._Year_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1088=@Year_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                    End If

                    If ._Month_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1089=@Month_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                    End If

                    If ._Day_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1090=@Day_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                    End If

                    ' With _Update_SnHokm_TbDetailHistoryModiriat set to _Yes and SnHokm empty,
                    ' this writes Col1091=@SnHokm_TbDetailHistoryModiriat bound to the empty
                    ' string.
                    If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1091=@SnHokm_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                    End If

                    If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1092=@DateHokm_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                    End If

                    If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1093=@Ostan_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                    End If

                    If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1094=@Region_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                    End If

                    If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then Where_string += " And "
                        I = True
                        Where_string += "Col1095=@DateModified_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                    End If

                End If
                ' The primary key test lies outside the branch, so on both paths Col1080 is
                ' compared directly without a decrypting helper, as in Update's WHERE and in
                ' Delete. Because it comes last, it is the final condition and the final entry in
                ' both parameter lists.
                If ._ID_TbDetailHistoryModiriat <> 0 Then
                    If I = True Then Where_string += " And "
                    I = True
                    Where_string += "Col1080=@ID_TbDetailHistoryModiriat"
                    db._lstParameterName.Add("@ID_TbDetailHistoryModiriat")
                    db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat)
                End If

            End With
            If I = True Then temp_string += " WHERE " & Where_string
            db._StrSql = temp_string
            ' The SQL text is set on db only now, after all parameters are in its lists. _ReadData
            ' receives a new ClsTbDetailHistoryModiriatData, and its return value is this method's
            ' result.
            Return db._ReadData(New ClsTbDetailHistoryModiriatData)
        Catch ex As Exception
            ' Any exception while building or reading shows its message in an information box. A
            ' newly constructed ClsTbDetailHistoryModiriatData is returned instead of rethrowing,
            ' so callers never see the exception itself.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbDetailHistoryModiriatData
        End Try
    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Adds one Tb80 row holding only the qualifying fields and returns what db._InsertData
    ''' returns, or -1 when no field qualifies or an exception occurs. Column names collect in
    ''' No_Select and value expressions in No_Values, written in the same order, so position n of
    ''' one list matches position n of the other. The qualifying rules follow Search, except that
    ''' Year, Month and Day also honour their _Update_ flags here. No branch writes Col1080.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbDetailHistoryModiriatData As ClsTbDetailHistoryModiriatData.InfoTable) As Long
        Try
            Dim I As Boolean = False
            Dim IL As String = ","
            Dim db As New ClsDataBase
            Dim No_Select As String = String.Empty
            Dim No_Values As String = String.Empty
            With InfoClsTbDetailHistoryModiriatData
                    ' On Network and Local_SqlExperss each value expression comes from
                    ' _GetString_EncryptByPassPhrase with _Insert_Value. On any other type the
                    ' value is just the parameter name, and the same InfoTable lists the same
                    ' columns on both paths.
                    If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                        If ._ID_TbHeaderHistoryModiriat <> 0 Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1081"
                            ' Here both arguments are the field name, while Update passes the Col
                            ' number first. The column itself has already gone into No_Select, and
                            ' the parameter added next carries the same field name prefixed with
                            ' '@'.
                            No_Values += _GetString_EncryptByPassPhrase("ID_TbHeaderHistoryModiriat", "ID_TbHeaderHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                            db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                        End If

                        ' The transfer ID is stored when it is nonzero or when its _Update_ flag
                        ' is _Yes, so an explicit 0 can be written. If neither holds, the column
                        ' is left out of the INSERT entirely rather than written as 0.
                        If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1082"
                            No_Values += _GetString_EncryptByPassPhrase("ID_TbDetailHistoryModiriat_Transfer", "ID_TbDetailHistoryModiriat_Transfer", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                            db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                        End If

                        If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1083"
                            No_Values += _GetString_EncryptByPassPhrase("ID_Log_TbDetailHistoryModiriat", "ID_Log_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                        End If

                        ' The user ID has no flag, so a zero user ID leaves Col1084 out of the row
                        ' instead of storing 0.
                        If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1084"
                            No_Values += _GetString_EncryptByPassPhrase("ID_TbUser_TbDetailHistoryModiriat", "ID_TbUser_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                        End If

                        ' Name, StartDate and EndDate are written only when non-empty. An empty or
                        ' Nothing value leaves the column out, so these fields cannot be inserted
                        ' as empty strings.
                        If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1085"
                            No_Values += _GetString_EncryptByPassPhrase("Name_TbDetailHistoryModiriat", "Name_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                        End If


                        ' Each date is bound as the string it is given; no parsing or format check
                        ' happens here before it reaches the statement.
                        If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1086"
                            No_Values += _GetString_EncryptByPassPhrase("StartDate_TbDetailHistoryModiriat", "StartDate_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                        End If

                        If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1087"
                            No_Values += _GetString_EncryptByPassPhrase("EndDate_TbDetailHistoryModiriat", "EndDate_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                        End If


                        ' Insert reads the Year, Month and Day _Update_ flags, which Search does
                        ' not. Year 0 with _Update_Year_TbDetailHistoryModiriat set to _Yes adds
                        ' Col1088 to No_Select and binds 0, while Year 0 without the flag leaves
                        ' Col1088 out.
                        If ._Year_TbDetailHistoryModiriat <> 0 Or ._Update_Year_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1088"
                            No_Values += _GetString_EncryptByPassPhrase("Year_TbDetailHistoryModiriat", "Year_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                        End If

                        If ._Month_TbDetailHistoryModiriat <> 0 Or ._Update_Month_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1089"
                            No_Values += _GetString_EncryptByPassPhrase("Month_TbDetailHistoryModiriat", "Month_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                        End If

                        If ._Day_TbDetailHistoryModiriat <> 0 Or ._Update_Day_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1090"
                            No_Values += _GetString_EncryptByPassPhrase("Day_TbDetailHistoryModiriat", "Day_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                        End If


                        ' SnHokm, DateHokm, Ostan and Region can be stored as empty strings by
                        ' setting their _Update_ flag; otherwise empty text leaves the column out.
                        If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1091"
                            No_Values += _GetString_EncryptByPassPhrase("SnHokm_TbDetailHistoryModiriat", "SnHokm_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                        End If

                        If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1092"
                            No_Values += _GetString_EncryptByPassPhrase("DateHokm_TbDetailHistoryModiriat", "DateHokm_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                        End If


                        If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1093"
                            No_Values += _GetString_EncryptByPassPhrase("Ostan_TbDetailHistoryModiriat", "Ostan_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                        End If


                        If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1094"
                            No_Values += _GetString_EncryptByPassPhrase("Region_TbDetailHistoryModiriat", "Region_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                        End If


                        ' DateModified is written only when non-empty. Nothing in this method
                        ' fills it in, so a caller that wants it stored must set it.
                        If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1095"
                            No_Values += _GetString_EncryptByPassPhrase("DateModified_TbDetailHistoryModiriat", "DateModified_TbDetailHistoryModiriat", _TypeItem._Insert_Value)
                            db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                        End If


                    Else
                        ' On the plain path the values list holds the parameter names themselves.
                        ' The fields and trigger rules are the same as on the encrypted path, in
                        ' the same order.
                        If ._ID_TbHeaderHistoryModiriat <> 0 Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1081"
                            No_Values += "@ID_TbHeaderHistoryModiriat"
                            db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                            db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                        End If

                        If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1082"
                            No_Values += "@ID_TbDetailHistoryModiriat_Transfer"
                            db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                            db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                        End If

                        If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1083"
                            No_Values += "@ID_Log_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                        End If

                        If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1084"
                            No_Values += "@ID_TbUser_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                        End If

                        If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1085"
                            No_Values += "@Name_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                        End If


                        If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1086"
                            No_Values += "@StartDate_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                        End If

                        If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1087"
                            No_Values += "@EndDate_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                        End If


                        If ._Year_TbDetailHistoryModiriat <> 0 Or ._Update_Year_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1088"
                            No_Values += "@Year_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                        End If

                        If ._Month_TbDetailHistoryModiriat <> 0 Or ._Update_Month_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1089"
                            No_Values += "@Month_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                        End If

                        If ._Day_TbDetailHistoryModiriat <> 0 Or ._Update_Day_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1090"
                            No_Values += "@Day_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                        End If


                        If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1091"
                            No_Values += "@SnHokm_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                        End If

                        If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1092"
                            No_Values += "@DateHokm_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                        End If


                        If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1093"
                            No_Values += "@Ostan_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                        End If


                        If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1094"
                            No_Values += "@Region_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                        End If


                        If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                            If I = True Then
                                No_Select += IL
                                No_Values += IL
                            End If
                            I = True
                            No_Select += "Col1095"
                            No_Values += "@DateModified_TbDetailHistoryModiriat"
                            db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                            db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                        End If


                    End If
            End With

            ' No_Select and No_Values grow together, so either being blank means no field
            ' qualified. The method then returns -1 without running any SQL, the same value the
            ' Catch below returns.
            If No_Select.Trim = String.Empty Or No_Values.Trim = String.Empty Then Return -1
            Dim stsql As String = String.Empty
            stsql &= " Insert into Tb80"
            ' Example on the plain path with header ID 5 and Name set: ' Insert into Tb80 (
            ' Col1081,Col1085 ) values ( @ID_TbHeaderHistoryModiriat,@Name_TbDetailHistoryModiriat
            ' )', with the parameters bound to 5 and the name.
            stsql &= " ( " & No_Select & " ) values ( " & No_Values & " )"
            db._StrSql = stsql
            ' The SQL is assigned after both lists and all parameters are complete, and the Long
            ' from _InsertData is returned unchanged.
            Return db._InsertData
        Catch ex As Exception
            ' Errors show their message in an information box and return -1, the same value used
            ' when there is nothing to insert.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
#End Region

#Region "Update"
    ''' <summary>
    ''' Changes the Tb80 row whose Col1080 equals _ID_TbDetailHistoryModiriat, setting only the
    ''' qualifying fields. It returns _ExecuteData's Boolean, or False after an exception. The
    ''' qualifying rules are the same as Insert's, including the Year, Month and Day flags. Col1080
    ''' is used only in the WHERE clause and never in the SET list, so the row's key is not changed.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbDetailHistoryModiriatData As ClsTbDetailHistoryModiriatData.InfoTable) As Boolean
        Try
            Dim temp_string As String = String.Empty
            Dim I As Boolean = False
            Dim IL As String = ","
            Dim db As New ClsDataBase
            ' The statement head is written before any field is tested. Each qualifying field then
            ' appends one assignment, with IL between assignments as tracked by I.
            temp_string += " Update Tb80 Set "
            With InfoClsTbDetailHistoryModiriatData
                ' As in the other methods, _Current_DataBase chooses between helper-built
                ' assignments for Network and Local_SqlExperss and literal Col=@Param assignments
                ' for any other type.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' A nonzero header ID is written to Col1081. Zero leaves the stored Col1081
                    ' untouched, because this field has no _Update_ flag.
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        If I = True Then temp_string += IL
                        I = True
                        ' Here the helper gets the Col number first, then the field name, then
                        ' _Update_Value. Its result is appended to the SET list as the entry for
                        ' Col1081, separated by IL just like the literal Col1081=@... text on the
                        ' other path.
                        temp_string += _GetString_EncryptByPassPhrase("Col1081", "ID_TbHeaderHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If

                    ' A transfer ID of 0 with the flag _Yes overwrites Col1082 with 0. Without the
                    ' flag, a zero ID leaves Col1082 as it is in the stored row.
                    If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1082", "ID_TbDetailHistoryModiriat_Transfer", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                        db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                    End If

                    If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1083", "ID_Log_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                    End If

                    ' The user ID has no flag, so Update cannot set Col1084 to 0; a zero value
                    ' leaves the stored user ID unchanged.
                    If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1084", "ID_TbUser_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                    End If

                    ' Name cannot be blanked through Update, because an empty or Nothing value
                    ' skips Col1085 and no _Update_ flag exists for it.
                    If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1085", "Name_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                    End If


                    If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1086", "StartDate_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                    End If

                    If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1087", "EndDate_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                    End If


                    ' Year, Month and Day can be reset to 0 here through their _Update_ flags.
                    ' Month 0 with _Update_Month_TbDetailHistoryModiriat set to _Yes adds the
                    ' Col1089 assignment bound to 0, and Month 4 with no flag adds it bound to 4.
                    If ._Year_TbDetailHistoryModiriat <> 0 Or ._Update_Year_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1088", "Year_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                    End If

                    If ._Month_TbDetailHistoryModiriat <> 0 Or ._Update_Month_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1089", "Month_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                    End If

                    If ._Day_TbDetailHistoryModiriat <> 0 Or ._Update_Day_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1090", "Day_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                    End If

                    ' SnHokm empty with _Update_SnHokm_TbDetailHistoryModiriat set to _Yes adds
                    ' the Col1091 assignment bound to an empty string, which blanks the stored
                    ' value.
                    If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1091", "SnHokm_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                    End If

                    If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1092", "DateHokm_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                    End If


                    If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1093", "Ostan_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                    End If


                    If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1094", "Region_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                    End If


                    ' DateModified is set only when the caller supplies it; an empty value leaves
                    ' the stored one in place.
                    If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += _GetString_EncryptByPassPhrase("Col1095", "DateModified_TbDetailHistoryModiriat", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                    End If

                Else
                    ' Plain path example: Name 'a' and Day 2 set gives ' Update Tb80 Set
                    ' Col1085=@Name_TbDetailHistoryModiriat,Col1090=@Day_TbDetailHistoryModiriat
                    ' Where Col1080=@ID_TbDetailHistoryModiriat'.
                    If ._ID_TbHeaderHistoryModiriat <> 0 Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1081=@ID_TbHeaderHistoryModiriat"
                        db._lstParameterName.Add("@ID_TbHeaderHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbHeaderHistoryModiriat)
                    End If

                    If ._ID_TbDetailHistoryModiriat_Transfer <> 0 Or ._Update_ID_TbDetailHistoryModiriat_Transfer = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1082=@ID_TbDetailHistoryModiriat_Transfer"
                        db._lstParameterName.Add("@ID_TbDetailHistoryModiriat_Transfer")
                        db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat_Transfer)
                    End If

                    If ._ID_Log_TbDetailHistoryModiriat <> 0 Or ._Update_ID_Log_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1083=@ID_Log_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@ID_Log_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_Log_TbDetailHistoryModiriat)
                    End If

                    If ._ID_TbUser_TbDetailHistoryModiriat <> 0 Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1084=@ID_TbUser_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@ID_TbUser_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._ID_TbUser_TbDetailHistoryModiriat)
                    End If

                    If ._Name_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1085=@Name_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Name_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Name_TbDetailHistoryModiriat)
                    End If


                    If ._StartDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1086=@StartDate_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@StartDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._StartDate_TbDetailHistoryModiriat)
                    End If

                    If ._EndDate_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1087=@EndDate_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@EndDate_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._EndDate_TbDetailHistoryModiriat)
                    End If


                    If ._Year_TbDetailHistoryModiriat <> 0 Or ._Update_Year_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1088=@Year_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Year_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Year_TbDetailHistoryModiriat)
                    End If

                    If ._Month_TbDetailHistoryModiriat <> 0 Or ._Update_Month_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1089=@Month_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Month_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Month_TbDetailHistoryModiriat)
                    End If

                    If ._Day_TbDetailHistoryModiriat <> 0 Or ._Update_Day_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1090=@Day_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Day_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Day_TbDetailHistoryModiriat)
                    End If

                    If ._SnHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_SnHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1091=@SnHokm_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@SnHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._SnHokm_TbDetailHistoryModiriat)
                    End If

                    If ._DateHokm_TbDetailHistoryModiriat <> String.Empty Or ._Update_DateHokm_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1092=@DateHokm_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@DateHokm_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateHokm_TbDetailHistoryModiriat)
                    End If


                    If ._Ostan_TbDetailHistoryModiriat <> String.Empty Or ._Update_Ostan_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1093=@Ostan_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Ostan_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Ostan_TbDetailHistoryModiriat)
                    End If


                    If ._Region_TbDetailHistoryModiriat <> String.Empty Or ._Update_Region_TbDetailHistoryModiriat = _Updated._Yes Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1094=@Region_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@Region_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._Region_TbDetailHistoryModiriat)
                    End If


                    If ._DateModified_TbDetailHistoryModiriat <> String.Empty Then
                        If I = True Then temp_string += IL
                        I = True
                        temp_string += "Col1095=@DateModified_TbDetailHistoryModiriat"
                        db._lstParameterName.Add("@DateModified_TbDetailHistoryModiriat")
                        db._lstParameterValue.Add(._DateModified_TbDetailHistoryModiriat)
                    End If

                End If
                ' The WHERE is added on both paths after the SET list and compares Col1080
                ' directly, without a helper. This matches how Search filters the key and how
                ' Delete removes a row.
                temp_string += " Where Col1080=@ID_TbDetailHistoryModiriat"
                db._lstParameterName.Add("@ID_TbDetailHistoryModiriat")
                ' The key parameter is added last, after every SET parameter. It is bound even
                ' when it is 0, in which case the WHERE matches rows whose Col1080 is 0.
                db._lstParameterValue.Add(._ID_TbDetailHistoryModiriat)
            End With
            db._StrSql = temp_string
            ' The SQL is assigned only after all parameters are listed, and _ExecuteData's Boolean
            ' is returned unchanged.
            Return db._ExecuteData
        Catch ex As Exception
            ' Errors show their message in an information box and make the method return False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Removes the rows whose Col1080 equals NSerial. The number is joined into the SQL text
    ''' instead of being added to the parameter lists, so NSerial 42 yields ' Delete From Tb80 Where
    ''' Col1080  = 42'. There is no _Current_DataBase branch, because Col1080 is compared without a
    ''' helper on both paths throughout this class.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim db As New ClsDataBase
            db._StrSql = " Delete From Tb80 Where Col1080  = " & NSerial
            ' Returns _ExecuteData's Boolean, or False through the Catch after the message box.
            Return db._ExecuteData
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes all rows whose Col1081 equals NSerial, so every row carrying the given header ID
    ''' goes, not one row by key. Unlike Delete, it branches on _Current_DataBase, because on
    ''' Network and Local_SqlExperss the other methods pass Col1081 through the encrypting and
    ''' decrypting helpers.
    ''' </summary>
    Public Function Delete_ID_TbHeaderHistoryModiriat(ByVal NSerial As Long) As Boolean
        Try
            Dim db As New ClsDataBase
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' On the encrypted path, DecryptByPassPhrase with the ClsDataBase._Keys pass
                ' phrase decrypts Col1081 in each row, and CONVERT turns the varbinary result into
                ' nvarchar(MAX). That text is compared with NSerial written into the statement,
                ' for example '... = 12' for NSerial 12.
                db._StrSql = " Delete From Tb80 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1081)) = " & NSerial
            Else
                ' On any other type Col1081 is compared as stored, giving ' Delete From Tb80 Where
                ' Col1081  = 12' for NSerial 12.
                db._StrSql = " Delete From Tb80 Where Col1081  = " & NSerial
            End If
            Return db._ExecuteData
        Catch ex As Exception
            ' Errors show their message in an information box and return False, as in Delete.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
