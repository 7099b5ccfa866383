''' <summary>
''' Reads, adds, changes and deletes rows of table Tb76, turning a
''' ClsTbDetailFormFiveOneData.InfoTable into SQL text plus parameters that a new ClsDataBase runs.
''' Every method first checks _Current_DataBase. For _TypeDataBase.Network or Local_SqlExperss, the
''' columns other than Col1030 are written through EncryptByPassPhrase and compared through
''' DecryptByPassPhrase with ClsDataBase._Keys. For any other kind of database they are used
''' directly. Each method builds its own ClsDataBase, so no state is kept between calls. Parameter
''' names and values go into two parallel lists whose order must match. Except for _Insert_All, a
''' failure is shown in a message box and turned into an empty result, -1 or False.
''' </summary>
Public Class ClsTbDetailFormFiveOneAccess
#Region "Methodes"
    ''' <summary>
    ''' Returns the Tb76 rows that match every field set in the given info, ANDed together. Each
    ''' field is tested the same way in both database branches, so the two branches can only differ
    ''' in how each column is compared. The filled ClsTbDetailFormFiveOneData comes from
    ''' ClsDataBase._ReadData.
    ''' </summary>
    Function _Search_ClsTbDetailFormFiveOneData(ByVal InfoClsTbDetailFormFiveOneData As ClsTbDetailFormFiveOneData.InfoTable) As ClsTbDetailFormFiveOneData
        Try
            ' Collects the conditions joined with " And ". It is added to the query only at the
            ' end, and only if at least one condition was built.
            Dim WhereClause As String = String.Empty
            ' Db holds the SQL text in _StrSql and the parallel _lstParameterName and
            ' _lstParameterValue lists. Every condition below adds exactly one name and one value,
            ' in the same order.
            Dim Db As New ClsDataBase
            With InfoClsTbDetailFormFiveOneData
                ' Both Network and Local_SqlExperss databases take the path that goes through the
                ' pass-phrase helpers. Every other value of _Current_DataBase compares the columns
                ' as they are stored.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The select list comes from the data class with
                    ' _Select_Source_By_DecryptByPassPhrase, so the columns read back match the
                    ' stored form this branch expects.
                    Db._StrSql += " Select " & ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb76"
                    ' The header id has no matching _Update_ flag, so a zero value can never be
                    ' searched for. Zero always means "do not filter on this column".
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        ' The condition text for Col1031 comes from _GetString_DecryptByPassPhrase
                        ' with _Select_Condition. The value itself always travels as the
                        ' @ID_TbHeaderFormFiveOne parameter added next.
                        WhereClause += _GetString_DecryptByPassPhrase("Col1031", "ID_TbHeaderFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        ' The value is added through CStr, so all numeric fields reach ClsDataBase
                        ' as strings.
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    ' A string field is used when it is non-empty, or when its _Update_ flag is
                    ' _Updated._Yes. The flag lets a caller search for an empty date on purpose.
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1032", "DtRegister_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    ' A numeric field with an _Update_ flag joins the filter when it is nonzero or
                    ' when the flag is set. For example, user id 0 with the flag set adds "user id
                    ' equals 0", while user id 0 without the flag adds nothing.
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1033", "ID_TbUser_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    ' Col1040 is filled from ID_TbDetailFormFiveOne_Transfer and follows the same
                    ' nonzero-or-flag rule as the other numeric fields.
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1040", "ID_TbDetailFormFiveOne_Transfer", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    ' The month and year fields go to Col1041 and Col1042. Those column numbers
                    ' are not in the same order as the fields are declared, so match them by the
                    ' parameter name and not by position.
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1041", "Month_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1042", "Year_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    ' The time field is a string like the date field, so it is passed without
                    ' CStr.
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1034", "TimeRegister_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    ' Code, like the header id and ID_TbPrs, has no _Update_ flag. A code of 0 is
                    ' never used as a filter.
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1035", "Code_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    ' The three Fi fields, for current month, last month and last year, map to
                    ' Col1036, Col1037 and Col1038 in that order.
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1036", "FiCurrentMonth_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1037", "FiLastMonth_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1038", "FiLastYear_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    ' ID_TbPrs is the last column-specific filter in this branch. Col1030 is
                    ' handled after the branch for both database kinds.
                    If ._ID_TbPrs <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1039", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbPrs")
                        Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If

                Else
                    ' This branch selects with _Select_Source_By_Caption and builds each condition
                    ' as a plain "column=@parameter" comparison.
                    Db._StrSql += " Select " & ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb76"
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        ' For example, a header id of 5 alone leaves WhereClause as
                        ' "Col1031=@ID_TbHeaderFormFiveOne", with one parameter holding "5".
                        WhereClause += "Col1031=@ID_TbHeaderFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    ' The field rules here are the same as in the first branch. Only the condition
                    ' text differs, so any new field must be added to both branches to keep them
                    ' in step.
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1032=@DtRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1033=@ID_TbUser_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1040=@ID_TbDetailFormFiveOne_Transfer"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1041=@Month_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1042=@Year_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1034=@TimeRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    ' As in the first branch, a code of 0 never filters.
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1035=@Code_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1036=@FiCurrentMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1037=@FiLastMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1038=@FiLastYear_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    ' As in the first branch, an ID_TbPrs of 0 never filters.
                    If ._ID_TbPrs <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1039=@ID_TbPrs"
                        Db._lstParameterName.Add("@ID_TbPrs")
                        Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                
                End If
                ' The row id in Col1030 is compared directly in both database kinds, so this
                ' column is not wrapped by the pass-phrase helpers anywhere in this class.
                If ._ID_TbDetailFormFiveOne <> 0 Then
                    If WhereClause <> String.Empty Then WhereClause += " And "
                    WhereClause += "Col1030=@ID_TbDetailFormFiveOne"
                    Db._lstParameterName.Add("@ID_TbDetailFormFiveOne")
                    Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne))
                End If
            End With
            ' With no field set, WhereClause stays empty and the query returns every row of Tb76.
            If WhereClause <> String.Empty Then Db._StrSql += " WHERE " & WhereClause
            ' A new ClsTbDetailFormFiveOneData(False) is handed to _ReadData as the object to
            ' fill. The query and parameters were already set on Db.
            Return Db._ReadData(New ClsTbDetailFormFiveOneData(False), _TypeDataBase.None, "", False)
        Catch ex As Exception
            ' Any exception raised while building or running the query is shown with its message.
            ' The caller then gets an empty data object, not an error.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbDetailFormFiveOneData(False)
        End Try
    End Function
    ''' <summary>
    ''' Builds one row per domain entry of _Enum._Item_FormFiveOne, joins each one to the filtered
    ''' Tb76 rows whose code matches it, and then to Tb22 through ID_TbPrs. The optional _lst
    ''' further limits Tb76 to the listed header ids.
    ''' </summary>
    Function _Search_ClsTbDetailFormFiveOneView(ByVal InfoClsTbDetailFormFiveOneData As ClsTbDetailFormFiveOneView.InfoTable, Optional _lst As List(Of Long) = Nothing) As ClsTbDetailFormFiveOneView
        Try
            Dim WhereClause As String = String.Empty
            Dim Db As New ClsDataBase
            ' The domain rows are read once and written into the SQL text as literal values, so
            ' the result lists only entries present in ClsDomain at call time.
            Dim DtDom As New ClsDomain(_Enum._Item_FormFiveOne, False)

            ' Each domain row becomes one "Select id as Id_Domain , N'name' as Name_Domain union"
            ' fragment. Together the fragments form an inline derived table.
            For Each DR As DataRow In DtDom.Rows
                Db._StrSql += " Select " & DR.Item("Id_Domain") & " as Id_Domain"
                ' The name is wrapped in N'...' so it is sent as a Unicode literal.
                Db._StrSql += " , N'" & DR.Item("Name_Domain") & "' as Name_Domain"
                Db._StrSql += " union "
            Next
            ' Removes the final " union " left by the loop. With no domain rows the string is
            ' empty, Remove throws, and the Catch shows the message and returns an empty view.
            Db._StrSql = Db._StrSql.Remove(Db._StrSql.Length - " union ".Length, " union ".Length)
            ' The union is wrapped as the derived table Domain. The outer select list comes from
            ' ClsTbDetailFormFiveOneView for "TbDetailFormFiveOneView".
            Db._StrSql = " Select " & ClsTbDetailFormFiveOneView._GetSqlCommand("TbDetailFormFiveOneView", False) & " From (" & Db._StrSql
            Db._StrSql += " ) as Domain"
            ' A left outer join keeps each domain row even when no Tb76 row in the subquery
            ' matches it.
            Db._StrSql += " left outer join "
            With InfoClsTbDetailFormFiveOneData
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The Tb76 filter goes inside this subquery, so WhereClause limits Tb76 before
                    ' the join and never removes domain rows directly.
                    Db._StrSql += "  ( Select " & ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    Db._StrSql += " From Tb76"
                    ' Unlike _Search_ClsTbDetailFormFiveOneData, this method tests Col1030 first
                    ' and inside the branch. The parameter order therefore starts with
                    ' @ID_TbDetailFormFiveOne.
                    If ._ID_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1030=@ID_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne))
                    End If
                    ' From here on each field uses the same inclusion rule as in
                    ' _Search_ClsTbDetailFormFiveOneData: header id, code and ID_TbPrs only when
                    ' nonzero, and the others when set or flagged.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1031", "ID_TbHeaderFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1032", "DtRegister_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1033", "ID_TbUser_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1040", "ID_TbDetailFormFiveOne_Transfer", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1041", "Month_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1042", "Year_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1034", "TimeRegister_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1035", "Code_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1036", "FiCurrentMonth_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1037", "FiLastMonth_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1038", "FiLastYear_TbDetailFormFiveOne", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += _GetString_DecryptByPassPhrase("Col1039", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                        Db._lstParameterName.Add("@ID_TbPrs")
                        Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    ' A list that is Nothing or empty adds no condition. Each id in the list is
                    ' written into the SQL text as a number literal, not as a parameter.
                    If Not IsNothing(_lst) AndAlso Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " and "
                        ' Col1031 is decrypted with ClsDataBase._Keys and converted to nvarchar
                        ' before the IN test. For example, a list {4, 9} gives "convert(...) in (
                        ' 4,9)".
                        WhereClause += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031)) in ( " & _lst(0)
                        ' The loop starts at index 1 because the first id was already written
                        ' without a leading comma.
                        For i = 1 To _lst.Count - 1 Step 1
                            WhereClause += "," & _lst(i)
                        Next
                        WhereClause += ")"
                    End If
                    ' The WHERE belongs to the Tb76 subquery and is closed by the alias on the
                    ' next line. Moving it after the joins would filter the joined rows and change
                    ' the result.
                    If WhereClause <> String.Empty Then Db._StrSql += " WHERE " & WhereClause
                    ' The subquery is aliased Tb76. Its select list must therefore expose
                    ' Code_TbDetailFormFiveOne and ID_TbPrs under those names for the join
                    ' conditions below.
                    Db._StrSql += ") as Tb76"
                    Db._StrSql += " on Domain.Id_Domain"
                    ' The domain id is matched against the code read from Tb76. For example,
                    ' domain id 3 picks up only the Tb76 rows whose code is 3.
                    Db._StrSql += " = Tb76.Code_TbDetailFormFiveOne"
                    ' This inner join compares with Tb76.ID_TbPrs. A domain row whose outer join
                    ' found no Tb76 row has a null there, and so it is left out of the final
                    ' result.
                    Db._StrSql += "  inner join "
                    ' The Tb22 select list comes from ClsTbRizKosorView.GetSqlCommand("Tb22").
                    ' That list must include ID_TbPrs for the join on the following lines.
                    Db._StrSql += "  ( Select " & ClsTbRizKosorView.GetSqlCommand("Tb22")
                    Db._StrSql += " From Tb22"
                    Db._StrSql += " ) as Tb22"
                    Db._StrSql += " on Tb22.ID_TbPrs"
                    Db._StrSql += " = Tb76.ID_TbPrs"
                Else
                    ' This branch builds the same joins with plain column comparisons. Tb76 is
                    ' selected with _Select_Source_By_Caption.
                    Db._StrSql += "  ( Select " & ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    Db._StrSql += " From Tb76"
                    ' As in the first branch, Col1030 is tested first, so the parameter order
                    ' matches the other branch.
                    If ._ID_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1030=@ID_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1031=@ID_TbHeaderFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1032=@DtRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1033=@ID_TbUser_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1040=@ID_TbDetailFormFiveOne_Transfer"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer")
                        Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1041=@Month_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1042=@Year_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1034=@TimeRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1035=@Code_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1036=@FiCurrentMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1037=@FiLastMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1038=@FiLastYear_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne")
                        Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " And "
                        WhereClause += "Col1039=@ID_TbPrs"
                        Db._lstParameterName.Add("@ID_TbPrs")
                        Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If Not IsNothing(_lst) AndAlso Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                        If WhereClause <> String.Empty Then WhereClause += " and "
                        ' Here the header ids are compared with Col1031 as stored, without
                        ' decryption. For example, a list {7} gives "Col1031 in ( 7)".
                        WhereClause += "Col1031 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1 Step 1
                            WhereClause += "," & _lst(i)
                        Next
                        WhereClause += ")"
                    End If
                    ' As in the first branch, the WHERE stays inside the Tb76 subquery.
                    If WhereClause <> String.Empty Then Db._StrSql += " WHERE " & WhereClause
                    Db._StrSql += ") as Tb76"
                    Db._StrSql += " on Domain.Id_Domain"
                    Db._StrSql += " = Tb76.Code_TbDetailFormFiveOne"
                    Db._StrSql += "  inner join "
                    ' Tb22 is joined the same way in both branches.
                    Db._StrSql += "  ( Select " & ClsTbRizKosorView.GetSqlCommand("Tb22")
                    Db._StrSql += " From Tb22"
                    Db._StrSql += " ) as Tb22"
                    Db._StrSql += " on Tb22.ID_TbPrs"
                    Db._StrSql += " = Tb76.ID_TbPrs"

                End If


            End With
            ' _ReadData fills a new ClsTbDetailFormFiveOneView from the joined query.
            Return Db._ReadData(New ClsTbDetailFormFiveOneView, _TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On failure the message is shown and an empty view is returned, so callers cannot
            ' tell an error apart from no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbDetailFormFiveOneView
        End Try
    End Function
    ''' <summary>
    ''' Inserts one Tb76 row from the fields set in the info. It returns the value from
    ''' ClsDataBase._InsertData, or -1 when nothing was set or an exception occurred. Col1030 is
    ''' never given a value here.
    ''' </summary>
    Function _Insert(ByVal InfoClsTbDetailFormFiveOneData As ClsTbDetailFormFiveOneData.InfoTable) As Long
        Try
            ' Valid_Insert becomes True after the first column is added, so a separator is placed
            ' before each later column and never before the first.
            Dim Valid_Insert As Boolean = False
            ' RegPrs is the comma placed between entries of both Fld and Val.
            Dim RegPrs As String = ","
            Dim Db As New ClsDataBase
            ' Fld and Val grow side by side, so the nth column in Fld always lines up with the nth
            ' value expression in Val.
            Dim Fld As String = String.Empty
            Dim Val As String = String.Empty
            With InfoClsTbDetailFormFiveOneData
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The header id is written only when nonzero, since it has no _Update_ flag.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        ' Both lists get the comma together, so the two lists keep the same number
                        ' of entries.
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        ' In this branch the value expression comes from
                        ' _GetString_EncryptByPassPhrase with _Insert_Value. The raw value still
                        ' travels as the named parameter.
                        Fld += "Col1031" : Val += _GetString_EncryptByPassPhrase("ID_TbHeaderFormFiveOne", "ID_TbHeaderFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    ' The date is written when non-empty or when its flag is set. An empty date
                    ' can therefore be stored on purpose.
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1032" : Val += _GetString_EncryptByPassPhrase("DtRegister_TbDetailFormFiveOne", "DtRegister_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    ' Numeric fields with an _Update_ flag are written when nonzero or flagged, so
                    ' a flagged 0 is stored instead of being skipped.
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1033" : Val += _GetString_EncryptByPassPhrase("ID_TbUser_TbDetailFormFiveOne", "ID_TbUser_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1040" : Val += _GetString_EncryptByPassPhrase("ID_TbDetailFormFiveOne_Transfer", "ID_TbDetailFormFiveOne_Transfer", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer") : Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1041" : Val += _GetString_EncryptByPassPhrase("Month_TbDetailFormFiveOne", "Month_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1042" : Val += _GetString_EncryptByPassPhrase("Year_TbDetailFormFiveOne", "Year_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1034" : Val += _GetString_EncryptByPassPhrase("TimeRegister_TbDetailFormFiveOne", "TimeRegister_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    ' A code of 0 is never written.
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1035" : Val += _GetString_EncryptByPassPhrase("Code_TbDetailFormFiveOne", "Code_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1036" : Val += _GetString_EncryptByPassPhrase("FiCurrentMonth_TbDetailFormFiveOne", "FiCurrentMonth_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1037" : Val += _GetString_EncryptByPassPhrase("FiLastMonth_TbDetailFormFiveOne", "FiLastMonth_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1038" : Val += _GetString_EncryptByPassPhrase("FiLastYear_TbDetailFormFiveOne", "FiLastYear_TbDetailFormFiveOne", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    ' An ID_TbPrs of 0 is never written.
                    If ._ID_TbPrs <> 0 Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1039" : Val += _GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", _TypeItem._Insert_Value)
                        Db._lstParameterName.Add("@ID_TbPrs") : Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                
                Else
                    ' This branch writes each value directly as its parameter name, with the same
                    ' rules for which fields are included.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        ' For example, header id 5 and ID_TbPrs 8 alone give Fld "Col1031,Col1039"
                        ' and Val "@ID_TbHeaderFormFiveOne,@ID_TbPrs".
                        Fld += "Col1031" : Val += "@ID_TbHeaderFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    ' The date follows the same non-empty-or-flag rule as in the first branch.
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1032" : Val += "@DtRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1033" : Val += "@ID_TbUser_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1040" : Val += "@ID_TbDetailFormFiveOne_Transfer"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer") : Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1041" : Val += "@Month_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1042" : Val += "@Year_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1034" : Val += "@TimeRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    ' As in the first branch, a code of 0 is skipped.
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1035" : Val += "@Code_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1036" : Val += "@FiCurrentMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1037" : Val += "@FiLastMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1038" : Val += "@FiLastYear_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If Valid_Insert = True Then Fld += RegPrs : Val += RegPrs
                        Valid_Insert = True
                        Fld += "Col1039" : Val += "@ID_TbPrs"
                        Db._lstParameterName.Add("@ID_TbPrs") : Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                
                End If
            End With
            ' When no field was chosen, the method returns -1 before touching the database. This
            ' is the same value the Catch returns on error.
            If Fld.Trim() = String.Empty Or Val.Trim() = String.Empty Then Return -1
            Dim Com As String = String.Empty
            Com += " Insert into Tb76"
            ' This gives " Insert into Tb76 ( fields ) values ( values )", with both lists built
            ' above in the same order.
            Com += " ( " & Fld & " ) values ( " & Val & " )"
            Db._StrSql = Com
            ' The Long returned comes straight from ClsDataBase._InsertData.
            Return Db._InsertData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            ' The exception message is shown, and -1 tells the caller that nothing was inserted.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Updates the single Tb76 row whose Col1030 equals the info's ID_TbDetailFormFiveOne. It sets
    ''' only the fields chosen by the same rules as _Insert, and returns the Boolean from
    ''' ClsDataBase._ExecuteData.
    ''' </summary>
    Function _Update(ByVal InfoClsTbDetailFormFiveOneData As ClsTbDetailFormFiveOneData.InfoTable) As Boolean
        Try
            Dim Sql As String = String.Empty
            Dim Valid_Update As Boolean = False
            Dim RegPrs As String = ","
            Dim Db As New ClsDataBase
            ' The SET assignments are appended to this text one by one, with the WHERE added after
            ' the branch.
            Sql += " Update Tb76 Set "
            With InfoClsTbDetailFormFiveOneData
                ' The branch decides whether each assignment is built by
                ' _GetString_DecryptByPassPhrase with _Update_Value or written as a plain
                ' "column=@parameter".
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        ' Valid_Update works like Valid_Insert: it puts a comma before every
                        ' assignment except the first.
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        ' The assignment text for Col1031 comes from the helper. Its value is the
                        ' @ID_TbHeaderFormFiveOne parameter added on the next line.
                        Sql += _GetString_DecryptByPassPhrase("Col1031", "ID_TbHeaderFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    ' A flagged empty date is assigned, which lets a caller clear the stored date.
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1032", "DtRegister_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    ' A flagged zero is assigned, so a field can be set back to 0 only through its
                    ' _Update_ flag.
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1033", "ID_TbUser_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1040", "ID_TbDetailFormFiveOne_Transfer", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer") : Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1041", "Month_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1042", "Year_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1034", "TimeRegister_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    ' A code of 0 is never assigned, so this method cannot set the code to 0.
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1035", "Code_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1036", "FiCurrentMonth_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1037", "FiLastMonth_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1038", "FiLastYear_TbDetailFormFiveOne", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    ' Likewise, ID_TbPrs cannot be set to 0 through this method.
                    If ._ID_TbPrs <> 0 Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += _GetString_DecryptByPassPhrase("Col1039", "ID_TbPrs", _TypeItem._Update_Value, False, "", False)
                        Db._lstParameterName.Add("@ID_TbPrs") : Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                
                Else
                    ' The plain branch applies the same inclusion rules with direct assignments.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        ' For example, header id 5 alone makes the text " Update Tb76 Set
                        ' Col1031=@ID_TbHeaderFormFiveOne".
                        Sql += "Col1031=@ID_TbHeaderFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbHeaderFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbHeaderFormFiveOne))
                    End If
                    If ._DtRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_DtRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1032=@DtRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@DtRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._DtRegister_TbDetailFormFiveOne)
                    End If
                    If ._ID_TbUser_TbDetailFormFiveOne <> 0 Or ._Update_ID_TbUser_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1033=@ID_TbUser_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@ID_TbUser_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._ID_TbUser_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbDetailFormFiveOne_Transfer <> 0 Or ._Update_ID_TbDetailFormFiveOne_Transfer = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1040=@ID_TbDetailFormFiveOne_Transfer"
                        Db._lstParameterName.Add("@ID_TbDetailFormFiveOne_Transfer") : Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne_Transfer))
                    End If
                    If ._Month_TbDetailFormFiveOne <> 0 Or ._Update_Month_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1041=@Month_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Month_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Month_TbDetailFormFiveOne))
                    End If
                    If ._Year_TbDetailFormFiveOne <> 0 Or ._Update_Year_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1042=@Year_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Year_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Year_TbDetailFormFiveOne))
                    End If
                    If ._TimeRegister_TbDetailFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1034=@TimeRegister_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@TimeRegister_TbDetailFormFiveOne") : Db._lstParameterValue.Add(._TimeRegister_TbDetailFormFiveOne)
                    End If
                    If ._Code_TbDetailFormFiveOne <> 0 Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1035=@Code_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@Code_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._Code_TbDetailFormFiveOne))
                    End If
                    If ._FiCurrentMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiCurrentMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1036=@FiCurrentMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiCurrentMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiCurrentMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastMonth_TbDetailFormFiveOne <> 0 Or ._Update_FiLastMonth_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1037=@FiLastMonth_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastMonth_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastMonth_TbDetailFormFiveOne))
                    End If
                    If ._FiLastYear_TbDetailFormFiveOne <> 0 Or ._Update_FiLastYear_TbDetailFormFiveOne = _Updated._Yes Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1038=@FiLastYear_TbDetailFormFiveOne"
                        Db._lstParameterName.Add("@FiLastYear_TbDetailFormFiveOne") : Db._lstParameterValue.Add(CStr(._FiLastYear_TbDetailFormFiveOne))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If Valid_Update = True Then Sql += RegPrs
                        Valid_Update = True
                        Sql += "Col1039=@ID_TbPrs"
                        Db._lstParameterName.Add("@ID_TbPrs") : Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                
                End If
                ' The row is located by Col1030 compared directly, in both database kinds.
                Sql += " Where Col1030=@Col1030"
                ' The key parameter is @Col1030, not @ID_TbDetailFormFiveOne, and it is added
                ' after all the SET parameters.
                Db._lstParameterName.Add("@Col1030") : Db._lstParameterValue.Add(CStr(._ID_TbDetailFormFiveOne))
            End With
            Db._StrSql = Sql
            ' The Boolean result comes from ClsDataBase._ExecuteData.
            Return Db._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On failure the message is shown and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the Tb76 row whose Col1030 equals NSerial.
    ''' </summary>
    Function _Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim Db As New ClsDataBase
            ' NSerial is a Long and is written into the text as a number. Col1030 is compared as
            ' stored in every database kind.
            Db._StrSql = " Delete From Tb76 Where Col1030  = " & NSerial
            ' The Boolean result is passed back from ClsDataBase._ExecuteData.
            Return Db._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            ' The message is shown, and False is returned for any exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes every Tb76 row whose Col1031 equals NSerial. This can remove many rows for one
    ''' header id.
    ''' </summary>
    Function _Delete_ID_TbHeaderFormFiveOne(ByVal NSerial As Long) As Boolean
        Try
            Dim Db As New ClsDataBase
            Db._StrSql = " Delete From Tb76 Where "
            ' The same database check as the other methods decides whether Col1031 must be
            ' decrypted before the comparison.
            If _Current_DataBase = _TypeDataBase.Local_SqlExperss Or _Current_DataBase = _TypeDataBase.Network Then
                ' Col1031 is decrypted with ClsDataBase._Keys and converted to nvarchar, in the
                ' same way as the _lst filter in _Search_ClsTbDetailFormFiveOneView.
                Db._StrSql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1031))"
            Else
                ' The other kinds of database compare Col1031 as stored.
                Db._StrSql += "Col1031"
            End If
            ' For example, NSerial 12 gives "... Col1031  = 12" after whichever column expression
            ' was chosen.
            Db._StrSql += "  = " & NSerial
            ' The Boolean from _ExecuteData is returned, and the Catch below returns False.
            Return Db._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies Tb76 rows in one INSERT ... SELECT and gives each copy the header id _Nserial_Insert.
    ''' It has no Try, so any exception reaches the caller.
    ''' </summary>
    Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim Db As New ClsDataBase

        ' The target column list is the _Insert_Header list from ClsTbDetailFormFiveOneData
        ' followed by Col1031. If that list held Col1031, the column would be named twice and the
        ' insert would be rejected.
        Db._StrSql = "Insert Into Tb76 ( "
        Db._StrSql += ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Insert_Header) & ",Col1031 )"
        ' The same _Insert_Header list is read from the source rows, so each copied column keeps
        ' its stored value as is.
        Db._StrSql += " Select " & ClsTbDetailFormFiveOneData._GetSqlCommand(_Type_Value_Return._Insert_Header)
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' The new header id is converted to nvarchar and encrypted with ClsDataBase._Keys. It
            ' is written as a literal in the SQL text, not as a parameter.
            Db._StrSql += ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) "
        Else
            ' The other kinds of database write the new header id directly as a number literal.
            Db._StrSql += "," & _Nserial_Insert
        End If
        ' Source and target are the same table, so the copies are added to Tb76 next to their
        ' originals.
        Db._StrSql += " From Tb76"

        ' -1 means no filter: every row of Tb76 is copied. For example, _Insert_All(12, 30) copies
        ' only the rows under header 12 and gives each copy header 30.
        If _Nserial_Select <> -1 Then
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' Col1031 holds ciphertext here, so its decrypted value is compared with the id.
                Db._StrSql += " where " & _GetString_DecryptByPassPhrase("Col1031", "Col1031", _TypeItem._Select_Condition, False, "", False)
            Else
                ' The other kinds of database compare Col1031 as stored with the parameter.
                Db._StrSql += " where Col1031=@Col1031"
            End If
            ' The one parameter serves whichever condition was appended above, and it is added
            ' only when a filter is used.
            Db._lstParameterName.Add("@Col1031") : Db._lstParameterValue.Add(CStr(_Nserial_Select))
        End If

        ' The Boolean from _ExecuteData is returned directly.
        Return Db._ExecuteData(_TypeDataBase.None, "", False)
    End Function
#End Region
End Class
