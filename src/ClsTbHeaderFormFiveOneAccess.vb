' Turns an InfoTable of header fields into parameterized SQL on table Tb73, with Tb76 joined in
' for the view search, and hands the text to a ClsDataBase to run. Each public method creates its
' own ClsDataBase. It appends text to _StrSql, pushing every parameter name and value into the two
' lists in one step, then makes exactly one call to _ReadData, _InsertData or _ExecuteData. The
' global _Current_DataBase is read on every call, and the branch it selects shapes the whole
' statement. The class keeps no state between calls, so the methods can be called in any order.
Imports System.Data.SqlClient
''' <summary>
''' Data access for the Tb73 form headers: search, view search, insert, update and delete. Each
''' method builds SQL text and a list of parameter names with a matching list of values on a fresh
''' ClsDataBase. The Network and Local_SqlExperss branches read and write columns through the
''' passphrase helpers. Every other database type uses the stored columns directly. On any exception
''' a message box is shown and a neutral value is returned, so callers get no exception.
''' </summary>
Public Class ClsTbHeaderFormFiveOneAccess

    ''' <summary>
    ''' Searches Tb73 and returns the rows in a ClsTbHeaderFormFiveOneData. A field is used as a
    ''' filter when it holds a non-zero or non-empty value, or when its _Update_ flag is _Yes. The
    ''' flag is the only way to search for a zero or empty value. All filters are joined with And.
    ''' With none set, every row of Tb73 is returned.
    ''' </summary>
    Public Function Search_ClsTbHeaderFormFiveOneData(ByVal InfoClsTbHeaderFormFiveOneData As ClsTbHeaderFormFiveOneData.InfoTable) As ClsTbHeaderFormFiveOneData
        ' The Try covers building the text as well as the database call. An exception thrown by
        ' GetSqlCommand or a passphrase helper therefore ends in the same message box and empty
        ' result as a failed read.
        Try
            ' Conditions are gathered here rather than appended to _StrSql straight away. That way
            ' the WHERE keyword is written once at the end, and only when at least one condition
            ' exists.
            Dim WhereString As String = String.Empty
            ' A new ClsDataBase per call holds this call's SQL and parameter lists, so nothing
            ' carries over from an earlier search.
            Dim db As New ClsDataBase
            ' Inside this block a leading dot reads a member of the InfoTable argument. The method
            ' only reads those members and never assigns them, so the caller's object comes back
            ' unchanged.
            With InfoClsTbHeaderFormFiveOneData
                ' Network and Local_SqlExperss compare through the decrypt helper; every other
                ' database type compares the stored column directly.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The select list is requested with the decrypt option, in line with the
                    ' decrypt helper used for every field condition below. The plain branch asks
                    ' GetSqlCommand for _Select_Source_By_Caption instead. Any WHERE is appended
                    ' only after the branch ends.
                    db._StrSql &= " Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb73"
                    ' Or does not short-circuit in VB, but both sides are plain reads, so nothing
                    ' runs twice.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        ' The first condition gets no leading And; every later one is joined with
                        ' " And ". For example, ID_Log and Sn give "cond1 And cond2".
                        If WhereString <> String.Empty Then WhereString &= " And "
                        ' Each helper call pairs the stored column name with the field name. The
                        ' parameter added below is always '@' followed by that same field name,
                        ' and keeping that pattern is what ties the returned condition text to its
                        ' bound value.
                        WhereString &= _GetString_DecryptByPassPhrase("Col992", "ID_Log_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        ' The name and its value are added together at the same point, so both
                        ' lists stay aligned by index.
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        ' The value goes into the list with the type it has in the InfoTable: a
                        ' number for IDs, a string for the date and text fields. Any conversion to
                        ' a SQL type happens inside ClsDataBase or on the server.
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    ' String fields count as set when not empty. An empty serial number is only
                    ' searched for when the update flag is _Yes.
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        ' The And check is repeated in every block because any block can be the
                        ' first to fire. With only DtSodor set, this block sees an empty
                        ' WhereString and adds its condition with no And in front.
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col993", "Sn_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    ' Date fields are strings here and are matched with an equality condition. A
                    ' search finds only rows whose stored text equals the given text exactly; this
                    ' method has no range test.
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col994", "DtSodor_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    ' DtRegister and TimeRegister are separate fields with separate conditions.
                    ' Searching by both register date and time means setting both, and the two are
                    ' joined with And like any other pair.
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col995", "DtRegister_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    ' Trace: ID_TbUser is 7, every other field is zero or empty and unflagged, and
                    ' the key is 0. This is the first block to fire, so no And is added. The lists
                    ' hold one name and one value, and the query ends with ' WHERE ' plus the
                    ' single condition from the helper.
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col996", "ID_TbUser_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col997", "TimeRegister_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    ' A zero sum is ignored unless the update flag is _Yes, so a search for Sum =
                    ' 0 needs the flag.
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col998", "Sum_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    ' Status 0 is only searched for when the update flag is _Yes. A plain 0 means
                    ' no status filter.
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        ' The status condition is built like the others. This method gives no
                        ' meaning to particular status numbers; the view search's selection cases
                        ' are where statuses 0, 1 and 5 are written into an outer filter as
                        ' literals.
                        WhereString &= _GetString_DecryptByPassPhrase("Col999", "Status_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    ' DtStart and DtEnd are each tested for equality with their own parameter, not
                    ' as the two ends of a range. Setting both keeps only rows whose stored start
                    ' and end both match.
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1000", "DtStart_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1001", "DtEnd_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    ' Serial is a number tested against zero, while Sn above is a string tested
                    ' against empty. Each has its own condition and parameter, so both can be set
                    ' in one search.
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1002", "Serial_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    ' Every block adds exactly one name and one value when it fires. Whichever
                    ' subset fires, the two lists stay the same length and line up index by index.
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1003", "ID_TbRegion", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    ' With 0 and no flag, this column is left unfiltered. This method cannot
                    ' search for rows where the column is null; only the view search's _Last case
                    ' writes an Is Null test on it.
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1004", "ID_TbHeaderFormFiveOne_Transfer", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    ' Type is the last field test in this branch. The key test is appended after
                    ' the If ends, so in either branch the Col991 condition is always the last one
                    ' in the WHERE.
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1005", "Type_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                Else
                    ' The plain branch compares each stored column with its parameter directly,
                    ' e.g. "Col992=@ID_Log_TbHeaderFormFiveOne".
                    db._StrSql &= " Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb73"
                    ' The plain branch holds the same field tests as the encrypted one, in the
                    ' same order and under the same parameter names. Only the condition text
                    ' differs, so a change to one branch's tests needs the same change in the
                    ' other.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        ' The placeholder text must equal the name added on the next line, or the
                        ' value is not bound to this condition.
                        WhereString &= "Col992=@ID_Log_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    ' A string condition here is a plain = on the stored column. Whether letter
                    ' case or trailing spaces count in the match follows the column's collation
                    ' and SQL Server's rules for comparing strings.
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col993=@Sn_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col994=@DtSodor_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col995=@DtRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col996=@ID_TbUser_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col997=@TimeRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    ' With the flag set and Sum 0, this adds 'Col998=@Sum_TbHeaderFormFiveOne' and
                    ' binds 0. That is the only way to find rows whose stored sum is zero.
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col998=@Sum_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col999=@Status_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1000=@DtStart_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1001=@DtEnd_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1002=@Serial_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    ' Region is tested like the other IDs: non-zero or flagged. The placeholder
                    ' and the list entry are the same text, @ID_TbRegion.
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1003=@ID_TbRegion"
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1004=@ID_TbHeaderFormFiveOne_Transfer"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1005=@Type_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                End If
                ' The key filter is outside the branch and compares Col991 as stored in both
                ' modes. ID 0 means no key filter, and there is no update flag to search for key
                ' 0.
                If ._ID_TbHeaderFormFiveOne <> 0 Then
                    ' With only the key set, WhereString is still empty here. No And is added, and
                    ' in either branch the search ends with ' WHERE
                    ' Col991=@ID_TbHeaderFormFiveOne'.
                    If WhereString <> String.Empty Then WhereString &= " And "
                    ' Col991 serves as the row key throughout the class. _Update matches it
                    ' through @Col991, and _Delete compares it with a number written into the
                    ' text.
                    WhereString &= "Col991=@ID_TbHeaderFormFiveOne"
                    db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                    db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                End If

            End With
            ' WHERE is added only when at least one condition was built, which avoids a bare
            ' WHERE.
            If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString
            ' _ReadData is handed a new ClsTbHeaderFormFiveOneData to fill, and whatever it
            ' returns is passed straight back. The rows it reads come only from the SQL and
            ' parameters set on this db.
            Return db._ReadData(New ClsTbHeaderFormFiveOneData)
        Catch ex As Exception
            ' On failure the message is shown and an empty result comes back, the same as a search
            ' with no matches.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' A fresh object is returned rather than Nothing, so a caller gets an object on both
            ' the success and the failure path without a null test.
            Return New ClsTbHeaderFormFiveOneData
        End Try
    End Function

    ''' <summary>
    ''' Searches the headers joined with their Tb76 person links and returns a
    ''' ClsTbHeaderFormFiveOneView. The field filters follow the same non-zero, non-empty or
    ''' _Yes-flag rule as the plain search. _Selection then adds a filter on the joined rows, and
    ''' _None adds ordering by serial.
    ''' </summary>
    Public Function Search_ClsTbHeaderFormFiveOneView(ByVal InfoClsTbHeaderFormFiveOneView As ClsTbHeaderFormFiveOneView.InfoTable) As ClsTbHeaderFormFiveOneView
        ' As in the plain search, the Try also covers building the text. An exception from any
        ' GetSqlCommand overload or helper is reported by the same message box.
        Try
            ' WhereString is reused for three WHERE clauses in turn: the Tb73 field filters, the
            ' Tb76 filters and the outer Tab filter. It is cleared after each of the first two is
            ' written.
            Dim WhereString As String = String.Empty
            Dim db As New ClsDataBase
            ' The query is built in three nested levels. The outer select from GetSqlCommand(True)
            ' reads the derived table Tab. The inner select from GetSqlCommand(False) reads the
            ' filtered Tb73 joined with the Tb76 pairs. This opening parenthesis is closed by ")
            ' as Tab" after both branches.
            db._StrSql &= " Select " & ClsTbHeaderFormFiveOneView.GetSqlCommand(True, "ClsTbHeaderFormFiveOneView") & " from ( "

            ' This parenthesis is closed by ") as Tb73" once the field filters are appended. The
            ' Tb73 join and the Tb76 subquery then sit inside the Tab level.
            db._StrSql &= " Select " & ClsTbHeaderFormFiveOneView.GetSqlCommand(False, "ClsTbHeaderFormFiveOneView") & " from ( "

            ' The InfoTable here is the view type. It also carries _ID_TbPrs and _Selection, which
            ' the search above never reads.
            With InfoClsTbHeaderFormFiveOneView
                ' This test settles two things for the whole query: how Tb73 columns are read and
                ' filtered, and whether the Tb76 columns are decrypted in the SQL text. The two
                ' nesting levels opened above are the same in both branches.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The innermost select reads Tb73 through the data class's select list, not
                    ' the view class's. The column names that the join and the outer levels see
                    ' are the ones this list produces.
                    db._StrSql &= " Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    db._StrSql &= " From Tb73"

                    ' The key filter is applied first in this search. It compares Col991 as
                    ' stored, with no decrypt helper, in this branch too.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col991=@ID_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    ' From here on, the field tests match Search_ClsTbHeaderFormFiveOneData,
                    ' except that the key test came first. Because every condition is joined with
                    ' And, moving the key changes only the text, not which rows match.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col992", "ID_Log_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col993", "Sn_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col994", "DtSodor_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col995", "DtRegister_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col996", "ID_TbUser_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col997", "TimeRegister_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col998", "Sum_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    ' Every field test in this branch adds its value before the Tb76 part begins.
                    ' The lists therefore hold the Tb73 parameters first, then @ID_TbPrs if set,
                    ' then any selection parameter.
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col999", "Status_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1000", "DtStart_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1001", "DtEnd_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1002", "Serial_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1003", "ID_TbRegion", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1004", "ID_TbHeaderFormFiveOne_Transfer", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= _GetString_DecryptByPassPhrase("Col1005", "Type_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If

                    ' The field filters close the Tb73 select here. WhereString is then cleared so
                    ' the Tb76 subquery gets its own WHERE and not a copy of these conditions.
                    If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString
                    ' After this clear, the Tb76 tests below start a new condition string, and
                    ' their first condition gets no leading And.
                    WhereString = String.Empty

                    ' Closes the filtered Tb73 select and names it Tb73. From here on the join and
                    ' the outer levels see the column names produced by GetSqlCommand, not the
                    ' stored ColNNN names.
                    db._StrSql &= ") as Tb73"
                    ' The inner join sits between the closed Tb73 derived table and the Tb76
                    ' subquery that follows. Both sides are derived tables with their own aliases.
                    db._StrSql &= " inner join "
                    ' Tb76 is read as distinct pairs of decrypted header ID and person ID, both
                    ' converted to nvarchar. Distinct keeps a header that has several identical
                    ' Tb76 pairs from turning into several joined rows. The passphrase from
                    ' ClsDataBase._Keys is written into the SQL text itself rather than bound as a
                    ' parameter.
                    db._StrSql &= "( Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031)) as ID_TbHeaderFormFiveOne"
                    ' The person ID is exposed under the alias ID_TbPrs. Every selection case
                    ' filters on that name at the Tab level, so the alias has to stay as it is.
                    db._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1039)) as ID_TbPrs"
                    ' A WHERE follows From Tb76 only if a key or person filter is set below. With
                    ' neither set, every distinct pair in Tb76 takes part in the join.
                    db._StrSql &= " From Tb76"

                    ' This reuses @ID_TbHeaderFormFiveOne, which the Tb73 part above already added
                    ' under the same test, so no second Add is made here. Because the two tests
                    ' are identical, the placeholder only appears when its parameter is already in
                    ' the lists. Adding it again would put the same name in the lists twice.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        ' The condition is built over the stored Col1031 and uses the key
                        ' parameter already bound. With key 12, only the Tb76 pairs for header 12
                        ' remain, and the inner join then keeps only the Tb73 row for header 12.
                        WhereString &= _GetString_DecryptByPassPhrase("Col1031", "ID_TbHeaderFormFiveOne", _TypeItem._Select_Condition)
                    End If
                    ' @ID_TbPrs is added only here. The selection cases below write ID_TbPrs into
                    ' the text instead of reusing this parameter.
                    If ._ID_TbPrs <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        ' Filtering Tb76 by person before the join means only that person's
                        ' headers reach the result. With no person given, a header linked to two
                        ' different persons appears twice, once per distinct pair.
                        WhereString &= _GetString_DecryptByPassPhrase("Col1039", "ID_TbPrs", _TypeItem._Select_Condition)
                        db._lstParameterName.Add("@ID_TbPrs")
                        db._lstParameterValue.Add(._ID_TbPrs)
                    End If


                    ' Applies only the Tb76 conditions. The clear that follows leaves WhereString
                    ' empty, so the selection cases below always start with no outer filter.
                    If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString
                    WhereString = String.Empty
                    ' Closes the Tb76 subquery. Its two columns, ID_TbHeaderFormFiveOne and
                    ' ID_TbPrs, are the ones the join condition and the person filters at the Tab
                    ' level refer to.
                    db._StrSql &= ") as Tb76"
                    ' The join names ID_TbHeaderFormFiveOne on both sides, so the Tb73 select list
                    ' must expose a column of exactly that name. As an inner join, it drops any
                    ' header that has no matching Tb76 pair.
                    db._StrSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                    db._StrSql &= " = Tb76.ID_TbHeaderFormFiveOne"
                    ' Each case writes the filter for the outer Tab level, which is appended after
                    ' ") as Tab". Conditions here use the output names, such as ID_TbPrs and
                    ' Status_TbHeaderFormFiveOne, because Tab only has those.
                    Select Case ._Selection
                        Case ClsTbHeaderFormFiveOneData._Selection._SelectNext
                            ' This clear repeats the one made after the Tb76 filter, so the case
                            ' always builds its filter from an empty string.
                            WhereString = String.Empty
                            ' ID_TbPrs is written into the text directly rather than bound. With
                            ' person 15 the filter reads "ID_TbPrs = 15 and ...".
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            ' _SelectNext keeps the person's status 1 rows whose start date
                            ' compares greater than the given one. If the column is text, dates
                            ' only order correctly when they share one fixed-width format.
                            WhereString &= "DtStart_TbHeaderFormFiveOne > @DtStart_SelectNext and "
                            ' The start date is bound under its own name, @DtStart_SelectNext, so
                            ' it stays separate from the field parameters already in the lists.
                            db._lstParameterName.Add("@DtStart_SelectNext")
                            ' This is the only parameter any selection case binds. The other cases
                            ' write their values into the text as literals.
                            db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                            ' Status 1 is written into the text as a literal. With person 15, the
                            ' whole outer filter reads 'ID_TbPrs = 15 and
                            ' DtStart_TbHeaderFormFiveOne > @DtStart_SelectNext and
                            ' Status_TbHeaderFormFiveOne = 1'.
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 1

                        Case ClsTbHeaderFormFiveOneData._Selection._serial
                            WhereString = String.Empty
                            ' At this point only the outer 'from (' is still open. The ') as Tab'
                            ' written inside this wrap closes it, and the ') as Tab ' appended
                            ' after the Select Case closes the Count's own parenthesis. The WHERE
                            ' built next therefore filters the rows being counted. For a person
                            ' with three joined rows of statuses 1, 1 and 5, the result is one row
                            ' whose Serial_TbHeaderFormFiveOne is 2.
                            db._StrSql = "Select Count(Serial_TbHeaderFormFiveOne) as Serial_TbHeaderFormFiveOne From (" & db._StrSql & ") as Tab"
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            ' Status 5 is written as a literal and excluded with <>, so a row with
                            ' status 5 is not counted. A row with a null status also fails <> and
                            ' is left out of the count.
                            WhereString &= "Status_TbHeaderFormFiveOne <> " & 5

                        Case ClsTbHeaderFormFiveOneData._Selection._Delete
                            WhereString = String.Empty
                            ' _Delete keeps the person's status 1 rows with a serial above the
                            ' given one. Given serial 4, it returns rows with serials 5, 6 and so
                            ' on.
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 1 & " and "
                            ' The serial is written into the text as digits. With serial 0 the
                            ' test is '> 0', which keeps every status 1 row of the person that has
                            ' a positive serial.
                            WhereString &= "Serial_TbHeaderFormFiveOne > " & ._Serial_TbHeaderFormFiveOne

                        Case ClsTbHeaderFormFiveOneData._Selection._Last
                            WhereString = String.Empty

                            ' _Last keeps the person's rows with status 5 or 0. It also keeps one
                            ' untransferred header, the highest Tb76 header ID whose Col1040 is
                            ' null, and one transferred header, the highest Tb76 header ID with a
                            ' non-null Col1031. The brackets make the three alternatives one OR
                            ' group that is ANDed with the person test.
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and ("
                            ' Status 5 and status 0 are the first two alternatives. A row of the
                            ' person that matches either one is kept, whatever its ID.
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 5 & " or "
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 0 & " or "


                            ' Opens the third alternative. It is made of two bracketed parts
                            ' joined by or, each pairing a Max subquery with a test on the row's
                            ' own transfer column.
                            WhereString &= " ( "
                            ' The decrypted ID is converted to numeric(18,0) before Max, so IDs
                            ' order by value. Given IDs 9 and 10, the max is 10, where a max over
                            ' the nvarchar text would give 9.
                            WhereString &= "ID_TbHeaderFormFiveOne in (Select Max(convert(numeric(18,0), convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031" & ")))) From Tb76 Where "
                            ' First subquery: the header the person has with Col1040 null. It is
                            ' only taken when that header's own transfer link is null.
                            WhereString &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1040)) is NULL   "
                            ' With ID_TbPrs zero the subquery is not limited to one person and
                            ' takes the highest ID across all of Tb76.
                            If ._ID_TbPrs <> 0 Then
                                ' With person 15, this appends ' and convert(...Col1039...) = 15'.
                                ' The nvarchar side is compared with a number, and SQL Server
                                ' settles that by converting the text to a number.
                                WhereString &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1039)) = " & ._ID_TbPrs
                            End If
                            WhereString &= " ) and "
                            ' The subquery yields one ID. This test on the outer row's transfer
                            ' column is joined with And inside the same bracket, so both must hold
                            ' for a row to pass through this alternative.
                            WhereString &= "ID_TbHeaderFormFiveOne_Transfer is Null ) "

                            WhereString &= " or ( "
                            ' Second subquery: same numeric Max. It pairs with a non-null transfer
                            ' link on the header itself.
                            WhereString &= "ID_TbHeaderFormFiveOne in (Select Max(convert(numeric(18,0), convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031" & ")))) From Tb76 Where "
                            WhereString &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031)) is not NULL  "
                            If ._ID_TbPrs <> 0 Then
                                ' The person test is added the same way as in the first subquery.
                                ' When a person is given, both Max values are taken over that
                                ' person's Tb76 rows only.
                                WhereString &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1039)) = " & ._ID_TbPrs
                            End If
                            WhereString &= " ) and "
                            WhereString &= "ID_TbHeaderFormFiveOne_Transfer is not Null ) "

                            ' Closes the bracket opened right after the person test. The two
                            ' statuses and the two subquery alternatives become one or-group.
                            WhereString &= " ) "

                        ' _Form580 limits the type to three members of _Type_FormFiveOne. The &
                        ' operator writes their numeric values into the IN list.
                        Case ClsTbHeaderFormFiveOneData._Selection._Form580
                            ' WhereString was cleared after the Tb76 filter, so this check finds
                            ' it empty and the IN list starts the filter. The _Logged and
                            ' _NotLogged checks below find it empty in the same way.
                            If WhereString <> String.Empty Then WhereString &= " and "
                            ' This case adds no person test, so rows for every person that passed
                            ' the Tb76 filter stay in the result. With the three enum values
                            ' written as digits, the filter reads 'Type_TbHeaderFormFiveOne in
                            ' (a,b,c)'.
                            WhereString &= "Type_TbHeaderFormFiveOne in (" & _Type_FormFiveOne._Form580_1
                            WhereString &= "," & _Type_FormFiveOne._Form580_9
                            WhereString &= "," & _Type_FormFiveOne._Form583 & ")"
                        Case ClsTbHeaderFormFiveOneData._Selection._Logged
                            If WhereString <> String.Empty Then WhereString &= " And "
                            ' _Logged needs both a non-null and a non-zero log ID, so a row whose
                            ' log ID is 0 is left out as well as one with none.
                            WhereString &= "ID_Log_TbHeaderFormFiveOne IS NOT NULL "
                            WhereString &= " And "
                            WhereString &= "ID_Log_TbHeaderFormFiveOne <> 0 "

                        ' The brackets hold the two alternatives together as one condition. A row
                        ' passes with a null log ID or with log ID 0.
                        Case ClsTbHeaderFormFiveOneData._Selection._NotLogged
                            If WhereString <> String.Empty Then WhereString &= " And "
                            WhereString &= "(ID_Log_TbHeaderFormFiveOne IS  NULL "
                            WhereString &= " Or "
                            WhereString &= "ID_Log_TbHeaderFormFiveOne = 0) "

                        ' _Sorted adds no outer filter. Because it is not _None it also skips the
                        ' ORDER BY wrap below.
                        Case ClsTbHeaderFormFiveOneData._Selection._Sorted

                    End Select
                Else
                    ' The plain branch reads the columns through _Select_Source_By_Caption with no
                    ' decryption. The nesting and aliases are the same as in the encrypted branch.
                    db._StrSql &= " Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    db._StrSql &= " From Tb73"


                    ' The plain branch mirrors the encrypted one step for step: the key test
                    ' first, then the same field tests. A change to any test, selection case or
                    ' level of nesting has to be made in both branches.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col991=@ID_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col992=@ID_Log_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col993=@Sn_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col994=@DtSodor_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col995=@DtRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col996=@ID_TbUser_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col997=@TimeRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col998=@Sum_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col999=@Status_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1000=@DtStart_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1001=@DtEnd_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1002=@Serial_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1003=@ID_TbRegion"
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1004=@ID_TbHeaderFormFiveOne_Transfer"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1005=@Type_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If

                    ' The Tb73 filters close the innermost select at the same point as in the
                    ' encrypted branch, just before ') as Tb73' is written.
                    If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString
                    WhereString = String.Empty

                    db._StrSql &= ") as Tb73"
                    db._StrSql &= " inner join "
                    ' The plain branch aliases the stored Tb76 columns to the same names as the
                    ' decrypted ones, so the join and outer filters below read the same in both
                    ' branches.
                    db._StrSql &= "( Select Distinct Col1031 as ID_TbHeaderFormFiveOne"
                    ' As in the encrypted branch, Distinct applies to the pair of columns. Two
                    ' Tb76 rows with the same header and person give one joined row.
                    db._StrSql &= ",Col1039 as ID_TbPrs"
                    db._StrSql &= " From Tb76"

                    ' Same reuse of @ID_TbHeaderFormFiveOne as in the encrypted branch: it was
                    ' added above under the identical test, so only the condition text is appended
                    ' here.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1031=@ID_TbHeaderFormFiveOne"
                    End If
                    ' @ID_TbPrs is bound only here, and only for a non-zero person. The selection
                    ' cases below write the person ID into their own text as digits.
                    If ._ID_TbPrs <> 0 Then
                        If WhereString <> String.Empty Then WhereString &= " And "
                        WhereString &= "Col1039=@ID_TbPrs"
                        db._lstParameterName.Add("@ID_TbPrs")
                        db._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString
                    WhereString = String.Empty
                    ' Closes the Tb76 subquery. The join that follows uses the aliased
                    ' ID_TbHeaderFormFiveOne on both sides, as in the encrypted branch.
                    db._StrSql &= ") as Tb76"
                    db._StrSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                    db._StrSql &= " = Tb76.ID_TbHeaderFormFiveOne"
                    ' The cases match the encrypted branch with two differences: _Last reads the
                    ' Tb76 columns as stored, and _Sorted has no case of its own here. _Sorted,
                    ' _None and any other value fall through and leave WhereString empty.
                    Select Case ._Selection
                        Case ClsTbHeaderFormFiveOneData._Selection._SelectNext
                            WhereString = String.Empty
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            WhereString &= "DtStart_TbHeaderFormFiveOne > @DtStart_SelectNext and "
                            db._lstParameterName.Add("@DtStart_SelectNext")
                            db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 1

                        Case ClsTbHeaderFormFiveOneData._Selection._serial
                            WhereString = String.Empty
                            ' This is the same Count wrap as in the encrypted branch. The ') as
                            ' Tab' here closes the outer level, and the one appended after the
                            ' Select Case closes the Count's parenthesis.
                            db._StrSql = "Select Count(Serial_TbHeaderFormFiveOne) as Serial_TbHeaderFormFiveOne From (" & db._StrSql & ") as Tab"
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            WhereString &= "Status_TbHeaderFormFiveOne <> " & 5

                        Case ClsTbHeaderFormFiveOneData._Selection._Delete
                            WhereString = String.Empty
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and "
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 1 & " and "
                            WhereString &= "Serial_TbHeaderFormFiveOne > " & ._Serial_TbHeaderFormFiveOne

                        Case ClsTbHeaderFormFiveOneData._Selection._Last
                            WhereString = String.Empty
                            WhereString &= "ID_TbPrs = " & ._ID_TbPrs & " and ("
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 5 & " or "
                            WhereString &= "Status_TbHeaderFormFiveOne = " & 0 & " or "

                            WhereString &= " ( "
                            ' In the plain branch Max works on Col1031 in its stored type, with no
                            ' conversion as in the encrypted branch.
                            WhereString &= "ID_TbHeaderFormFiveOne in (Select max(Col1031"
                            WhereString &= ") From Tb76 Where "
                            ' The null test is on the stored Col1040 itself, where the encrypted
                            ' branch tests the decrypted value.
                            WhereString &= "Col1040 is NULL "
                            If ._ID_TbPrs <> 0 Then
                                ' The person ID is appended as digits, giving ' and Col1039=15'
                                ' for person 15. No conversion is written, since the column is
                                ' read as stored.
                                WhereString &= " and Col1039=" & ._ID_TbPrs
                            End If
                            WhereString &= " ) and "
                            WhereString &= "ID_TbHeaderFormFiveOne_Transfer is Null ) "

                            WhereString &= " or ( "
                            WhereString &= "ID_TbHeaderFormFiveOne in (Select Max(Col1031"
                            WhereString &= ") From Tb76 Where "
                            WhereString &= "Col1031 is not NULL  "
                            If ._ID_TbPrs <> 0 Then
                                WhereString &= " and Col1039 = " & ._ID_TbPrs
                            End If
                            WhereString &= " ) and "
                            WhereString &= "ID_TbHeaderFormFiveOne_Transfer is not Null ) "

                            WhereString &= " ) "

                        Case ClsTbHeaderFormFiveOneData._Selection._Form580
                            If WhereString <> String.Empty Then WhereString &= " and "
                            WhereString &= "Type_TbHeaderFormFiveOne in (" & _Type_FormFiveOne._Form580_1
                            WhereString &= "," & _Type_FormFiveOne._Form580_9
                            WhereString &= "," & _Type_FormFiveOne._Form583 & ")"
                        Case ClsTbHeaderFormFiveOneData._Selection._Logged
                            If WhereString <> String.Empty Then WhereString &= " And "
                            WhereString &= "ID_Log_TbHeaderFormFiveOne IS NOT NULL "
                            WhereString &= " And "
                            WhereString &= "ID_Log_TbHeaderFormFiveOne <> 0 "

                        Case ClsTbHeaderFormFiveOneData._Selection._NotLogged
                            If WhereString <> String.Empty Then WhereString &= " And "
                            WhereString &= "(ID_Log_TbHeaderFormFiveOne IS  NULL "
                            WhereString &= " Or "
                            WhereString &= "ID_Log_TbHeaderFormFiveOne = 0) "

                    End Select

                End If

                ' Closes the Tab level. The selection filter goes after this alias, so it filters
                ' the joined result rather than Tb73 or Tb76 alone.
                db._StrSql &= ") as Tab "
                ' For _None, _Sorted and any selection without a case, WhereString is empty here
                ' and no outer WHERE is written. For the other cases this WHERE filters the rows
                ' of Tab, or, for _serial, the rows fed to the Count.
                If WhereString <> String.Empty Then db._StrSql &= " WHERE " & WhereString

                ' Only _None gets the wrap and the ordering. The query becomes a derived table
                ' once more so ORDER BY applies to the final rows by their output name. Every
                ' other selection returns rows in the server's order.
                If ._Selection = ClsTbHeaderFormFiveOneData._Selection._None Then
                    db._StrSql = " Select * from (" & db._StrSql & ")as tab"
                    ' No direction is given, so the order is ascending: serials 3, 1 and 2 come
                    ' back as 1, 2, 3. The name refers to the output column of the wrapped query,
                    ' not to a stored ColNNN column.
                    db._StrSql &= " order by Serial_TbHeaderFormFiveOne"
                End If
            End With

            ' _ReadData fills a new ClsTbHeaderFormFiveOneView. For _serial, the query returns one
            ' row holding only the count, under the serial column's name.
            Return db._ReadData(New ClsTbHeaderFormFiveOneView)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On failure a fresh view object is returned, so a caller receives an object on every
            ' path.
            Return New ClsTbHeaderFormFiveOneView
        End Try
    End Function

    ''' <summary>
    ''' Inserts one Tb73 row from the fields that are non-zero, non-empty or flagged _Yes. It
    ''' returns -1 when no field qualifies or when an error occurs; otherwise it returns the result
    ''' of _InsertData. Col991 is never in the field list, so its value is left to the table.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbHeaderFormFiveOneData As ClsTbHeaderFormFiveOneData.InfoTable) As Long
        Try
            ' IsFirst turns True after the first field is written. From then on a comma comes
            ' before each field, so no list starts or ends with a comma.
            Dim IsFirst As Boolean = False
            ' The same separator is added to the field list and the value list at the same time,
            ' so both lists keep the same count and order.
            Dim KOMA As String = ","
            ' A new ClsDataBase per insert means the parameter lists hold only this row's values.
            Dim db As New ClsDataBase
            ' StrFields collects column names and StrValues the matching value expressions. They
            ' are joined into the statement only after every field has been checked.
            Dim StrFields As String = String.Empty
            Dim StrValues As String = String.Empty
            With InfoClsTbHeaderFormFiveOneData
                ' The branch decides how values are written: through the encrypt helper for
                ' Network and Local_SqlExperss, or as bare placeholders for every other database
                ' type.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        ' Column names are fixed literals, so only the values come from the
                        ' caller, and those travel through the parameter lists.
                        StrFields &= "Col992"
                        ' The value here is the expression from the encrypt helper for this
                        ' parameter. Its name must match the one added on the next line.
                        StrValues &= _GetString_EncryptByPassPhrase("ID_Log_TbHeaderFormFiveOne", "ID_Log_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col993"
                        StrValues &= _GetString_EncryptByPassPhrase("Sn_TbHeaderFormFiveOne", "Sn_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col994"
                        StrValues &= _GetString_EncryptByPassPhrase("DtSodor_TbHeaderFormFiveOne", "DtSodor_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col995"
                        StrValues &= _GetString_EncryptByPassPhrase("DtRegister_TbHeaderFormFiveOne", "DtRegister_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col996"
                        ' Trace in this branch with only ID_TbUser set to 7: the field list is
                        ' 'Col996' and the value list is the helper's text for
                        ' ID_TbUser_TbHeaderFormFiveOne. The lists hold
                        ' @ID_TbUser_TbHeaderFormFiveOne and 7.
                        StrValues &= _GetString_EncryptByPassPhrase("ID_TbUser_TbHeaderFormFiveOne", "ID_TbUser_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col997"
                        StrValues &= _GetString_EncryptByPassPhrase("TimeRegister_TbHeaderFormFiveOne", "TimeRegister_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col998"
                        StrValues &= _GetString_EncryptByPassPhrase("Sum_TbHeaderFormFiveOne", "Sum_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col999"
                        StrValues &= _GetString_EncryptByPassPhrase("Status_TbHeaderFormFiveOne", "Status_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1000"
                        StrValues &= _GetString_EncryptByPassPhrase("DtStart_TbHeaderFormFiveOne", "DtStart_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1001"
                        StrValues &= _GetString_EncryptByPassPhrase("DtEnd_TbHeaderFormFiveOne", "DtEnd_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1002"
                        StrValues &= _GetString_EncryptByPassPhrase("Serial_TbHeaderFormFiveOne", "Serial_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1003"
                        StrValues &= _GetString_EncryptByPassPhrase("ID_TbRegion", "ID_TbRegion", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1004"
                        StrValues &= _GetString_EncryptByPassPhrase("ID_TbHeaderFormFiveOne_Transfer", "ID_TbHeaderFormFiveOne_Transfer", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1005"
                        ' Type is the last field. After it, StrFields and StrValues hold the same
                        ' number of comma-separated entries in the same order.
                        StrValues &= _GetString_EncryptByPassPhrase("Type_TbHeaderFormFiveOne", "Type_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                Else
                    ' The plain branch inserts the parameter placeholders as they are, with no
                    ' encryption.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col992"
                        ' Here the value list holds the placeholder itself. The field's value is
                        ' sent through the parameter list and never written into the text.
                        StrValues &= "@ID_Log_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col993"
                        StrValues &= "@Sn_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col994"
                        StrValues &= "@DtSodor_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col995"
                        StrValues &= "@DtRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col996"
                        StrValues &= "@ID_TbUser_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col997"
                        StrValues &= "@TimeRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col998"
                        StrValues &= "@Sum_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col999"
                        StrValues &= "@Status_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1000"
                        StrValues &= "@DtStart_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1001"
                        StrValues &= "@DtEnd_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1002"
                        StrValues &= "@Serial_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1003"
                        StrValues &= "@ID_TbRegion"
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        StrFields &= "Col1004"
                        StrValues &= "@ID_TbHeaderFormFiveOne_Transfer"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrFields &= KOMA
                            StrValues &= KOMA
                        End If
                        IsFirst = True
                        ' With ID_Log 3 and Type 2 set in this branch, the two lists become
                        ' 'Col992,Col1005' and
                        ' '@ID_Log_TbHeaderFormFiveOne,@Type_TbHeaderFormFiveOne'. The parameter
                        ' values are 3 and 2, in that order.
                        StrFields &= "Col1005"
                        StrValues &= "@Type_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                End If
            End With

            ' Returns -1 before touching the database when no field qualified, instead of sending
            ' "( ) values ( )".
            If StrFields.Trim = String.Empty Or StrValues.Trim = String.Empty Then Return -1
            ' The statement is assembled in a local string and handed to db only once it is
            ' complete.
            Dim StrSql As String = String.Empty
            StrSql &= " Insert into Tb73"
            ' With only Sn and Status set in the plain branch, this gives " Insert into Tb73 (
            ' Col993,Col999 ) values ( @Sn_TbHeaderFormFiveOne,@Status_TbHeaderFormFiveOne )".
            StrSql &= " ( " & StrFields & " ) values ( " & StrValues & " )"
            ' Only the text is set here. The parameter lists were already filled alongside the
            ' field lists, in the order the placeholders appear.
            db._StrSql = StrSql
            ' Whatever Long _InsertData returns is passed back to the caller unchanged.
            Return db._InsertData
        Catch ex As Exception
            ' -1 is also the error result, so a caller cannot tell a failed insert from one with
            ' no fields.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Updates the Tb73 row whose Col991 equals ._ID_TbHeaderFormFiveOne, setting only the fields
    ''' that are non-zero, non-empty or flagged _Yes. The flag is how a field is set back to 0 or
    ''' empty. Returns the Boolean from _ExecuteData, or False on an exception.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbHeaderFormFiveOneData As ClsTbHeaderFormFiveOneData.InfoTable) As Boolean
        Try
            ' The statement is built in a local string and handed to db only at the end, after the
            ' WHERE has been added.
            Dim StrSql As String = String.Empty
            ' IsFirst turns True after the first assignment, so each later assignment is preceded
            ' by a comma.
            Dim IsFirst As Boolean = False
            Dim KOMA As String = ","
            ' A new ClsDataBase per update keeps the parameter lists limited to this call's
            ' assignments and key.
            Dim db As New ClsDataBase
            ' The text starts with ' Update Tb73 Set ' and the assignments follow directly. Unlike
            ' _Insert, there is no early return. If no field qualifies, the text goes straight on
            ' to ' Where Col991=@Col991' with no assignment and is passed to _ExecuteData as it
            ' is.
            StrSql &= " Update Tb73 Set "
            With InfoClsTbHeaderFormFiveOneData
                ' The branch picks how each assignment is written: through the encrypt helper with
                ' _Update_Value, or as 'ColNNN=@field' for every other database type.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        ' Sits in the same place as the plain branch's
                        ' "Col992=@ID_Log_TbHeaderFormFiveOne" assignment. Here the helper
                        ' receives the column name, where _Insert passes the field name.
                        StrSql &= _GetString_EncryptByPassPhrase("Col992", "ID_Log_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        ' Sn is set whenever it is non-empty. A partly filled InfoTable therefore
                        ' changes only the fields it carries, and unset, unflagged fields keep
                        ' their stored values.
                        StrSql &= _GetString_EncryptByPassPhrase("Col993", "Sn_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col994", "DtSodor_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col995", "DtRegister_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col996", "ID_TbUser_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col997", "TimeRegister_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col998", "Sum_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        ' Writing status 0 needs the flag. A plain 0 leaves the stored status
                        ' untouched.
                        StrSql &= _GetString_EncryptByPassPhrase("Col999", "Status_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col1000", "DtStart_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col1001", "DtEnd_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col1002", "Serial_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col1003", "ID_TbRegion", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= _GetString_EncryptByPassPhrase("Col1004", "ID_TbHeaderFormFiveOne_Transfer", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        ' After Type, the Set part holds one assignment per qualifying field,
                        ' separated by commas, and the key clause is appended next.
                        StrSql &= _GetString_EncryptByPassPhrase("Col1005", "Type_TbHeaderFormFiveOne", _TypeItem._Update_Value)
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                Else
                    ' The plain branch assigns each column from its parameter directly.
                    If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        ' With only Status 2 set, the statement is ' Update Tb73 Set
                        ' Col999=@Status_TbHeaderFormFiveOne Where Col991=@Col991'. The lists hold
                        ' @Status_TbHeaderFormFiveOne and @Col991, with values 2 and the key.
                        StrSql &= "Col992=@ID_Log_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                    End If
                    If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col993=@Sn_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                    End If
                    If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col994=@DtSodor_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                    End If
                    If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col995=@DtRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col996=@ID_TbUser_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                    End If
                    If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col997=@TimeRegister_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                    End If
                    If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col998=@Sum_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                    End If
                    If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col999=@Status_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                    End If
                    If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1000=@DtStart_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                    End If
                    If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1001=@DtEnd_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                    End If
                    If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1002=@Serial_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                    End If
                    If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1003=@ID_TbRegion"
                        db._lstParameterName.Add("@ID_TbRegion")
                        db._lstParameterValue.Add(._ID_TbRegion)
                    End If
                    If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1004=@ID_TbHeaderFormFiveOne_Transfer"
                        db._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                        db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                    End If
                    If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = _Updated._Yes Then
                        If IsFirst Then
                            StrSql &= KOMA
                        End If
                        IsFirst = True
                        StrSql &= "Col1005=@Type_TbHeaderFormFiveOne"
                        db._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                        db._lstParameterValue.Add(._Type_TbHeaderFormFiveOne)
                    End If
                End If
                ' The key is matched through its own parameter name, @Col991, so it cannot clash
                ' with a field parameter. Col991 is compared as stored in both modes, just as in
                ' the searches.
                StrSql &= " Where Col991=@Col991"
                db._lstParameterName.Add("@Col991")
                ' The key value is bound even when it is 0, in which case the update applies to
                ' rows whose Col991 is 0. It is added last, after all the field parameters.
                db._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
            End With
            ' The finished text is handed to db only now, once both the assignments and the WHERE
            ' are in place.
            db._StrSql = StrSql
            ' The Boolean from _ExecuteData is returned unchanged.
            Return db._ExecuteData
        Catch ex As Exception
            ' On an exception the message is shown and False is returned, the same result as an
            ' update reported as failed.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb73 row whose Col991 equals NSerial. Despite the name, the value is compared
    ''' with the key column, not with the serial field.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long) As Boolean
        Try
            ' No parameter lists are used here; the key is written straight into the SQL text.
            Dim db As New ClsDataBase
            ' The Long is written into the text as digits. For 42 the statement ends "Where Col991
            ' = 42".
            db._StrSql = " Delete From Tb73 Where Col991  = " & NSerial
            ' The Boolean from _ExecuteData is returned unchanged. The statement touches at most
            ' the rows whose Col991 equals the given number.
            Return db._ExecuteData
        Catch ex As Exception
            ' On an exception the message is shown and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function


End Class
