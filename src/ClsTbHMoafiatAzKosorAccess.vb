''' <summary>
''' Data access for exemption records in Tb116. Every method builds SQL text with named parameters.
''' In the encrypted form, values go through the DecryptByPassPhrase and EncryptByPassPhrase
''' helpers; otherwise columns are compared and written as stored.
''' </summary>
Public Class ClsTbHMoafiatAzKosorAccess


    ''' <summary>
    ''' Searches exemptions by every non-zero, non-empty field of _info, joined with " and ".
    ''' _Var_TypeDataBase and _StrPath choose the query form here and are passed unchanged to the
    ''' read.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHMoafiatAzKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbHMoafiatAzKosorData

        ' _IsWhere records that a condition already exists, so " and " is placed only between
        ' conditions.
        Dim _WhereStr As String = String.Empty, _IsWhere As Boolean = False
        ' A new ClsDataBase per call holds the statement text in _StrSql and the parameters in
        ' _lstParameterName and _lstParameterValue. Everything this search builds lives on this
        ' one object until _ReadData runs it.
        Dim _DataBase As New ClsDataBase
        ' Inside the With block a leading dot reads a field of _info, so every test below looks at
        ' the caller's criteria. This method only reads _info and never assigns to it.
        With _info
            ' The encrypted form is used only when no database type is passed and the current
            ' database is Network or Local_SqlExperss. Any explicit type, such as Transfer or
            ' Send, and any other current database take the Else branch, which compares columns as
            ' stored with no decryption.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from ClsTbHMoafiatAzKosorData._GetSqlCommand in its
                ' decrypting form, so the returned columns are in the same form as the conditions
                ' built below. The plain branch asks for the _Select_Source_By_Caption form
                ' instead.
                _DataBase._StrSql = " Select " & ClsTbHMoafiatAzKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb116"

                ' A zero, an empty string or _StateHokm._None means "no filter" for that field, so
                ' a search can never ask for a stored 0 or empty value. With nothing set there is
                ' no WHERE and every row is returned.
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    ' The separator goes in before a new condition and never after one. One set
                    ' field gives just that condition, and two give "first and second", with no
                    ' trailing " and ".
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    ' The flag is set after the separator check, so the first condition reached,
                    ' whichever field it is, starts the clause without a leading " and ".
                    _IsWhere = True
                    ' The second argument names the parameter. Without its @, it must match the
                    ' name added on the next line.
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2304", "ID_TbHMoafiatAzKosor_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Names and values are two parallel lists matched by position, so the nth name
                    ' pairs with the nth value. Both Add calls on this line must stay together and
                    ' in this order.
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TbHMoafiatAzKosor <> 0 Then
                    ' This test and the flag line repeat for every field. The order of the If
                    ' blocks sets the order of conditions in the text, but since all are joined
                    ' with and, it does not change which rows match.
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' Col2293, the record ID, is compared directly even in the encrypted branch.
                    ' Every method here treats it as stored without encryption.
                    _WhereStr = _WhereStr & "Col2293=@ID_TbHMoafiatAzKosor"
                    ' The record ID is bound as @ID_TbHMoafiatAzKosor, the same name _Update and
                    ' _Delete use in their WHERE on Col2293.
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                End If

                ' Col2294 is the column that _Insert and _Update fill from _ID_TBPrs, and
                ' _Delete_Prs deletes by it, so this filter finds the exemptions written for one
                ' employee value.
                If ._ID_TBPrs <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' The helper builds the decrypting comparison text for Col2294 against
                    ' @ID_TBPrs. In every call in this class its last four arguments are
                    ' _Select_Condition, False, an empty string and False.
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2294", "ID_TBPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                ' Here Col2295 is matched on its value. _SearchView's Logged and NotLogged choices
                ' test the same column for NULL instead.
                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2295", "ID_Log_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                ' Col2296 is filled from _ID_Mantaghe_TbHMoafiatAzKosor by _Insert and _Update, so
                ' a value written there can be found by passing the same number.
                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2296", "ID_Mantaghe_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                ' String fields use String.Empty to mean no filter. Under VB string comparison a
                ' Nothing string also equals String.Empty, so it adds no condition either.
                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2297", "Sn_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                ' The date fields are strings, so a date is matched by its text. The value is
                ' passed unchanged as the parameter, with no parsing or reformatting here.
                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2299", "Dt_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                ' Col2300 follows the same rule as the other dates. An empty
                ' _DtSodor_TbHMoafiatAzKosor adds nothing, and any non-empty text becomes the
                ' parameter value as it is.
                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2300", "DtSodor_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                ' Col2305 is filtered like the other dates, although _Update handles it
                ' differently because it has no _Update_ flag.
                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2305", "DtEjra_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                ' Serial is tested for non-zero like the ID fields, so a serial of 0 cannot be
                ' searched for and adds no condition.
                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2302", "Serial_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If


                ' _StateHokm._None is the "no status" value and adds no filter. The status is
                ' passed as its integer value, the same form _Insert and _Update write.
                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2301", "Status_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' CInt turns the enum into its underlying integer, so the parameter carries a
                    ' number and not an enum value.
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                ' The field is spelled _ID_TBUser but the parameter is @ID_TbUser. Only the
                ' parameter string has to match the helper's second argument, which here is
                ' "ID_TbUser".
                If ._ID_TBUser <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & ClsGlobal._GetString_DecryptByPassPhrase("Col2303", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' _Insert and _Update write the same user value into Col2303 under this same
                    ' parameter name.
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If


                ' Selecting by serial replaces the select list with Col2302 alone. It keeps every
                ' condition and parameter built above, because the WHERE is appended after this
                ' Select Case.
                Select Case ._Selection
                    ' Only the _Serial_TbHMoafiatAzKosor choice changes the statement. Any other
                    ' _Selection value keeps the full select list set above.
                    Case ClsTbHMoafiatAzKosorData._selection._Serial_TbHMoafiatAzKosor
                        _DataBase._StrSql = "Select Col2302 From Tb116"
                End Select
            Else
                ' In the plain branch the conditions are the same as above, as direct comparisons,
                ' with the same parameter names in both branches.
                _DataBase._StrSql = " Select " & ClsTbHMoafiatAzKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & " From Tb116"

                ' In this branch each condition is literal text with a bare parameter, and the
                ' parameter name list is built exactly as in the encrypted branch.
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' For example, with _ID_TbHMoafiatAzKosor_Transfer = 8 and _ID_TBPrs = 3, the
                    ' WHERE becomes "Col2304=@ID_TbHMoafiatAzKosor_Transfer and
                    ' Col2294=@ID_TBPrs", and 8 and 3 go into the value list in that order.
                    _WhereStr = _WhereStr & "Col2304=@ID_TbHMoafiatAzKosor_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' Col2293 is written the same way in both branches, so a search by record ID
                    ' produces the same condition text in either form.
                    _WhereStr = _WhereStr & "Col2293=@ID_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' Here Col2294 is compared as stored, so the parameter must equal the raw
                    ' value that the plain branch of _Insert or _Update wrote.
                    _WhereStr = _WhereStr & "Col2294=@ID_TBPrs"
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' A NULL in Col2295 never equals a parameter, so exemptions with no log ID
                    ' come back only when this filter is left at 0.
                    _WhereStr = _WhereStr & "Col2295=@ID_Log_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2296=@ID_Mantaghe_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                ' Empty strings are skipped here too, so for the same input both branches add the
                ' same parameters and differ only in the condition text.
                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2297=@Sn_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2299=@Dt_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2300=@DtSodor_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2305=@DtEjra_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    ' For example, a serial of 42 adds "Col2302=@Serial_TbHMoafiatAzKosor" with 42
                    ' as its value, joined to any earlier condition by " and ".
                    _WhereStr = _WhereStr & "Col2302=@Serial_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If


                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2301=@Status_TbHMoafiatAzKosor"
                    ' In the plain form Col2301 holds the integer that _Insert and _Update write,
                    ' so comparing it with CInt of the enum matches that integer.
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._ID_TBUser <> 0 Then
                    If (_IsWhere = True) Then _WhereStr = _WhereStr & " and "
                    _IsWhere = True
                    _WhereStr = _WhereStr & "Col2303=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If


                Select Case ._Selection
                    Case ClsTbHMoafiatAzKosorData._selection._Serial_TbHMoafiatAzKosor
                        ' In the plain branch this selects Col2302 as stored, the same column that
                        ' the serial filter above compares.
                        _DataBase._StrSql = "Select Col2302 From Tb116"
                End Select
            End If

            ' Added after the selection switch, so a serial-only select still gets the filters.
            If (_IsWhere = True) Then
                ' " Where " carries its own spaces, so it joins cleanly after " From Tb116" and
                ' before the first condition.
                _DataBase._StrSql = _DataBase._StrSql & " Where " & _WhereStr
            End If

            ' The read goes to the database named by _Var_TypeDataBase and _StrPath, the same
            ' values that chose the query form above.
            Return _DataBase._ReadData( _
                              Of ClsTbHMoafiatAzKosorData)( _
                                                           New ClsTbHMoafiatAzKosorData(), _
                                                           _Var_TypeDataBase, _
                                                           _StrPath, _
                                                           False)
        End With
    End Function

    ''' <summary>
    ''' Reads exemptions joined with employee details. Unlike _Search, it takes no database type or
    ''' path. The encrypted or plain form depends only on ClsGlobal._Current_DataBase, and the read
    ''' always goes to the current database. _lst limits by record ID and _lst_Prs by employee ID;
    ''' either may be Nothing.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbHMoafiatAzKosorView.infoTable, _
                            Optional ByVal _lst As List(Of Long) = Nothing, _
                            Optional ByVal _lst_Prs As List(Of Long) = Nothing) As ClsTbHMoafiatAzKosorView

        ' Both subqueries add their parameters to this one object, so any parameter added anywhere
        ' in the method is available to the whole finished statement.
        Dim _DataBase As New ClsDataBase
        ' The final shape is: Select <view columns> From ( exemption query ) as Tb116 Left Outer
        ' Join ( employee query ) as Tb22 on Tb22.ID_TbPrs = Tb116.ID_TBPrs.
        _DataBase._StrSql = " Select " & ClsTbHMoafiatAzKosorView._GetSqlCommand & " From "
        ' strWhere is reused for each clause in turn. After each clause is appended it is set back
        ' to String.Empty, so the next clause starts without a leading " and ".
        Dim strWhere As String = String.Empty

        With _info
            ' The branch choice reads only the current database type. The same call can therefore
            ' return columns in decrypting or as-stored form, depending on which database is
            ' active.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' The exemption subquery opens with "( Select" here and is closed later by ") as
                ' Tb116". Every filter appended in between belongs to that subquery.
                _DataBase._StrSql = _DataBase._StrSql & " ( Select " & ClsTbHMoafiatAzKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb116"

                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    ' Both IIf branches are strings, so the first condition gets no leading " and
                    ' " and each later one does.
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2304", "ID_TbHMoafiatAzKosor_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The parameter names match those in _Search, so each infoTable field maps to
                    ' the same parameter in both methods.
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Inside the subquery the bare column names refer to the physical Tb116. The
                    ' outer statement sees only the columns named by _GetSqlCommand.
                    strWhere = strWhere + "Col2293=@ID_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' The employee filter on the exemption side uses the same decrypting condition
                    ' as _Search. The employee subquery later gets its own, separate conditions.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2294", "ID_TBPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' The log ID is matched by value here. The Logged and NotLogged selections
                    ' further down test the same column for NULL.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2295", "ID_Log_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2296", "ID_Mantaghe_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' As with every string field here, an empty Sn adds nothing, and a non-empty
                    ' one is bound unchanged as @Sn_TbHMoafiatAzKosor.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2297", "Sn_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2299", "Dt_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2300", "DtSodor_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Col2305 is filtered here with the same helper as the other dates, so all
                    ' four date-like fields behave alike in this view.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2305", "DtEjra_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Serial only filters here. Unlike _Search, this method has no serial-only
                    ' selection that changes the columns.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2302", "Serial_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If


                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2301", "Status_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The status goes in as its integer, the same value form used by _Search,
                    ' _Insert and _Update.
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._ID_TBUser <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Col2303", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The user filter uses the parameter @ID_TbUser, spelled the same as in
                    ' _Search.
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If

                ' Nothing or an empty list adds no condition. The IDs are Long, so they go into
                ' the SQL text as plain digits rather than as parameters. For {5, 9, 12} the text
                ' becomes "Tb116.Col2293 in ( 5,9,12)".
                If Not IsNothing(_lst) Then
                    ' Count is tested separately from Nothing because an empty list has no element
                    ' 0 to write and no valid IN form. Only a non-empty list writes the clause.
                    If _lst.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' The first element is written without a comma and each later one with a
                        ' leading comma. A one-element list {5} gives "Tb116.Col2293 in ( 5)".
                        strWhere = strWhere & "Tb116.Col2293 in ( " & _lst(0)
                        ' The loop starts at 1 because index 0 was written above. For a single
                        ' element, 1 To 0 runs no iterations.
                        For i As Integer = 1 To _lst.Count - 1
                            strWhere = strWhere & "," & _lst(i)
                        Next
                        ' The closing parenthesis finishes the IN list before any later condition
                        ' is joined to it with " and ".
                        strWhere = strWhere & ")"
                    End If
                End If

                ' The employee list is applied twice, here to the exemption subquery and later to
                ' the employee subquery, so both sides of the join are limited to the same IDs.
                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' The employee ID is decrypted and converted to nvarchar, then compared
                        ' with numeric literals. SQL Server converts the text to a number for this
                        ' comparison, so a decrypted value that is not numeric makes the query
                        ' fail. For {3, 7} the list reads "in ( 3,7)".
                        strWhere = strWhere & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb116.Col2294)) in ( " & _lst_Prs(0)
                        ' Same pattern as the record-ID list: element 0 first, then each later
                        ' element with a leading comma.
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            strWhere = strWhere & "," & _lst_Prs(i)
                        Next
                        strWhere = strWhere & ")"
                    End If
                End If

                ' Logged and NotLogged test whether the decrypted log ID is present.
                ' DecryptByPassPhrase returns NULL for a NULL column, and _Insert leaves Col2295
                ' out when the log ID is 0, so such a record counts as not logged.
                Select Case ._Selection
                    Case ClsTbHMoafiatAzKosorView.Selection.Logged
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                        ' Unlike _Search's serial choice, these choices add a condition and leave
                        ' the select list alone. Any other _Selection value adds nothing here.
                        strWhere = strWhere & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb116.Col2295)) Is Not NULL "
                    Case ClsTbHMoafiatAzKosorView.Selection.NotLogged
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                        strWhere = strWhere & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb116.Col2295)) Is NULL "
                End Select

                ' This WHERE belongs to the inner exemption query. It must be added before that
                ' query's closing parenthesis and alias.
                _DataBase._StrSql = _DataBase._StrSql + IIf(strWhere = String.Empty, "", " where  " & strWhere)
                ' Cleared so the employee subquery starts its own condition list with no leading "
                ' and ".
                strWhere = String.Empty

                ' The derived table keeps the name Tb116 so the outer select and the join can
                ' refer to it as if it were the table.
                _DataBase._StrSql = _DataBase._StrSql & ") as Tb116"

                ' The left outer join keeps every exemption that passed the inner WHERE, whether
                ' or not a Tb22 row matches its employee ID.
                _DataBase._StrSql = _DataBase._StrSql & " Left Outer Join ("
                ' Employee columns come from ClsPrs._GetSqlCommand in the same form as the
                ' exemption columns, so the employee filters below use the matching decrypting
                ' helper.
                _DataBase._StrSql = _DataBase._StrSql & "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"

                ' The employee subquery's conditions start here. strWhere was just cleared, so
                ' this first condition is written with no separator, and later ones use the IIf
                ' separator.
                If ._ID_TBPrs <> 0 Then
                    strWhere = strWhere & "Tb22.Col170=@ID_TbPrs"
                End If

                ' These employee filters sit inside the Tb22 subquery, not in an outer WHERE. They
                ' narrow which employee rows can be joined, not which exemptions are returned.
                ' Because of the left outer join, an exemption whose employee fails them still
                ' comes back, with its employee columns empty.
                If ._Name <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Employee filters pass the Tb22-qualified column as the helper's first
                    ' argument, where the exemption filters passed a bare column name.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col136", "Name", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Name") : _DataBase._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col137", "Family", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Family is matched through the same decrypting helper, and an empty value
                    ' leaves it out of the employee subquery.
                    _DataBase._lstParameterName.Add("@Family") : _DataBase._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@NFather") : _DataBase._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col135", "Code", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Code follows the same rule as the name fields: a non-empty value filters the
                    ' Tb22 rows, and an empty one adds nothing.
                    _DataBase._lstParameterName.Add("@Code") : _DataBase._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@CMeli") : _DataBase._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col168", "ShMostakhdem", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@ShMostakhdem") : _DataBase._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Each employee condition is joined with " and ", so Tb22 rows must satisfy
                    ' every non-empty field at once to join.
                    _DataBase._lstParameterName.Add("@ShSh") : _DataBase._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col143", "MSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@MSodor") : _DataBase._lstParameterValue.Add(._MSodor)
                End If

                If ._DtBorn <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' The parameter is named @Col142, not after the field. The second argument
                    ' here and the name added below must stay the same.
                    strWhere = strWhere + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col142", "Col142", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DataBase._lstParameterName.Add("@Col142") : _DataBase._lstParameterValue.Add(._DtBorn)
                End If

                ' The same employee list also limits the Tb22 subquery. There Col170 is compared
                ' as stored, with no decryption, even in the encrypted branch.
                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' For {3, 7} this reads "Tb22.Col170 in ( 3,7)", the as-stored counterpart
                        ' of the decrypting list applied to Tb116.
                        strWhere = strWhere & "Tb22.Col170 in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            strWhere = strWhere & "," & _lst_Prs(i)
                        Next
                        strWhere = strWhere & ")"
                    End If
                End If

                ' The employee WHERE is appended inside the Tb22 subquery, before ") as Tb22"
                ' closes it. After the alias it would become a WHERE of the outer statement.
                _DataBase._StrSql = _DataBase._StrSql + IIf(strWhere = String.Empty, "", " where " & strWhere)
                ' Cleared so strWhere is empty once the employee subquery is finished.
                strWhere = String.Empty

                ' The Tb22 alias reuses the table name, so the join condition can say
                ' Tb22.ID_TbPrs as though it read the table.
                _DataBase._StrSql = _DataBase._StrSql & ") as Tb22"

                ' The join names ID_TbPrs and ID_TBPrs are not physical columns. Both sides are
                ' aliased subqueries, so these names must be the output column names of
                ' ClsPrs._GetSqlCommand and ClsTbHMoafiatAzKosorData._GetSqlCommand. Renaming
                ' either output column breaks this join in both branches.
                _DataBase._StrSql = _DataBase._StrSql & " on "
                _DataBase._StrSql = _DataBase._StrSql & "Tb22.ID_TbPrs = "
                _DataBase._StrSql = _DataBase._StrSql & "Tb116.ID_TBPrs"

                ' Cleared once more at the end of this branch, so both branches leave strWhere
                ' empty.
                strWhere = String.Empty
            Else

                ' This is the plain branch of the view. It has the same shape as the encrypted
                ' branch, but columns are compared as stored and no DecryptByPassPhrase is used.
                _DataBase._StrSql = _DataBase._StrSql & " ( Select " & ClsTbHMoafiatAzKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & " From Tb116"

                ' The plain branch adds the same parameter names as the encrypted one, so the
                ' value lists match for the same input.
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2304=@ID_TbHMoafiatAzKosor_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2293=@ID_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Col2294 is compared as stored here, so the employee filter matches the raw
                    ' value written by the plain forms of _Insert and _Update.
                    strWhere = strWhere + "Col2294=@ID_TBPrs"
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' If this filter is set together with Selection.NotLogged, the WHERE asks for
                    ' Col2295 to equal the value and also to be NULL, so no exemption comes back.
                    strWhere = strWhere + "Col2295=@ID_Log_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2296=@ID_Mantaghe_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2297=@Sn_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2299=@Dt_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2300=@DtSodor_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2305=@DtEjra_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2302=@Serial_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If


                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2301=@Status_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._ID_TBUser <> 0 Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col2303=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If


                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' Tb116.Col2293 names the physical table inside the subquery, so the
                        ' qualifier works before the derived table is aliased.
                        strWhere = strWhere & "Tb116.Col2293 in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            strWhere = strWhere & "," & _lst(i)
                        Next
                        strWhere = strWhere & ")"
                    End If
                End If

                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' In the plain branch the employee column is compared as stored, so the
                        ' list matches the raw values. For {3, 7} this reads "Col2294 in ( 3,7)".
                        strWhere = strWhere & "Col2294 in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            strWhere = strWhere & "," & _lst_Prs(i)
                        Next
                        ' The employee IN list closes here, so the Logged or NotLogged condition
                        ' can follow it with its own " and ".
                        strWhere = strWhere & ")"
                    End If
                End If


                Select Case ._Selection
                    Case ClsTbHMoafiatAzKosorView.Selection.Logged
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                        ' The plain form tests the stored Col2295 with no conversion.
                        strWhere = strWhere & "Col2295 Is Not NULL "
                    Case ClsTbHMoafiatAzKosorView.Selection.NotLogged
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                        strWhere = strWhere & "Col2295 Is NULL "
                End Select

                ' As in the encrypted branch, the inner WHERE is written before the subquery is
                ' closed and aliased.
                _DataBase._StrSql = _DataBase._StrSql + IIf(strWhere = String.Empty, "", " where  " & strWhere)
                strWhere = String.Empty


                ' The derived table again takes the name Tb116, so the outer select and the join
                ' refer to it the same way in both branches.
                _DataBase._StrSql = _DataBase._StrSql & ") as Tb116"

                ' The join type is the same as in the encrypted branch, so exemptions with no
                ' matching employee row still appear.
                _DataBase._StrSql = _DataBase._StrSql & " Left Outer Join ("
                ' This is the plain counterpart of the employee subquery. Its filters compare Tb22
                ' columns as stored.
                _DataBase._StrSql = _DataBase._StrSql & "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"

                If ._ID_TBPrs <> 0 Then
                    ' This is the first employee condition, written with no separator because
                    ' strWhere was cleared just above.
                    strWhere = strWhere & "Tb22.Col170=@ID_TbPrs"
                End If

                If ._Name <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Tb22.Col136 is qualified while the later employee columns are bare. Inside
                    ' the Tb22 subquery both forms name the same table.
                    strWhere = strWhere + "Tb22.Col136=@Name"
                    _DataBase._lstParameterName.Add("@Name") : _DataBase._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' Col137 is compared as stored with @Family, the parameter name the encrypted
                    ' branch uses too.
                    strWhere = strWhere + "Col137=@Family"
                    _DataBase._lstParameterName.Add("@Family") : _DataBase._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col138=@NFather"
                    _DataBase._lstParameterName.Add("@NFather") : _DataBase._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col135=@Code"
                    _DataBase._lstParameterName.Add("@Code") : _DataBase._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col139=@CMeli"
                    _DataBase._lstParameterName.Add("@CMeli") : _DataBase._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col168=@ShMostakhdem"
                    _DataBase._lstParameterName.Add("@ShMostakhdem") : _DataBase._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col140=@ShSh"
                    _DataBase._lstParameterName.Add("@ShSh") : _DataBase._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    strWhere = strWhere + "Col143=@MSodor"
                    _DataBase._lstParameterName.Add("@MSodor") : _DataBase._lstParameterValue.Add(._MSodor)
                End If

                If ._DtBorn <> String.Empty Then
                    strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")
                    ' _DtBorn is bound as @Col142 in both branches, so only the condition text
                    ' differs between them.
                    strWhere = strWhere + "Col142=@Col142"
                    _DataBase._lstParameterName.Add("@Col142") : _DataBase._lstParameterValue.Add(._DtBorn)
                End If

                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        strWhere = strWhere + IIf(strWhere = String.Empty, "", " and ")

                        ' For {3, 7} this gives "Tb22.Col170 in ( 3,7)", the same text the
                        ' encrypted branch uses for the employee subquery.
                        strWhere = strWhere & "Tb22.Col170 in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            strWhere = strWhere & "," & _lst_Prs(i)
                        Next
                        strWhere = strWhere & ")"
                    End If
                End If

                ' The employee WHERE goes inside the Tb22 subquery, before the alias that closes
                ' it.
                _DataBase._StrSql = _DataBase._StrSql + IIf(strWhere = String.Empty, "", " where " & strWhere)
                strWhere = String.Empty

                ' The alias Tb22 matches the name the join condition uses.
                _DataBase._StrSql = _DataBase._StrSql & ") as Tb22"

                _DataBase._StrSql = _DataBase._StrSql & " on "
                _DataBase._StrSql = _DataBase._StrSql & "Tb22.ID_TbPrs = "
                _DataBase._StrSql = _DataBase._StrSql & "Tb116.ID_TBPrs"

                ' Cleared at the end of the plain branch, the same as in the encrypted branch.
                strWhere = String.Empty
            End If
        End With

        _DataBase._StrSql = _DataBase._StrSql + IIf(strWhere = String.Empty, "", " where " & strWhere)

        ' The read always targets the current database, through None and an empty path.
        Return _DataBase._ReadData( _
                          Of ClsTbHMoafiatAzKosorView)( _
                                                       New ClsTbHMoafiatAzKosorView(), _
                                                       ClsGlobal._TypeDataBase.None, _
                                                       "", _
                                                       False)

    End Function

    ''' <summary>
    ''' Inserts one exemption and returns what _InsertData returns. Only fields that are non-zero,
    ''' non-empty or not _None are written. Any other column is left out and takes the table's
    ''' default or NULL, so a 0 or empty value cannot be stored through this method.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHMoafiatAzKosorData.infoTable, _
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As Long

        ' The statement starts with the open parenthesis of the column list. The rest is appended
        ' only after all fields are checked, once both lists are known.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb116 ( "
        ' _ValueStr collects the value expressions in the same order as _FieldStr collects the
        ' column names.
        Dim _ValueStr As String = String.Empty
        ' Each included field appends to both strings together, so the two always hold the same
        ' number of entries.
        Dim _FieldStr As String = String.Empty
        ' Here _IsWhere only records that a column has been added, so commas go between entries
        ' and never before the first.
        Dim _IsWhere As Boolean = False

        With _info

            ' This is the same test as in _Search and _Update: values are encrypted only for a
            ' None type with a Network or Local_SqlExperss current database.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    If _IsWhere Then
                        ' The comma goes before a new entry in both lists at once, which keeps the
                        ' column and value counts equal.
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2304"
                    ' The helper builds the value expression for the parameter named by its
                    ' arguments. That name must match the one added on the next line.
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHMoafiatAzKosor_Transfer", "ID_TbHMoafiatAzKosor_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2294"
                    ' In _Insert both helper arguments are the parameter name, while _Update
                    ' passes the column name first. Here the column name goes into _FieldStr
                    ' instead.
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TBPrs", "ID_TBPrs", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2295"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbHMoafiatAzKosor", "ID_Log_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2296"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe_TbHMoafiatAzKosor", "ID_Mantaghe_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    ' Col2296 is written only when the value is non-zero, so a 0 leaves that
                    ' column to the table.
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2297"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("Sn_TbHMoafiatAzKosor", "Sn_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    ' Sn is written only when non-empty, so an empty Sn leaves Col2297 unset in
                    ' the new row.
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2299"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("Dt_TbHMoafiatAzKosor", "Dt_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2300"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("DtSodor_TbHMoafiatAzKosor", "DtSodor_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2305"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("DtEjra_TbHMoafiatAzKosor", "DtEjra_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                ' Status is written only when it is not _None. A record inserted with _None leaves
                ' Col2301 to the table default or NULL.
                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2301"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("Status_TbHMoafiatAzKosor", "Status_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    ' As in the searches, the status goes in as its integer value.
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                ' Status comes before serial here, while the searches test serial first. The
                ' column and value lists only have to agree with each other, not with any other
                ' method.
                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2302"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("Serial_TbHMoafiatAzKosor", "Serial_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If

                ' Col2303 takes the user value under @ID_TbUser, the same name the searches filter
                ' by.
                If ._ID_TBUser <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2303"
                    _ValueStr &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If

            Else
                ' In the plain branch, any explicit type, including Send and Transfer, writes the
                ' raw parameter values without encryption.
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2304"
                    ' In this branch the value expression is the bare parameter, so the parameter
                    ' value is stored as given.
                    _ValueStr &= "@ID_TbHMoafiatAzKosor_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2294"
                    _ValueStr &= "@ID_TBPrs"
                    ' Same field order as the encrypted branch, with the employee value bound as
                    ' @ID_TBPrs.
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._ID_Log_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2295"
                    _ValueStr &= "@ID_Log_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2296"
                    _ValueStr &= "@ID_Mantaghe_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                If ._Sn_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2297"
                    _ValueStr &= "@Sn_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2299"
                    _ValueStr &= "@Dt_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2300"
                    _ValueStr &= "@DtSodor_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2305"
                    _ValueStr &= "@DtEjra_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2301"
                    _ValueStr &= "@Status_TbHMoafiatAzKosor"
                    ' The plain status value is CInt of the enum, which is what the plain searches
                    ' compare against.
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2302"
                    _ValueStr &= "@Serial_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If

                If ._ID_TBUser <> 0 Then
                    If _IsWhere Then
                        _FieldStr += ","
                        _ValueStr += ","
                    End If
                    _IsWhere = True
                    _FieldStr &= "Col2303"
                    _ValueStr &= "@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If

                ' Only when sending (Send) is the record ID Col2293 written, so the copy keeps the
                ' source's ID. In every other case, including the encrypted branch, the column is
                ' left out of the insert.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    ' Under Send a record ID of 0 is still left out, and Col2293 is then left to
                    ' the table.
                    If ._ID_TbHMoafiatAzKosor <> 0 Then
                        If _IsWhere Then
                            _FieldStr += ","
                            _ValueStr += ","
                        End If
                        _IsWhere = True
                        _FieldStr &= "Col2293"
                        _ValueStr &= "@ID_TbHMoafiatAzKosor"
                        ' Under Send, Col2293 comes last in both lists. For a record ID of 15, the
                        ' value list ends with ",@ID_TbHMoafiatAzKosor" bound to 15.
                        _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                    End If
                End If
            End If

        End With

        ' The column list and the value list are built in the same order, so the nth column
        ' receives the nth value.
        If _IsWhere Then
            ' For example, in the plain branch with a transfer ID of 8 and an employee ID of 3,
            ' the text becomes "Insert Into Tb116 ( Col2304,Col2294 ) Values (
            ' @ID_TbHMoafiatAzKosor_Transfer,@ID_TBPrs)".
            _DataBase._StrSql &= _FieldStr & " ) Values ( " & _ValueStr & ")"
        End If

        ' The insert runs against the database given by _Var_TypeDataBase and _StrPath, the same
        ' values that chose the value form above.
        Return _DataBase._InsertData(_Var_TypeDataBase, _StrPath, False)

    End Function

    ''' <summary>
    ''' Updates the exemption whose Col2293 equals _ID_TbHMoafiatAzKosor, writing only the fields
    ''' chosen below, and returns the result of _ExecuteData.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHMoafiatAzKosorData.infoTable, _
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As Boolean

        ' Each call builds its own statement and parameter lists, so fields from one update never
        ' reach another.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb116 Set "
        ' Here _IsWhere marks that at least one SET item exists. It places the commas and, below,
        ' decides whether any statement runs.
        Dim _IsWhere As Boolean = False
        With _info
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    ' For updates the helper gets the column name and the parameter name, and its
                    ' result is appended as a whole SET item. _Insert instead passes the parameter
                    ' name twice and adds the column separately.
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2304", "ID_TbHMoafiatAzKosor_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2294", "ID_TBPrs", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                ' A field with an _Update_ flag is written whenever the flag is not _No, even when
                ' its value is zero or empty, so a caller can clear it. For example,
                ' _ID_Log_TbHMoafiatAzKosor = 0 with the flag set writes 0 into Col2295. Fields
                ' without a flag (transfer ID, employee, ID_Mantaghe, DtEjra, serial, user) are
                ' written only when non-zero or non-empty, so this method cannot clear them.
                If ._ID_Log_TbHMoafiatAzKosor <> 0 Or ._Update_ID_Log_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2295", "ID_Log_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    ' With the flag set and _ID_Log_TbHMoafiatAzKosor = 0, the value 0 is bound.
                    ' This differs from _Insert, where a log ID of 0 leaves the column unset.
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2296", "ID_Mantaghe_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                ' For example, an empty _Sn_TbHMoafiatAzKosor with _Update_Sn_TbHMoafiatAzKosor
                ' set to anything but _No writes an empty string into Col2297.
                If ._Sn_TbHMoafiatAzKosor <> String.Empty Or ._Update_Sn_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2297", "Sn_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Or ._Update_Dt_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2299", "Dt_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Or ._Update_DtSodor_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2300", "DtSodor_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                ' DtEjra has no _Update_ flag, so an empty date leaves the stored value untouched.
                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2305", "DtEjra_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                ' With the flag set and the status at _None, CInt(_None) is written to Col2301.
                ' _Search cannot pick such rows out, since _None means no status filter there.
                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2301", "Status_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2302", "Serial_TbHMoafiatAzKosor", ClsGlobal._TypeItem._Update_Value)
                    ' Serial has no flag, so a serial of 0 adds no SET item and the stored serial
                    ' stays as it was.
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If

                If ._ID_TBUser <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2303", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If

            Else
                ' In the plain branch the same fields and flags apply, with direct assignments. It
                ' is used for any explicit database type, including Transfer.
                If ._ID_TbHMoafiatAzKosor_Transfer <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    ' The plain branch assigns the bare parameter. For a transfer ID of 8 the text
                    ' starts "Update Tb116 Set Col2304=@ID_TbHMoafiatAzKosor_Transfer".
                    _DataBase._StrSql &= "Col2304=@ID_TbHMoafiatAzKosor_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor_Transfer") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor_Transfer)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2294=@ID_TBPrs"
                    _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(._ID_TBPrs)
                End If

                ' The flag rule is the same as in the encrypted branch: the flag alone is enough
                ' to write the column, whatever the value.
                If ._ID_Log_TbHMoafiatAzKosor <> 0 Or ._Update_ID_Log_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2295=@ID_Log_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Log_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Log_TbHMoafiatAzKosor)
                End If

                If ._ID_Mantaghe_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2296=@ID_Mantaghe_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_Mantaghe_TbHMoafiatAzKosor)
                End If

                If ._Sn_TbHMoafiatAzKosor <> String.Empty Or ._Update_Sn_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2297=@Sn_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Sn_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Sn_TbHMoafiatAzKosor)
                End If

                If ._Dt_TbHMoafiatAzKosor <> String.Empty Or ._Update_Dt_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2299=@Dt_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Dt_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Dt_TbHMoafiatAzKosor)
                End If

                If ._DtSodor_TbHMoafiatAzKosor <> String.Empty Or ._Update_DtSodor_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2300=@DtSodor_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtSodor_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtSodor_TbHMoafiatAzKosor)
                End If

                If ._DtEjra_TbHMoafiatAzKosor <> String.Empty Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2305=@DtEjra_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@DtEjra_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._DtEjra_TbHMoafiatAzKosor)
                End If

                ' Status follows the flag rule here too, writing CInt of the enum as the raw
                ' integer.
                If ._Status_TbHMoafiatAzKosor <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHMoafiatAzKosor <> ClsGlobal._Updated._No Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2301=@Status_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Status_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(CInt(._Status_TbHMoafiatAzKosor))
                End If

                If ._Serial_TbHMoafiatAzKosor <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2302=@Serial_TbHMoafiatAzKosor"
                    _DataBase._lstParameterName.Add("@Serial_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._Serial_TbHMoafiatAzKosor)
                End If

                If ._ID_TBUser <> 0 Then
                    If _IsWhere Then _DataBase._StrSql &= ","
                    _IsWhere = True
                    _DataBase._StrSql &= "Col2303=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser") : _DataBase._lstParameterValue.Add(._ID_TBUser)
                End If

            End If

            ' If no field qualified, no statement runs and the function falls through to End
            ' Function, returning False, the Boolean default. The ID condition and its parameter
            ' are added last, after every SET parameter. Col2293 is compared as stored in both
            ' branches.
            If _IsWhere Then
                ' The ID is bound after every SET parameter, so the parameter lists end with
                ' @ID_TbHMoafiatAzKosor. An ID of 0 is passed through unchanged and updates only
                ' rows whose Col2293 equals 0.
                _DataBase._StrSql &= " Where Col2293=@ID_TbHMoafiatAzKosor"
                _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(._ID_TbHMoafiatAzKosor)
                ' Only this path returns _ExecuteData's result, and it runs against the database
                ' named by _Var_TypeDataBase and _StrPath.
                Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
            End If
        End With

    End Function

    ''' <summary>
    ''' Removes from the transfer database every exemption whose employee ID has no row in Tb22
    ''' there. Columns are compared as stored, as in every non-encrypted path. Under NOT IN, if any
    ''' Col170 in Tb22 is NULL nothing matches and no row is deleted. A row whose Col2294 is NULL is
    ''' never deleted either.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        ' No parameters are added for this statement, since it compares two columns and binds no
        ' values.
        Dim _Database As New ClsDataBase
        ' The text is built with &= onto the new object's _StrSql and begins with the leading
        ' space of " Delete".
        _Database._StrSql &= " Delete From Tb116"
        _Database._StrSql &= " Where Col2294"
        ' The subquery has no condition, so every Col170 in Tb22 at that path counts. An exemption
        ' is kept as long as its Col2294 matches any one of them.
        _Database._StrSql &= " not in ( Select Col170 From "
        _Database._StrSql &= "Tb22)"
        ' The target is always the Transfer database at _strPath, whatever the current database
        ' is.
        Return _Database._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function

    ''' <summary>
    ''' Deletes every exemption of one employee, so nserial is an employee ID, not a record ID.
    ''' _VarDataBase only chooses whether the condition decrypts Col2294. The statement itself runs
    ''' with TypeDataBase.None and no path.
    ''' </summary>
    Public Function _Delete_Prs(ByVal _VarDataBase As ClsGlobal._TypeDataBase, ByVal nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb116"
        ' Only Local_SqlExperss and Network choose the decrypting condition, and any other value,
        ' including None, compares Col2294 as stored. In _Search, by contrast, None with such a
        ' current database picks the encrypted form.
        If _VarDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Or _VarDataBase = ClsGlobal._TypeDataBase.Network Then
            _DataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2294", "ID_TBPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _DataBase._StrSql &= " Where Col2294=@ID_TBPrs"
        End If
        ' nserial is bound as @ID_TBPrs, the name both condition forms use. An employee ID of 0 is
        ' not rejected and is bound as it is.
        _DataBase._lstParameterName.Add("@ID_TBPrs") : _DataBase._lstParameterValue.Add(nserial)
        ' The delete runs against the current database, because the type is None and the path is
        ' empty.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, String.Empty, False)
    End Function

    ''' <summary>
    ''' Deletes one exemption by record ID. Col2293 is compared as stored, so the same statement
    ''' serves every database form. It runs against TypeDataBase.None and no path.
    ''' </summary>
    Public Function _Delete(ByVal _VarDataBase As ClsGlobal._TypeDataBase, ByVal nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb116"
        ' Col2293 is matched as stored, the same condition and parameter name that _Update uses.
        _DataBase._StrSql &= " Where Col2293=@ID_TbHMoafiatAzKosor"
        _DataBase._lstParameterName.Add("@ID_TbHMoafiatAzKosor") : _DataBase._lstParameterValue.Add(nserial)
        ' Returns _ExecuteData's Boolean result for a statement run against the current database.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, String.Empty, False)
    End Function

End Class
