' Searches table Tb77 for rows that match the nonzero fields of an InfoTable and returns them as a
' ClsTbInputDetailAllHokmData filled by ClsDataBase._ReadData. There are two query styles. When no
' database type is passed and the current database is Network or Local_SqlExperss, the select list
' and each condition come from ClsGlobal passphrase-decrypt helpers; otherwise plain column
' comparisons are written inline. Conditions are joined with " and ", and each one adds a name and
' a value to the ClsDataBase parameter lists, so both lists must stay in step with the
' placeholders in the SQL. The selection setting can replace the whole query with a distinct list
' of person keys, or of person and serial pairs.
Partial Public Class ClsTbInputDetailAllHokmAccess

    ''' <summary>
    ''' A zero field means "no filter" on that column, so a stored zero can't be searched for. The
    ''' exceptions are Fi and Score, which are also matched when _Update_Score is _Yes.
    ''' _Var_TypeDataBase and _StrPath are passed on to _ReadData, and leaving the type as None lets
    ''' the current global database decide.
    ''' </summary>
    Function _Search(ByVal _info As ClsTbInputDetailAllHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                     , Optional ByVal _StrPath As String = "") As ClsTbInputDetailAllHokmData
        ' _DB holds the SQL text and the parallel parameter name and value lists until _ReadData
        ' runs them.
        Dim _DB As New ClsDataBase
        ' _StrCondition collects the WHERE body without the keyword. _blnFirstEnter turns True
        ' after the first condition, so later conditions get an " and " prefix and the last step
        ' knows whether to append WHERE at all.
        Dim _StrCondition As String = String.Empty, _blnFirstEnter As Boolean = False

        With _info
            ' Only the None default can lead here. An explicit type such as FromTemp always takes
            ' the inline-column branch below, even while the current database is Network.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) = True Then
                ' The select list comes from _GetSqlCommand in its decrypt-by-passphrase form, and
                ' every condition in this branch uses the matching ClsGlobal helper instead of a
                ' literal column test.
                _DB._StrSql = " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb77"

                ' As the first possible filter, this one needs no " and " check because nothing
                ' has been added yet.
                If ._CodePardakht <> 0 Then
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col377", "CodePardakht", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@CodePardakht")
                    _DB._lstParameterValue.Add(._CodePardakht)
                End If

                ' Fi is also filtered when _Update_Score is _Yes, so a zero Fi is then matched as
                ' a real value and not ignored.
                If ._Fi <> 0 Or ._Update_Score = ClsGlobal._Updated._Yes Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col379", "Fi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Fi")
                    _DB._lstParameterValue.Add(._Fi)
                End If

                If ._Serial <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Serial")
                    _DB._lstParameterValue.Add(._Serial)
                End If

                If ._Sal_TbInputDetailAllHokm <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1193", "Sal_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DB._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Type_TbInputDetailAllHokm <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2129", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DB._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If

                If ._ID_TbPrs <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' Same rule as Fi: when _Update_Score is _Yes, Score takes part even at zero. The
                ' expression given to the helper replaces '/' with '.' in the parameter before
                ' converting it to numeric(18,11).
                If ._Score <> 0 Or ._Update_Score = ClsGlobal._Updated._Yes Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col380", " convert(numeric(18,11),REPLACE(@Score,'/','.'))", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Score")
                    _DB._lstParameterValue.Add(._Score)
                End If

                If ._Code <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col383", "Code", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _DB._lstParameterName.Add("@Code")
                    _DB._lstParameterValue.Add(._Code)
                End If

                ' Selection is checked after the filters are built, and both cases throw the
                ' collected parameters away.
                Select Case ._selection
                    ' _NumPrs returns at once with the distinct ID_TbPrs values of the whole
                    ' table. None of the conditions collected above are applied, including any
                    ' ID_TbInputDetailAllHokm filter. This call passes no database type or path to
                    ' _ReadData.
                    Case ClsTbInputDetailAllHokmData.Selection._NumPrs
                        _DB._StrSql = "Select Distinct Col1059 as ID_TbPrs From Tb77"
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        _blnFirstEnter = False
                        Dim _Val_ClsTbInputDetailAllHokmData As New ClsTbInputDetailAllHokmData
                        _Val_ClsTbInputDetailAllHokmData.Columns.Clear()
                        _Val_ClsTbInputDetailAllHokmData.Columns.Add("ID_TbPrs")
                        _Val_ClsTbInputDetailAllHokmData = _DB._ReadData(New ClsTbInputDetailAllHokmData())
                        Return _Val_ClsTbInputDetailAllHokmData
                    ' _NumHokm also discards the collected filters but, unlike _NumPrs, falls
                    ' through. The ID_TbInputDetailAllHokm test below can therefore still add a
                    ' WHERE to the distinct ID_TbPrs and Serial pairs.
                    Case ClsTbInputDetailAllHokmData.Selection._NumHokm
                        _DB._StrSql = "Select Distinct Col1059 as ID_TbPrs"
                        _DB._StrSql &= ",Col1061 as Serial"
                        _DB._StrSql &= " From Tb77"
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        _blnFirstEnter = False
                        _StrCondition = String.Empty
                End Select
            Else
                ' Caption form of the select list, paired with the literal conditions below that
                ' name the Tb77 columns directly.
                _DB._StrSql = " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb77"

                ' Example: CodePardakht 5, Serial 3, all other fields zero and _Update_Score not
                ' _Yes. The condition becomes "Col377=@CodePardakht and Col1061=@Serial", with
                ' names [@CodePardakht, @Serial] and values [5, 3].
                If ._CodePardakht <> 0 Then
                    _blnFirstEnter = True
                    _StrCondition &= "Col377=@CodePardakht"
                    _DB._lstParameterName.Add("@CodePardakht")
                    _DB._lstParameterValue.Add(._CodePardakht)
                End If

                If ._Fi <> 0 Or ._Update_Score = ClsGlobal._Updated._Yes Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col379=@Fi"
                    _DB._lstParameterName.Add("@Fi")
                    _DB._lstParameterValue.Add(._Fi)
                End If

                If ._Serial <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col1061=@Serial"
                    _DB._lstParameterName.Add("@Serial")
                    _DB._lstParameterValue.Add(._Serial)
                End If

                If ._Sal_TbInputDetailAllHokm <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col1193=@Sal_TbInputDetailAllHokm"
                    _DB._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DB._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Type_TbInputDetailAllHokm <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col2129=@Type_TbInputDetailAllHokm"
                    _DB._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DB._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If

                If ._ID_TbPrs <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col1059=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Score <> 0 Or ._Update_Score = ClsGlobal._Updated._Yes Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    ' REPLACE turns a '/' decimal separator in the parameter into '.', so '12/5'
                    ' becomes 12.5 before it is compared as numeric(18,11) with Col380.
                    _StrCondition &= "Col380=CONVERT(numeric(18,11),REPLACE(@Score,'/','.'))"
                    _DB._lstParameterName.Add("@Score")
                    _DB._lstParameterValue.Add(._Score)
                End If

                If ._Code <> 0 Then
                    If _blnFirstEnter = True Then _StrCondition &= " and "
                    _blnFirstEnter = True
                    _StrCondition &= "Col383=@Code"
                    _DB._lstParameterName.Add("@Code")
                    _DB._lstParameterValue.Add(._Code)
                End If

                Select Case ._selection
                    Case ClsTbInputDetailAllHokmData.Selection._NumPrs
                        _DB._StrSql = "Select Distinct Col1059 as ID_TbPrs From Tb77"
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        _blnFirstEnter = False
                        Dim _Val_ClsTbInputDetailAllHokmData As New ClsTbInputDetailAllHokmData
                        _Val_ClsTbInputDetailAllHokmData.Columns.Clear()
                        _Val_ClsTbInputDetailAllHokmData.Columns.Add("ID_TbPrs")
                        ' The type passed on here is FromTemp when the caller gave None, because
                        ' this branch only runs with None when the current database is neither
                        ' Network nor Local_SqlExperss.
                        _Val_ClsTbInputDetailAllHokmData = _DB._ReadData(New ClsTbInputDetailAllHokmData(), IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp, _Var_TypeDataBase), _StrPath)
                        Return _Val_ClsTbInputDetailAllHokmData
                    Case ClsTbInputDetailAllHokmData.Selection._NumHokm
                        _DB._StrSql = "Select Distinct Col1059 as ID_TbPrs"
                        _DB._StrSql &= ",Col1061 as Serial"
                        _DB._StrSql &= " From Tb77"
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        _blnFirstEnter = False
                        _StrCondition = String.Empty
                End Select
            End If


            ' This test is applied in both branches and after the selection switch, always as a
            ' literal Col1060 comparison. That is why it survives the _NumHokm reset.
            If ._ID_TbInputDetailAllHokm <> 0 Then
                If _blnFirstEnter = True Then _StrCondition &= " and "
                _blnFirstEnter = True
                _StrCondition &= "Col1060=@ID_TbInputDetailAllHokm"
                _DB._lstParameterName.Add("@ID_TbInputDetailAllHokm")
                _DB._lstParameterValue.Add(._ID_TbInputDetailAllHokm)
            End If


            ' If no condition was collected, the query reads every row of Tb77.
            If _blnFirstEnter = True Then
                _DB._StrSql &= " Where " & _StrCondition
            End If
        End With

        ' Database choice: a type supplied by the caller is passed through unchanged. With None,
        ' the result is None when the current database is Network or Local_SqlExperss and FromTemp
        ' otherwise, which matches the branch taken above.
        Return _DB._ReadData(New ClsTbInputDetailAllHokmData(), IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, _
        ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
    End Function

End Class
