''' <summary>
''' Data access for Tb120, one row per transfer cost record. On networked or local SQL Server every
''' column except Col2386 goes through the _GetString_EncryptByPassPhrase and
''' _GetString_DecryptByPassPhrase helpers. Elsewhere, and whenever a target database is named, the
''' same columns are used as plain values. Throughout, a zero number, an empty string or a _None
''' status means "not given" unless the field's _Update_ flag says otherwise.
''' </summary>
Public Class ClsTbHHazineSafarTransferAccess
    ''' <summary>
    ''' Builds a select on Tb120 from every field of _info that is set, joined by and, plus optional
    ''' lists of person ids (_lst_Prs) and row keys (_lst). _Var_TypeDataBase and _StrPath name
    ''' another database to read from; left at None and empty, the current database is used.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHHazineSafarTransferData.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing _
                            , Optional ByVal _lst_Prs As List(Of Long) = Nothing _
                            , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As ClsTbHHazineSafarTransferData
        ' A new ClsDataBase is made for each call, and this method fills three of its members
        ' together. _StrSql gets the statement text, and _lstParameterName and _lstParameterValue
        ' get one entry each for every @name the text uses. _ReadData at the end receives the
        ' finished object, so nothing built here is shared with another call.
        Dim _DB As New ClsDataBase
        ' _StrWhere holds only the joined conditions, without the word Where. It is appended to
        ' _DB._StrSql once, after the With block, so both branches can build their conditions the
        ' same way and leave the keyword to a single place.
        Dim _StrWhere As String = String.Empty
        ' _Where records whether a condition is already in _StrWhere. Each later condition is
        ' prefixed with " and ", and the first one is not.
        Dim _Where As Boolean = False
        ' Inside the With block a leading dot reads a member of _info. Every test below only reads
        ' the caller's InfoTable and assigns nothing to it, so the same InfoTable can be passed to
        ' _Search again unchanged.
        With _info
            ' Encrypted expressions are used only when no target database is named and the current
            ' one is networked or local SQL Server. A named target always takes the plain branch
            ' below, even on SQL Server.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' Both branches read Tb120; only the select list and the column expressions differ
                ' between them.
                _DB._StrSql = " Select " & ClsTbHHazineSafarTransferData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb120"

                ' An id of zero means no filter on that column. Unlike the flagged fields, a
                ' stored zero cannot be searched for.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    ' Every condition below opens with this same pair of lines. Traced: with only
                    ' ._ID_Mantaghe_TbHHazineSafarTransfer and ._DtEjra_TbHHazineSafarTransfer
                    ' set, this block sees _Where False, adds no joiner and sets it. The DtEjra
                    ' block then sees True and writes " and " first, so the two conditions end up
                    ' with exactly one joiner between them.
                    If _Where = True Then _StrWhere &= " and "
                    ' The flag is set after the joiner test, not before it. Set first, the very
                    ' first condition would also receive " and ", and the text after Where would
                    ' then open with a dangling joiner.
                    _Where = True
                    ' The second argument matches the name added to _lstParameterName just below,
                    ' so the two must be changed together. Names and values are kept in parallel
                    ' lists, so each pair of Adds must stay together and in order.
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2393", "ID_Mantaghe_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2398", "ID_TbHHazineSafarTransfer_Transfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                ' A flagged field is filtered when its value is nonzero or its _Update_ flag is
                ' _Yes. Setting the flag is the only way to search for a stored zero.
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' Traced for a flagged field: with ._TahtTakafol_TbHHazineSafarTransfer = 0
                    ' and its flag _Yes, the condition is added and
                    ' @TahtTakafol_TbHHazineSafarTransfer carries 0, so only rows holding zero in
                    ' Col2399 match. With the flag at any other value, the same zero adds nothing
                    ' and Col2399 is not filtered at all.
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2399", "TahtTakafol_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                ' String filters apply only when the value is not empty. In Visual Basic a Nothing
                ' string also compares equal to String.Empty, so Nothing means no filter as well.
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    ' DtEjra is passed on as the string held in _info; nothing in this method
                    ' turns it into a date. In the plain branch the same field is compared with =,
                    ' so there a row matches only when its stored text is exactly the same string.
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2390", "DtEjra_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                ' For every flagged field the value is tested first. A nonzero amount such as 1500
                ' adds the condition whatever the flag holds, so the flag only changes the outcome
                ' when the amount is zero.
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2402", "SumHokm_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                ' NameDestation is the only string field here with an _Update_ flag. Unlike
                ' DtEjra, SnForm, DtForm, DtRegister or TimeRegister, it can be searched for as an
                ' empty string: an empty name with the flag _Yes still adds the condition, with ""
                ' as the parameter value.
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2400", "NameDestation_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._NameDestation_TbHHazineSafarTransfer)
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2401", "Distance_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                ' The three SumHokmOk_By_ fields each have their own column and parameter, written
                ' in the order Col2405, Col2404, Col2403. All conditions are joined by and, so
                ' their order in the text does not change which rows match. The parameter lists
                ' simply follow the same order as the text.
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2405", "SumHokmOk_By_Misarel_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2404", "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2403", "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2406", "Fi_Safar_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2407", "Fi_AppliancesHome_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' The parameter is spelled Sn_Form_ while the field is SnForm_. The SQL text
                    ' and _lstParameterName use the same spelling, and that is what has to match.
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2391", "Sn_Form_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' Same naming as Sn_Form: the parameter is Dt_Form_, the field DtForm_.
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2392", "Dt_Form_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2388", "ID_TbPrs", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' The log id filter and the ._Selection test further down are separate terms
                ' joined by and. Setting both puts two conditions on Col2387 in the same
                ' statement, and a row must meet both to be returned.
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2387", "ID_Log_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                ' _StateHokm._None means no status filter unless the flag is set, which searches
                ' for a stored _None.
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2394", "Status_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                ' DtRegister and TimeRegister are separate columns with separate conditions. A
                ' date and a time given together must both match the same row; neither is combined
                ' with the other into a single value here.
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2389", "DtRegister_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2395", "TimeRegister_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' Col2386 is compared without decryption here, as in every statement of this
                    ' class, including the encrypted branch.
                    _StrWhere &= "Col2386=@ID_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If
                ' In the search, Serial uses the same = _Yes test as the other flagged fields. The
                ' wider <> _No test on Serial is found in _Insert, and _Update ignores the Serial
                ' flag altogether.
                If ._Serial_TbHHazineSafarTransfer <> 0 Or ._Update_Serial_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2396", "Serial_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                ' The single-value field tests end with this block. Every condition added after it
                ' comes from one of the two lists or from ._Selection rather than from one field
                ' of _info.
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2397", "ID_TbUser_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
                ' A list that is Nothing or empty adds no condition, so it widens the search
                ' rather than returning nothing.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    ' This joiner and the ones after it are spelled " And ", while the field
                    ' blocks write " and ". SQL keywords ignore case, so the mixed spelling does
                    ' not change the statement.
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    ' The list values are Long and are written into the text as bare numbers, not
                    ' parameters, then compared with the decrypted person column. {4, 9} gives "in
                    ' ( 4,9)".
                    _StrWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2388)) in ( " & _lst_Prs(0)
                    ' The loop starts at 1 because element 0 was already written with the opening
                    ' bracket on the line above. A one-element list skips the loop entirely and
                    ' gives "in ( 4)".
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    ' The closing bracket is added once, after the loop, whatever the list length.
                    ' It closes the bracket opened with element 0, and it is reached only after
                    ' the Count test has ensured there was an element 0 to write.
                    _StrWhere &= ")"
                End If
                ' Any _Selection value other than _Logged or _No_Logged adds no log condition.
                Select Case ._Selection
                    ' _Logged and _No_Logged each add one term under the same joiner rule as the
                    ' field blocks, so ._Selection narrows the result together with every other
                    ' filter rather than replacing any of them.
                    Case _Selection_Log._Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        ' Logged means the log column decrypts to a value that is not null.
                        _StrWhere &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2387)) is not null "
                    Case _Selection_Log._No_Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        ' A row counts as not logged when the raw column is null or when its value
                        ' decrypts to null. The brackets keep this or from mixing with the
                        ' surrounding and conditions.
                        _StrWhere &= "( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2387)) is null "
                        _StrWhere &= " or Col2387 is null )"
                End Select
                ' _lst restricts by row key, under the same rule as _lst_Prs: Nothing or empty
                ' means no restriction. Duplicate keys match the same row once.
                If Not IsNothing(_lst) Then
                    ' Here Nothing and an empty list are tested by two nested Ifs instead of one
                    ' AndAlso. The outcome is the same as the single test used for _lst_Prs above
                    ' and for _lst in the plain branch: the inner test runs only when the list
                    ' exists.
                    If _lst.Count <> 0 Then
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        ' Row keys are written like the person ids, as bare numbers taken from the
                        ' List(Of Long). For _lst = {12} the term is "Col2386 in ( 12)". A
                        ' negative key is written with its minus sign, for example "in ( -3)".
                        _StrWhere &= "Col2386 in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _StrWhere &= "," & _lst(i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
            Else
                ' Reached for any named target and for databases other than networked or local SQL
                ' Server. Columns are compared as stored, against plain parameters.
                _DB._StrSql = " Select " & ClsTbHHazineSafarTransferData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb120"

                ' From here the plain branch repeats every field block above in the same order,
                ' with the same tests and the same parameter names. Only the text differs: a bare
                ' column=@name comparison replaces the helper's expression. A field added to one
                ' branch has to be added to the other too, or the two kinds of database would
                ' filter differently.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' Worked example for this branch: with only
                    ' ._ID_Mantaghe_TbHHazineSafarTransfer = 3 set, the finished statement ends in
                    ' " From Tb120 Where Col2393=@ID_Mantaghe_TbHHazineSafarTransfer". The two
                    ' lists then hold just that one name and the value 3.
                    _StrWhere &= "Col2393=@ID_Mantaghe_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2398=@ID_TbHHazineSafarTransfer_Transfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2399=@TahtTakafol_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2390=@DtEjra_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2402=@SumHokm_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2400=@NameDestation_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._NameDestation_TbHHazineSafarTransfer)
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2401=@Distance_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2405=@SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2404=@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2403=@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2406=@Fi_Safar_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2407=@Fi_AppliancesHome_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2391=@Sn_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2392=@Dt_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                ' The person id and the person list are joined by And when both are given. For
                ' ._ID_TbPrs = 4 and _lst_Prs = {7, 9}, this branch writes Col2388=@ID_TbPrs here
                ' and Col2388 in ( 7,9) further down, so no row can match. A list that includes 4
                ' keeps that person's rows.
                If ._ID_TbPrs <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2388=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2387=@ID_Log_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2394=@Status_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2389=@DtRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2395=@TimeRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2386=@ID_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If
                If ._Serial_TbHHazineSafarTransfer <> 0 Or ._Update_Serial_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2396=@Serial_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2397=@ID_TbUser_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
                ' In the plain branch the person list tests Col2388 as stored, with no convert or
                ' decrypt around it. The ids are compared straight against the column: {4, 9}
                ' gives "Col2388 in ( 4,9)".
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    _StrWhere &= "Col2388 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' Unlike the encrypted branch, _No_Logged here is a single "Col2387 is null" test
                ' with no bracketed or. _Logged is its exact opposite, so every row falls under
                ' one of the two selections.
                Select Case ._Selection
                    Case _Selection_Log._Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        ' In the plain branch, logged just means Col2387 is not null.
                        _StrWhere &= "Col2387 is not null "
                    Case _Selection_Log._No_Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        _StrWhere &= "Col2387 is null "
                End Select
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    _StrWhere &= "Col2386 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _StrWhere &= "," & _lst(i)
                    Next
                    _StrWhere &= ")"
                End If
            End If
        End With
        ' Without any condition the statement reads the whole table.
        If _StrWhere <> String.Empty Then _DB._StrSql &= " Where " & _StrWhere
        ' Target and path are passed on, so a named target is read through _ReadData with the
        ' plain-column query built above.
        Return _DB._ReadData(New ClsTbHHazineSafarTransferData, _Var_TypeDataBase, _StrPath)
    End Function


    ''' <summary>
    ''' Same filters as _Search, but the Tb120 rows are joined to Tb22 by person id for printing.
    ''' _lst_Prs and ._ID_TbPrs restrict both sides of the join.
    ''' </summary>
    Public Function _SearchView_Print(ByVal _info As ClsTbHHazineSafarTransferView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing _
                            , Optional ByVal _lst_Prs As List(Of Long) = Nothing _
                            , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As ClsTbHHazineSafarTransferView
        ' As in _Search, one ClsDataBase carries the text and both parameter lists for the whole
        ' statement. The Tb120 part and the Tb22 part share these lists, which is how a parameter
        ' added while building one part is visible when the other part uses it.
        Dim _DB As New ClsDataBase
        ' _StrWhere is used twice, one use after the other. It first collects the conditions of
        ' the Tb120 derived table; it is then emptied and collects the conditions of the Tb22 one.
        Dim _StrWhere As String = String.Empty
        ' _Where guards only the Tb120 conditions. The Tb22 conditions are joined with IIf and
        ' neither read nor set this flag, so its value after the Tb120 part does not matter.
        Dim _Where As Boolean = False
        ' The outer select reads ClsTbHHazineSafarTransferView's column list over a derived table
        ' that joins Tb120 to Tb22. Every filter goes inside the two inner selects, none on the
        ' outer one.
        _DB._StrSql = " Select " & ClsTbHHazineSafarTransferView._GetSqlCommand(False) & " From ( "
        With _info
            ' Same branch test as _Search. The encrypted form is used only without a named target
            ' on networked or local SQL Server, and the plain form otherwise. The same choice also
            ' decides which form of the ClsPrs select list the Tb22 part receives.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' This select opens inside the bracket already written after From. This text and
                ' everything up to ") as  Tb120" form the first derived table, and its filters are
                ' built by the same blocks, in the same order, as in _Search.
                _DB._StrSql &= " Select " & ClsTbHHazineSafarTransferData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb120"

                ' The field blocks from here to the _lst block repeat _Search's encrypted branch
                ' term for term. A filter changed there has to be changed here as well, or the
                ' printed view and the search would return different rows for the same _info.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2393", "ID_Mantaghe_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2398", "ID_TbHHazineSafarTransfer_Transfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2399", "TahtTakafol_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2390", "DtEjra_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2402", "SumHokm_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2400", "NameDestation_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._NameDestation_TbHHazineSafarTransfer)
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2401", "Distance_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2405", "SumHokmOk_By_Misarel_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2404", "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2403", "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2406", "Fi_Safar_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2407", "Fi_AppliancesHome_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2391", "Sn_Form_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2392", "Dt_Form_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                ' This block filters Tb120 and also registers @ID_TbPrs in the shared lists. The
                ' finished text uses the name twice, here and in the Tb22 part, yet
                ' _lstParameterName holds it only once.
                If ._ID_TbPrs <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2388", "ID_TbPrs", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2387", "ID_Log_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2394", "Status_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2389", "DtRegister_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2395", "TimeRegister_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    ' Row key compared as stored, as everywhere in this class.
                    _StrWhere &= "Col2386=@ID_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If
                If ._Serial_TbHHazineSafarTransfer <> 0 Or ._Update_Serial_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2396", "Serial_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= _GetString_DecryptByPassPhrase("Col2397", "ID_TbUser_TbHHazineSafarTransfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    ' In the encrypted branch the person list is applied to the decrypted Col2388
                    ' here and again to Col170 inside the Tb22 select. A person outside the list
                    ' is therefore dropped from both sides before the join takes place.
                    _StrWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2388)) in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' ._Selection is applied only to the Tb120 part. The Tb22 select gets no log
                ' condition, so logged or not-logged is decided by the Tb120 rows alone.
                Select Case ._Selection
                    Case _Selection_Log._Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        _StrWhere &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2387)) is not null "
                    Case _Selection_Log._No_Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        _StrWhere &= "( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2387)) is null "
                        _StrWhere &= " or Col2387 is null )"
                End Select
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    ' _lst restricts only the Tb120 derived table by row key. Tb22 is not narrowed
                    ' by it, and the join then keeps only the persons those chosen rows point to.
                    _StrWhere &= "Col2386 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _StrWhere &= "," & _lst(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' This Where belongs to the inner Tb120 select and must be written before the
                ' bracket that closes it. _StrWhere is then cleared so the Tb22 filter starts
                ' empty.
                If _StrWhere <> String.Empty Then _DB._StrSql &= " Where " & _StrWhere
                _StrWhere = String.Empty

                ' The closing bracket and alias turn the inner select into a derived table named
                ' Tb120, the same name as the base table. SQL Server requires a derived table in
                ' From to carry an alias, and the join condition below refers to it by this name.
                _DB._StrSql &= " ) as  Tb120"
                ' An inner join keeps only pairs that match on ID_TbPrs. Each Tb120 row is paired
                ' with every Tb22 row of the same ID_TbPrs, and a Tb22 person with no matching
                ' transfer row does not appear in the result.
                _DB._StrSql &= " inner join "
                ' The Tb22 select list comes from ClsPrs with _AllTypeHokm._Test and
                ' _StateHokm._None, in the encrypted form to match this branch.
                _DB._StrSql &= "(Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                ' Col170=@ID_TbPrs adds no parameter of its own. It reuses @ID_TbPrs, which was
                ' added above under the same test on ._ID_TbPrs, so the parameter exists whenever
                ' this text does.
                If ._ID_TbPrs <> 0 Then
                    _StrWhere &= "Col170=@ID_TbPrs"
                End If
                ' The same person list is applied to Tb22 as to Tb120. This filter does not use
                ' _Where; it joins its parts with IIf on whether _StrWhere is still empty.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    ' IIf returns an Object, which &= turns into text. Traced: with ._ID_TbPrs = 4
                    ' and _lst_Prs = {4, 9}, _StrWhere is "Col170=@ID_TbPrs" before this line, so
                    ' " and " is added and the Tb22 filter reads "Col170=@ID_TbPrs and Col170 in (
                    ' 4,9)". With ._ID_TbPrs = 0 it starts empty and gets no joiner.
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    ' In both branches Col170 is written bare, with no decrypt expression around
                    ' it. This holds even here, where the Tb22 select list itself comes in the
                    ' decrypted form.
                    _StrWhere &= "Col170 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' The second Where goes inside the Tb22 bracket, before ") as  Tb22" closes it.
                ' With neither ._ID_TbPrs nor a person list given, Tb22 is read whole, and only
                ' the join limits which of its rows are used.
                If _StrWhere <> String.Empty Then _DB._StrSql &= " Where " & _StrWhere
                _DB._StrSql &= " ) as  Tb22"
                _DB._StrSql &= " on  "
                ' The join uses the ID_TbPrs name exposed by each inner select, so both select
                ' lists must keep that name. The inner join drops transfer rows that have no
                ' matching Tb22 row.
                _DB._StrSql &= "Tb120.ID_TbPrs"
                _DB._StrSql &= " =  "
                ' Finished shape: " Select … From (  Select … From Tb120 Where … ) as  Tb120 inner
                ' join (Select … from Tb22 Where … ) as  Tb22 on  Tb120.ID_TbPrs =
                ' Tb22.ID_TbPrs". Either Where is missing when its part has no condition.
                _DB._StrSql &= "Tb22.ID_TbPrs"
            Else

                ' The plain branch builds the same three pieces: the Tb120 derived table, the Tb22
                ' derived table and the join. It uses bare column=@name comparisons and the
                ' _Select_Source_By_Caption form of both select lists.
                _DB._StrSql &= " Select " & ClsTbHHazineSafarTransferData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb120"

                ' The blocks here mirror the plain branch of _Search in order, tests and parameter
                ' names. @ID_TbPrs, when added below, again serves both the Tb120 filter and the
                ' Col170 filter of Tb22.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2393=@ID_Mantaghe_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2398=@ID_TbHHazineSafarTransfer_Transfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2399=@TahtTakafol_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2390=@DtEjra_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2402=@SumHokm_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2400=@NameDestation_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._NameDestation_TbHHazineSafarTransfer)
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2401=@Distance_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2405=@SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2404=@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2403=@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2406=@Fi_Safar_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2407=@Fi_AppliancesHome_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2391=@Sn_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2392=@Dt_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2388=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2387=@ID_Log_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2394=@Status_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2389=@DtRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2395=@TimeRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2386=@ID_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If
                If ._Serial_TbHHazineSafarTransfer <> 0 Or ._Update_Serial_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2396=@Serial_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Where = True Then _StrWhere &= " and "
                    _Where = True
                    _StrWhere &= "Col2397=@ID_TbUser_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
                ' The plain person list matches Col2388 as stored. The same ids are written a
                ' second time, as Col170 in ( … ), in the Tb22 part below.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    _StrWhere &= "Col2388 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    _StrWhere &= ")"
                End If
                Select Case ._Selection
                    Case _Selection_Log._Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        _StrWhere &= "Col2387 is not null "
                    Case _Selection_Log._No_Logged
                        If _Where = True Then _StrWhere &= " And "
                        _Where = True
                        _StrWhere &= "Col2387 is null "
                End Select
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    If _Where = True Then _StrWhere &= " And "
                    _Where = True
                    _StrWhere &= "Col2386 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _StrWhere &= "," & _lst(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' As in the encrypted branch, this Where closes into the inner Tb120 select, and
                ' _StrWhere is reset for Tb22.
                If _StrWhere <> String.Empty Then _DB._StrSql &= " Where " & _StrWhere
                _StrWhere = String.Empty

                ' Same derived-table alias as in the encrypted branch, so the join text that
                ' follows is identical in both branches.
                _DB._StrSql &= " ) as  Tb120"
                _DB._StrSql &= " inner join "
                ' The plain-branch counterpart asks ClsPrs for the caption form of the same list.
                _DB._StrSql &= "(Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                ' Reuses the @ID_TbPrs parameter added in the Tb120 part above, under the same
                ' test.
                If ._ID_TbPrs <> 0 Then
                    _StrWhere &= "Col170=@ID_TbPrs"
                End If
                ' Same person list on Tb22, joined with IIf rather than the _Where flag.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col170 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _StrWhere &= "," & _lst_Prs(i)
                    Next
                    _StrWhere &= ")"
                End If
                ' Tb22's own Where is present only when ._ID_TbPrs or a person list gave it a
                ' condition. It is placed before the bracket that closes the Tb22 derived table.
                If _StrWhere <> String.Empty Then _DB._StrSql &= " Where " & _StrWhere
                _DB._StrSql &= " ) as  Tb22"
                _DB._StrSql &= " on  "
                ' Joined on the ID_TbPrs name each inner select exposes. Transfer rows with no
                ' Tb22 match are dropped.
                _DB._StrSql &= "Tb120.ID_TbPrs"
                _DB._StrSql &= " =  "
                ' The join condition ends the statement. After the With block nothing more is
                ' appended to the text, neither an outer Where nor an ordering.
                _DB._StrSql &= "Tb22.ID_TbPrs"

            End If
        End With
        ' No Where on the outer select, since all filtering was done inside the two derived
        ' tables.
        Return _DB._ReadData(New ClsTbHHazineSafarTransferView, _Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Inserts one Tb120 row holding only the fields that are set in _info. Unset fields are left
    ''' out of the column list, not written as zero or empty.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHHazineSafarTransferData.InfoTable, Optional ByVal _Var_TypeDatabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' One ClsDataBase holds the Insert text and its parameter lists. _InsertData receives it
        ' at the end together with the caller's target and path, so the same object carries the
        ' statement to whichever database is named.
        Dim _DB As New ClsDataBase
        ' _StrListField gathers the column names and _StrListValue the matching value expressions.
        ' They are kept as two strings and joined into "( fields ) Values ( values )" only after
        ' every field has been seen.
        Dim _StrListField As String = String.Empty
        Dim _StrListValue As String = String.Empty
        ' _Comma does two jobs. It decides whether a comma goes before the next pair, and after
        ' the With block it tells whether any field was added at all.
        Dim _Comma As Boolean = False
        With _info
            ' Same branch test as _Search. Encrypted expressions are used only when no target is
            ' named and the current database is networked or local SQL Server. Any named target,
            ' such as Send, gets plain parameters.
            If _Var_TypeDatabase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' In _Insert the same kind of tests that choose search filters choose which
                ' columns the new row receives. A field that fails its test is simply not named,
                ' so the new row holds whatever the table gives a column left out of an Insert.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    ' In a single-line If both statements after Then are conditional. The field
                    ' list and the value list therefore gain a comma together and stay aligned
                    ' position by position.
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2393"
                    ' In _Insert_Value mode the first argument is the parameter name, the same as
                    ' the second. The column name goes into _StrListField on the line above.
                    _StrListValue &= _GetString_EncryptByPassPhrase("ID_Mantaghe_TbHHazineSafarTransfer", "ID_Mantaghe_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    ' Each field adds its column, its value expression, its parameter name and its
                    ' value in one block. The n-th column, the n-th value expression and the n-th
                    ' parameter entry therefore always belong to the same field.
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2398"
                    _StrListValue &= _GetString_EncryptByPassPhrase("ID_TbHHazineSafarTransfer_Transfer", "ID_TbHHazineSafarTransfer_Transfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                ' TahtTakafol with the flag _Yes and the value 0 names Col2399 and stores 0.
                ' Without the flag, a zero TahtTakafol leaves the column out of the row.
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2399"
                    _StrListValue &= _GetString_EncryptByPassPhrase("TahtTakafol_TbHHazineSafarTransfer", "TahtTakafol_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2390"
                    _StrListValue &= _GetString_EncryptByPassPhrase("DtEjra_TbHHazineSafarTransfer", "DtEjra_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2402"
                    _StrListValue &= _GetString_EncryptByPassPhrase("SumHokm_TbHHazineSafarTransfer", "SumHokm_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2400"
                    _StrListValue &= _GetString_EncryptByPassPhrase("NameDestation_TbHHazineSafarTransfer", "NameDestation_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    ' Only this field passes through _FixFarsi before it is stored. The search
                    ' methods pass their NameDestation value as given.
                    _DB._lstParameterValue.Add(_FixFarsi(._NameDestation_TbHHazineSafarTransfer))
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2401"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Distance_TbHHazineSafarTransfer", "Distance_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2405"
                    _StrListValue &= _GetString_EncryptByPassPhrase("SumHokmOk_By_Misarel_TbHHazineSafarTransfer", "SumHokmOk_By_Misarel_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2404"
                    _StrListValue &= _GetString_EncryptByPassPhrase("SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2403"
                    _StrListValue &= _GetString_EncryptByPassPhrase("SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2406"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Fi_Safar_TbHHazineSafarTransfer", "Fi_Safar_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2407"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Fi_AppliancesHome_TbHHazineSafarTransfer", "Fi_AppliancesHome_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2391"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Sn_Form_TbHHazineSafarTransfer", "Sn_Form_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2392"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Dt_Form_TbHHazineSafarTransfer", "Dt_Form_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                ' ID_TbPrs has no flag, so an insert with ._ID_TbPrs = 0 leaves Col2388 out. A row
                ' whose Col2388 ends up null matches no Tb22 row in _SearchView_Print's inner
                ' join, and _Delete_All_Transfer keeps it.
                If ._ID_TbPrs <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2388"
                    _StrListValue &= _GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' ID_Log here and Status below use = _Yes on insert. _Update tests the same two
                ' columns with the wider <> _No, so a flag value other than _Yes or _No writes
                ' them on update but not on insert.
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2387"
                    _StrListValue &= _GetString_EncryptByPassPhrase("ID_Log_TbHHazineSafarTransfer", "ID_Log_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2394"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Status_TbHHazineSafarTransfer", "Status_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                ' DtRegister and TimeRegister are written only when the caller supplies them.
                ' Nothing in this method fills in a value of its own for either column.
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2389"
                    _StrListValue &= _GetString_EncryptByPassPhrase("DtRegister_TbHHazineSafarTransfer", "DtRegister_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2395"
                    _StrListValue &= _GetString_EncryptByPassPhrase("TimeRegister_TbHHazineSafarTransfer", "TimeRegister_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                ' Serial goes in unless its flag is exactly _No, wider than the = _Yes test on the
                ' other flagged columns.
                If ._Serial_TbHHazineSafarTransfer <> 0 Or _
                    ._Update_Serial_TbHHazineSafarTransfer <> _Updated._No Then
                    ' Traced: with ._Serial_TbHHazineSafarTransfer = 0 and its flag at any value
                    ' other than _No, Col2396 is named and 0 is stored. When the serial is zero,
                    ' only the flag _No leaves the column out.
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2396"
                    _StrListValue &= _GetString_EncryptByPassPhrase("Serial_TbHHazineSafarTransfer", "Serial_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2397"
                    _StrListValue &= _GetString_EncryptByPassPhrase("ID_TbUser_TbHHazineSafarTransfer", "ID_TbUser_TbHHazineSafarTransfer", _TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If

            Else
                ' Plain branch: same fields, same order and same conditions as above, with each
                ' value as a bare parameter.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2393"
                    ' Worked example: with only ._ID_Mantaghe_TbHHazineSafarTransfer = 3 and
                    ' ._DtEjra_TbHHazineSafarTransfer set, this branch yields "Insert Into Tb120 (
                    ' Col2393,Col2390 ) Values (
                    ' @ID_Mantaghe_TbHHazineSafarTransfer,@DtEjra_TbHHazineSafarTransfer)". The
                    ' lists hold two parameters, with 3 first.
                    _StrListValue &= "@ID_Mantaghe_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2398"
                    _StrListValue &= "@ID_TbHHazineSafarTransfer_Transfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2399"
                    _StrListValue &= "@TahtTakafol_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2390"
                    _StrListValue &= "@DtEjra_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2402"
                    _StrListValue &= "@SumHokm_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2400"
                    _StrListValue &= "@NameDestation_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    ' Same _FixFarsi step as in the encrypted branch, so both kinds of database
                    ' store the same text.
                    _DB._lstParameterValue.Add(_FixFarsi(._NameDestation_TbHHazineSafarTransfer))
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2401"
                    _StrListValue &= "@Distance_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2405"
                    _StrListValue &= "@SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2404"
                    _StrListValue &= "@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2403"
                    _StrListValue &= "@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2406"
                    _StrListValue &= "@Fi_Safar_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2407"
                    _StrListValue &= "@Fi_AppliancesHome_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2391"
                    _StrListValue &= "@Sn_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2392"
                    _StrListValue &= "@Dt_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2388"
                    _StrListValue &= "@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2387"
                    _StrListValue &= "@ID_Log_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2394"
                    _StrListValue &= "@Status_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2389"
                    _StrListValue &= "@DtRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2395"
                    _StrListValue &= "@TimeRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                If ._Serial_TbHHazineSafarTransfer <> 0 Or _
                    ._Update_Serial_TbHHazineSafarTransfer <> _Updated._No Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2396"
                    _StrListValue &= "@Serial_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                    _Comma = True
                    _StrListField &= "Col2397"
                    _StrListValue &= "@ID_TbUser_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
                ' The row key Col2386 is written only on the plain branch, and only when the
                ' target is Send with a nonzero id. Every other insert leaves the column out of
                ' the list.
                If _Var_TypeDatabase = _TypeDataBase.Send Then
                    If ._ID_TbHHazineSafarTransfer <> 0 Then
                        If _Comma = True Then _StrListField &= ","c : _StrListValue &= ","c
                        _Comma = True
                        _StrListField &= "Col2386"
                        _StrListValue &= "@ID_TbHHazineSafarTransfer"
                        _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                        ' This is the last pair added, so Col2386 comes last in both lists. Its
                        ' parameter name, @ID_TbHHazineSafarTransfer, is the same name _Update and
                        ' _Delete use for the key.
                        _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                    End If
                End If
            End If
        End With
        ' The Insert text is assembled only here, after the With block, because both lists are
        ' complete only at this point.
        _DB._StrSql = "Insert Into Tb120 ( "
        ' The lists are appended only when at least one field was set. Both lists were built in
        ' the same order, so column n receives value n.
        If _Comma = True Then
            _DB._StrSql &= _StrListField & " ) Values ( " & _StrListValue & ")"
        End If
        ' The Long returned is whatever _InsertData yields for this target and path.
        Return _DB._InsertData(_Var_TypeDatabase, _StrPath)
    End Function

    ''' <summary>
    ''' Updates the row whose key is ._ID_TbHHazineSafarTransfer, setting only the fields that are
    ''' set in _info or flagged. Fields left unset keep their stored values.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHHazineSafarTransferData.InfoTable) As Boolean
        ' The statement is built directly in _DB._StrSql, starting from "Update Tb120 Set ". Each
        ' assignment is appended as soon as its field passes its test, and the Where is added at
        ' the end.
        Dim _DB As New ClsDataBase
        Dim _Status As Boolean
        _DB._StrSql = "Update Tb120 Set "
        ' _Comma plays the same two parts as in _Insert. It places commas between assignments, and
        ' later it decides whether the statement is run at all.
        Dim _Comma As Boolean = False
        ' Col2386 is never among the assigned columns. ._ID_TbHHazineSafarTransfer is read only
        ' for the Where, so _Update cannot change a row's key.
        With _info
            ' _Update takes no target argument. The branch rests on _Current_DataBase alone, and
            ' the statement always runs with _TypeDataBase.None.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' A field with no flag, such as this id, can only be changed to another nonzero
                ' value by _Update. A zero in _info leaves the stored value as it is.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    ' Here, unlike in _Insert, the first argument is the column itself. There is
                    ' no separate column list, so the text this helper returns is all that names
                    ' Col2393 in the Set list.
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2393", "ID_Mantaghe_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2398", "ID_TbHHazineSafarTransfer_Transfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2399", "TahtTakafol_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                ' DtEjra has no flag. Once stored, it can be replaced by another non-empty string,
                ' but _Update cannot set it to an empty one.
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2390", "DtEjra_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2402", "SumHokm_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                ' With the flag _Yes and an empty name, Col2400 is still assigned, from the empty
                ' name after _FixFarsi. That is the only way this method writes Col2400 from an
                ' empty NameDestation.
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2400", "NameDestation_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    ' NameDestation is the only column run through _FixFarsi on update, matching
                    ' _Insert.
                    _DB._lstParameterValue.Add(_FixFarsi(._NameDestation_TbHHazineSafarTransfer))
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2401", "Distance_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2405", "SumHokmOk_By_Misarel_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2404", "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2403", "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2406", "Fi_Safar_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2407", "Fi_AppliancesHome_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2391", "Sn_Form_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2392", "Dt_Form_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                ' ID_Log and Status are written unless their flag is exactly _No, a wider test
                ' than the = _Yes used for the other flagged columns. Setting the flag is how a
                ' zero log id or a _None status gets stored.
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer <> _Updated._No Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    ' Traced: ._ID_Log_TbHHazineSafarTransfer = 0 with its flag _Yes writes 0 into
                    ' Col2387. In the plain branch a stored 0 is not null, so _Search with _Logged
                    ' still returns that row.
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2387", "ID_Log_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                ' With the flag _Yes and ._Status_TbHHazineSafarTransfer = _StateHokm._None, the
                ' column is written with the _None value. With the flag _No and _None, the stored
                ' status is left untouched.
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer <> _Updated._No Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2394", "Status_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                ' ID_TbPrs has no flag, so a zero person id is never written by _Update.
                If ._ID_TbPrs <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2388", "ID_TbPrs", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' The Set order differs from _Insert only in that ID_TbPrs comes after ID_Log and
                ' Status. The order of assignments does not change the updated row; it only
                ' changes the order of the parameter lists.
                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2389", "DtRegister_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                ' DtRegister and TimeRegister are set only from _info. As in _Insert, the method
                ' supplies no value of its own for them.
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2395", "TimeRegister_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                ' Serial is written here only when nonzero. Its update flag is not consulted,
                ' unlike in _Insert, so _Update cannot store a zero serial.
                If ._Serial_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2396", "Serial_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= _GetString_EncryptByPassPhrase("Col2397", "ID_TbUser_TbHHazineSafarTransfer", _TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If

            Else
                ' Plain branch: same columns and conditions as the encrypted branch, assigned
                ' directly from parameters.
                If ._ID_Mantaghe_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2393=@ID_Mantaghe_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Mantaghe_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_TbHHazineSafarTransfer)
                End If
                If ._ID_TbHHazineSafarTransfer_Transfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2398=@ID_TbHHazineSafarTransfer_Transfer"
                    _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer_Transfer)
                End If
                If ._TahtTakafol_TbHHazineSafarTransfer <> 0 Or ._Update_TahtTakafol_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2399=@TahtTakafol_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TahtTakafol_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TahtTakafol_TbHHazineSafarTransfer)
                End If
                If ._DtEjra_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2390=@DtEjra_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtEjra_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtEjra_TbHHazineSafarTransfer)
                End If
                If ._SumHokm_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokm_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2402=@SumHokm_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokm_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokm_TbHHazineSafarTransfer)
                End If
                If ._NameDestation_TbHHazineSafarTransfer <> String.Empty Or ._Update_NameDestation_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2400=@NameDestation_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@NameDestation_TbHHazineSafarTransfer")
                    ' Same _FixFarsi step as the encrypted branch above.
                    _DB._lstParameterValue.Add(_FixFarsi(._NameDestation_TbHHazineSafarTransfer))
                End If
                If ._Distance_TbHHazineSafarTransfer <> 0 Or ._Update_Distance_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2401=@Distance_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Distance_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Distance_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Misarel_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2405=@SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2404=@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2403=@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
                End If
                If ._Fi_Safar_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_Safar_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2406=@Fi_Safar_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_Safar_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_Safar_TbHHazineSafarTransfer)
                End If
                If ._Fi_AppliancesHome_TbHHazineSafarTransfer <> 0 Or ._Update_Fi_AppliancesHome_TbHHazineSafarTransfer = _Updated._Yes Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2407=@Fi_AppliancesHome_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Fi_AppliancesHome_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Fi_AppliancesHome_TbHHazineSafarTransfer)
                End If
                If ._SnForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2391=@Sn_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Sn_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._SnForm_TbHHazineSafarTransfer)
                End If
                If ._DtForm_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2392=@Dt_Form_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Dt_Form_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtForm_TbHHazineSafarTransfer)
                End If
                ' Same wider <> _No test as in the encrypted branch, so both branches clear or set
                ' the log id under the same rule.
                If ._ID_Log_TbHHazineSafarTransfer <> 0 Or ._Update_ID_Log_TbHHazineSafarTransfer <> _Updated._No Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2387=@ID_Log_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_Log_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_Log_TbHHazineSafarTransfer)
                End If
                If ._Status_TbHHazineSafarTransfer <> _StateHokm._None Or ._Update_Status_TbHHazineSafarTransfer <> _Updated._No Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2394=@Status_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Status_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Status_TbHHazineSafarTransfer)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    ' Worked example: with ._ID_TbHHazineSafarTransfer = 12 and only ._ID_TbPrs =
                    ' 4 set, the plain statement becomes "Update Tb120 Set Col2388=@ID_TbPrs Where
                    ' Col2386=@ID_TbHHazineSafarTransfer". The names are @ID_TbPrs then
                    ' @ID_TbHHazineSafarTransfer, with the values 4 and 12 in that order.
                    _DB._StrSql &= "Col2388=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._DtRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2389=@DtRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@DtRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._DtRegister_TbHHazineSafarTransfer)
                End If
                If ._TimeRegister_TbHHazineSafarTransfer <> String.Empty Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2395=@TimeRegister_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@TimeRegister_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._TimeRegister_TbHHazineSafarTransfer)
                End If
                ' As in the encrypted branch, a zero serial is never written by _Update.
                If ._Serial_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2396=@Serial_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@Serial_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._Serial_TbHHazineSafarTransfer)
                End If
                If ._ID_TbUser_TbHHazineSafarTransfer <> 0 Then
                    If _Comma = True Then _DB._StrSql &= ","
                    _Comma = True
                    _DB._StrSql &= "Col2397=@ID_TbUser_TbHHazineSafarTransfer"
                    _DB._lstParameterName.Add("@ID_TbUser_TbHHazineSafarTransfer")
                    _DB._lstParameterValue.Add(._ID_TbUser_TbHHazineSafarTransfer)
                End If
            End If
            ' With no column to set, nothing is executed and the method returns _Status. _Status
            ' is never assigned, so it is False, and a False result also covers an update with
            ' nothing in it.
            If _Comma = True Then
                ' The row is picked by Col2386, compared without decryption in both branches. Its
                ' parameter is added after all the SET parameters, keeping the name and value
                ' lists in step.
                _DB._StrSql &= " Where Col2386=@ID_TbHHazineSafarTransfer"
                _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
                _DB._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                ' The result is the Boolean from _ExecuteData. A zero key in _info is passed as it
                ' is, so the Where then looks for a row whose Col2386 is 0.
                Return _DB._ExecuteData(_TypeDataBase.None)
            End If
            Return _Status
        End With
    End Function
    ''' <summary>
    ''' _Nserial is matched against Col2386, the row key, and the delete runs on the current
    ''' database (_TypeDataBase.None). With no matching row nothing is deleted, and the Boolean is
    ''' whatever _ExecuteData returns.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _DB As New ClsDataBase
        ' The statement omits FROM, which SQL Server accepts as the same Delete.
        _DB._StrSql = "Delete Tb120"
        ' Col2386 is matched as stored, so the text is the same whichever kind of database is
        ' current.
        _DB._StrSql &= " Where Col2386=@ID_TbHHazineSafarTransfer"
        _DB._lstParameterName.Add("@ID_TbHHazineSafarTransfer")
        ' _Nserial goes into the list under the key's parameter name. A value of 0 is passed as it
        ' is and matches only a row whose key is 0.
        _DB._lstParameterValue.Add(_Nserial)
        Return _DB._ExecuteData(_TypeDataBase.None)
    End Function

    ''' <summary>
    ''' Deletes every Tb120 row in the Transfer database whose person id is not in
    ''' _Nserial. The list is the set of persons to keep: a duplicate id changes nothing, and any
    ''' person left out loses all their rows.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _Nserial As List(Of Long), ByVal _strPath As String) As Boolean
        Dim _DB As New ClsDataBase
        ' No entry is added to the parameter lists in this method. Every id is written into the
        ' text itself, and without the condition below this statement removes every row of Tb120
        ' at the target.
        _DB._StrSql = "Delete Tb120"
        ' Rows whose Col2388 is null give null here. NOT IN yields unknown for a null, so those
        ' rows are kept, not deleted. The column is compared as stored, since _Insert with a
        ' named target writes plain values.
        If _Nserial.Count > 0 Then
        ' Count is read on _Nserial with no IsNothing check, and calling Count on Nothing throws a
        ' NullReferenceException. Callers must pass a list; only an empty list reaches the
        ' no-condition case.
        _DB._StrSql &= " Where Col2388 not in ( "
        ' The loop runs from 0 and writes every id followed by a comma. The text therefore ends in
        ' one extra comma, which the Remove after the loop takes away.
        For i As Integer = 0 To _Nserial.Count - 1
            ' Each id is written as a bare number, as in the plain branch of _Search.
            _DB._StrSql &= _Nserial(i) & ","
        Next
        ' Remove drops the comma left after the last literal, so {12, 57} gives "not in ( 12,57)";
        ' with an empty list no condition is added and every transfer row is deleted.
        _DB._StrSql = _DB._StrSql.Remove(_DB._StrSql.Length - 1, 1) & ")"
        End If
        ' Runs against the Transfer target at _strPath, not against the current database.
        Return _DB._ExecuteData(_TypeDataBase.Transfer, _strPath)
    End Function

End Class
