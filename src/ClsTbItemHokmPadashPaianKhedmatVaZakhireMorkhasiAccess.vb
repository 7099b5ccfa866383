''' <summary>
''' Searches, inserts, copies, updates and deletes rows of table Tb118 by assembling SQL text in a
''' new ClsDataBase on every call, pairing the @ placeholders it writes with names in
''' _lstParameterName and values at the same positions in _lstParameterValue. Ten of the eleven
''' methods pick one of two statement shapes. When ClsGlobal._Current_DataBase is Network or
''' Local_SqlExperss, and for some methods only if the caller's database type also allows it,
''' columns pass through EncryptByPassPhrase or DecryptByPassPhrase with ClsDataBase._Keys;
''' otherwise they are used directly. InfoTable fields that are zero, empty or False add nothing
''' unless a matching _Update_ flag forces them in, and the three searches inline ClsDomain rows as
''' UNION literals joined to Tb118.
''' </summary>
Public Class ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
    ''' <summary>
    ''' Returns a ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData filled from Tb118, each row
    ''' extended with an Id_Domain column taken from a lookup of domain ids. Every non-zero,
    ''' non-empty or flagged InfoTable field narrows the result with an "and". A non-empty _Lst
    ''' further limits Col2360 to the listed numbers, and a non-zero item id is always applied last.
    ''' With no field set and no list, the statement has no Where and reads every row.
    ''' _Var_TypeDataBase and _StrPath are passed through unchanged to _ReadData.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _Lst As List(Of Long) = Nothing) As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData
        Dim _db As New ClsDataBase
        ' Collects every condition as one "and" chain. It is attached to the statement only once,
        ' after the item id test that follows both branches.
        Dim _StrWhere As String = String.Empty
        ' Becomes True as soon as the first condition is written. Later conditions use it to
        ' decide whether they need a leading " and ", and at the end it decides whether " Where "
        ' is emitted at all.
        Dim _Ordered As Boolean = False
        ' Unlike the other methods here that test the caller's database type, this test also
        ' accepts ClsGlobal._TypeDataBase.Send. A Send search against a Network or
        ' Local_SqlExperss database therefore still compares decrypted values. Any other caller
        ' type, or any other current database, takes the plain branch below.
        If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send) And _
            (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The selected columns come from the data class in its decrypting form, and Id_Domain
            ' is appended from the joined Domain table.
            _db._StrSql = " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ",Id_Domain From Tb118"
            ' Left outer join, so rows of Tb118 whose code matches no domain id are still
            ' returned, only with a NULL Id_Domain instead of being dropped.
            _db._StrSql &= " left outer join "
            ' Distinct keeps the derived table to one row per id, so a domain id listed twice by
            ' ClsDomain cannot duplicate Tb118 rows through the join.
            _db._StrSql &= " ( Select Distinct Id_Domain  from "
            _db._StrSql &= " ( "
            ' Each domain row becomes one literal select followed by " UNION ". With ids 5 and 7
            ' the text grows to " Select 5 as Id_Domain UNION  Select 7 as Id_Domain UNION ", and
            ' the step below strips the last separator.
            For Each _ROW As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                _db._StrSql &= " Select " & _ROW("Id_Domain") & " as Id_Domain UNION "
            Next
            ' Cuts exactly the final " UNION " (seven characters) off the end. This assumes
            ' ClsDomain returned at least one row; with none, the seven characters removed would
            ' come from the text written before the loop instead.
            _db._StrSql = _db._StrSql.Remove(_db._StrSql.Length - " UNION ".Length, " UNION ".Length)
            ' The inner union is named TAB and the derived table Domain, and the join condition
            ' that follows refers to Domain.Id_Domain.
            _db._StrSql &= " ) AS TAB ) as Domain"
            ' In this shape the code column is stored encrypted, so the join decrypts Col2356 with
            ' ClsDataBase._Keys and converts it to nvarchar before comparing it with the literal
            ' ids.
            _db._StrSql &= " on convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2356"
            _db._StrSql &= ")) = Domain.Id_Domain"
            With _info
                ' The first field tested never needs a separator, so it only sets _Ordered. Every
                ' later block checks _Ordered before adding its own condition.
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    ' The helper supplies the condition text for Col2356. The name and value
                    ' pushed onto the two parameter lists right after must stay in the same
                    ' positions, since the lists are paired only by index.
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2356", "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Same pattern as every field that follows: prepend " and " when something is
                ' already written, mark _Ordered, append the condition, then register the named
                ' parameter with its value.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2358", "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2359 follows the same rule: zero means no filter, so a stored zero cannot be
                ' searched for through this field.
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2359", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' In this branch the score itself, turned to text with CStr, goes into the helper
                ' along with the extra arguments False, "long" and True, and no parameter is
                ' registered for it. The plain branch below compares the score through a parameter
                ' instead.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2364", CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi), ClsGlobal._TypeItem._Select_Condition, False, "long", True)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2365", CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi), ClsGlobal._TypeItem._Select_Condition, False, "long", True)
                End If

                ' Col2360 is the column that the _Lst list below, _Insert_All and _Delete_All also
                ' filter on.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The transfer id is filtered the same way, through Col2362.
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2362", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' Sharh is compared as given, without Trim, so a value of only spaces still adds a
                ' condition here. _Search_View and _Search_View_Print trim it first.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' A boolean field narrows the search when it is True, or when its _Update_ flag is
                ' _Yes. The flag is what lets a caller search for stored False values, because
                ' False alone adds no condition.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2366", "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Col2367 follows the same True-or-flag rule. With the flag set and the field
                ' False, the parameter carries False.
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2367", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2368", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' A Nothing or empty list adds nothing. Otherwise the ids are written as literal
                ' numbers, not parameters: for _Lst = {3, 8, 12} the text ends in "Tb118.Col2360))
                ' in ( 3,8,12)". Since the items are Long, each is rendered as plain digits.
                If Not IsNothing(_Lst) Then
                    If _Lst.Count() <> 0 Then
                        _Ordered = True
                        ' The separator here is chosen from whether _StrWhere already holds text,
                        ' which at this point gives the same answer as _Ordered.
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If
                        ' Tb118 qualifies the column because the joined Domain table is also in
                        ' scope in this statement.
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2360)) in ( " & _Lst(0)
                        For _i As Integer = 1 To _Lst.Count() - 1
                            _StrWhere &= "," & _Lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
            End With
        Else
            ' The plain shape builds the same query with columns read as stored. The select list
            ' uses the caption form of the data class's SQL command, and no decryption is applied
            ' anywhere.
            _db._StrSql = " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ",Id_Domain From Tb118"
            _db._StrSql &= " left outer join "
            _db._StrSql &= " ( Select Distinct Id_Domain  from "
            _db._StrSql &= " ( "
            ' The lookup is built exactly as in the decrypting branch, so the same
            ' at-least-one-row assumption applies before the trailing " UNION " is removed.
            For Each _ROW As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                _db._StrSql &= " Select " & _ROW("Id_Domain") & " as Id_Domain UNION "
            Next
            _db._StrSql = _db._StrSql.Remove(_db._StrSql.Length - " UNION ".Length, " UNION ".Length)
            _db._StrSql &= " ) AS TAB ) as Domain"
            ' In this shape Col2356 is joined straight to the literal ids, without any conversion.
            _db._StrSql &= " on Tb118.Col2356"
            _db._StrSql &= " = Domain.Id_Domain"
            With _info
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    ' Plain conditions compare each column directly with its named parameter, with
                    ' no helper call. The parameter names match the decrypting branch; only the
                    ' condition text differs.
                    _StrWhere &= "Col2356=@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2358=@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2359=@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Unlike the decrypting branch, the score here is compared through a registered
                ' parameter holding the raw value.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2364=@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2365=@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Raw Col2360 is compared with the header id parameter, the same column the list
                ' filter below uses.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2362=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                ' Sharh is untrimmed here too, as in the decrypting branch.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The three boolean filters in this branch keep the True-or-flag rule and send the
                ' boolean itself as the parameter value.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2366=@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2367=@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrWhere &= " and "
                    End If
                    _Ordered = True
                    _StrWhere &= "Col2368=@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This is the same literal list as in the decrypting branch, but compared against
                ' the raw Col2360. It is qualified by Tb118 because the Domain table is joined.
                If Not IsNothing(_Lst) Then
                    If _Lst.Count <> 0 Then
                        _Ordered = True
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If
                        _StrWhere &= "Tb118.Col2360 in ( " & _Lst(0)
                        For _i As Integer = 1 To _Lst.Count - 1
                            _StrWhere &= "," & _Lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
            End With
        End If
 
        ' The item id filter sits outside the branch, so both shapes compare Col2361 directly
        ' against the parameter without decryption. It is always the last condition in the text.
        With _info
            If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                If _Ordered = True Then
                    _StrWhere &= " and "
                End If
                _Ordered = True
                _StrWhere &= "Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
            End If
        End With
        ' Without any condition the query reads every row of Tb118 joined to the lookup.
        If _Ordered = True Then
            _db._StrSql &= " Where " & _StrWhere
        End If
        ' A new empty data object is handed to _ReadData, and its result is what the method
        ' returns.
        Return _db._ReadData(New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData, _Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Returns a ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView built from a filtered
    ''' subquery of Tb118 aliased Tb118. That subquery is left-joined to the Tb20 parameter rows of
    ''' one parameter type, marked Col_Options, and to a list of payment codes accepted by
    ''' ClsGlobal._Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi, marked Col_Ghanon.
    ''' Filters go inside the subquery, so the joins see only rows that passed them. The id list is
    ''' the second parameter here, not the last as in _Search.
    ''' </summary>
    Public Function _Search_View(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView
        Dim _db As New ClsDataBase
        Dim _StrWhere As String = String.Empty
        ' Holds first the literal lookup rows, and later the whole join text that is appended
        ' after the subquery.
        Dim _StrGhanon As String = String.Empty
        ' The row with Id_Domain 0 and an empty name is always present. The union below is
        ' therefore never empty, the trailing-separator removal always has a " union " to cut, and
        ' code 0 gets a Col_Ghanon of 'True'.
        _StrGhanon &= "Select 0 as Id_Domain"
        _StrGhanon &= ",N'' as Name_Domain"
        _StrGhanon &= ", 'True' as Col_Ghanon"
        _StrGhanon &= " union "
        ' Walks the CodePardakht domain rows, and each one is checked before it joins the lookup.
        For Each _ROW As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
            ' A DBNull Id_Domain is checked as 0. Only codes for which the ClsGlobal helper
            ' returns _Calced are added, so rows with any other code get a NULL Col_Ghanon from
            ' the left join.
            Dim _Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(CInt(IIf(IsDBNull(_ROW("Id_Domain")), 0, _ROW("Id_Domain"))), False)
            If _Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                ' Id_Domain is concatenated as is, while the name is quoted as an N'...' literal
                ' with every single quote doubled. A name a'b becomes N'a''b' and stays one string
                ' literal.
                _StrGhanon &= "Select " + _ROW("Id_Domain") + " as " + "Id_Domain"
                _StrGhanon &= ",N'" + _ROW("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"
                _StrGhanon &= ", 'True' as Col_Ghanon"
                _StrGhanon &= " union "
            End If
        Next
        ' The text ends in " union " (seven characters). Starting at Length - 7 and removing six
        ' characters drops " union" and keeps the final space, so "... as Col_Ghanon union "
        ' becomes "... as Col_Ghanon ".
        _StrGhanon = _StrGhanon.Remove(_StrGhanon.Length - "union ".Length - 1, "union ".Length)
        ' _db._StrSql is borrowed to build the join tail. It is saved into _StrGhanon further down
        ' and then overwritten with the select head.
        _db._StrSql = " left outer join "
        ' Only a caller type of None takes the decrypting shape here. Send falls to the plain
        ' shape even on a Network or Local_SqlExperss database, which differs from _Search.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
     (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The options subquery selects the parameter columns in decrypted form and marks each
            ' row with Col_Options 'True'. It keeps only rows whose decrypted Col106 equals the
            ' _TbHPadashPaianKhedmatVaZakhireMorkhasi parameter type.
            _db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 'True' as Col_Options From Tb20"
            _db._StrSql &= " where "
            _db._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & ClsGlobal._TypeParameter._TbHPadashPaianKhedmatVaZakhireMorkhasi
        Else
            ' In the plain shape the options subquery selects the parameter columns in caption
            ' form and filters on the raw Col106.
            _db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 'True' as Col_Options From Tb20"
            _db._StrSql &= " where "
            ' In both shapes the parameter type is appended as text, not as a parameter.
            _db._StrSql &= "Col106=" & ClsGlobal._TypeParameter._TbHPadashPaianKhedmatVaZakhireMorkhasi
        End If
        ' The join reads CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi from the alias
        ' Tb118, so it depends on the subquery built later exposing that column name. That column
        ' is matched to Value_TbPara from the parameter rows.
        _db._StrSql &= " ) as Tb_Options " & " on "
        _db._StrSql &= "Tb118" & "."
        _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        ' Value_TbPara must be a column of the options select list, since the join names it.
        _db._StrSql &= "=Tb_Options.Value_TbPara"
        _db._StrSql &= " left outer join "
        ' The lookup union becomes table Tb_Ghanon. A Tb118 row whose code is in the lookup gets
        ' Col_Ghanon 'True', and any other row gets NULL.
        _db._StrSql &= " ( " & _StrGhanon & ") as Tb_Ghanon on "
        _db._StrSql &= "Tb118" & "."
        _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _db._StrSql &= "=Tb_Ghanon.Id_Domain"
        ' From here _StrGhanon holds the complete join tail, and _db._StrSql restarts as the outer
        ' select whose column list comes from the view class.
        _StrGhanon = _db._StrSql
        _db._StrSql = " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand & " From "
        With _info
            ' Same test as for the join tail above, so the inner subquery and the options subquery
            ' are always built in the same shape.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The inner select is closed with ") as Tb118" after its Where, so every outer
                ' reference to Tb118 means this filtered subquery rather than the base table.
                _db._StrSql &= "( Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb118"
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2356", "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    ' Separators here are chosen from whether _StrWhere already has text. IIf
                    ' yields either " and " or an empty string, so no _Ordered flag is needed.
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2366", "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The item id is compared with Col2361 directly, without decryption, even inside
                ' the decrypting branch.
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' FiNew is compared through the helper's condition on Col2358 with a named
                ' parameter.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2358", "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2362", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2359", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2367", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' A whitespace-only Sharh adds nothing. Otherwise the trimmed text is matched two
                ' ways, as typed and after ClsGlobal._FixFarsi, combined with " or " inside
                ' parentheses. Without the parentheses, "and" would bind tighter than "or" and
                ' split the surrounding chain.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim() <> String.Empty Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "("
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _StrWhere &= " or "
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1", ClsGlobal._TypeItem._Select_Condition)
                    _StrWhere &= ")"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    ' Both Sharh parameters receive trimmed values, and the _1 parameter carries
                    ' the _FixFarsi form of the same text.
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim())
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1")
                    _db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim()))
                End If

                ' Unlike _Search, the decrypting branch here passes the score through a named
                ' parameter.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2364", "ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2365", "ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2368", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The header id is tested through the helper on Col2360. With a non-empty _lst as
                ' well, both tests apply, joined by "and".
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Col2422 is filtered by user id. The property is read as ._ID_TBUser_ here and as
                ' ._ID_TbUser_ in _Search_View_Print, which is the same member because Visual
                ' Basic names ignore case.
                If ._ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2422", "Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This is the literal id list as in _Search, here without a Tb118 qualifier
                ' because the inner select reads Tb118 alone.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                        _StrWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2360)) in (" & _lst(0)
                        For _i As Integer = 1 To _lst.Count - 1
                            _StrWhere &= "," & _lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                ' " where " is added only when a condition exists, and then the subquery gets its
                ' alias.
                _db._StrSql &= IIf(_StrWhere <> String.Empty, " where ", String.Empty) & _StrWhere
                _db._StrSql &= ") as Tb118"
                ' _StrWhere is cleared here and is not read again after the branch.
                _StrWhere = String.Empty
            Else
                ' In the plain shape the same filters compare raw columns with the same named
                ' parameters, with no decryption.
                _db._StrSql &= "( Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb118"
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= "Col2356=@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Each plain condition is the column equal to its parameter, joined by the same
                ' IIf separators as in the other branch.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2366=@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2358=@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2362=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2359=@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2367=@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' As in the decrypting branch, two parameters are registered for one Sharh filter,
                ' and their names must stay distinct since both occur in the text.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim() <> String.Empty Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "("
                    _StrWhere &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _StrWhere &= " or "
                    _StrWhere &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1"
                    _StrWhere &= ")"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim())
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1")
                    _db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim()))
                End If

                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2364=@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2365=@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2368=@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Raw Col2422 is compared with the user id parameter.
                If ._ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2422=@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TBUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The literal list is compared against the raw Col2360.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                        _StrWhere &= "Col2360 in (" & _lst(0)
                        For _i As Integer = 1 To _lst.Count - 1
                            _StrWhere &= "," & _lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                ' Same closing as the other branch: an optional where, then the alias.
                _db._StrSql &= IIf(_StrWhere <> String.Empty, " where ", String.Empty) & _StrWhere
                _db._StrSql &= ") as Tb118"
                _StrWhere = String.Empty
            End If
        End With
        ' The final statement is the select head, then the filtered subquery aliased Tb118, then
        ' the two left joins saved earlier. The join text must come after the alias it refers to.
        _db._StrSql &= _StrGhanon
        ' Reads into a new view object, passing the caller's database type and path.
        Return _db._ReadData(New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView, _Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Returns report rows for Tb118 in data-class form. Rows whose payment code is outside a fixed
    ''' set of five codes come through one by one. Rows with one of the five codes are summed, into
    ''' a single row per header id under code _Sayer when their Col2368 flag is 'True', or into one
    ''' row per header id and code when it is 'False'. Every result row is then inner-joined to a
    ''' lookup of payment code names, which supplies SharhePardakht.
    ''' </summary>
    Public Function _Search_View_Print(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData
        Dim _db As New ClsDataBase
        Dim _StrWhere As String = String.Empty
        Dim _StrGhanon As String = String.Empty
        ' These names form the outer projection over the joined union, so each must be a column
        ' produced by all three union arms below.
        _StrGhanon = " Select CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        _StrGhanon &= ",IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        ' SharhePardakht in the output is the lookup name from Domain, not the 0 that the summed
        ' arms put in that slot.
        _StrGhanon &= ",Domain.Name_Domain as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi From "
        ' Unlike _Search_View, every CodePardakht row is taken without a validity check, plus the
        ' seed row 0 with an empty name so the union is never empty.
        _StrGhanon &= " ( Select 0 as Id_Domain"
        _StrGhanon &= ",N'' as Name_Domain"
        _StrGhanon &= " union "
        ' Each domain row becomes a literal row, and the lookup names come from Name_Domain.
        For Each _ROW As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
            _StrGhanon &= "Select " + _ROW("Id_Domain") + " as " + "Id_Domain"
            ' Quotes are doubled inside N'...' so a name containing ' stays one literal.
            _StrGhanon &= ",N'" + _ROW("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"
            _StrGhanon &= " union "
        Next
        ' Same arithmetic as in _Search_View: Length - 7 starts at the final " union ", six
        ' characters are removed and one trailing space remains.
        _StrGhanon = _StrGhanon.Remove(_StrGhanon.Length - "union ".Length - 1, "union ".Length)

        ' The lookup is closed and aliased Domain. The union query is attached after it with "
        ' inner join (" at the end of the method.
        _StrGhanon &= " ) as Domain"
        With _info
            ' The decrypting shape is used only for caller type None on a Network or
            ' Local_SqlExperss database.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' This is an assignment rather than an append, but _db._StrSql starts empty, so
                ' either form gives the same text.
                _db._StrSql = " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb118"
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2356", "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Conditions in this branch use the same IIf separator pattern as _Search_View.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2366", "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' As in the other searches, Col2361 is compared without decryption.
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2358", "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2362", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2359", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2367", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The trimmed Sharh is matched raw or after _FixFarsi, grouped in parentheses.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim() <> String.Empty Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "("
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _StrWhere &= " or "
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1", ClsGlobal._TypeItem._Select_Condition)
                    _StrWhere &= ")"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim())
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1")
                    _db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim()))
                End If

                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2364", "ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2365", "ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2368", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2422", "Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' This is the literal list against decrypted Tb118.Col2360. Through _sb below, the
                ' same conditions end up in all three union arms.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2360)) in ( " & _lst(0)
                        For _i As Integer = 1 To _lst.Count - 1
                            _StrWhere &= "," & _lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                _db._StrSql &= IIf(_StrWhere <> String.Empty, " where ", String.Empty) & _StrWhere

                ' Records whether the base text already has a Where, so each arm appends its code
                ' test with " and " or starts a new " where ".
                Dim _Ordered As Boolean = IIf(_StrWhere <> String.Empty, True, False)
                ' _sb snapshots the base select with the caller's filters, before any code test is
                ' added. The two summed arms below reuse it, so all three arms apply the same
                ' filters. Each @ name then occurs up to three times in the text while it is
                ' registered only once above.
                Dim _sb As String = _db._StrSql

                ' First arm: rows whose decrypted code is not one of the five listed codes are
                ' returned individually, not summed.
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                ' The not-in test decrypts Col2356 the same way as the in tests of the summed
                ' arms. A row of the five codes therefore never appears in this arm.
                _db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2356)) not in ( "
                ' The five codes are written as literal text from
                ' ClsGlobal._TypeType_CodePardakht. The same five appear in all three arms of both
                ' branches, so a change to the set must be made in all six places.
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                ' UNION rather than UNION ALL, so identical rows, across arms or within one, are
                ' returned once.
                _db._StrSql &= " union "
                ' Summed rows carry id 0 and fixed flags. IsMisarel 'True' marks this row as the
                ' total of the flagged rows.
                _db._StrSql &= "Select 0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                ' Every summed row in this arm gets code _Sayer and 0 for its item id, transfer id
                ' and user id. Grouping only by header id then yields one row per header.
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer & " as CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                ' Each value is coalesced to '0', converted to numeric(18,0), then summed, so a
                ' NULL counts as 0: FiNew values '1200', NULL and '300' give 1500. The score sums
                ' use numeric(18,11) to keep eleven decimals.
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                ' The header id is the only grouped column, which is why it can be selected
                ' without an aggregate in this arm.
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _db._StrSql &= "'' as Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'True' as IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " from ( "
                _db._StrSql &= _sb
                ' _sb already holds the filters, so the code test joins them with " and " or opens
                ' a new " where ".
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                _db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2356))  in ( "
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                ' Only rows whose decrypted Col2368 reads N'True' are summed here. Together with
                ' the 'False' arm below, a row of the five codes whose flag is NULL or any other
                ' text is left out of the report.
                _db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2368))  = N'True' "

                ' The summing select reads from the filtered rows aliased Tab. The columns it sums
                ' are named by the data class's select list inside _sb.
                _db._StrSql &= ") as Tab "
                _db._StrSql &= "Group by "
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " union "
                ' The third arm has the same fixed columns as the second, except that it keeps the
                ' real code and marks IsMisarel 'False'.
                _db._StrSql &= "Select 0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                ' This arm groups by header id and code, so two 'False' rows of one code under
                ' header 9 yield one row holding their sums.
                _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _db._StrSql &= "'' as Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " from ( "
                ' Third copy of the filtered base text.
                _db._StrSql &= _sb
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                _db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2356))  in ( "
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                ' This is the complement of the 'True' arm: rows of the five codes flagged
                ' 'False'.
                _db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb118.Col2368))  = N'False' "
                _db._StrSql &= ") as Tab "
                _db._StrSql &= "Group by "
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                ' This closing parenthesis matches the " inner join (" placed before the statement
                ' at the end of the method. The alias Tb118 names the whole union for the join
                ' condition.
                _db._StrSql &= ") as Tb118"
                ' _StrWhere is cleared here and is not read again.
                _StrWhere = String.Empty
            Else
                ' This is the plain shape of the same three-arm union: raw columns and codes are
                ' compared, with the same parameter names.
                _db._StrSql &= " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb118"
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= "Col2356=@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The raw IsGhanon filter keeps the True-or-flag rule.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2366=@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2358=@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2362=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2359=@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2367=@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim() <> String.Empty Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "("
                    _StrWhere &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _StrWhere &= " or "
                    _StrWhere &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1"
                    _StrWhere &= ")"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim())
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_1")
                    _db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.Trim()))
                End If
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2364=@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2365=@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2368=@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                    _StrWhere &= "Col2422=@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Raw Col2360 is compared against the literal ids.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere &= IIf(_StrWhere <> String.Empty, " and ", String.Empty)
                        _StrWhere &= "Tb118.Col2360 in ( " & _lst(0)
                        For _i As Integer = 1 To _lst.Count - 1
                            _StrWhere &= "," & _lst(_i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                _db._StrSql &= IIf(_StrWhere <> String.Empty, " where ", String.Empty) & _StrWhere

                Dim _Ordered As Boolean = IIf(_StrWhere <> String.Empty, True, False)
                ' Same snapshot role as in the decrypting branch: two copies of this text become
                ' the sources of the summed arms.
                Dim _sb As String = _db._StrSql

                ' The code test continues the existing where or starts one, as in the decrypting
                ' branch.
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                ' The raw code column is compared with the five codes.
                _db._StrSql &= "Tb118.Col2356 not in ( "
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                _db._StrSql &= " union "
                _db._StrSql &= "Select 0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                ' Summed 'True' rows take code _Sayer in this branch too, so they join to the
                ' _Sayer row of the Domain lookup.
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer & " as CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _db._StrSql &= "'' as Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'True' as IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " from ( "
                _db._StrSql &= _sb
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                ' The summed arm's source keeps only rows whose raw code is one of the five.
                _db._StrSql &= "Tb118.Col2356  in ( "
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                ' The raw flag column is compared with N'True'.
                _db._StrSql &= " and Tb118.Col2368  = N'True' "
                _db._StrSql &= ") as Tab "
                _db._StrSql &= "Group by "
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " union "
                ' Third arm in plain form.
                _db._StrSql &= "Select 0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,0),(coalesce(FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "sum(convert(numeric(18,11),(coalesce(ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'0')))) as ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _db._StrSql &= "'' as Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "'False' as IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _db._StrSql &= "0 as Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= " from ( "
                _db._StrSql &= _sb
                _db._StrSql &= IIf(_Ordered, " and ", " where ")
                _db._StrSql &= "Tb118.Col2356  in ( "
                _db._StrSql &= ClsGlobal._TypeType_CodePardakht._Sayer
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Maliat_Bar_Arzesheafzoode
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._aaa
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._dayer_bar
                _db._StrSql &= "," & ClsGlobal._TypeType_CodePardakht._Hagh_Bime
                _db._StrSql &= ")"
                ' The raw flag is compared with N'False'. Rows of the five codes with any other
                ' value are again excluded from every arm.
                _db._StrSql &= " and Tb118.Col2368= N'False' "
                _db._StrSql &= ") as Tab "
                _db._StrSql &= "Group by "
                _db._StrSql &= "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                ' Grouping is by header id and code, as in the decrypting branch.
                _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._StrSql &= ") as Tb118"
                _StrWhere = String.Empty
            End If


        End With
        ' The final statement is the Domain lookup inner-joined to the union. Because the join is
        ' inner, a result row whose code has no lookup row drops out. Code 0 always matches the
        ' seed row, and the summed _Sayer rows survive only if _Sayer is among the CodePardakht
        ' domain rows.
        _db._StrSql = _StrGhanon & " inner join (" & _db._StrSql
        _db._StrSql &= " on "
        _db._StrSql &= "Tb118" & "."
        _db._StrSql &= "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _db._StrSql &= "=Domain.Id_Domain"
        ' Reads into a new data object, passing the caller's database type and path.
        Return _db._ReadData(New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData, _Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Inserts one Tb118 row from the InfoTable fields that are set and returns the Long produced
    ''' by _InsertData. Column names and value expressions are built in two parallel strings joined
    ''' only at the end, so each block must add to both in the same order.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _db As New ClsDataBase
        _db._StrSql = "Insert Into Tb118 ( "
        Dim _StrFieldName As String = String.Empty
        Dim _StrValue As String = String.Empty
        ' Tracks whether any column has been written. When it is True, each block first adds a
        ' comma to both lists, keeping the n-th column aligned with the n-th value.
        Dim _Ordered As Boolean = False
        With _info
            ' Encrypted values are written only for caller type None on a Network or
            ' Local_SqlExperss database. Send always takes the plain branch, which is also the
            ' only place Col2361 can be written.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    _StrFieldName &= "Col2356"
                    ' The helper produces the value expression for the encrypted column, and the
                    ' raw value goes in as the parameter.
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The new amount is written only when non-zero, so a zero amount is left out of
                ' the insert.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2358"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The old amount follows the same non-zero rule.
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2359"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' A score is written when non-zero, or when its _Update_ flag is _Yes. The flag is
                ' how an explicit zero gets stored in this branch.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2364"
                    ' Any '/' in the parameter text is replaced by '.', then the text is converted
                    ' to nvarchar and encrypted, so the stored score is the encrypted text form of
                    ' the number.
                    _StrValue &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.')))"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    ' CStr of a small Double can come out in exponent form, and such text is
                    ' rebuilt as a plain decimal. For 1.5E-05, the text splits into "1.5" and
                    ' "-05", and the loop adds 5 - 1 = 4 zeros after "0.". The mantissa without
                    ' its point then adds "15", giving "0.000015".
                    If Not CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreNew As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreNew &= "0"
                        Next
                        _StrScoreNew &= ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                ' The old score follows the same inclusion rule and exponent expansion as the new
                ' score, stored in Col2365.
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2365"
                    _StrValue &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.')))"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    If Not CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreOld As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreOld &= "0"
                        Next
                        _StrScoreOld &= ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                ' The header id is written only when non-zero, encrypted like the other ids.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2360"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The transfer id is written only when non-zero.
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2362"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' An empty Sharh is not written at all on insert. There is no _Update_ flag check
                ' here, unlike in _Update.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2363"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Boolean fields are written when True, or when their _Update_ flag is _Yes, so
                ' that a False can be stored explicitly.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2366"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2367"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2368"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
            Else
                ' In the plain shape each value is just its named parameter, so the columns
                ' receive the raw values.
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    _StrFieldName &= "Col2356"
                    _StrValue &= "@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The plain FiNew is written only when non-zero.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2358"
                    _StrValue &= "@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2359"
                    _StrValue &= "@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Here only a non-zero score is written, and the _Update_ flag is not checked, so
                ' a zero score is never inserted through this branch.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2364"
                    ' The parameter text, with any '/' turned into '.', is converted to
                    ' numeric(18,11) before storing, so the column receives a number rather than
                    ' text.
                    _StrValue &= " convert(numeric(18,11),REPLACE(@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.'))"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    ' Exponent text is expanded to a plain decimal exactly as in the encrypting
                    ' branch, so the text passed on never contains "E".
                    If Not CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreNew As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreNew &= "0"
                        Next
                        _StrScoreNew &= ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2365"
                    _StrValue &= " convert(numeric(18,11),REPLACE(@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.'))"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    If Not CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreOld As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreOld &= "0"
                        Next
                        _StrScoreOld &= ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                ' The plain header id is written only when non-zero.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2360"
                    _StrValue &= "@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2362"
                    _StrValue &= "@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' The plain Sharh is written only when non-empty.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2363"
                    _StrValue &= "@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The plain boolean fields keep the True-or-flag rule.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2366"
                    _StrValue &= "@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2367"
                    _StrValue &= "@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _StrFieldName &= ","
                        _StrValue &= ","
                    End If
                    _Ordered = True
                    _StrFieldName &= "Col2368"
                    _StrValue &= "@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2361 is written only for Send, taking the id from the InfoTable. For every
                ' other caller type the statement leaves Col2361 out.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                        If _Ordered = True Then
                            _StrFieldName &= ","
                            _StrValue &= ","
                        End If
                        _Ordered = True
                        _StrFieldName &= "Col2361"
                        _StrValue &= "@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                        _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                        _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                    End If
                End If
            End If
        End With
        ' The field and value lists are appended only when at least one field qualified; otherwise
        ' the text stays "Insert Into Tb118 ( ".
        If _Ordered = True Then
            _db._StrSql &= _StrFieldName & " ) Values ( "
            _db._StrSql &= _StrValue & ")"
        End If
        ' The caller type and path go on to _InsertData, whose Long is returned.
        Return _db._InsertData(_Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Duplicates the Tb118 rows whose Col2360 equals _Nserial_Select, or every row when it is -1,
    ''' giving each copy _Nserial_Insert in Col2360. All other columns are copied as stored. The
    ''' shape is chosen from ClsGlobal._Current_DataBase only, and the method returns the Long from
    ''' _InsertData_Escaler.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _db As New ClsDataBase
        _db._StrSql = "Insert Into Tb118 ( "
        ' The insert-header column list loses ",Col2360" and is lowercased, then Col2360 is
        ' appended last. If the header were "Col2356,Col2360,Col2362", the list would read
        ' "col2356,col2362,Col2360". Replace matches only the text ",Col2360", so the header must
        ' contain Col2360 with a comma before it.
        _db._StrSql &= ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2360", "").ToLower & ",Col2360 )"
        ' The select list uses the same trimmed header, so every copied column lines up with its
        ' target and the last select item feeds Col2360.
        _db._StrSql &= " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2360", "").ToLower & ","
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The new header id is written into the text as a literal and encrypted in the
            ' statement. The other columns are copied without decryption, so they keep their
            ' stored encrypted form.
            _db._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _db._StrSql &= "Tb118"
            ' -1 means no filter at all, so every row in Tb118 is copied to the new header id.
            If _Nserial_Select <> -1 Then
                ' Source rows are chosen by the helper's condition on Col2360 with _Nserial_Select
                ' as the parameter.
                _db._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
                _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                _db._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' In the plain shape the new id is a bare literal number.
            _db._StrSql &= _Nserial_Insert & " From "
            _db._StrSql &= "Tb118"
            If _Nserial_Select <> -1 Then
                ' Raw Col2360 is compared with the same parameter.
                _db._StrSql &= " where Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                _db._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' The result of _InsertData_Escaler is returned as is.
        Return _db._InsertData_Escaler()
    End Function
    ''' <summary>
    ''' Performs the same copy as _Insert_All, except that the source rows are those whose Col2360
    ''' appears as Col2316 in the Tb34 rows matching _Nserial_Select in Col845. A value of -1 again
    ''' copies every row.
    ''' </summary>
    Public Function _Insert_All_For_BedehiKosor(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _db As New ClsDataBase
        _db._StrSql = "Insert Into Tb118 ( "
        _db._StrSql &= ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2360", "").ToLower & ",Col2360 )"
        _db._StrSql &= " Select " & ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2360", "").ToLower & ","
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _db._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _db._StrSql &= "Tb118"
            If _Nserial_Select <> -1 Then
                ' The decrypted Col2360 is tested against the Col2316 values returned by the inner
                ' select on Tb34.
                _db._StrSql &= " where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2360)) in ( "
                _db._StrSql &= " Select Col2316 From Tb34"
                ' Only the Tb34 filter uses the helper and the @ID_TbHBedehiKosor parameter; the
                ' new id is still inlined.
                _db._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition)
                _db._StrSql &= " ) "

                ' The parameter is registered once, for the Tb34 condition.
                _db._lstParameterName.Add("@ID_TbHBedehiKosor")
                _db._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            _db._StrSql &= _Nserial_Insert & " From "
            _db._StrSql &= "Tb118"
            If _Nserial_Select <> -1 Then
                ' In the plain shape the raw Col2360 is tested against the raw Col2316 values.
                _db._StrSql &= " where Col2360 in ( "
                _db._StrSql &= " Select Col2316 From Tb34"
                _db._StrSql &= " where Col845=@ID_TbHBedehiKosor"
                _db._StrSql &= " ) "

                _db._lstParameterName.Add("@ID_TbHBedehiKosor")
                _db._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' Returns whatever _InsertData_Escaler returns.
        Return _db._InsertData_Escaler()
    End Function
    ''' <summary>
    ''' Copies the Tb118 rows selected by the InfoTable's item id into new rows and returns the Long
    ''' from _InsertData. The header id (Col2360) and the transfer id (Col2362) can optionally be
    ''' replaced with the InfoTable's values.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _db As New ClsDataBase
        ' Both lists begin with the same _Copy column text, so each inserted column takes the same
        ' column from the source row. Only the two columns added below differ between the lists.
        Dim _InsertCol As String = ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _SelectCol As String = ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _SelectWhere As String = String.Empty
        With _info
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                  (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    ' The comma is added only when the base list is not empty, so an empty _Copy
                    ' list still gets a valid first column.
                    If _InsertCol <> String.Empty Then
                        _InsertCol &= ","
                        _SelectCol &= ","
                    End If
                    _InsertCol &= "Col2360"
                    ' In the encrypting shape the new header id is an encrypted parameter
                    ' expression.
                    _SelectCol &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The transfer id override follows the same pattern, stored in Col2362.
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _InsertCol <> String.Empty Then
                        _InsertCol &= ","
                        _SelectCol &= ","
                    End If
                    _InsertCol &= "Col2362"
                    _SelectCol &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                ' The source rows are those matched by the helper's condition on Col2360 against
                ' @ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, which is registered after the
                ' branch.
                _SelectWhere = " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
            Else
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _InsertCol <> String.Empty Then
                        _InsertCol &= ","
                        _SelectCol &= ","
                    End If
                    _InsertCol &= "Col2360"
                    ' In the plain shape the Long values are concatenated straight into the select
                    ' list, with no parameters.
                    _SelectCol &= ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi
                End If

                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _InsertCol <> String.Empty Then
                        _InsertCol &= ","
                        _SelectCol &= ","
                    End If
                    _InsertCol &= "Col2362"
                    _SelectCol &= ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer
                End If
                ' The plain filter compares raw Col2360 against the same parameter.
                _SelectWhere = " where Col2360=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
            End If
        End With
        ' The insert column list and the select list are assembled from the two strings in the
        ' same order, so their positions correspond one to one.
        _db._StrSql = "Insert Into Tb118 ( " & _InsertCol & ")"
        _db._StrSql &= "Select " & _SelectCol & " From Tb118"
        _db._StrSql &= _SelectWhere
        ' This parameter is registered after any override parameters, for both shapes, since both
        ' Where texts use it.
        _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
        _db._lstParameterValue.Add(_info._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Return _db._InsertData(_Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Updates the Tb118 row whose Col2361 equals the InfoTable item id, setting only fields that
    ''' are non-zero, non-empty, True or forced by an _Update_ flag. When no field qualifies it
    ''' returns False without running anything. Otherwise it returns the Boolean from _ExecuteData
    ''' with caller type None.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable) As Boolean
        Dim _db As New ClsDataBase
        _db._StrSql = "Update Tb118 Set "
        Dim _Ordered As Boolean = False
        With _info
            ' The shape follows ClsGlobal._Current_DataBase alone, since this method takes no
            ' caller database type.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    ' In this shape the helper's text stands in the Set list where the plain shape
                    ' writes "Col2356=@...", so that text carries the column assignment itself.
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2356", "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' FiNew is set only when non-zero. There is no _Update_ flag check, so an amount
                ' cannot be reset to zero through this method.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2358", "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The old amount follows the same non-zero-only rule.
                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2359", "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' A score is written when non-zero, or when its _Update_ flag is anything other
                ' than _No. _Insert instead requires _Yes.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    ' Same text form and '/' replacement as in the encrypted insert.
                    _db._StrSql &= "Col2364=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.')))"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    ' Same exponent expansion as in _Insert: 2.5E-07 becomes "0." plus six zeros
                    ' plus "25", that is "0.00000025".
                    If Not CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreNew As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString.Split("E"c)(1)) * -1) - 1)
                            _StrScoreNew &= "0"
                        Next
                        _StrScoreNew &= ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                ' The old score follows the same inclusion rule as the new score.
                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    ' Col2365 is written as encrypted text, like Col2364.
                    _db._StrSql &= "Col2365=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.')))"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    If Not CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreOld As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString.Split("E"c)(1)) * -1) - 1)
                            _StrScoreOld &= "0"
                        Next
                        _StrScoreOld &= ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                ' The header id is set only when non-zero.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2362", "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' Sharh is written when non-empty or when its flag is _Yes, so setting the flag
                ' with an empty Sharh stores the empty text.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2363", "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' For boolean fields, True always writes, and False writes only with the flag set
                ' to _Yes.
                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2366", "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2367", "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2368", "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Update_Value)
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
            Else
                ' The plain shape writes direct column assignments with the same parameter names.
                If ._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    _Ordered = True
                    _db._StrSql &= "Col2356=@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The plain FiNew is set only when non-zero.
                If ._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2358=@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2359=@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The plain new score uses the same inclusion rule as the encrypting branch.
                If ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    ' The score is converted to numeric(18,11) from the parameter text.
                    _db._StrSql &= "Col2364=CONVERT(numeric(18,11),REPLACE(@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.'))"
                    _db._lstParameterName.Add("@ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    If Not CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreNew As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreNew &= "0"
                        Next
                        _StrScoreNew &= ._ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                If ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2365=CONVERT(numeric(18,11),REPLACE(@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,'/','.'))"
                    _db._lstParameterName.Add("@ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    If Not CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).Contains("E") Then
                        _db._lstParameterValue.Add(CStr(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi))
                    Else
                        Dim _StrScoreOld As String = "0."
                        For i As Integer = 1 To CInt((CDbl(._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(1)) * -1) - 1)
                            _StrScoreOld &= "0"
                        Next
                        _StrScoreOld &= ._ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi.ToString().Split("E"c)(0).Replace(".", "").ToLower
                        _db._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                ' The plain header id is set only when non-zero.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2362=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' The plain Sharh uses the same non-empty-or-flag rule.
                If ._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2363=@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2366=@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2367=@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = True Or ._Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If _Ordered = True Then
                        _db._StrSql &= ","
                    End If
                    _Ordered = True
                    _db._StrSql &= "Col2368=@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                    _db._lstParameterName.Add("@IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                    _db._lstParameterValue.Add(._IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                End If
            End If
            ' The Where and its parameter are added only after at least one Set item. The id
            ' column Col2361 is compared without decryption in both shapes.
            If _Ordered = True Then
                _db._StrSql &= " Where Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
                _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
                _db._lstParameterValue.Add(._ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
                Return _db._ExecuteData(ClsGlobal._TypeDataBase.None)
            End If
        End With
        ' Reached only when no field qualified.
        Return False
    End Function
    ''' <summary>
    ''' Deletes the Tb118 rows whose Col2361 equals nserial and returns the Boolean from
    ''' _ExecuteData.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim _db As New ClsDataBase
        ' There is no branch here: on every database the Where compares raw Col2361 with a
        ' parameter.
        _db._StrSql &= " Delete From Tb118"
        _db._StrSql &= " Where Col2361=@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
        _db._lstParameterName.Add("@ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi")
        _db._lstParameterValue.Add(nserial)
        Return _db._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function
    ''' <summary>
    ''' Deletes every Tb118 row whose Col2360 equals nserial. On a Network or Local_SqlExperss
    ''' database the condition comes from the helper; elsewhere the raw column is compared.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean
        Dim _db As New ClsDataBase
        _db._StrSql &= " Delete From Tb118"
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The helper builds the condition on Col2360, and the parameter is registered below.
            _db._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2360", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Select_Condition)
        Else
            ' Raw Col2360 is compared with the parameter.
            _db._StrSql &= " Where Col2360=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
        End If
        ' One parameter serves both shapes, so it is registered after the branch.
        _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
        _db._lstParameterValue.Add(nserial)
        Return _db._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function
    ''' <summary>
    ''' Deletes the same rows as _Delete_All, but writes nserial into the text instead of using a
    ''' parameter.
    ''' </summary>
    Public Function _Delete_All_TbHPadashPaianKhedmatVaZakhireMorkhasi(ByVal nserial As Long) As Boolean
        Dim _db As New ClsDataBase
        _db._StrSql &= " Delete From Tb118"
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The decrypted column is converted to nvarchar and compared with the number text
            ' appended below.
            _db._StrSql &= " Where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2360))"
        Else
            _db._StrSql &= " Where Col2360"
        End If
        ' nserial is a Long, so it is rendered as plain digits with an optional minus sign: 42
        ' gives "...=42".
        _db._StrSql &= "=" & nserial
        Return _db._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function
End Class
