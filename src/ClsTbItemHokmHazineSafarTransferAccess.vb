''' <summary>
''' Builds the SQL for the travel-expense transfer item table. On network and SQL Express databases
''' values pass through EncryptByPassPhrase and DecryptByPassPhrase; on other databases columns are
''' used as stored. Each statement names its parameters in _lstParameterName and its values in
''' _lstParameterValue, and the two lists must stay in step.
''' </summary>
Public Class ClsTbItemHokmHazineSafarTransferAccess
    ''' <summary>
    ''' Looks up item rows by any combination of non-zero fields, the item ID and a list of header
    ''' IDs. Each row carries Id_Domain from the _Item_CodePardakht_MashmolKosor domain list, or
    ''' NULL.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbItemHokmHazineSafarTransferData.InfoTable,
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _
                            ClsGlobal._TypeDataBase.None,
                            Optional ByVal _StrPath As String = "",
                            Optional ByVal _Lst As List(Of Long) = Nothing) As ClsTbItemHokmHazineSafarTransferData
        ' Each call builds its statement on its own new ClsDataBase. _Search fills _StrSql with
        ' the select and the domain join first, collects the conditions separately in _Where, and
        ' joins the two only after both branches have run.
        Dim _Db As New ClsDataBase
        ' _Where holds only the bare conditions joined by " and ". The " Where " keyword is put in
        ' front of it once, after both branches, and only when _Find is True.
        Dim _Where As String = String.Empty
        ' Every condition that is added sets _Find, including the header list and the item ID test
        ' after the branch. _Find therefore ends True exactly when _Where has text, and it decides
        ' both the " and " joins and whether a WHERE clause is written.
        Dim _Find As Boolean = False
        ' Unlike the other readers, _Search also treats _TypeDataBase.Send as encrypted when the
        ' current database is network or SQL Express.
        If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None Or _
            _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send) _
            And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The select list comes from the decrypting form of _GetSqlCommand. ",Id_Domain" adds
            ' one column from the Domain derived table joined next, so each returned row has the
            ' table's own columns plus that one.
            _Db._StrSql = " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ",Id_Domain" & _
                            " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
            ' The left outer join adds Id_Domain from the _Item_CodePardakht_MashmolKosor domain
            ' list. Items whose code is not in the list are still returned, with Id_Domain NULL.
            With _Db
                ' The join text goes straight after the table name and before any WHERE. This
                ' order works because the conditions are appended to _StrSql only at the very end
                ' of the method.
                ._StrSql &= " left outer join "
                ' Distinct keeps one row per domain ID, so a repeated ID in the domain table
                ' cannot duplicate item rows through the join.
                ._StrSql &= " ( Select Distinct Id_Domain  from "
                ' This parenthesis opens derived table TAB, the union of one-row SELECTs. The
                ' parenthesis opened on the line before wraps the Distinct select, which closes
                ' below as Domain.
                ._StrSql &= " ( "
                ' Every ID from the _Item_CodePardakht_MashmolKosor domain is inlined as its own
                ' SELECT, joined by UNION, to form the list the join reads.
                For Each Row As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                    ' The & operator turns the row's Id_Domain into text, so each ID is written
                    ' into the SQL as the row shows it. With domain IDs 3 and 7 the loop appends "
                    ' Select 3 as Id_Domain UNION  Select 7 as Id_Domain UNION ".
                    ._StrSql &= " Select " & Row("Id_Domain") & " as Id_Domain UNION "
                Next
                ' " UNION " is 7 characters long, and Remove(Length - 7, 7) cuts exactly the last
                ' one the loop added. In the example above the text then ends " Select 7 as
                ' Id_Domain", ready for the closing parentheses.
                ._StrSql = ._StrSql.Remove(._StrSql.Length - " UNION ".Length, " UNION ".Length)
                ' The first parenthesis closes TAB and the second closes the Distinct select. With
                ' the example IDs the join now reads "left outer join ( Select Distinct Id_Domain
                ' from ( Select 3 as Id_Domain UNION Select 7 as Id_Domain ) AS TAB ) as Domain".
                ._StrSql &= " ) AS TAB ) as Domain"
                ' The join compares the decrypted code text with Domain.Id_Domain. The pass phrase
                ' from ClsDataBase._Keys is written into the statement text rather than passed as
                ' a parameter.
                ._StrSql &= " on convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & ClsSystemInfo.cCol2408
                ' These closing parentheses end the convert and DecryptByPassPhrase calls opened
                ' on the line before. The decrypted code text of each item row is therefore what
                ' meets Domain.Id_Domain in the ON clause.
                ._StrSql &= ")) = Domain.Id_Domain"
            End With
            ' Zero, an empty string or False means "no filter" for each field. A search therefore
            ' cannot ask for a stored value of 0 or an empty text.
            If _info._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                ' The payment code is the first field tested, so _Where is still empty here and no
                ' " and " goes before it.
                _Find = True
                ' The helper builds the decrypting condition for cCol2408 against the parameter
                ' named by StrCodePardakht. The value itself is not written into the text; it
                ' travels in the parameter lists filled just below.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2408, _
                                                                   ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ' The name gets its "@" prefix here. This is the same placeholder that the plain
                ' branch writes as "=@" plus the same Str name.
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._CodePardakht_TbItemHokmHazineSafarTransfer)
            End If

            ' The fields are tested in a fixed order, and that order also fixes the order of the
            ' conditions and of the parameter entries. Reordering the blocks changes the SQL text,
            ' but each name still keeps its value at the same index.
            If _info._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                ' _Find marks that a condition already exists, so " and " goes only between
                ' conditions and never before the first.
                If _Find = True Then _Where &= " and "
                _Find = True
                ' The decrypting condition takes the same form as for the code, here on cCol2410
                ' against the FiNew parameter.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2410, _
                                                                   ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._FiNew_TbItemHokmHazineSafarTransfer)
            End If

            If _info._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' The FiOld condition reads cCol2411 in the same decrypting form.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2411, _
                                                                   ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._FiOld_TbItemHokmHazineSafarTransfer)
            End If

            If _info._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' Unlike the fields around it, this call receives the score value itself, together
                ' with "long" and True, and nothing is added to the parameter lists. What the
                ' condition compares with comes entirely from the text the helper returns.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2416, _
                                                                   _info._ScoreNew_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "long", True)
            End If

            If _info._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' ScoreOld is handled like ScoreNew: its value goes into the helper call and the
                ' parameter lists are left unchanged.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2417, _
                                                                   _info._ScoreOld_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "long", True)
            End If

            ' The single header ID filter here uses a parameter, while the header list further
            ' down is written into the text. When both are given, a row must satisfy both.
            If _info._ID_TbHHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True

                ' The condition decrypts cCol2412, the header column, and compares it against the
                ' header parameter.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._ID_TbHHazineSafarTransfer)
            End If

            ' The transfer ID filter reads cCol2414 in the same decrypting form.
            If _info._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True

                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2414, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                _Db._lstParameterValue.Add(_info._ID_TbItemHokmHazineSafarTransfer_Transfer)
            End If

            ' The description must match exactly as given, with no trimming and no _FixFarsi form.
            ' The view and print queries, by contrast, accept either form of the trimmed text.
            If _info._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' The condition decrypts cCol2415 and compares it with the description parameter.
                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                   ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                   ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._Sharh_TbItemHokmHazineSafarTransfer)
            End If

            ' A flag filters when it is True, or when its _Update flag is _Yes. Searching for
            ' False rows needs the _Update flag set, because False alone adds no condition.
            If (_info._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                ' The Boolean itself goes into the value list. A True filter and a forced False
                ' filter therefore produce the same condition text and differ only in that value.
                If _Find = True Then _Where &= " and "
                _Find = True

                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2418, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsGhanon_TbItemHokmHazineSafarTransfer)
            End If

            ' IsOptions follows the same rule as IsGhanon: True, or an _Update flag of _Yes, adds
            ' the cCol2419 condition.
            If (_info._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                If _Find = True Then _Where &= " and "
                _Find = True

                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2419, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsOptions_TbItemHokmHazineSafarTransfer)
            End If

            ' IsMisarel follows the same rule on cCol2420.
            If (_info._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                If _Find = True Then _Where &= " and "
                _Find = True

                _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2420, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsMisarel_TbItemHokmHazineSafarTransfer)
            End If

            ' Nothing and an empty list both add no condition. A non-empty list limits rows to
            ' those headers.
            If IsNothing(_Lst) = False Then
                ' The Count test stops an empty list from producing " in ( " with nothing after
                ' it, because _Lst(0) is read right below.
                If _Lst.Count <> 0 Then
                    _Find = True
                    ' _Where is non-empty exactly when _Find is True, so either test gives the
                    ' same joining.
                    If _Where <> String.Empty Then _Where &= " And "

                    ' The header IDs are Longs, so they are written straight into the IN list as
                    ' numbers without parameters. Example: {5, 9} gives "in ( 5,9)".
                    _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                              ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                              ClsSystemInfo.cCol2412 & ")) in ( " & _Lst(0)

                    ' Ku starts at 1 because element 0 was already written with the opening
                    ' parenthesis. For {5, 9, 12} the loop appends ",9" and ",12", giving " in (
                    ' 5,9,12".
                    For Ku As Integer = 1 To _Lst.Count - 1
                        _Where &= "," & _Lst(Ku)
                    Next

                    ' The closing parenthesis ends the IN list. With a one-element list the loop
                    ' never runs and the text is " in ( 5)".
                    _Where &= ")"
                End If
            End If

        Else

            ' The plain branch builds the same query, with columns read as stored.
            _Db._StrSql = " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ",Id_Domain" & _
                            " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
            ' The Domain derived table is built exactly as in the encrypted branch. Only the ON
            ' comparison below differs.
            With _Db
                ._StrSql &= " left outer join "
                ._StrSql &= " ( Select Distinct Id_Domain  from "
                ._StrSql &= " ( "
                For Each Row As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                    ._StrSql &= " Select " & Row("Id_Domain") & " as Id_Domain UNION "
                Next
                ' This is the same trim of the final " UNION " as in the encrypted branch, with
                ' the same length arithmetic.
                ._StrSql = ._StrSql.Remove(._StrSql.Length - " UNION ".Length, " UNION ".Length)
                ._StrSql &= " ) AS TAB ) as Domain"
                ' In plain databases the code column is compared with Domain.Id_Domain as stored.
                ._StrSql &= " on " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & ClsSystemInfo.cCol2408
                ' The stored code column is compared with Domain.Id_Domain directly, so
                ' ClsDataBase._Keys does not appear anywhere in the plain statement.
                ._StrSql &= " = Domain.Id_Domain"

            End With

            ' In the plain branch each condition is written as "column=@name", and the parameter
            ' lists receive the same name and value pairs as in the encrypted branch.
            If _info._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                _Find = True
                _Where &= ClsSystemInfo.cCol2408 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._CodePardakht_TbItemHokmHazineSafarTransfer)
            End If

            If _info._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' FiNew compares the stored cCol2410 with its parameter.
                _Where &= ClsSystemInfo.cCol2410 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._FiNew_TbItemHokmHazineSafarTransfer)
            End If

            If _info._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2411 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._FiOld_TbItemHokmHazineSafarTransfer)
            End If

            ' Here the score is an ordinary parameter, so the lists gain a name and a value. In
            ' the encrypted branch, by contrast, the score goes into the helper call.
            If _info._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2416 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._ScoreNew_TbItemHokmHazineSafarTransfer)
            End If

            If _info._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' ScoreOld uses its own parameter in the same way as ScoreNew.
                _Where &= ClsSystemInfo.cCol2417 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._ScoreOld_TbItemHokmHazineSafarTransfer)
            End If


            ' The header ID is compared with the stored cCol2412 through its parameter.
            If _info._ID_TbHHazineSafarTransfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2412 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._ID_TbHHazineSafarTransfer)
            End If

            If _info._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2414 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                _Db._lstParameterValue.Add(_info._ID_TbItemHokmHazineSafarTransfer_Transfer)
            End If

            ' As in the encrypted branch, the description is matched exactly and untrimmed.
            If _info._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._Sharh_TbItemHokmHazineSafarTransfer)
            End If

            If (_info._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                If _Find = True Then _Where &= " and "
                _Find = True
                ' The flag is compared as stored with the Boolean parameter value.
                _Where &= ClsSystemInfo.cCol2418 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsGhanon_TbItemHokmHazineSafarTransfer)
            End If

            If (_info._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2419 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsOptions_TbItemHokmHazineSafarTransfer)
            End If

            If (_info._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    _info._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                If _Find = True Then _Where &= " and "
                _Find = True
                _Where &= ClsSystemInfo.cCol2420 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                _Db._lstParameterValue.Add(_info._IsMisarel_TbItemHokmHazineSafarTransfer)
            End If

            If IsNothing(_Lst) = False Then
                If _Lst.Count <> 0 Then
                    ' _Find is set here so that the item ID test after the branch joins with " and
                    ' " when it is present.
                    _Find = True
                    If _Where <> String.Empty Then _Where &= " And "

                    ' The column is qualified with the table name because the domain join is part
                    ' of the same FROM clause.
                    _Where &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                              ClsSystemInfo.cCol2412 & " in ( " & _Lst(0)

                    ' The remaining IDs are joined with commas in the same way as in the encrypted
                    ' branch.
                    For Ku As Integer = 1 To _Lst.Count - 1
                        _Where &= "," & _Lst(Ku)
                    Next

                    ' This parenthesis closes the IN list that was opened together with _Lst(0).
                    _Where &= ")"
                End If
            End If

        End If

        ' cCol2413 is compared without decryption in both branches. The item ID column is stored
        ' plain even where the other columns are encrypted, and _Update and _Delete rely on the
        ' same fact.
        If _info._ID_TbItemHokmHazineSafarTransfer <> 0 Then
            ' _Find carries over from whichever branch ran, so this condition joins whatever that
            ' branch added.
            If _Find = True Then _Where &= " and "
            _Find = True
            ' The placeholder form is the same in both branches because this column is compared as
            ' stored.
            _Where &= ClsSystemInfo.cCol2413 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
            _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
            ' This is the last parameter added by _Search. No ORDER BY is written anywhere in the
            ' statement, so row order is left to SQL Server.
            _Db._lstParameterValue.Add(_info._ID_TbItemHokmHazineSafarTransfer)
        End If
        ' Without any criterion the WHERE clause is omitted and every row of the table is
        ' returned.
        If _Find = True Then _Db._StrSql &= " Where " & _Where
        ' _StrPath and _Var_TypeDataBase are passed on, so the read goes to the database they
        ' select.
        Return _Db._ReadData(New ClsTbItemHokmHazineSafarTransferData, _Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Returns view rows for the grid. Each item row comes with Col_Options from the parameter
    ''' table and Col_Ghanon from the list of codes rated _Calced.
    ''' </summary>
    Public Function _Search_View(ByVal _info As ClsTbItemHokmHazineSafarTransferView.InfoTable,
                                 Optional ByVal _lst As List(Of Long) = Nothing,
                                 Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _
                                 ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") _
                                 As ClsTbItemHokmHazineSafarTransferView

        ' One ClsDataBase collects the whole view statement. The code list and the two joins are
        ' built first as separate text and are appended after the derived item table.
        Dim _Db As New ClsDataBase
        ' _Where holds only the criteria of the derived item table. It is cleared once those
        ' criteria have been written.
        Dim _Where As String = String.Empty
        ' _Str_Options first holds the Tb_Ghanon union list and later the two complete left joins,
        ' so its contents change meaning halfway through the method.
        Dim _Str_Options As String = String.Empty

        ' The fixed Id 0 row means code 0 also gets Col_Ghanon 'True'. It also keeps the union
        ' list non-empty when no domain row passes the check below.
        _Str_Options &= "Select 0 as Id_Domain"
        ' The empty N'' name gives the 0 row a text column in the same place as the domain names
        ' that follow in the union.
        _Str_Options &= ",N'' as Name_Domain"
        ' Col_Ghanon is the text 'True', not a bit value, and every row in this list carries that
        ' same text.
        _Str_Options &= ", 'True' as Col_Ghanon"
        ' Each SELECT in the list is followed by " union ", so the list always ends with one that
        ' the Remove below cuts off.
        _Str_Options &= " union "

        ' Only codes that _Set_CodePardakhtValidForHazineSafar rates _Calced enter Tb_Ghanon.
        ' After the left join, items with any other code get NULL for Col_Ghanon.
        For Each Row As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
            ' A DBNull Id_Domain is treated as 0 before the check.
            Dim Id As ClsGlobal._Type_Proccess_CodePardakht = _
                  ClsGlobal._Set_CodePardakhtValidForHazineSafar(CInt(IIf(IsDBNull(Row("Id_Domain")), 0, Row("Id_Domain"))), False)
            ' Any code that _Set_CodePardakhtValidForHazineSafar rates as something other than
            ' _Calced is skipped here and gets no row in Tb_Ghanon.
            If Id = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                ' The domain ID is written into the statement as a literal, as the IDs are in
                ' _Search.
                _Str_Options += "Select " + Row("Id_Domain") + " as " + "Id_Domain"
                ' Domain names are inlined as N'' literals, so each single quote is doubled to
                ' keep the literal closed.
                _Str_Options += ",N'" + Row("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                _Str_Options &= ", 'True' as Col_Ghanon"
                _Str_Options &= " union "
            End If
        Next
        ' Same trim as in the print query. With L the text length, Remove(L - 7, 6) cuts the final
        ' " union" out of the text, which ends " union ". The leading 0 row guarantees there is a
        ' union to cut.
        _Str_Options = _Str_Options.Remove(_Str_Options.Length - "union ".Length - 1, "union ".Length)

        ' Tb_Options is read from the parameter table with the same encrypted or plain choice as
        ' the items.
        _Db._StrSql = " left outer join "

        ' Only _TypeDataBase.None on a network or SQL Express database uses the decrypting form
        ' here. Any other value, including Send, reads columns as plain.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Every column that _GetSqlCommand lists for the parameter table is read, plus the
            ' constant 'True' as Col_Options. The outer select reads that constant after the join.
            _Db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 'True' as Col_Options From " & ClsSystemInfo.ctbTbParameter
            _Db._StrSql &= " where "
            ' The decrypted type column is compared with _Options, whose value is written into the
            ' text, so only parameter rows of that type form Tb_Options. The pass phrase is again
            ' part of the statement text.
            _Db._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                         ClsSystemInfo.cCol106 & "))=" & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._Options
        Else

            ' The plain form reads the parameter columns as stored.
            _Db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 'True' as Col_Options From " & ClsSystemInfo.ctbTbParameter
            _Db._StrSql &= " where "
            ' The stored cCol106 is compared directly with the same _Options value that the
            ' encrypted form uses.
            _Db._StrSql &= ClsSystemInfo.cCol106 & "=" & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._Options
        End If

        ' Tb_Options holds the parameter rows of type _Options. After the left join, an item whose
        ' code matches Value_TbPara gets Col_Options 'True' and all other items get NULL.
        _Db._StrSql &= " ) as Tb_Options  on "
        ' The left side names the item table and its Str column name. This works because the
        ' derived item table built below is aliased with the item table name and exposes its
        ' columns under the names from _GetSqlCommand.
        _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
        ' Value_TbPara is read from Tb_Options. If several option rows hold the same value, an
        ' item that matches it appears once for each of those rows.
        _Db._StrSql &= "=Tb_Options.Value_TbPara"

        ' Tb_Ghanon joins by code, so each item gets Col_Ghanon 'True' when its code is in the
        ' list, or NULL otherwise.
        _Db._StrSql &= " left outer join "
        ' The finished list becomes derived table Tb_Ghanon. It has no Distinct, so two list rows
        ' with the same Id_Domain would repeat the matching item rows.
        _Db._StrSql &= " ( " & _Str_Options & ") as Tb_Ghanon on "
        _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
        ' The item code is matched against Tb_Ghanon.Id_Domain, so an item with code 0 meets the
        ' fixed 0 row.
        _Db._StrSql &= "=Tb_Ghanon.Id_Domain"

        ' _Str_Options is reused to hold both left joins, which are appended after the derived
        ' item table. The options list itself is not needed again once it is embedded.
        _Str_Options = _Db._StrSql

        ' The outer select lists the view columns. The filtered item rows come from a derived
        ' table that carries the item table's own name, so the joins below can still address it by
        ' that name.
        _Db._StrSql = " Select " &
                      ClsTbItemHokmHazineSafarTransferView._GetSqlCommand() & " From "

        ' With _info lets the criteria below read the fields of the view InfoTable directly.
        With _info
            ' This is the same test as for Tb_Options above, so the items and the parameters are
            ' read in the same form within one statement.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' All criteria go inside the derived table, which is where the columns are still
                ' raw and can be decrypted.
                _Db._StrSql &= "( Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer

                ' The criteria here are tested in a different order from _Search. Each one adds "
                ' and " only when _Where already has text, so any subset of them joins correctly.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2408, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)
                End If


                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    ' IIf returns either " and " or an empty string as an Object, and &= appends
                    ' it as text.
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2418, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                ' The item ID is matched without decryption, as in _Search.
                If ._ID_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2413 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2410, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2414, _
                                                                    ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                    ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2411, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2419, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If
                ' Blank or space-only text adds no condition. The trimmed input must equal the
                ' stored text either as typed or after _FixFarsi. Two parameters carry the two
                ' forms, the second with the "_1" suffix.
                If ._Sharh_TbItemHokmHazineSafarTransfer.Trim <> String.Empty Then

                    ' The two alternatives are wrapped in parentheses so that the " or " cannot
                    ' escape into the surrounding list of " and " conditions.
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= "("
                    ' The first alternative uses the plain Sharh parameter name.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where &= " or "
                    ' The second alternative compares the same column against the "_1" parameter.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where &= ")"
                    ' Parameter names and values are added in pairs in the same order, so each
                    ' name keeps its value at the same index.
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    ' Trim is applied to the value, so leading or trailing spaces in the input
                    ' play no part in the comparison.
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer.Trim)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1")
                    ' _FixFarsi is applied to the text that is already trimmed. When it returns
                    ' the same text, both parameters hold equal values and the OR acts as a single
                    ' test.
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmHazineSafarTransfer.Trim))
                End If
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2416, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2417, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2420, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)
                End If


                If ._ID_TbHHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                ' The user filter exists only in the view and print queries, not in _Search.
                If ._ID_TBUser_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    ' The user condition decrypts cCol2421 and compares it with the user
                    ' parameter.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2421, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TBUser_TbItemHokmHazineSafarTransfer)
                End If

                If IsNothing(_lst) = False Then
                    ' The Count test keeps _lst(0) from being read on an empty list.
                    If _lst.Count <> 0 Then

                        _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)

                        ' The IN list is written into the inner select, where the table name still
                        ' refers to the real item table and its encrypted column.
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                  ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                                  ClsSystemInfo.cCol2412 & ")) in ( " & _lst(0)

                        ' The remaining IDs are appended with commas, as in _Search.
                        For Ku As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(Ku)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' The WHERE applies inside the derived table only. The outer query adds no further
                ' filtering.
                _Db._StrSql &= IIf(_Where <> String.Empty, " where ", String.Empty) & _Where
                ' The derived table takes the item table's name as its alias. The outer select and
                ' both ON clauses address it by that name, so the statement reads "Select <view
                ' columns> From ( Select ... From T where ... ) as T left outer join ... left
                ' outer join ...".
                _Db._StrSql &= ") as " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' _Where is cleared so nothing from the inner criteria leaks into later text.
                _Where = String.Empty

            Else

                ' The plain branch mirrors the criteria above without decryption.
                _Db._StrSql &= "( Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer

                ' The plain branch keeps the same criteria order and the same parameter names and
                ' values. Only the condition text differs.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= ClsSystemInfo.cCol2408 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)
                End If


                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    ' The flag is compared as stored with the Boolean parameter.
                    _Where &= ClsSystemInfo.cCol2418 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If ._ID_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2413 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2410 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2414 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2411 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2419 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If
                If ._Sharh_TbItemHokmHazineSafarTransfer.Trim <> String.Empty Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= "("
                    ' Both alternatives compare the stored description, one against each form of
                    ' the input.
                    _Where &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer
                    _Where &= " or "
                    _Where &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1"
                    _Where &= ")"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer.Trim)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmHazineSafarTransfer.Trim))
                End If
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2416 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2417 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2420 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)
                End If


                If ._ID_TbHHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2412 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                If ._ID_TBUser_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2421 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TBUser_TbItemHokmHazineSafarTransfer)
                End If

                If IsNothing(_lst) = False Then
                    If _lst.Count <> 0 Then

                        _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)

                        ' The header column is qualified by the table name inside the inner
                        ' select, as in the encrypted form.
                        _Where &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                                  ClsSystemInfo.cCol2412 & " in ( " & _lst(0)

                        For Ku As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(Ku)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' An empty _Where adds no WHERE at all, so every item row enters the derived
                ' table.
                _Db._StrSql &= IIf(_Where <> String.Empty, " where ", String.Empty) & _Where
                ' This is the same alias as in the encrypted branch, so the joins held in
                ' _Str_Options fit either branch unchanged.
                _Db._StrSql &= ") as " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' _Where is cleared as in the encrypted branch, and it is not read again in this
                ' method.
                _Where = String.Empty

            End If
        End With
        ' The two left joins are appended after the derived table's alias, so they attach to the
        ' outer FROM clause.
        _Db._StrSql &= _Str_Options

        ' Rows are read into a ClsTbItemHokmHazineSafarTransferView, whose columns include
        ' Col_Options and Col_Ghanon.
        Return _Db._ReadData(New ClsTbItemHokmHazineSafarTransferView, _Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Builds the print rows. Ordinary items appear one by one. Items with any of the five none
    ''' codes are summed per header, and split by code when IsMisarel is False. Every row then gets
    ''' SharhePardakht from the CodePardakht domain names.
    ''' </summary>
    Public Function _Search_View_Print(ByVal _info As ClsTbItemHokmHazineSafarTransferData.InfoTable,
                                       Optional ByVal _lst As List(Of Long) = Nothing,
                                       Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                                       Optional ByVal _StrPath As String = "") As ClsTbItemHokmHazineSafarTransferData

        ' The print statement nests several selects. This one ClsDataBase receives the whole text
        ' and the parameters of the first select.
        Dim _Db As New ClsDataBase
        ' _Where first collects the criteria. It is later reused to hold the whole first SELECT
        ' text, which is pasted into both aggregate parts.
        Dim _Where As String = String.Empty
        ' _Str_Domain holds the outer select and the Domain list. The filtered union is joined
        ' onto it at the end.
        Dim _Str_Domain As String = String.Empty

        ' The outer select takes only the print columns from the joined result. Name_Domain is
        ' renamed SharhePardakht so it matches the data class field.
        _Str_Domain = " Select CodePardakht_TbItemHokmHazineSafarTransfer"
        ' These names are the columns the union exposes through its alias. In a UNION the column
        ' names come from the first SELECT, so each name here must match an alias that
        ' _GetSqlCommand produces.
        _Str_Domain &= ",FiNew_TbItemHokmHazineSafarTransfer"
        _Str_Domain &= ",FiOld_TbItemHokmHazineSafarTransfer"
        _Str_Domain &= ",ScoreNew_TbItemHokmHazineSafarTransfer"
        _Str_Domain &= ",ScoreOld_TbItemHokmHazineSafarTransfer"
        _Str_Domain &= ",ID_TbHHazineSafarTransfer"
        ' IsMisarel is carried through, so rows summed in the second part show 'True' and rows
        ' from the third part show 'False'.
        _Str_Domain &= ",IsMisarel_TbItemHokmHazineSafarTransfer"
        ' Only the name is taken from Domain. The code itself comes from the item side of the
        ' join.
        _Str_Domain &= ",Domain.Name_Domain as SharhePardakht_TbItemHokmHazineSafarTransfer From "

        ' The Domain list opens with Id 0 and an empty name, so the inner join keeps code 0 rows
        ' with a blank description.
        _Str_Domain &= " ( Select 0 as Id_Domain"
        _Str_Domain &= ",N'' as Name_Domain"


        ' This union joins the 0 row to the domain rows from the loop. When there are no domain
        ' rows, the trim below removes this one instead.
        _Str_Domain &= " union "

        ' All CodePardakht domain rows are listed here, unlike the view, which keeps only codes
        ' rated _Calced.
        For Each Row As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
            ' Each domain ID is written into the SELECT as the row shows it.
            _Str_Domain += "Select " + Row("Id_Domain") + " as " + "Id_Domain"
            ' Single quotes in the name are doubled so the N'' literal stays closed. A name
            ' containing ab'c becomes N'ab''c'.
            _Str_Domain += ",N'" + Row("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
            _Str_Domain &= " union "
        Next
        ' The last text appended is " union " (7 characters). Removing 6 characters starting 7
        ' from the end drops " union" and leaves a trailing space. The 0 row is always present, so
        ' the list is never empty when this runs.
        _Str_Domain = _Str_Domain.Remove(_Str_Domain.Length - "union ".Length - 1, "union ".Length)
        ' The closing parenthesis ends the Domain derived table. The inner join and its ON clause
        ' follow after the With block.
        _Str_Domain &= " ) as Domain"

        With _info
            ' In this method only _TypeDataBase.None on a network or SQL Express database takes
            ' the decrypting form.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' The decrypting item select is both the first SELECT of the union and the source
                ' that is pasted into the two aggregate parts.
                _Db._StrSql = " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer

                ' The criteria mirror those of _Search_View, in the same order and with the same
                ' parameter names.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2408, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)
                End If


                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2418, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If ._ID_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2413 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2410, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2414, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2411, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2419, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If
                If ._Sharh_TbItemHokmHazineSafarTransfer.Trim <> String.Empty Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= "("
                    ' The first alternative decrypts cCol2415 and compares it with the trimmed
                    ' input.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where &= " or "
                    ' The second alternative compares it with the _FixFarsi form held in the "_1"
                    ' parameter.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where &= ")"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer.Trim)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmHazineSafarTransfer.Trim))
                End If
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2416, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2417, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2420, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)
                End If


                If ._ID_TbHHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                If ._ID_TbUser_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    ' The user filter decrypts cCol2421, as in the view.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2421, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbUser_TbItemHokmHazineSafarTransfer)
                End If

                If IsNothing(_lst) = False Then
                    If _lst.Count <> 0 Then

                        _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)

                        ' The header list is written into the first SELECT. It therefore reaches
                        ' the aggregate parts as well, through the pasted copies.
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                                  ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                                  ClsSystemInfo.cCol2412 & ")) in ( " & _lst(0)

                        For Ku As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(Ku)
                        Next

                        _Where &= ")"
                    End If
                End If

                ' _CheckWhere remembers whether the first SELECT got a WHERE clause. The aggregate
                ' parts below must then join their extra conditions with " and ", not start a new
                ' WHERE.
                _Db._StrSql &= IIf(_Where <> String.Empty, " where ", String.Empty) & _Where
                ' IIf evaluates both of its arguments, which here are only constants. _CheckWhere
                ' is True exactly when a WHERE was written.
                Dim _CheckWhere As Boolean = IIf(_Where <> String.Empty, True, False)
                ' _Where now holds the whole first SELECT, including its criteria. It is pasted
                ' below as the inner source of both aggregate parts, so all three parts see the
                ' same filtered rows.
                _Where = _Db._StrSql

                ' The none-code test is added only after _Where has captured the first SELECT, so
                ' the pasted copies do not carry the "not in" test.
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                ' The first part lists only rows whose code is outside the five none codes. Rows
                ' with those codes appear only in summed form in the next two parts, so no amount
                ' is counted twice.
                _Db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                               ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & ")) not in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht

                ' The five none codes are written into the text in this order. The same five
                ' appear, in the same order, in each of the three parts.
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                ' This parenthesis ends the not in list, which completes the first part of the
                ' union.
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                ' The second part collapses every none-code row flagged IsMisarel 'True' into one
                ' row per ID_TbHHazineSafarTransfer. That row is labelled with _NoneCodePardakht
                ' whatever none code each source row had.
                _Db._StrSql &= " union "
                ' Each UNION part must return the same number of columns in the same order as the
                ' first SELECT from _GetSqlCommand. Literal columns fill the places that have no
                ' meaning for a summed row.
                _Db._StrSql &= "Select 0 as ID_TbItemHokmHazineSafarTransfer,"
                ' _NoneCodePardakht is written as a constant, so the inner join with Domain looks
                ' up the name of that one code for every summed row of this part.
                _Db._StrSql &= ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht & " as CodePardakht_TbItemHokmHazineSafarTransfer,"
                ' The constant 0 fills the SharhePardakht position. The outer select takes the
                ' name from Domain instead.
                _Db._StrSql &= "0 as SharhePardakht_TbItemHokmHazineSafarTransfer,"
                ' Amounts are stored as text, so NULL is coalesced to '0' before the cast. Fi
                ' values sum as numeric(18,0), so any fraction is rejected by the cast. Score
                ' values sum as numeric(18,11).
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmHazineSafarTransfer,'0')))) as FiNew_TbItemHokmHazineSafarTransfer,"
                ' FiOld is summed the same way as FiNew, with NULL taken as '0'.
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmHazineSafarTransfer,'0')))) as FiOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmHazineSafarTransfer,'0')))) as ScoreNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmHazineSafarTransfer,'0')))) as ScoreOld_TbItemHokmHazineSafarTransfer,"
                ' The header ID is the group key, so it is the only column read from Tab that is
                ' not aggregated.
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                ' Each aggregate part lists fourteen columns. The constants from here on fill
                ' places that cannot come from several summed rows.
                _Db._StrSql &= "0 as ID_TbItemHokmHazineSafarTransfer_Transfer,"
                _Db._StrSql &= "'' as Sharh_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsGhanon_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsOptions_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'True' as IsMisarel_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as Id_TbUser_TbItemHokmHazineSafarTransfer"
                ' The inner SELECT keeps the column names produced by _GetSqlCommand. That lets
                ' the outer SUM and GROUP BY refer to the Str names directly.
                _Db._StrSql &= " from ( "
                ' The pasted first SELECT brings its own criteria and placeholders. The same @
                ' names now occur more than once in the statement, while each is listed only once
                ' in the parameter lists.
                _Db._StrSql &= _Where
                ' If the pasted SELECT already has a WHERE, the extra test joins with " and ";
                ' otherwise the extra test starts a WHERE.
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                ' This test keeps only the none codes, the opposite of the "not in" test on the
                ' first part.
                _Db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                               ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & "))  in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht

                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                ' Only IsMisarel rows whose decrypted text is exactly N'True' are summed here.
                ' The third part takes N'False', so a row with any other text falls out of both.
                _Db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                               ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2420 & "))  = N'True' "
                ' The inner select is named Tab, and the SUM and GROUP BY read their columns from
                ' it.
                _Db._StrSql &= ") as Tab "
                ' The group key is the header ID alone, so a single row per header is produced for
                ' all five none codes together.
                _Db._StrSql &= "Group by "
                ' Grouping by the header alone yields one summed row per header for this part.
                _Db._StrSql &= "ID_TbHHazineSafarTransfer"

                ' The third part sums the remaining none-code rows (IsMisarel 'False') per header
                ' and per code. Each none code then keeps its own line instead of being merged.
                _Db._StrSql &= " union "
                ' This part has the same column order and constants as the second part, except
                ' that the code comes from the rows and IsMisarel is 'False'.
                _Db._StrSql &= "Select 0 as ID_TbItemHokmHazineSafarTransfer,"
                ' The real code can be read from Tab here because it is also a group key below.
                _Db._StrSql &= "CodePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as SharhePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmHazineSafarTransfer,'0')))) as FiNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmHazineSafarTransfer,'0')))) as FiOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmHazineSafarTransfer,'0')))) as ScoreNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmHazineSafarTransfer,'0')))) as ScoreOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                _Db._StrSql &= "0 as ID_TbItemHokmHazineSafarTransfer_Transfer,"
                _Db._StrSql &= "'' as Sharh_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsGhanon_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsOptions_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsMisarel_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as Id_TbUser_TbItemHokmHazineSafarTransfer"
                _Db._StrSql &= " from ( "
                ' The first SELECT is pasted a second time, so the third part sees the same
                ' filtered rows as the other two.
                _Db._StrSql &= _Where
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                _Db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                               ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & "))  in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                ' Only rows whose decrypted IsMisarel text is exactly N'False' are summed in this
                ' part.
                _Db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _
                               ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2420 & "))  = N'False' "
                _Db._StrSql &= ") as Tab "
                ' Grouping by code as well as header is what separates this part from the
                ' IsMisarel 'True' part above.
                _Db._StrSql &= "Group by "
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                ' With the code as a second group key, each none code present under a header gives
                ' its own summed row.
                _Db._StrSql &= "CodePardakht_TbItemHokmHazineSafarTransfer"

                ' UNION, not UNION ALL, is used between the parts. Two fully identical output rows
                ' collapse into one.
                _Db._StrSql &= ") as " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' _Where's copy of the first SELECT is no longer needed once both aggregate parts
                ' contain it.
                _Where = String.Empty

            Else

                ' In this branch the plain item select starts the union.
                _Db._StrSql &= " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer

                ' The criteria, their order and their parameters match the encrypted branch. Only
                ' the column tests are written against the stored columns.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= ClsSystemInfo.cCol2408 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)
                End If


                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2418 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If ._ID_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2413 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2410 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2414 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2411 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2419 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If
                If ._Sharh_TbItemHokmHazineSafarTransfer.Trim <> String.Empty Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= "("
                    _Where &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer
                    _Where &= " or "
                    _Where &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1"
                    _Where &= ")"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer.Trim)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer & "_1")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmHazineSafarTransfer.Trim))
                End If
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2416 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2417 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ScoreOld_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2420 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)
                End If


                If ._ID_TbHHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2412 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                If ._ID_TbUser_TbItemHokmHazineSafarTransfer <> 0 Then

                    _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)
                    _Where &= ClsSystemInfo.cCol2421 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TBUser_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbUser_TbItemHokmHazineSafarTransfer)
                End If

                If IsNothing(_lst) = False Then
                    If _lst.Count <> 0 Then

                        _Where &= IIf(_Where <> String.Empty, " and ", String.Empty)

                        ' The header list is qualified by the item table name, as in the encrypted
                        ' branch.
                        _Where &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                                     ClsSystemInfo.cCol2412 & " in ( " & _lst(0)


                        For Ku As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(Ku)
                        Next

                        _Where &= ")"
                    End If
                End If


                ' The plain branch builds the same three-part union as above, with columns
                ' compared as stored instead of decrypted.
                _Db._StrSql &= IIf(_Where <> String.Empty, " where ", String.Empty) & _Where
                ' _CheckWhere plays the same role as in the encrypted branch: it chooses between "
                ' and " and " where " for the extra tests.
                Dim _CheckWhere As Boolean = IIf(_Where <> String.Empty, True, False)
                ' The first plain SELECT, with its criteria, is kept for pasting, as in the
                ' encrypted branch.
                _Where = _Db._StrSql

                ' The not in test is appended after the copy was taken, so it stays on the first
                ' part only.
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                ' The table-qualified code column keeps the none-code test on the item table
                ' inside the derived source.
                _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & " not in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht

                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                ' This parenthesis ends the not in list of the first plain part.
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                _Db._StrSql &= " union "
                ' The second plain part matches the encrypted one column for column, so the union
                ' has the same shape in both branches.
                _Db._StrSql &= "Select 0 as ID_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht & " as CodePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as SharhePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmHazineSafarTransfer,'0')))) as FiNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmHazineSafarTransfer,'0')))) as FiOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmHazineSafarTransfer,'0')))) as ScoreNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmHazineSafarTransfer,'0')))) as ScoreOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                _Db._StrSql &= "0 as ID_TbItemHokmHazineSafarTransfer_Transfer,"
                _Db._StrSql &= "'' as Sharh_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsGhanon_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsOptions_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'True' as IsMisarel_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as Id_TbUser_TbItemHokmHazineSafarTransfer"
                _Db._StrSql &= " from ( "
                ' The pasted plain SELECT carries the same placeholders as the first part.
                _Db._StrSql &= _Where
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                ' The none-code test compares the stored code column.
                _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & "  in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht

                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                ' IsMisarel is compared with the literal N'True', so plain databases must store
                ' the flag as that text for the row to be summed here.
                _Db._StrSql &= " and " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                              ClsSystemInfo.cCol2420 & "  = N'True' "
                _Db._StrSql &= ") as Tab "
                _Db._StrSql &= "Group by "
                ' Grouping by the header alone gives one row per header, as in the encrypted
                ' branch.
                _Db._StrSql &= "ID_TbHHazineSafarTransfer"

                ' The third plain part groups by header and code, as in the encrypted branch.
                _Db._StrSql &= " union "
                _Db._StrSql &= "Select 0 as ID_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "CodePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as SharhePardakht_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmHazineSafarTransfer,'0')))) as FiNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmHazineSafarTransfer,'0')))) as FiOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmHazineSafarTransfer,'0')))) as ScoreNew_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmHazineSafarTransfer,'0')))) as ScoreOld_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                _Db._StrSql &= "0 as ID_TbItemHokmHazineSafarTransfer_Transfer,"
                _Db._StrSql &= "'' as Sharh_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsGhanon_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsOptions_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "'False' as IsMisarel_TbItemHokmHazineSafarTransfer,"
                _Db._StrSql &= "0 as Id_TbUser_TbItemHokmHazineSafarTransfer"
                _Db._StrSql &= " from ( "
                _Db._StrSql &= _Where
                _Db._StrSql &= IIf(_CheckWhere = True, " and ", " where ")
                _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                               ClsSystemInfo.cCol2408 & "  in ( " &
                               ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakht
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutCardex
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadInFactor
                _Db._StrSql &= "," & ClsParameter._Type_Proccess_Mali_TbHazineSafarTransfer._NoneCodePardakhtMostamadOutFactor & ")"

                ' The stored IsMisarel is compared with the literal N'False'. A value stored in
                ' any other form is left out of both aggregate parts.
                _Db._StrSql &= " and " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & _
                              ClsSystemInfo.cCol2420 & "= N'False' "
                _Db._StrSql &= ") as Tab "
                _Db._StrSql &= "Group by "
                _Db._StrSql &= "ID_TbHHazineSafarTransfer,"
                ' These are the same two group keys as in the encrypted third part.
                _Db._StrSql &= "CodePardakht_TbItemHokmHazineSafarTransfer"

                _Db._StrSql &= ") as " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' _Where is cleared here as in the encrypted branch.
                _Where = String.Empty

            End If
        End With
        ' The inner join on Domain keeps only rows whose code is 0 or appears in the CodePardakht
        ' domain list. Rows with any other code are dropped from the print. SharhePardakht comes
        ' from the matching Name_Domain.
        _Db._StrSql = _Str_Domain & " inner join (" & _Db._StrSql & " on "
        ' The ON clause reads the code through the union's alias, the item table name, using the
        ' Str column name from the first SELECT.
        _Db._StrSql &= ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & "." & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
        ' Domain.Id_Domain is compared with the code of every union row, including the constant
        ' none code of the second part. No ORDER BY is added, so the order of printed rows is left
        ' to SQL Server.
        _Db._StrSql &= "=Domain.Id_Domain"
        ' The result fills a ClsTbItemHokmHazineSafarTransferData, not the view class.
        ' SharhePardakht is the only extra column, and it comes from the domain join.
        Return _Db._ReadData(New ClsTbItemHokmHazineSafarTransferData, _Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Inserts one item row containing only the fields that are set. Fields left at zero or empty
    ''' are not named in the column list, so they get the column defaults.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbItemHokmHazineSafarTransferData.InfoTable,
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _
                            ClsGlobal._TypeDataBase.None,
                            Optional ByVal _StrPath As String = "") As Long
        ' The insert text starts as "Insert Into table ( ", and a column list and a value list are
        ' then built in parallel.
        Dim _Db As New ClsDataBase
        _Db._StrSql = "Insert Into " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & " ( "
        ' _QList holds the column names and _QValue the matching value expressions. The two are
        ' joined only at the end.
        Dim _QList As String = String.Empty
        Dim _QValue As String = String.Empty
        ' _Add records whether any column has been added. It controls the commas and whether a
        ' VALUES part is written at all.
        Dim _Add As Boolean = False

        With _info
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The first column found is assigned, not appended. Later columns add a comma
                ' first when _Add is already True.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                    ' CodePardakht is the first field tested, so whenever it is set it is the
                    ' first column.
                    _Add = True
                    ' _QList and _QValue grow in step, so the nth column name lines up with the
                    ' nth value expression.
                    _QList = ClsSystemInfo.cCol2408
                    ' The encrypted value expression comes from _GetString_EncryptByPassPhrase,
                    ' given the parameter name twice and the _Insert_Value kind. The raw value
                    ' travels in the parameter lists.
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                        ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                    ' The comma goes into both lists at once, which keeps column and value
                    ' positions aligned.
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2410
                    ' FiNew is encrypted in the same way as the code.
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)
                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2411
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)

                End If

                ' A score is written when it is non-zero or when its _Update flag is _Yes. That
                ' flag is the only way to store an explicit zero, because zero alone means "not
                ' set".
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Or _
                   ._Update_ScoreNew_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2416
                    ' The score is sent as text and stored encrypted as nvarchar. CStr formats
                    ' with the current culture. Where that culture writes '/' as the decimal
                    ' separator, REPLACE turns it back into '.' so later numeric conversions can
                    ' parse it.
                    _QValue &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer & ",'/','.')))"
                    ' The name is added before the value is chosen. Exactly one of the two
                    ' branches below adds a value, so the name and value stay paired.
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)

                    ' CStr on a Double switches to exponent notation for very small values, and
                    ' that text would not convert in SQL. This branch writes the value out as a
                    ' plain decimal. Example: 0.000015 gives CStr "1.5E-05". Split("E") gives
                    ' "1.5" and "-05". The loop appends 5 - 1 = 4 zeros to "0.", giving "0.0000".
                    ' The mantissa without its dot, "15", is then appended, giving "0.000015". The
                    ' expansion is written for a negative exponent and an unsigned mantissa.
                    If Not CStr(._ScoreNew_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        ' Without an exponent, the CStr text is sent as it is. A '/' separator in
                        ' it is turned into '.' by the SQL REPLACE in the value expression.
                        _Db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmHazineSafarTransfer))
                    Else

                        ' The expanded text always starts with "0.", so this form is written for a
                        ' value below 1 with a negative exponent.
                        Dim _ScoreNew As String = "0."
                        ' Split("E")(1) is the exponent text, such as "-05". Multiplying it by -1
                        ' converts it implicitly to a positive count, and the loop adds one zero
                        ' fewer than that count. The mantissa's first digit supplies the last
                        ' place.
                        For Ku As Integer = 1 To (._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            ' With the exponent "-07" the loop runs 6 times.
                            _ScoreNew &= "0"
                        Next

                        ' The mantissa's dot is removed so its digits follow the leading zeros
                        ' directly. ToLower only affects letters and leaves digits unchanged.
                        _ScoreNew &= ._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ' Example: 2.5E-07 gives "0." plus six zeros and then "25", which is
                        ' "0.00000025". The '/' removal likewise turns a mantissa written "2/5"
                        ' into "25".
                        _Db._lstParameterValue.Add(_ScoreNew)
                    End If

                End If

                ' ScoreOld follows the same rule as ScoreNew: it is written when non-zero or when
                ' its _Update flag is _Yes.
                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Or _
                   ._Update_ScoreOld_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2417
                    ' The SQL side is the same as for ScoreNew: the text is taken, the separator
                    ' is fixed, and the result is encrypted.
                    _QValue &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer & ",'/','.')))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)

                    If Not CStr(._ScoreOld_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreOld As String = "0."
                        ' This is the same expansion as for ScoreNew. For 1.25E-05 the loop adds
                        ' four zeros after "0.", and then "125" follows, giving "0.0000125".
                        For Ku As Integer = 1 To (._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreOld &= "0"
                        Next

                        _ScoreOld &= ._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _Db._lstParameterValue.Add(_ScoreOld)
                    End If
                End If

                ' The header ID links the item to its header and is written only when it is
                ' non-zero.
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2412
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If


                ' The transfer ID is written only when it is non-zero.
                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2414
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                ' An empty description is left out of the insert. Insert has no _Update flag for
                ' the text.
                If ._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2415
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    ' The description is stored exactly as given, without trimming or _FixFarsi.
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer)

                End If

                ' Flags are written when True or when their _Update flag is _Yes. Only the flag
                ' makes an explicit False get stored.
                If ._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2418
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    ' The Boolean itself is passed as the parameter value.
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)


                End If

                If ._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2419
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)


                End If

                If ._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2420
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                         ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                         ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)


                End If

            Else
                ' The plain branch serves every type other than None on network or SQL Express,
                ' including Send and local targets.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                    ' In the plain branch the values go in as bare placeholders. Only the scores
                    ' get a conversion on the SQL side.
                    _Add = True
                    _QList = ClsSystemInfo.cCol2408
                    ' The placeholder name matches the parameter name added just below.
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2410
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2411
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)

                End If

                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2416
                    ' In plain databases the score column is numeric(18,11), so the text is
                    ' converted on the way in. The score condition here has no _Update flag, so a
                    ' zero score is never inserted in this branch.
                    _QValue &= " convert(numeric(18,11),REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer & ",'/','.'))"
                    ' The score name is added before its value, as in the encrypted branch.
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)

                    ' The text is prepared the same way as in the encrypted branch, here for a
                    ' numeric conversion instead of encryption.
                    If Not CStr(._ScoreNew_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreNew As String = "0."
                        For Ku As Integer = 1 To (._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreNew &= "0"
                        Next

                        _ScoreNew &= ._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _Db._lstParameterValue.Add(_ScoreNew)
                    End If


                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2417
                    _QValue &= " convert(numeric(18,11),REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer & ",'/','.'))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)

                    If Not CStr(._ScoreOld_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreOld As String = "0."
                        For Ku As Integer = 1 To (._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreOld &= "0"
                        Next

                        _ScoreOld &= ._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _Db._lstParameterValue.Add(_ScoreOld)
                    End If

                End If

                ' The header ID is a plain placeholder here.
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2412
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2414
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If ._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Then
                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2415
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer)

                End If

                If ._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2418
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If ._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2419
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If

                If ._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes Then

                    If _Add = True Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _Add = True
                    _QList &= ClsSystemInfo.cCol2420
                    _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)

                End If

                ' Only Send inserts the item ID itself, so a sent row keeps the ID it had at the
                ' source. Other targets leave the ID column out.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    ' A zero ID is left out even under Send, so the ID column is then not named.
                    If ._ID_TbItemHokmHazineSafarTransfer <> 0 Then
                        If _Add = True Then
                            _QList &= ","
                            _QValue &= ","
                        End If
                        _Add = True
                        _QList &= ClsSystemInfo.cCol2413
                        _QValue &= "@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                        _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                        _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)

                    End If
                End If
            End If
        End With

        ' The VALUES part is added only when at least one column was set.
        If _Add = True Then
            ' With no column set, _StrSql stays at "Insert Into table ( " and is passed on as it
            ' is.
            _Db._StrSql &= _QList & " ) Values ( " & _QValue & ")"
        End If

        ' _InsertData gets _Var_TypeDataBase and _StrPath, so the row goes to the database they
        ' select.
        Return _Db._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Copies every item row of header _Nserial_Select into new rows that belong to header
    ''' _Nserial_Insert. All other columns are taken over exactly as stored.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long,
                                Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _
                                ClsGlobal._TypeDataBase.None,
                                Optional ByVal _StrPath As String = "", _
                                Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        ' One ClsDataBase holds the whole INSERT ... SELECT statement.
        Dim _Db As New ClsDataBase
        _Db._StrSql = "Insert Into " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & " ( "

        With _Db
            ' The header column is cut out of the insert list and appended last, so the final
            ' SELECT value feeds it. Replace is case-sensitive and runs before ToLower, so the
            ' list must contain ",Col2412" in exactly that form.
            ._StrSql &= ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2412", "").ToLower & ",Col2412 )"
            ' The SELECT list is built from the same header list in the same order as the INSERT
            ' list. Both lists must stay identical for values to land in the right columns.
            ._StrSql &= " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2412", "").ToLower & ","
            ' Here the encrypted or plain choice depends on the current database alone.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Stored bytes of the copied columns are reused unchanged, so they decrypt with
                ' the same pass phrase. Only the new header ID is encrypted here, once for every
                ' copied row.
                ._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' -1 omits the WHERE clause, so every row in the table is copied under the new
                ' header.
                If _Nserial_Select <> -1 Then
                    ' The source rows are found by their decrypted header ID through a parameter,
                    ' while the new header ID is written into the text.
                    ._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    ' The source header is the only parameter of this statement.
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            Else
                ' In plain databases the new header ID is inlined as a number.
                ._StrSql &= _Nserial_Insert & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                ' -1 is the only value that skips the filter. Any other value, including 0, is
                ' used as a filter.
                If _Nserial_Select <> -1 Then
                    ._StrSql &= " where " & ClsSystemInfo.cCol2412 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                    ._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    ' The source header is again the only parameter.
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            End If

            ' The insert runs with _TypeDataBase.None and an empty path.
            Return ._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)
        End With

    End Function

    ''' <summary>
    ''' Works like _Insert_All, but the source rows are those whose header appears in cCol2386 of
    ''' the BedehiKosor rows whose cCol845 equals _Nserial_Select.
    ''' </summary>
    Public Function _Insert_All_For_BedehiKosor(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long,
                                Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _
                                ClsGlobal._TypeDataBase.None,
                                Optional ByVal _StrPath As String = "", _
                                Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _Db As New ClsDataBase
        _Db._StrSql = "Insert Into " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & " ( "

        With _Db
            ' The column list and the select list are built exactly as in _Insert_All, with
            ' Col2412 moved to the end to receive the new header.
            ._StrSql &= ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2412", "").ToLower & ",Col2412 )"
            ._StrSql &= " Select " & ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2412", "").ToLower & ","
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The new header ID is encrypted once inside the select, so every copied row gets
                ' the same encrypted value.
                ._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                If _Nserial_Select <> -1 Then
                    ' The subquery may return several header IDs. Rows of all of them are copied
                    ' under the one new header.
                    ._StrSql &= " where " & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsSystemInfo.cCol2412 & ")) in ( "
                    ' The subquery reads cCol2386 of the BedehiKosor table.
                    ._StrSql &= " Select " & ClsSystemInfo.cCol2386 & " From " & ClsSystemInfo.ctbTbBedehiKosor
                    ' The BedehiKosor rows are chosen by their decrypted cCol845, through the
                    ' StrID_TbHBedehiKosor parameter.
                    ._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol845, ClsTbBedehiKosorData.StrID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' This parenthesis closes the IN subquery, so it wraps the BedehiKosor select
                    ' and its condition.
                    ._StrSql &= " ) "
                    ._lstParameterName.Add("@" & ClsTbBedehiKosorData.StrID_TbHBedehiKosor)
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            Else
                ._StrSql &= _Nserial_Insert & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
                If _Nserial_Select <> -1 Then
                    ' -1 again drops the filter and copies the whole table.
                    ._StrSql &= " where " & ClsSystemInfo.cCol2412 & " in ( "
                    ._StrSql &= " Select " & ClsSystemInfo.cCol2386 & " From " & ClsSystemInfo.ctbTbBedehiKosor
                    ' The plain subquery compares the stored cCol845 with the same parameter.
                    ._StrSql &= " where " & ClsSystemInfo.cCol845 & "=@" & ClsTbBedehiKosorData.StrID_TbHBedehiKosor
                    ._StrSql &= " ) "
                    ._lstParameterName.Add("@" & ClsTbBedehiKosorData.StrID_TbHBedehiKosor)
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            End If

            ' As in _Insert_All, the statement runs against _TypeDataBase.None with an empty path.
            Return ._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)
        End With

    End Function

    ''' <summary>
    ''' Inserts copies of rows chosen by the WHERE below. The _Copy column list is taken over as
    ''' stored, and the header and transfer columns receive the values in _info when they are
    ''' non-zero.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbItemHokmHazineSafarTransferData.InfoTable,
                           Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                           Optional ByVal _StrPath As String = "") As Long
        Dim _Db As New ClsDataBase
        ' Column list and value list start from the same _Copy command, so the columns copied from
        ' the source line up on both sides.
        Dim _QList As String = ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        ' _QValue starts with the same column names, so in the SELECT each copied column reads the
        ' source row's stored value, encrypted bytes included.
        Dim _QValue As String = ClsTbItemHokmHazineSafarTransferData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        ' _Where receives the single source filter in either branch.
        Dim _Where As String = String.Empty
        With _info
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' A header or transfer column is added only for a non-zero value. With zero it is
                ' not named at all, so it is neither copied nor replaced.
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    ' The comma is added only when the _Copy list is non-empty, so the new column
                    ' follows the copied ones without a leading comma.
                    If _QList <> String.Empty Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    ' The header column joins the insert list only here.
                    _QList &= ClsSystemInfo.cCol2412
                    ' The new header value is encrypted on the SQL side from its parameter, so
                    ' every copied row gets the same value.
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                              ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                ' The transfer column is added in the same way as the header column.
                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _QList <> String.Empty Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _QList &= ClsSystemInfo.cCol2414
                    _QValue &= ClsGlobal._GetString_EncryptByPassPhrase(ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                        ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                        ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                ' The source rows are matched by cCol2412 against the
                ' @ID_TbItemHokmHazineSafarTransfer parameter. That parameter's value is added
                ' after the branch, so both branches share it.
                _Where = " where " & ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, _
                                                                              ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer, _
                                                                              ClsGlobal._TypeItem._Select_Condition, False, "", False)

            Else
                ' The plain branch adds the same columns, but writes their values into the text.
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _QList <> String.Empty Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _QList &= ClsSystemInfo.cCol2412
                    ' In plain databases the new header and transfer IDs are inlined as numbers,
                    ' and only the source filter uses a parameter.
                    _QValue &= ._ID_TbHHazineSafarTransfer

                End If

                ' The transfer ID is written into the text as a number in the plain branch.
                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _QList <> String.Empty Then
                        _QList &= ","
                        _QValue &= ","
                    End If
                    _QList &= ClsSystemInfo.cCol2414
                    _QValue &= ._ID_TbItemHokmHazineSafarTransfer_Transfer
                End If

                ' The source rows are matched on the stored cCol2412.
                _Where = " where " & ClsSystemInfo.cCol2412 & _
                          "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer

            End If

        End With

        ' The INSERT names the copied columns, followed by any header and transfer columns chosen
        ' above.
        _Db._StrSql = "Insert Into " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & " ( " & _QList & ")"
        With _Db
            ' The SELECT reads from the same table it inserts into, giving one new row per
            ' matching source row.
            ._StrSql &= "Select " & _QValue & " From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
            ._StrSql &= _Where
            ' This parameter is added last in both branches, after any header and transfer
            ' parameters, so it follows them in the list.
            ._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
            ' This value is the item ID field of _info, which the WHERE compares with the header
            ' column cCol2412.
            ._lstParameterValue.Add(_info._ID_TbItemHokmHazineSafarTransfer)
        End With
        ' _InsertData receives the caller's target and path, whereas _Insert_All always uses None
        ' and an empty path.
        Return _Db._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Sets only the fields that are non-zero, non-empty or flagged in their _Update field, on the
    ''' row with the given item ID. The current database alone decides between encrypted and plain
    ''' columns.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbItemHokmHazineSafarTransferData.InfoTable) As Boolean

        Dim _Db As New ClsDataBase
        ' The SET items are appended directly to _StrSql, with a comma before each item after the
        ' first.
        _Db._StrSql = "Update " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer & " Set "

        ' _Add marks whether any SET item was written, and it decides whether the WHERE is added
        ' and the statement runs.
        Dim _Add As Boolean = False
        With _info
            ' _Update has no _TypeDataBase argument, so it always writes to the current database.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The code is tested first, so no comma is needed before it.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Add = True
                    ' The SET item for cCol2408 comes from _GetString_EncryptByPassPhrase in its
                    ' _Update_Value form. The value travels as a parameter.
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2408, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2410, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2411, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)

                End If

                ' In this method any _Update flag other than _No forces the score into the SET
                ' list. A zero score can then overwrite a stored value.
                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Or _
                    ._Update_ScoreNew_TbItemHokmHazineSafarTransfer <> ClsGlobal._Updated._No Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    ' The score's SET item is written out here in full, with the same text,
                    ' separator fix and encryption as in _Insert.
                    _Db._StrSql &= ClsSystemInfo.cCol2416 & "=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer & ",'/','.')))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)

                    If Not CStr(._ScoreNew_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreNew As String = "0."
                        For Ku As Integer = 1 To (._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreNew &= "0"
                        Next

                        _ScoreNew &= ._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower

                        ' The expanded text stands in for the exponent form, as in _Insert.
                        _Db._lstParameterValue.Add(_ScoreNew)
                    End If


                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Or _
                    ._Update_ScoreOld_TbItemHokmHazineSafarTransfer <> ClsGlobal._Updated._No Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsSystemInfo.cCol2417 & "=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer & ",'/','.')))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)

                    If Not CStr(._ScoreOld_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreOld As String = "0."
                        For Ku As Integer = 1 To (._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreOld &= "0"
                        Next

                        _ScoreOld &= ._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower

                        _Db._lstParameterValue.Add(_ScoreOld)
                    End If

                End If

                ' A header ID of 0 leaves the header unchanged, because there is no _Update flag
                ' for it.
                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2412, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                ' The same rule applies to the transfer ID: zero leaves it unchanged.
                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2414, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                ' Text can be cleared by setting its _Update flag to _Yes. An empty string is then
                ' written instead of skipped.
                If (._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Or _
                    ._Update_Sharh_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                    ' The comma is written only when a SET item comes before this one.
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    ' The encrypted SET item for the description follows the same pattern as the
                    ' code.
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2415, _
                                                                            ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer, _
                                                                            ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2418, _
                                                                           ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer, _
                                                                           ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2419, _
                                                                           ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer, _
                                                                           ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                 ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase(ClsSystemInfo.cCol2420, _
                                                                           ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer, _
                                                                           ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)

                End If

            Else

                ' The plain SET items use the "column=@name" form.
                If ._CodePardakht_TbItemHokmHazineSafarTransfer <> 0 Then
                    _Add = True
                    _Db._StrSql &= ClsSystemInfo.cCol2408 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrCodePardakht_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._CodePardakht_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiNew_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    _Db._StrSql &= ClsSystemInfo.cCol2410 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiNew_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiNew_TbItemHokmHazineSafarTransfer)

                End If

                If ._FiOld_TbItemHokmHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    _Db._StrSql &= ClsSystemInfo.cCol2411 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrFiOld_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._FiOld_TbItemHokmHazineSafarTransfer)

                End If

                If ._ScoreNew_TbItemHokmHazineSafarTransfer <> 0 Or _
                   ._Update_ScoreNew_TbItemHokmHazineSafarTransfer <> ClsGlobal._Updated._No Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    ' In plain databases the score is converted to numeric(18,11) on the way in,
                    ' as in _Insert.
                    _Db._StrSql &= ClsSystemInfo.cCol2416 & "=CONVERT(numeric(18,11),REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer & ",'/','.'))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreNew_TbItemHokmHazineSafarTransfer)

                    If Not CStr(._ScoreNew_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreNew As String = "0."
                        For Ku As Integer = 1 To (._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreNew &= "0"
                        Next

                        _ScoreNew &= ._ScoreNew_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _Db._lstParameterValue.Add(_ScoreNew)
                    End If

                End If

                If ._ScoreOld_TbItemHokmHazineSafarTransfer <> 0 Or _
                   ._Update_ScoreOld_TbItemHokmHazineSafarTransfer <> ClsGlobal._Updated._No Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsSystemInfo.cCol2417 & "=CONVERT(numeric(18,11),REPLACE(@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer & ",'/','.'))"
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrScoreOld_TbItemHokmHazineSafarTransfer)
                    If Not CStr(._ScoreOld_TbItemHokmHazineSafarTransfer).Contains("E") Then
                        _Db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmHazineSafarTransfer))
                    Else

                        Dim _ScoreOld As String = "0."
                        For Ku As Integer = 1 To (._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(1) * -1) - 1
                            _ScoreOld &= "0"
                        Next

                        _ScoreOld &= ._ScoreOld_TbItemHokmHazineSafarTransfer.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _Db._lstParameterValue.Add(_ScoreOld)
                    End If

                End If

                If ._ID_TbHHazineSafarTransfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    ' The header ID is set as stored through its parameter.
                    _Db._StrSql &= ClsSystemInfo.cCol2412 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._ID_TbHHazineSafarTransfer)
                End If

                If ._ID_TbItemHokmHazineSafarTransfer_Transfer <> 0 Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    _Db._StrSql &= ClsSystemInfo.cCol2414 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer_Transfer)
                    _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer_Transfer)
                End If

                If (._Sharh_TbItemHokmHazineSafarTransfer <> String.Empty Or _
                    ._Update_Sharh_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then
                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    _Db._StrSql &= ClsSystemInfo.cCol2415 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrSharh_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._Sharh_TbItemHokmHazineSafarTransfer)
                End If

                If (._IsGhanon_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True

                    _Db._StrSql &= ClsSystemInfo.cCol2418 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsGhanon_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsGhanon_TbItemHokmHazineSafarTransfer)

                End If

                If (._IsOptions_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsSystemInfo.cCol2419 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsOptions_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsOptions_TbItemHokmHazineSafarTransfer)

                End If

                If (._IsMisarel_TbItemHokmHazineSafarTransfer Or _
                    ._Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._Yes) Then

                    If _Add = True Then
                        _Db._StrSql &= ","
                    End If
                    _Add = True
                    _Db._StrSql &= ClsSystemInfo.cCol2420 & "=@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer
                    _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrIsMisarel_TbItemHokmHazineSafarTransfer)
                    _Db._lstParameterValue.Add(._IsMisarel_TbItemHokmHazineSafarTransfer)

                End If

            End If

            ' The WHERE on the plain item ID column is added only when something is being set.
            If _Add = True Then
                ' The item ID is compared with the stored cCol2413 in both branches. Its parameter
                ' is added after all the SET parameters.
                _Db._StrSql &= " Where " & ClsSystemInfo.cCol2413 & _
                               "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
                _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
                ' The ID value is not checked here. The update applies to whichever rows have that
                ' stored ID, if any.
                _Db._lstParameterValue.Add(._ID_TbItemHokmHazineSafarTransfer)


                ' The update targets _TypeDataBase.None with an empty path, and its result is
                ' returned.
                Return _Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If

        End With
        ' With no field to set, no statement is executed and the result is False.
        Return False
    End Function

    ''' <summary>
    ''' Deletes one item row by its plain item ID.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim _Db As New ClsDataBase
        ' "Delete From" is appended to the new statement text.
        _Db._StrSql &= " Delete From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
        ' The item ID column is compared as stored, so no decryption is needed even on encrypted
        ' databases.
        _Db._StrSql &= " Where " & _
                        ClsSystemInfo.cCol2413 & _
                        "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer
        _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbItemHokmHazineSafarTransfer)
        _Db._lstParameterValue.Add(nserial)
        ' The delete runs on _TypeDataBase.None with an empty path, like _Update.
        Return _Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes every item row of one header. On network and SQL Express the header column is
    ''' decrypted for the comparison.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean
        Dim _Db As New ClsDataBase
        _Db._StrSql &= " Delete From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
        ' The header ID stays a parameter in both branches. Only the comparison changes between
        ' decrypted and stored form.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The helper's decrypting condition compares cCol2412 with the header parameter.
            _Db._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase(ClsSystemInfo.cCol2412, ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _Db._StrSql &= " Where " & _
                           ClsSystemInfo.cCol2412 & _
                           "=@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer
        End If

        ' The parameter pair is added after the branch, because both forms use the same @ name.
        _Db._lstParameterName.Add("@" & ClsTbItemHokmHazineSafarTransferData.StrID_TbHHazineSafarTransfer)
        _Db._lstParameterValue.Add(nserial)
        ' Every item row whose header equals nserial is removed in one statement.
        Return _Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Same result as _Delete_All, but the header ID is written into the statement as a number
    ''' instead of a parameter.
    ''' </summary>
    Public Function _Delete_All_TbHHazineSafarTransfer(ByVal nserial As Long) As Boolean
        Dim _Db As New ClsDataBase
        _Db._StrSql &= " Delete From " & ClsSystemInfo.ctbTbItemHokmHazineSafarTransfer
        ' The decrypting or stored choice is the same as in _Delete_All, but the comparison value
        ' is added after the branch as text.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The left side ends here, and "=" and the number follow for both forms.
            _Db._StrSql &= " Where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & ClsSystemInfo.cCol2412 & "))"
        Else
            _Db._StrSql &= " Where " & _
                           ClsSystemInfo.cCol2412
        End If

        ' nserial is a Long, so the inlined text is only digits and an optional sign.
        _Db._StrSql &= "=" & nserial
        ' No parameters are added, because the statement carries its value in the text.
        Return _Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
