''' <summary>
''' Data access for Tb24. Every method picks the encrypted form when the current database is Network
''' or Local_SqlExperss, and plain column names otherwise.
''' </summary>
Public Class ClsTbTwoAccess
    ''' <summary>
    ''' Inserts one Tb24 row from _info. It writes only the columns that hold values or are flagged
    ''' for update, using the encrypted form when the current database calls for it.
    ''' </summary>
    Function _Insert(ByVal _info As ClsTbTwo.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' Column names and value text are gathered separately and joined only at the end. A comma
        ' is added only after the first column.
        Dim _Obj_DataBase As New ClsDataBase With {._StrSql = "Insert Into Tb24 ( "}
        ' Both strings grow in the same block order, so the n-th name in the column list lines up
        ' with the n-th expression in the value list. Each block writes to both strings and to
        ' both parameter lists before the next block starts.
        Dim _StrSqlCol As String = String.Empty
        ' In the encrypted branch this collects whatever _GetString_EncryptByPassPhrase returns
        ' for each field. In the plain branch it collects bare parameter names such as
        ' @Days_TbTwo.
        Dim _StrSqlValue As String = String.Empty
        ' _Statment turns True in the first block that writes and stays True. Each later block
        ' checks it to decide on a leading comma, and the end of the method checks it to decide
        ' whether to close the lists. Example: with only _EndDate and _Years set, the EndDate
        ' block writes Col181 with no comma and the Years block writes ,Col184, giving
        ' Col181,Col184.
        Dim _Statment As Boolean = False

        ' All leading-dot names below read from _info. Both branches test the fields in the same
        ' order, Days first and AccetedInSanavat last, so the column order of the INSERT is the
        ' same for either database form.
        With _info

            ' The encrypted form is used only when no database kind is passed and the current
            ' database is Network or Local_SqlExperss. Passing any explicit kind gives plain
            ' column names and plain parameters.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                '===========================================================================================================================================
                If ._Days <> 0 Or ._Update_Days = ClsGlobal._Updated._Yes Then
                    ' A Days value of 0 is written only when _Update_Days is _Yes. Otherwise zero
                    ' counts as not given, and Col182 is left out of the INSERT entirely.
                    _Statment = True
                    ' This uses "=" rather than "+=" because Days is always the first candidate
                    ' column. If a block is moved above it, this line would wipe the columns
                    ' already collected. The new first block must then assign and this one must
                    ' append.
                    _StrSqlCol = "Col182"
                    ' The helper receives the parameter name, and the same name is added to the
                    ' parameter list just below. Each block adds its column, its value text, its
                    ' name and its value together so that all four stay in step.
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Days_TbTwo", "Days_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    ' The name carries the @ prefix, while the helper above was given the bare
                    ' Days_TbTwo. The name and the value are added back to back, so the two lists
                    ' on _Obj_DataBase stay paired by index.
                    _Obj_DataBase._lstParameterName.Add("@Days_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '==================================================================================================================================================
                If ._EndDate <> String.Empty Or ._Update_EndDate = ClsGlobal._Updated._Yes Then
                    ' EndDate is a string, so not given means empty. In VB, comparing Nothing with
                    ' <> String.Empty treats Nothing as empty, so a Nothing date also skips the
                    ' column unless _Update_EndDate is _Yes.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' Col181 receives the end date text as the caller supplied it. No format check
                    ' happens here.
                    _StrSqlCol += "Col181"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("EndDate_TbTwo", "EndDate_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@EndDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '==================================================================================================================================================
                If ._Months <> 0 Or ._Update_Months = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' The field-to-column pairs are Col182 Days, Col181 EndDate, Col183 Months,
                    ' Col179 Sharhe, Col180 StartDate, Col184 Years, Col2174 form type, Col185
                    ' Id_TbPrs, Col847 transfer id, Col816 ID_TbH580, Col837 ID_TbUser and Col2160
                    ' AccetedInSanavat. They are repeated by hand in _Update and _Search, so a
                    ' change to one pair has to be made in all three methods.
                    _StrSqlCol += "Col183"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Months_TbTwo", "Months_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@Months_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '==================================================================================================================================================
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' Col179 takes the description. The column and value text are built from the
                    ' plain field name, and only the parameter value is passed through the Farsi
                    ' fix.
                    _StrSqlCol += "Col179"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Sharhe_TbTwo", "Sharhe_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@Sharhe_TbTwo")
                    ' Sharhe is passed through _FixFarsi_Hokm before it is stored. _Update does
                    ' the same.
                    _Obj_DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Sharhe))
                End If
                '==================================================================================================================================================
                If ._StartDate <> String.Empty Or ._Update_StartDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' Col180 holds the start date text. _Search's overlap filter reads characters
                    ' 1-4, 6-7 and 9-10 of this column, so range searches find the row only if the
                    ' stored text keeps that ten-character layout.
                    _StrSqlCol += "Col180"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("StartDate_TbTwo", "StartDate_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@StartDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '==================================================================================================================================================
                If ._Years <> 0 Or ._Update_Years = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' Years goes to Col184. As with Days and Months, zero is skipped unless its
                    ' _Update_ flag is _Yes.
                    _StrSqlCol += "Col184"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Years_TbTwo", "Years_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@Years_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================
                If ._Type_For_Form_TbTwo <> 0 Or ._Update_Type_For_Form_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    ' Col2174 holds the form type. _Delete_TBH580 and _Insert_All select rows by
                    ' this column, so a row inserted without it is not reached by those methods.
                    _StrSqlCol += "Col2174"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Type_For_Form_TbTwo", "Type_For_Form_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@Type_For_Form_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '=================================================================================================================================================
                If ._Id_TbPrs <> 0 Then
                    ' Id_TbPrs has no _Update_ flag, so _Insert never writes a zero id, and Col185
                    ' is simply left out of the statement. The transfer id, ID_TbH580 and
                    ' ID_TbUser blocks below follow the same rule.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col185"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Id_TbPrs_TbTwo", "Id_TbPrs_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@Id_TbPrs_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If
                '==================================================================================================================================================
                If ._ID_TbTwo_Transfer <> 0 Then
                    ' Col847 takes the transfer id. _Search filters on this column when the field
                    ' is nonzero.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col847"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbTwo_Transfer", "ID_TbTwo_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbTwo_Transfer")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)
                End If
                '==================================================================================================================================================
                If ._ID_TbH580 <> 0 Then
                    ' Col816 is the column that _Search's _By_Header and _By_Prs choices,
                    ' _Delete_Version and _Insert_All_Version test for NULL. Whether this block
                    ' runs therefore decides which of those selections can later reach the row.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col816"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbH580")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================
                If ._ID_TbUser <> 0 Then
                    ' Col837 takes the user id. Only a nonzero id is written.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col837"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbUser")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================
                If ._AccetedInSanavat_TbTwo <> 0 Or ._Update_AccetedInSanavat_TbTwo = ClsGlobal._Updated._Yes Then
                    ' AccetedInSanavat goes to Col2160. Like the other numeric fields with an
                    ' _Update_ flag, a zero is stored only when the flag is _Yes.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col2160"
                    _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("AccetedInSanavat_TbTwo", "AccetedInSanavat_TbTwo", ClsGlobal._TypeItem._Insert_Value)
                    _Obj_DataBase._lstParameterName.Add("@AccetedInSanavat_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If
                '==================================================================================================================================================


            Else


                '===========================================================================================================================================
                If ._Days <> 0 Or ._Update_Days = ClsGlobal._Updated._Yes Then
                    ' The plain branch repeats the same twelve tests in the same order, and only
                    ' the value text differs. A field added to one branch must also be added to
                    ' the other, or the two database forms would insert different columns.
                    _Statment = True
                    ' Same as the encrypted branch: assignment, not append, because this block
                    ' always runs first.
                    _StrSqlCol = "Col182"
                    ' In this branch the value text is the parameter name itself. For example,
                    ' with only _Days = 5 and _Years = 2 set, the final text is Insert Into Tb24 (
                    ' Col182,Col184 ) Values ( @Days_TbTwo,@Years_TbTwo), and the values list
                    ' holds [5, 2].
                    _StrSqlValue += "@Days_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Days_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '==================================================================================================================================================
                If ._EndDate <> String.Empty Or ._Update_EndDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col181"
                    _StrSqlValue += "@EndDate_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@EndDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '==================================================================================================================================================
                If ._Months <> 0 Or ._Update_Months = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col183"
                    _StrSqlValue += "@Months_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Months_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '==================================================================================================================================================
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col179"
                    _StrSqlValue += "@Sharhe_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Sharhe_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Sharhe))
                End If
                '==================================================================================================================================================
                If ._StartDate <> String.Empty Or ._Update_StartDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col180"
                    _StrSqlValue += "@StartDate_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@StartDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '==================================================================================================================================================
                If ._Years <> 0 Or ._Update_Years = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col184"
                    _StrSqlValue += "@Years_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Years_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================
                If ._Type_For_Form_TbTwo <> 0 Or ._Update_Type_For_Form_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col2174"
                    _StrSqlValue += "@Type_For_Form_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Type_For_Form_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '=================================================================================================================================================
                If ._Id_TbPrs <> 0 Then
                    ' As in the encrypted branch, the person id has no update flag, so zero always
                    ' leaves Col185 out.
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col185"
                    _StrSqlValue += "@Id_TbPrs_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@Id_TbPrs_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If
                '==================================================================================================================================================
                If ._ID_TbTwo_Transfer <> 0 Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col847"
                    _StrSqlValue += "@ID_TbTwo_Transfer"
                    _Obj_DataBase._lstParameterName.Add("@ID_TbTwo_Transfer")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)
                End If
                '==================================================================================================================================================
                If ._ID_TbH580 <> 0 Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col816"
                    _StrSqlValue += "@ID_TbH580"
                    _Obj_DataBase._lstParameterName.Add("@ID_TbH580")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================
                If ._ID_TbUser <> 0 Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col837"
                    _StrSqlValue += "@ID_TbUser"
                    _Obj_DataBase._lstParameterName.Add("@ID_TbUser")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================
                If ._AccetedInSanavat_TbTwo <> 0 Or ._Update_AccetedInSanavat_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _StrSqlCol += ","
                        _StrSqlValue += ","
                    End If
                    _Statment = True
                    _StrSqlCol += "Col2160"
                    _StrSqlValue += "@AccetedInSanavat_TbTwo"
                    _Obj_DataBase._lstParameterName.Add("@AccetedInSanavat_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If
                '==================================================================================================================================================


            End If

        End With

        ' The column and value lists are closed only when at least one block ran. Every block that
        ' adds text also sets _Statment.
        If _Statment = True Then
            ' When no block ran, _StrSql keeps only the opening text Insert Into Tb24 ( and both
            ' parameter lists are empty. That text is still handed to _InsertData below.
            _Obj_DataBase._StrSql += _StrSqlCol + " ) Values ( " + _StrSqlValue + ")"
        End If
        ' Returns what _InsertData gives back for Tb24. The database kind and path are passed on
        ' unchanged, so an explicit kind also chooses the target database.
        Return _Obj_DataBase._InsertData(_Var_TypeDatabase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Builds one UPDATE for the row whose Col186 equals _info._ID_TbTwo. The same value-or-flag
    ''' rule as _Insert decides which columns are set.
    ''' </summary>
    Function _Update(ByVal _info As ClsTbTwo.InfoTable) As Boolean
        ' Each chosen column appends its whole assignment straight onto _StrSql. There are no
        ' separate column and value strings as in _Insert, because an UPDATE pairs each column
        ' with its value inline.
        Dim _Obj_DataBase As New ClsDataBase With {._StrSql = "Update Tb24 Set "}
        ' _Statment places the comma between assignments. It also decides whether anything is
        ' executed at all.
        Dim _Statment As Boolean = False

        With _info

            ' Unlike _Insert, there is no database-kind argument. The form depends only on
            ' ClsGlobal._Current_DataBase, and the statement runs through _ExecuteData with None
            ' and an empty path, so an update cannot be aimed at another database through this
            ' method.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                If ._Days <> 0 Or ._Update_Days = ClsGlobal._Updated._Yes Then
                    ' The Days test uses the same rule as _Insert: a nonzero value, or the update
                    ' flag set to _Yes, so a caller sets a column back to 0 by raising the flag.
                    _Statment = True
                    ' The helper output is appended directly after "Set " or a comma with nothing
                    ' else around it, so it supplies the whole assignment for the column. The
                    ' parameter names here are "@" plus the column name, not the field names used
                    ' by _Insert.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col182", "Col182", ClsGlobal._TypeItem._Update_Value)
                    ' The second helper argument, Col182, matches the parameter @Col182 added
                    ' here. In _Update, both helper arguments and the parameter name follow the
                    ' column name rather than the field name.
                    _Obj_DataBase._lstParameterName.Add("@Col182")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '==================================================================================================================================================
                If ._EndDate <> String.Empty Or ._Update_EndDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col181 is set from the end date text. An empty string is written only when
                    ' _Update_EndDate is _Yes, and that is how a caller clears the date.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col181", "Col181", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col181")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '==================================================================================================================================================
                If ._Months <> 0 Or ._Update_Months = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Months updates Col183 under the same value-or-flag rule.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col183", "Col183", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col183")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '==================================================================================================================================================
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col179", "Col179", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col179")
                    ' Sharhe is normalised with _FixFarsi_Hokm here, the same as in _Insert.
                    _Obj_DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Sharhe))
                End If
                '==================================================================================================================================================
                If ._StartDate <> String.Empty Or ._Update_StartDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col180 is set from the start date text unchanged. Its layout matters to
                    ' _Search's overlap filter, as noted in _Insert.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col180", "Col180", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col180")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '==================================================================================================================================================
                If ._Years <> 0 Or ._Update_Years = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col184", "Col184", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col184")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================
                If ._Type_For_Form_TbTwo <> 0 Or ._Update_Type_For_Form_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col2174 is set from the form type. Changing it moves the row into or out of
                    ' the sets that _Delete_TBH580 and _Insert_All select.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2174", "Col2174", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col2174")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '==================================================================================================================================================
                If ._ID_TbH580 <> 0 Then
                    ' Here the ID_TbH580 block comes before Id_TbPrs, the reverse of _Insert.
                    ' Order affects only the text and list positions, which stay in step inside
                    ' each block. With no flag, a zero ID_TbH580 leaves Col816 unchanged, so this
                    ' method cannot clear it.
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col816", "Col816", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col816")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================
                If ._Id_TbPrs <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col185 is set only for a nonzero person id. A zero leaves the current value
                    ' in place.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col185", "Col185", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col185")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If
                '==================================================================================================================================================
                If ._ID_TbTwo_Transfer <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col847 follows the same nonzero-only rule as the other id columns.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col847", "Col847", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col847")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)
                End If
                '==================================================================================================================================================
                If ._ID_TbUser <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col837 is updated only for a nonzero user id.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col837", "Col837", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col837")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================
                If ._AccetedInSanavat_TbTwo <> 0 Or ._Update_AccetedInSanavat_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' Col2160 is the last assignment. When only the flag is set and the value is
                    ' 0, the column is written as 0.
                    _Obj_DataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2160", "Col2160", ClsGlobal._TypeItem._Update_Value)
                    _Obj_DataBase._lstParameterName.Add("@Col2160")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If
                '==================================================================================================================================================
            Else


                If ._Days <> 0 Or ._Update_Days = ClsGlobal._Updated._Yes Then
                    _Statment = True
                    ' In the plain form each column is assigned from a parameter with the column's
                    ' own name.
                    _Obj_DataBase._StrSql += "Col182=@Col182"
                    _Obj_DataBase._lstParameterName.Add("@Col182")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '==================================================================================================================================================
                If ._EndDate <> String.Empty Or ._Update_EndDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' The plain branch writes Col181=@Col181 and applies the same empty-string
                    ' rule as the encrypted branch.
                    _Obj_DataBase._StrSql += "Col181=@Col181"
                    _Obj_DataBase._lstParameterName.Add("@Col181")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '==================================================================================================================================================
                If ._Months <> 0 Or ._Update_Months = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col183=@Col183"
                    _Obj_DataBase._lstParameterName.Add("@Col183")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '==================================================================================================================================================
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' The description is normalised with _FixFarsi_Hokm in this branch too, so
                    ' both database forms store the same text.
                    _Obj_DataBase._StrSql += "Col179=@Col179"
                    _Obj_DataBase._lstParameterName.Add("@Col179")
                    _Obj_DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Sharhe))
                End If
                '==================================================================================================================================================
                If ._StartDate <> String.Empty Or ._Update_StartDate = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col180=@Col180"
                    _Obj_DataBase._lstParameterName.Add("@Col180")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '==================================================================================================================================================
                If ._Years <> 0 Or ._Update_Years = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col184=@Col184"
                    _Obj_DataBase._lstParameterName.Add("@Col184")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================
                If ._Type_For_Form_TbTwo <> 0 Or ._Update_Type_For_Form_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col2174=@Col2174"
                    _Obj_DataBase._lstParameterName.Add("@Col2174")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '==================================================================================================================================================
                If ._ID_TbH580 <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    ' ID_TbH580 comes before Id_TbPrs here as well, so parameter order matches the
                    ' encrypted branch.
                    _Obj_DataBase._StrSql += "Col816=@Col816"
                    _Obj_DataBase._lstParameterName.Add("@Col816")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================
                If ._Id_TbPrs <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col185=@Col185"
                    _Obj_DataBase._lstParameterName.Add("@Col185")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If
                '==================================================================================================================================================
                If ._ID_TbTwo_Transfer <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col847=@Col847"
                    _Obj_DataBase._lstParameterName.Add("@Col847")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)
                End If
                '==================================================================================================================================================
                If ._ID_TbUser <> 0 Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col837=@Col837"
                    _Obj_DataBase._lstParameterName.Add("@Col837")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================
                If ._AccetedInSanavat_TbTwo <> 0 Or ._Update_AccetedInSanavat_TbTwo = ClsGlobal._Updated._Yes Then
                    If _Statment = True Then
                        _Obj_DataBase._StrSql += ","
                    End If
                    _Statment = True
                    _Obj_DataBase._StrSql += "Col2160=@Col2160"
                    _Obj_DataBase._lstParameterName.Add("@Col2160")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If
                '==================================================================================================================================================

            End If

        End With

        ' Example: Years = 3 and ID_TbTwo = 12 in the plain form give Update Tb24 Set
        ' Col184=@Col184 Where Col186=@Col186, with names [@Col184, @Col186] and values [3, 12].
        ' When _Statment is False, the If is skipped and the function ends without Return, so VB
        ' gives the Boolean default False and nothing is sent.
        If _Statment = True Then
            ' Col186 is matched in plain form in both database kinds, without the decrypt helper.
            ' The key parameter is added last, after all SET parameters.
            _Obj_DataBase._StrSql += " Where Col186=@Col186"
            _Obj_DataBase._lstParameterName.Add("@Col186")
            _Obj_DataBase._lstParameterValue.Add(_info._ID_TbTwo)
            ' The result is whatever _ExecuteData reports for the statement on the current
            ' database.
            Return _Obj_DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End If
    End Function
    ''' <summary>
    ''' Deletes one row by Col186. Col186 is compared in plain form in every database kind.
    ''' </summary>
    Function _Delete(ByVal nserial As Long) As Boolean
        ' The statement is built with += on a new ClsDataBase, and its text starts with a space
        ' before Delete.
        Dim _Obj_DataBase As New ClsDataBase
        With _Obj_DataBase
            ._StrSql += " Delete From Tb24"
            ' There is no encrypted branch, so Col186 is matched as stored. _Update and _Search
            ' also compare this column directly.
            ._StrSql += " Where Col186=@Col186"
            ._lstParameterName.Add("@Col186")
            ._lstParameterValue.Add(nserial)
            ' The delete runs with None and an empty path, so it goes to the current database.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With

    End Function
    ''' <summary>
    ''' Deletes every Tb24 row whose Col185 equals nserial.
    ''' </summary>
    Function _Delete_Prs(ByVal nserial As Long) As Boolean
        ' Removes all rows for one person. Any number of rows, including none, may match.
        Dim _Obj_DataBase As New ClsDataBase
        With _Obj_DataBase
            ._StrSql += " Delete From Tb24"
            ' The condition form follows the current database only. There is no database-kind
            ' argument here.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' Both branches refer to @Id_TbPrs_TbTwo, so the parameter is added once after the
                ' If.
                ._StrSql += " Where " + ClsGlobal._GetString_DecryptByPassPhrase("Col185", "Id_TbPrs_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ' The plain branch still names the parameter @Id_TbPrs_TbTwo rather than @Col185.
                ' Text and parameter list agree because the single Add below serves both branches.
                ._StrSql += " Where Col185=@Id_TbPrs_TbTwo"
            End If

            ._lstParameterName.Add("@Id_TbPrs_TbTwo")
            ._lstParameterValue.Add(nserial)
            ' The result comes from _ExecuteData on the current database.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With

    End Function
    ''' <summary>
    ''' Deletes the rows whose Col816 equals nserial and whose Col2174 equals the given form type.
    ''' Both conditions must hold.
    ''' </summary>
    Function _Delete_TBH580(ByVal nserial As Long, ByVal _Var_Type_For_Form As ClsGlobal._Type_For_Form) As Boolean
        ' The row set is the rows tied to one Col816 value and one form type. Rows of another form
        ' type with the same Col816 stay.
        Dim _Obj_DataBase As New ClsDataBase
        With _Obj_DataBase
            ._StrSql += " Delete From Tb24"
            ' In the encrypted form, both columns go through the decrypt helper with the
            ' field-style parameter names used below.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ._StrSql += " Where " + ClsGlobal._GetString_DecryptByPassPhrase("Col816", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ._StrSql += " and " + ClsGlobal._GetString_DecryptByPassPhrase("Col2174", "Type_For_Form_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ' The plain branch writes the same two parameter names as the encrypted branch, so
                ' one set of Adds serves both.
                ._StrSql += " Where Col816=@ID_TbH580"
                ._StrSql += " and Col2174=@Type_For_Form_TbTwo"
            End If

            ' Both names are added first, then both values. Each value list keeps the same order
            ' as its name list.
            ._lstParameterName.Add("@ID_TbH580")
            ._lstParameterName.Add("@Type_For_Form_TbTwo")
            ' nserial pairs with @ID_TbH580 because it is the first value, matching the first name
            ' added above.
            ._lstParameterValue.Add(nserial)
            ' The form type enum is passed as the second value and compared with Col2174.
            ._lstParameterValue.Add(_Var_Type_For_Form)
            ' The delete runs on the current database, with None and an empty path.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With

    End Function
    ''' <summary>
    ''' Deletes rows whose Col816 holds a value not found in Tb69.Col744. Rows with Col816 NULL are
    ''' kept.
    ''' </summary>
    Function _Delete_Version(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' No parameters are used. The condition compares Col816 with Tb69.Col744 through a
        ' subquery.
        Dim _Obj_DataBase As New ClsDataBase


        With _Obj_DataBase
            ' Rows whose Col816 is NULL are never deleted here, because both branches add an IS
            ' NOT NULL test next to the NOT IN.
            ._StrSql += " Delete From Tb24"

            ' _Var_TypeDataBase chooses the SQL text and, with _StrPath, the database it runs on.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' The passphrase key is written into the SQL text, and Col816 is compared after
                ' decryption. Under standard SQL NOT IN rules, a single NULL in Tb69.Col744 makes
                ' the condition unknown for every row, so nothing is deleted.
                ._StrSql += " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) not in "
                ' The subquery reads Col744 as stored. In the encrypted branch, Col816 is
                ' decrypted before the comparison but Col744 is not.
                ._StrSql += " (Select Col744 From Tb69 ) "
                ' This NULL test is on the decrypted text, so a row whose Col816 does not decrypt
                ' to text is also kept.
                ._StrSql += "  And convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) Is NOT NULL)"
            Else
                ' The plain branch compares the raw Col816 with Col744. The brackets keep the two
                ' tests together as one condition.
                ._StrSql += " Where (Col816"
                ._StrSql += " Not in(Select Col744 From Tb69"
                ._StrSql += " ) And Col816  Is  NOT NULL)"
            End If

            ' _Var_TypeDataBase and _StrPath are passed through, so an explicit kind both selects
            ' the plain SQL and targets that database.
            Return ._ExecuteData(_Var_TypeDataBase, _StrPath, False)

        End With

    End Function
    ''' <summary>
    ''' Deletes rows whose Col185 has no matching Col170 in Tb22.
    ''' </summary>
    Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        ' Removes rows whose person id no longer appears in Tb22. No parameters are needed.
        Dim _Obj_DataBase As New ClsDataBase
        With _Obj_DataBase
            ' Unlike the other deletes, this method has no encrypted branch.
            ._StrSql += " Delete From Tb24"
            ' Col185 is compared as stored with Tb22.Col170, since _Insert with a named target
            ' writes plain values. As with any NOT IN, a NULL in Col170 makes no row match.
            ._StrSql += " Where Col185"
            ' Col185 values are matched against every Col170 returned by the subquery on the same
            ' database.
            ._StrSql += " not in ( Select Col170 From "
            ._StrSql += "Tb22)"
            ' Only this method executes on the Transfer database. All other methods here pass None
            ' with an empty path, except where the caller passes them through to _Insert and
            ' _Search.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)

        End With
    End Function
    ''' <summary>
    ''' Copies the Tb24 rows of Col816 = _Nserial_Select and the given form type into new rows. The
    ''' new rows carry Col816 = _Nserial_Insert.
    ''' </summary>
    Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580, Optional ByVal _For_insert_From_Moafiat_To_Form580 As Boolean = False) As Boolean

        ' The header text from _GetSqlCommand is taken once and reused below as both the target
        ' column list and the source column list.
        Dim _Obj_DataBase As New ClsDataBase
        ' The text removed is "Col816," with its trailing comma, so Col816 must be followed by
        ' another column in the header text. Col816 is then added back at the end of both lists,
        ' so its value can be replaced by _Nserial_Insert.
        Dim _StrSqlColum As String = ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header, False).Replace("Col816,", "")

        ' The whole copy is one INSERT ... SELECT statement, so the rows are copied in a single
        ' call to _ExecuteData.
        _Obj_DataBase._StrSql = "Insert Into Tb24 ( "
        With _Obj_DataBase
            ' Example: for a header text of Col179,Col816,Col2174, the removal gives
            ' Col179,Col2174, and the column list becomes Col179,Col2174,Col816. With
            ' _Nserial_Insert = 40, the SELECT reads Col179,Col2174,40 in the plain form. With the
            ' Moafiat flag it reads Col179,1,40.
            ._StrSql += _StrSqlColum + ",Col816 )"
            ' Columns and values must line up by position. With
            ' _For_insert_From_Moafiat_To_Form580, ",Col2174" is removed from the SELECT list
            ' only, and the literal 1 added below takes Col2174's place. That works only while
            ' Col2174 is the last item of _StrSqlColum once Col816 is removed. If another column
            ' follows it, values shift into the wrong columns.
            ._StrSql += " Select " + IIf(_For_insert_From_Moafiat_To_Form580, _StrSqlColum.Replace(",Col2174", ""), _StrSqlColum) + ","

            ' The source columns are copied as stored, so encrypted values move across as they
            ' are. Only the new Col816 value, and the literal 1 when used, are built here.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The Moafiat flag adds the literal before the Col816 value, so that it takes the
                ' slot of the Col2174 removed from the SELECT list.
                If _For_insert_From_Moafiat_To_Form580 = True Then
                    ' Under the encrypted form the literal 1 is encrypted like other stored
                    ' values. It fills the Col2174 slot described above.
                    ._StrSql += "EncryptByPassPhrase('" + ClsDataBase._Keys + "',convert(nvarchar(max)," + CInt(1).ToString + ")) ,"

                End If
                ' _Nserial_Insert is a Long and is written into the SQL text as a number, not as a
                ' parameter.
                ._StrSql += "EncryptByPassPhrase('" + ClsDataBase._Keys + "',convert(nvarchar(max)," + _Nserial_Insert.ToString + ")) From "
                ' The rows are read from Tb24 itself, so the new rows sit next to the source rows
                ' in the same table.
                ._StrSql += "Tb24"

                ' _Nserial_Select = -1 leaves out the Col816 filter, and with it the WHERE
                ' keyword. Any other value, including 0, is compared.
                If Not _Nserial_Select = -1 Then
                    ' In the encrypted form Col816 is compared through the decrypt helper. The
                    ' parameter is named @Col816 here, unlike the @ID_TbH580 name used in
                    ' _Delete_TBH580.
                    ._StrSql += " where " + ClsGlobal._GetString_DecryptByPassPhrase("Col816", "Col816", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Col816 is filtered through the parameter @Col816. The second helper
                    ' argument, Col816, matches this name.
                    _Obj_DataBase._lstParameterName.Add("@Col816")
                    _Obj_DataBase._lstParameterValue.Add(_Nserial_Select)

                End If
                ' The form type filter is always added, so only rows of _var_Type_For_Form are
                ' copied.
                ._StrSql += " and " + ClsGlobal._GetString_DecryptByPassPhrase("Col2174", "Type_For_Form_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Obj_DataBase._lstParameterName.Add("@Type_For_Form_TbTwo")
                _Obj_DataBase._lstParameterValue.Add(_var_Type_For_Form)

            Else

                ' In the plain form the literal and the new Col816 value are written into the SQL
                ' text as numbers.
                If _For_insert_From_Moafiat_To_Form580 = True Then
                    ' In the plain form the literal 1 goes straight into the Col2174 slot.
                    ._StrSql += CInt(1).ToString + ","

                End If
                ' _Nserial_Insert becomes the last select item, which fills the Col816 added at
                ' the end of the column list.
                ._StrSql += _Nserial_Insert.ToString + " From "
                ._StrSql += "Tb24"

                ' The plain branch uses the same -1 rule as the encrypted branch.
                If Not _Nserial_Select = -1 Then
                    ._StrSql += " where Col816=@Col816"
                    _Obj_DataBase._lstParameterName.Add("@Col816")
                    _Obj_DataBase._lstParameterValue.Add(_Nserial_Select)

                End If
                ' The form type is always required here, the same as in the encrypted branch.
                ._StrSql += " and Col2174=@Type_For_Form_TbTwo"
                ' The parameter name @Type_For_Form_TbTwo is the same in both branches, and so is
                ' the position of its value after @Col816.
                _Obj_DataBase._lstParameterName.Add("@Type_For_Form_TbTwo")
                _Obj_DataBase._lstParameterValue.Add(_var_Type_For_Form)


            End If

            ' The copy runs on the current database. The result is _ExecuteData's Boolean.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

        End With
    End Function
    ''' <summary>
    ''' Copies the rows of Col185 = _Nserial_Select that have no Col816 into new rows with Col816 =
    ''' _Nserial_Insert.
    ''' </summary>
    Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean

        ' Copies a person's rows that are not yet tied to a Col816 value, and gives each copy the
        ' value _Nserial_Insert.
        Dim _Obj_DataBase As New ClsDataBase


        ' The statement is again a single INSERT ... SELECT on Tb24.
        _Obj_DataBase._StrSql = "Insert Into Tb24 ( "
        With _Obj_DataBase
            ' Here the text removed is ",Col816", with a leading comma. Col816 must be preceded by
            ' another column in both the header and value lists.
            ._StrSql += ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header, False).Replace(",Col816", "") + ",Col816 )"
            ' The SELECT list uses the _insert_Value form from _GetSqlCommand, not the header
            ' names as in _Insert_All.
            ._StrSql += " Select " + ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value, False).Replace(",Col816", "")
            ' The source expressions come from _GetSqlCommand in both forms. Only the appended
            ' Col816 value and the filter differ by database form.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The new Col816 is the encrypted text of _Nserial_Insert, written as a number
                ' inside the SQL text. Example: 40 gives convert(nvarchar(max),40) inside
                ' EncryptByPassPhrase.
                ._StrSql += ",EncryptByPassPhrase('" + ClsDataBase._Keys + "',convert(nvarchar(max)," + _Nserial_Insert.ToString + ")) From "
                ._StrSql += "Tb24"

                ' Passing -1 drops the WHERE clause, so every Tb24 row is copied and given the new
                ' Col816.
                If Not _Nserial_Select = -1 Then
                    ' The person filter uses the parameter @Id_TbPrs_TbTwo in this branch. The
                    ' plain branch below uses @Col185, and each branch adds its own name.
                    ._StrSql += " where " + ClsGlobal._GetString_DecryptByPassPhrase("Col185", "Id_TbPrs_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Only rows with no Col816 after decryption are copied. Rows already tied to a
                    ' Col816 value are left out.
                    ._StrSql += " and convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) is null "
                    ' The parameter is added only when the WHERE was written, so a call with -1
                    ' sends no parameters.
                    _Obj_DataBase._lstParameterName.Add("@Id_TbPrs_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(_Nserial_Select)

                End If

            Else

                ' In the plain form, _Nserial_Insert is written directly as the last select item,
                ' filling Col816.
                ._StrSql += "," + _Nserial_Insert.ToString + " From "
                ._StrSql += "Tb24"

                If Not _Nserial_Select = -1 Then
                    ' The plain person filter compares Col185 as stored with the parameter
                    ' @Col185.
                    ._StrSql += " where Col185=@Col185"
                    ' The plain form uses the same rule: only rows with Col816 NULL are copied.
                    ._StrSql += " and Col816 is null "
                    ' The name and the value are added together inside the If, as in the encrypted
                    ' branch.
                    _Obj_DataBase._lstParameterName.Add("@Col185")
                    _Obj_DataBase._lstParameterValue.Add(_Nserial_Select)

                End If

            End If
            ' The copy runs on the current database. Copied rows keep every other column value of
            ' their source rows.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

        End With
    End Function
    ''' <summary>
    ''' Returns the Tb24 rows matching every non-empty field of _info, joined by "and", ordered by
    ''' start date. _lst, _selection and _Selected add further conditions.
    ''' </summary>
    Function _Search(ByVal _info As ClsTbTwo.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbTwo
        ' _StrSqlWhere collects the conditions, which are joined by and. It is attached after
        ' Where only if at least one condition was added.
        Dim _StrSqlWhere As String = String.Empty
        ' _Statement records whether any condition text exists yet. It drives the joining and
        ' before each condition and the final Where.
        Dim _Statement As Boolean = False
        ' Parameter names and values are added to _Obj_DataBase in the same order as their
        ' conditions appear in the text.
        Dim _Obj_DataBase As New ClsDataBase
        ' The With block covers both branches and the _ID_TbTwo test after them, so all
        ' leading-dot names read from _info.
        With _info

            ' An explicit _Var_TypeDataBase selects the plain branch and is also passed to
            ' _ReadData with _StrPath, so the same kind chooses both the SQL form and the database
            ' read.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The inner select decrypts each column, so the outer select and ORDER BY see
                ' plain values.
                _Obj_DataBase._StrSql = " Select " + ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) + " From Tb24"
                ' Zero means "no filter" for every numeric field, so a search for Days = 0 is not
                ' possible.
                If ._Days <> 0 Then
                    _Statement = True
                    ' Each encrypted condition is built by the decrypt helper from the column and
                    ' a field-named parameter, here Col182 with @Days_TbTwo.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col182", "Days_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Days_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '=================================================================================================================================================================
                If Not ._EndDate = String.Empty And ._Selected = ClsGlobal._Select_Date._None Then
                    ' The end date is matched exactly only when _Selected is _None. Under
                    ' _Hamposhani the end date becomes a range bound instead, so @EndDate_TbTwo is
                    ' never added twice.
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col181", "EndDate_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@EndDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '=================================================================================================================================================================
                If Not ._Id_TbPrs = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The person filter compares Col185 with @Id_TbPrs_TbTwo, the same name
                    ' _Delete_Prs uses.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col185", "Id_TbPrs_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Id_TbPrs_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)

                End If
                '==================================================================================================================================================
                If Not ._ID_TbTwo_Transfer = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' A nonzero transfer id adds an exact match on Col847.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col847", "ID_TbTwo_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbTwo_Transfer")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)

                End If
                '=================================================================================================================================================================
                If Not ._Months = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col183", "Months_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Months_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '=================================================================================================================================================================
                If Not ._Sharhe = String.Empty Then
                    ' A non-empty description adds an exact match on Col179. A description that
                    ' differs only in the characters _FixFarsi_Hokm changes may not match the
                    ' stored text.
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col179", "Sharhe_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Sharhe_TbTwo")
                    ' Unlike _Insert and _Update, the value is passed without _FixFarsi_Hokm, so
                    ' the caller's text is compared as given.
                    _Obj_DataBase._lstParameterValue.Add(._Sharhe)
                End If
                '=================================================================================================================================================================
                If Not ._StartDate = String.Empty And ._Selected = ClsGlobal._Select_Date._None Then
                    ' The start date is matched exactly only under _None, for the same reason as
                    ' the end date above.
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col180", "StartDate_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@StartDate_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '================================================================================================================================================================
                If Not ._Years = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col184", "Years_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Years_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================================
                If Not ._Type_For_Form_TbTwo = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The form type filter is added for any nonzero enum value.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2174", "Type_For_Form_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@Type_For_Form_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '==================================================================================================================================================================
                If Not ._ID_TbH580 = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' A nonzero ID_TbH580 matches Col816 through @ID_TbH580. This condition can
                    ' sit next to the _selection test below, which checks the same column for
                    ' NULL.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col816", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbH580")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================================
                If Not ._ID_TbUser = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The user filter adds an exact match on Col837.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col837", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@ID_TbUser")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================================
                If Not ._AccetedInSanavat_TbTwo = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' This is the last single-field condition before the date range group.
                    _StrSqlWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2160", "AccetedInSanavat_TbTwo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Obj_DataBase._lstParameterName.Add("@AccetedInSanavat_TbTwo")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If

                '============================================================
                '-------------------Param  haie moafiat dar tarikh----------
                '============================================================

                If ._Selected = ClsGlobal._Select_Date._Hamposhani Then
                    ' The joining "And" depends on whether any condition text exists yet. The
                    ' overlap group is wrapped in outer brackets so that its "or"s stay inside it.
                    _StrSqlWhere += IIf(Not _StrSqlWhere = String.Empty, " And ", String.Empty)
                    ' The range group sets _Statement itself, so later conditions join it with
                    ' and.
                    _Statement = True
                    _StrSqlWhere += "(( "
                    ' Each date is made into a number from its text: characters 1-4 times 10000,
                    ' plus 6-7 times 100, plus 9-10. For example, "2019/03/08" gives 2019*10000 +
                    ' 3*100 + 8 = 20190308. This assumes stored dates are ten characters with one
                    ' separator at positions 5 and 8. The first group matches periods lying wholly
                    ' inside the range. The second matches periods that start on or before the
                    ' range start and end inside it. The third matches periods that start inside
                    ' the range and end on or after its end. The fourth matches periods that start
                    ' on or before the range start and end on or after its end.
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    ' Worked example for the first group: range 2019/01/01 to 2019/12/31 gives
                    ' bounds 20190101 and 20191231. A period 20190301 to 20190401 has start ≥
                    ' 20190101 and end ≤ 20191231, so it matches here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),9,2)"
                    _StrSqlWhere += "<=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    ' Worked example for the second group: a period 20181201 to 20190315 starts
                    ' before 20190101, and its end 20190315 lies between 20190101 and 20191231, so
                    ' it matches here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),9,2)"
                    _StrSqlWhere += ">=@EndDate_TbTwo"
                    ' Worked example for the third group: a period 20190601 to 20200115 starts
                    ' between the bounds and ends after 20191231, so it matches here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col180)),9,2)"
                    _StrSqlWhere += "<=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),1,4)*10000 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),6,2)*100 "
                    _StrSqlWhere += "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col181)),9,2)"
                    _StrSqlWhere += ">=@EndDate_TbTwo"
                    ' Worked example for the fourth group: a period 20180101 to 20210101 covers
                    ' the whole range and matches. A period 20180101 to 20181130 ends before
                    ' 20190101, so none of the four groups matches it.
                    _StrSqlWhere += "))"
                    ' Both names are added before both values. The values below must keep the same
                    ' start-then-end order.
                    _Obj_DataBase._lstParameterName.Add("@StartDate_TbTwo")
                    ' The names are added in start-then-end order, and the value Adds below follow
                    ' that order in both outcomes.
                    _Obj_DataBase._lstParameterName.Add("@EndDate_TbTwo")
                    ' Validate_Date is called with an empty second argument and _Shaghel, and both
                    ' dates must return Valid. VB's And evaluates both calls even when the first
                    ' already fails.
                    If ClsGlobal.Validate_Date(._StartDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(._EndDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                        ' .NET Substring is zero-based, so offsets 0, 5 and 8 read the same
                        ' characters as SQL substring positions 1, 6 and 9. The string pieces are
                        ' multiplied and added as numbers because each "+" has a numeric operand
                        ' on one side. For example, "2019/03/08" gives 20190308, which matches the
                        ' SQL expression.
                        _Obj_DataBase._lstParameterValue.Add(._StartDate.Substring(0, 4) * 10000 + ._StartDate.Substring(5, 2) * 100 + ._StartDate.Substring(8, 2))
                        ' The end date uses the same conversion. For example, 2019/12/31 gives
                        ' 2019*10000 + 12*100 + 31 = 20191231.
                        _Obj_DataBase._lstParameterValue.Add(._EndDate.Substring(0, 4) * 10000 + ._EndDate.Substring(5, 2) * 100 + ._EndDate.Substring(8, 2))
                    Else
                        ' If either bound fails Validate_Date, both parameters become 0 instead of
                        ' the query failing. The overlap condition is still sent with those zero
                        ' bounds.
                        _Obj_DataBase._lstParameterValue.Add(0)
                        _Obj_DataBase._lstParameterValue.Add(0)
                    End If
                End If
                '============================================================================================================================================================================
                Select Case ._selection
                    ' With _By_Header, only rows whose decrypted Col816 is present are returned.
                    Case ClsGlobal._Selection._By_Header
                        If _Statement = True Then
                            _StrSqlWhere += " and "
                        End If
                        _Statement = True
                        _StrSqlWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) IS Not NULL "

                    ' With _By_Prs, only rows whose decrypted Col816 is NULL are returned. Any
                    ' other _selection value adds no condition.
                    Case ClsGlobal._Selection._By_Prs

                        If _Statement = True Then
                            _StrSqlWhere += " and "
                        End If
                        _Statement = True
                        _StrSqlWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) IS  NULL "
                End Select
                '============================================================================================================================================================
                If Not IsNothing(_lst) Then
                    ' An empty list is treated like Nothing and adds no filter.
                    If Not (_lst.Count = 0) Then
                        If _Statement = True Then
                            _StrSqlWhere += " And "
                        End If
                        _Statement = True


                        ' With _By_Prs the list holds Col185 values. Otherwise it holds Col816
                        ' values.
                        If ._selection = ClsGlobal._Selection._By_Prs Then
                            ' The list values are Longs written into the SQL text as numbers, not
                            ' as parameters. They are compared with the decrypted Col185 text.
                            _StrSqlWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col185)) in ( " & _lst(0)
                        Else
                            _StrSqlWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col816)) in ( " & _lst(0)
                        End If
                        ' The loop starts at index 1 because the first value was written with the
                        ' opening bracket. Example: [5, 9, 12] gives in ( 5,9,12).
                        For i As Integer = 1 To _lst.Count - 1
                            _StrSqlWhere += "," & _lst(i)
                        Next
                        ' The closing bracket ends the IN list. A one-item list gives in ( 5).
                        _StrSqlWhere += ")"
                    End If
                End If
            Else

                ' The plain form reads columns by their captions and filters on the raw columns.
                _Obj_DataBase._StrSql = " Select " + ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) + " From Tb24"
                ' In the plain branch each parameter is named after its column, for example
                ' @Col182, not after the field as in the encrypted branch.
                If ._Days <> 0 Then
                    _Statement = True
                    _StrSqlWhere += "Col182=@Col182"
                    _Obj_DataBase._lstParameterName.Add("@Col182")
                    _Obj_DataBase._lstParameterValue.Add(._Days)
                End If
                '=================================================================================================================================================================
                If Not ._EndDate = String.Empty And ._Selected = ClsGlobal._Select_Date._None Then
                    ' The exact end date match under _None is the same as in the encrypted branch,
                    ' but it compares the raw Col181.
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col181=@Col181"
                    _Obj_DataBase._lstParameterName.Add("@Col181")
                    _Obj_DataBase._lstParameterValue.Add(._EndDate)
                End If
                '=================================================================================================================================================================
                If Not ._Id_TbPrs = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The person filter is Col185=@Col185 in this branch.
                    _StrSqlWhere += "Col185=@Col185"
                    _Obj_DataBase._lstParameterName.Add("@Col185")
                    _Obj_DataBase._lstParameterValue.Add(._Id_TbPrs)

                End If
                '==================================================================================================================================================
                If Not ._ID_TbTwo_Transfer = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col847=@Col847"
                    _Obj_DataBase._lstParameterName.Add("@Col847")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo_Transfer)

                End If
                '=================================================================================================================================================================
                If Not ._Months = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col183=@Col183"
                    _Obj_DataBase._lstParameterName.Add("@Col183")
                    _Obj_DataBase._lstParameterValue.Add(._Months)
                End If
                '=================================================================================================================================================================
                If Not ._Sharhe = String.Empty Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The description is compared as given, without normalisation, the same as in
                    ' the encrypted branch.
                    _StrSqlWhere += "Col179=@Col179"
                    _Obj_DataBase._lstParameterName.Add("@Col179")
                    _Obj_DataBase._lstParameterValue.Add(._Sharhe)
                End If
                '=================================================================================================================================================================
                If Not ._StartDate = String.Empty And ._Selected = ClsGlobal._Select_Date._None Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' The exact start date match is added only under _None, so it never conflicts
                    ' with the range parameters.
                    _StrSqlWhere += "Col180=@Col180"
                    _Obj_DataBase._lstParameterName.Add("@Col180")
                    _Obj_DataBase._lstParameterValue.Add(._StartDate)
                End If
                '================================================================================================================================================================
                If Not ._Years = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col184=@Col184"
                    _Obj_DataBase._lstParameterName.Add("@Col184")
                    _Obj_DataBase._lstParameterValue.Add(._Years)
                End If
                '==================================================================================================================================================================
                If Not ._Type_For_Form_TbTwo = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col2174=@Col2174"
                    _Obj_DataBase._lstParameterName.Add("@Col2174")
                    _Obj_DataBase._lstParameterValue.Add(._Type_For_Form_TbTwo)
                End If
                '==================================================================================================================================================================
                If Not ._ID_TbH580 = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    ' A nonzero ID_TbH580 matches the raw Col816 through @Col816.
                    _StrSqlWhere += "Col816=@Col816"
                    _Obj_DataBase._lstParameterName.Add("@Col816")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbH580)
                End If
                '==================================================================================================================================================================
                If Not ._ID_TbUser = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col837=@Col837"
                    _Obj_DataBase._lstParameterName.Add("@Col837")
                    _Obj_DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                '==================================================================================================================================================================
                If Not ._AccetedInSanavat_TbTwo = 0 Then
                    If _Statement = True Then
                        _StrSqlWhere += " and "
                    End If
                    _Statement = True
                    _StrSqlWhere += "Col2160=@Col2160"
                    _Obj_DataBase._lstParameterName.Add("@Col2160")
                    _Obj_DataBase._lstParameterValue.Add(._AccetedInSanavat_TbTwo)
                End If

                '============================================================
                '-------------------Param  haie moafiat dar tarikh----------
                '============================================================

                If ._Selected = ClsGlobal._Select_Date._Hamposhani Then
                    ' The range group is joined with And only when some condition text already
                    ' exists.
                    _StrSqlWhere += IIf(Not _StrSqlWhere = String.Empty, " And ", String.Empty)
                    _Statement = True
                    _StrSqlWhere += "(( "
                    ' Same date-to-number formula as the encrypted branch, applied to the plain
                    ' columns. "2019/03/08" becomes 20190308 on both sides of each comparison.
                    _StrSqlWhere += "substring(Col180,1,4)*10000 "
                    ' The plain columns are cut as text, so the stored dates need the same
                    ' ten-character layout as in the encrypted branch.
                    _StrSqlWhere += "+substring(Col180,6,2)*100 "
                    _StrSqlWhere += "+substring(Col180,9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col181,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col181,6,2)*100 "
                    _StrSqlWhere += "+substring(Col181,9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    ' The second group, periods that start on or before the range start and end
                    ' inside the range, begins here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(Col180,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col180,6,2)*100 "
                    _StrSqlWhere += "+substring(Col180,9,2)"
                    _StrSqlWhere += "<=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col181,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col181,6,2)*100 "
                    _StrSqlWhere += "+substring(Col181,9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col181,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col181,6,2)*100 "
                    _StrSqlWhere += "+substring(Col181,9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    ' The third group, periods that start inside the range and end on or after its
                    ' end, begins here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(Col180,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col180,6,2)*100 "
                    _StrSqlWhere += "+substring(Col180,9,2)"
                    _StrSqlWhere += ">=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col180,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col180,6,2)*100 "
                    _StrSqlWhere += "+substring(Col180,9,2)"
                    _StrSqlWhere += "<=@EndDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col181,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col181,6,2)*100 "
                    _StrSqlWhere += "+substring(Col181,9,2)"
                    _StrSqlWhere += ">=@EndDate_TbTwo"
                    ' The fourth group, periods that start on or before the range start and end on
                    ' or after its end, begins here.
                    _StrSqlWhere += ") or ("
                    _StrSqlWhere += "substring(Col180,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col180,6,2)*100 "
                    _StrSqlWhere += "+substring(Col180,9,2)"
                    _StrSqlWhere += "<=@StartDate_TbTwo"
                    _StrSqlWhere += " And "
                    _StrSqlWhere += "substring(Col181,1,4)*10000 "
                    _StrSqlWhere += "+substring(Col181,6,2)*100 "
                    _StrSqlWhere += "+substring(Col181,9,2)"
                    _StrSqlWhere += ">=@EndDate_TbTwo"
                    _StrSqlWhere += "))"
                    ' Both branches use @StartDate_TbTwo and @EndDate_TbTwo for the range,
                    ' whatever the database form.
                    _Obj_DataBase._lstParameterName.Add("@StartDate_TbTwo")
                    _Obj_DataBase._lstParameterName.Add("@EndDate_TbTwo")
                    ' The same validation as the encrypted branch. The parameter values do not
                    ' depend on the database form; only the column expressions do.
                    If ClsGlobal.Validate_Date(._StartDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(._EndDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                        _Obj_DataBase._lstParameterValue.Add(._StartDate.Substring(0, 4) * 10000 + ._StartDate.Substring(5, 2) * 100 + ._StartDate.Substring(8, 2))
                        _Obj_DataBase._lstParameterValue.Add(._EndDate.Substring(0, 4) * 10000 + ._EndDate.Substring(5, 2) * 100 + ._EndDate.Substring(8, 2))
                    Else
                        ' As in the encrypted branch, a failed validation sends 0 for both bounds.
                        _Obj_DataBase._lstParameterValue.Add(0)
                        _Obj_DataBase._lstParameterValue.Add(0)
                    End If
                End If
                '============================================================================================================================================================================
                Select Case ._selection
                    Case ClsGlobal._Selection._By_Header
                        If _Statement = True Then
                            _StrSqlWhere += " and "
                        End If
                        _Statement = True
                        ' In the plain form, _By_Header tests the raw Col816 for a value.
                        _StrSqlWhere += "Col816 IS Not NULL "

                    Case ClsGlobal._Selection._By_Prs
                        If _Statement = True Then
                            _StrSqlWhere += " and "
                        End If
                        _Statement = True
                        ' In the plain form, _By_Prs keeps only rows with a NULL Col816.
                        _StrSqlWhere += "Col816 IS  NULL "
                End Select
                '============================================================================================================================================================
                If Not IsNothing(_lst) Then

                    ' An empty list adds nothing here either.
                    If Not (_lst.Count = 0) Then
                        If _Statement = True Then
                            _StrSqlWhere += " And "
                        End If
                        _Statement = True


                        ' Same choice as the encrypted branch, using table-qualified plain
                        ' columns.
                        If ._selection = ClsGlobal._Selection._By_Prs Then
                            ' The columns are qualified with Tb24, the table named in the inner
                            ' FROM.
                            _StrSqlWhere += "Tb24.Col185 in ( " & _lst(0)
                        Else
                            _StrSqlWhere += "Tb24.Col816 in ( " & _lst(0)
                        End If
                        ' The loop writes the remaining list values after the first, each preceded
                        ' by a comma.
                        For i As Integer = 1 To _lst.Count - 1
                            _StrSqlWhere += "," & _lst(i)
                        Next
                        _StrSqlWhere += ")"
                    End If

                End If
                '============================================================================================================================================================================
            End If
            ' This condition is added after either branch, and Col186 is compared in plain form in
            ' both.
            If Not ._ID_TbTwo = 0 Then
                ' This key filter is added after either branch's conditions. Its parameter
                ' @ID_TbTwo is used by neither branch, so it cannot clash with them.
                If _Statement = True Then
                    _StrSqlWhere += " and "
                End If
                _Statement = True
                ' Col186 is compared without decryption in both forms, as in _Update and _Delete.
                _StrSqlWhere += "Col186=@ID_TbTwo"
                _Obj_DataBase._lstParameterName.Add("@ID_TbTwo")
                _Obj_DataBase._lstParameterValue.Add(._ID_TbTwo)
            End If
            ' With no condition at all, every Tb24 row is returned.
            If _Statement = True Then
                ' _Statement is True whenever any condition was added, including a lone _selection
                ' or _lst condition. Example: _Id_TbPrs = 7 and _By_Header in the plain form give
                ' Where Col185=@Col185 and Col816 IS Not NULL.
                _Obj_DataBase._StrSql += " Where " + _StrSqlWhere
            End If

            ' The filtered query is wrapped as a derived table also named Tb24. The outer select
            ' uses the header names from _Select_Header, so the ORDER BY can refer to
            ' StartDate_TbTwo in either database kind.
            _Obj_DataBase._StrSql = " select " + ClsTbTwo._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, False) + " from (" + _Obj_DataBase._StrSql + ") as  Tb24"
            ' StartDate_TbTwo must be one of the names produced by _Select_Header. The sort is on
            ' the date text, so it is chronological only while dates keep the fixed zero-padded
            ' form used by the overlap filter.
            _Obj_DataBase._StrSql += " order by StartDate_TbTwo"

        End With
        ' Reads into a new ClsTbTwo, passing through the database kind and path given by the
        ' caller.
        Return _Obj_DataBase._ReadData(New ClsTbTwo, _Var_TypeDataBase, _StrPath, False)
    End Function

End Class
