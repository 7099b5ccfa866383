' Searches table Tb117: each filled-in field of an InfoTable becomes one equality condition, the
' conditions are joined with AND, and the matching rows are read into a new data object. Two
' branches cover the same fields in the same order. One goes through
' _GetString_DecryptByPassPhrase with a decrypting select list, the other writes plain
' 'ColNNNN=@Name' text, and the requested source and _Current_DataBase choose between them. Both
' share the WHERE body string, the _HasCondition flag and one ClsDataBase's name and value lists.
' An optional ID list and the log selection come last, then WHERE is attached only if something
' was written, and _ReadData runs the query.
Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess

#Region "Search"

    ''' <summary>
    ''' Builds and runs one search over Tb117 and returns the matching rows in a new
    ''' ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData. Each filled-in field of _info adds one
    ''' equality condition, and all conditions are joined with AND. An optional list of record IDs
    ''' and the _Selection log state narrow the result further. _Var_TypeDataBase and _StrPath
    ''' choose the source and are passed on unchanged to _ReadData at the end.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData
        ' This object collects the SELECT text and the parameter names and values, then runs the
        ' read. The WHERE body is built apart in _StrSql and is joined to the SELECT text only at
        ' the end.
        Dim _ClsDataBase As New ClsDataBase
        ' The WHERE body without the "Where" keyword. It stays empty when no filter applies, and
        ' the last step relies on that to leave out the WHERE clause.
        Dim _StrSql As String = String.Empty
        ' Becomes True once any condition has been written. Each later condition checks it first
        ' so that " and " goes only between conditions, never before the first one. Any new filter
        ' block has to read and set it the same way, or the SQL gets a leading or doubled AND.
        Dim _HasCondition As Boolean = False

        ' The passphrase-decrypting query is used only when the caller leaves the source as None
        ' and the current database is Network or Local_SqlExperss. Any other case takes the
        ' plain-column branch below, and so does any explicit _Var_TypeDataBase, even Network.
        ' VB's And and Or evaluate both sides, which does no harm here because both sides are
        ' simple comparisons.
        If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

            ' Everything up to the matching End With is the encrypted branch. Its field conditions
            ' all come from _GetString_DecryptByPassPhrase, while the record ID, the ID list and
            ' the two log tests are written out as literal SQL. The parameters gathered in
            ' _ClsDataBase stay on the same object whose _ReadData runs the query at the end.
            With _ClsDataBase
                ' _Info1 and _info are used interchangeably in this branch. Every test below reads
                ' the caller's values through this name.
                Dim _Info1 As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable = _info

                ' The select list comes from the data class in its DecryptByPassPhrase mode, so
                ' the rows are read in decrypted form. The plain branch asks for the
                ' _Select_Source_By_Caption form instead. Both forms read from the same table,
                ' Tb117.
                _ClsDataBase._StrSql = " Select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb117"

                ' A numeric field acts as a filter when it is nonzero or when its _Update_ flag is
                ' _Updated._Yes. The flag is the only way to search for a stored value of 0, since
                ' 0 alone means "not filled in". The same two-part test repeats for every field
                ' that has such a flag.
                If _Info1._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    ' This is the first block, so _HasCondition is still False here and no AND is written.
                    ' The check is kept so the blocks can be reordered without breaking the SQL.
                    If _HasCondition Then
                        ' The joiner has a space on each side so it never fuses with the condition
                        ' text before or after it. Without the spaces, two conditions would run
                        ' together into one token.
                        _StrSql = _StrSql & " and "
                    End If
                    ' The flag is set after the joiner check, never before, so the first block
                    ' that fires writes no AND. Reversing these two steps would put ' and ' in
                    ' front of the very first condition.
                    _HasCondition = True
                    ' The condition text comes from _GetString_DecryptByPassPhrase, given the
                    ' encrypted column, the parameter name without its "@", and _Select_Condition.
                    ' The value itself never enters the SQL text and travels only as a parameter.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2340", "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    ' Parameter names and values sit in two parallel lists that must stay aligned
                    ' by index. Every name added here is followed at once by its value. Adding one
                    ' without the other shifts every later parameter onto the wrong value.
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' The value is added as it is held in _Info1, with no conversion. Its type
                    ' reaches the database layer unchanged.
                    _ClsDataBase._lstParameterValue.Add(_Info1._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' ID fields here have no _Update_ flag, so an ID of 0 always means "no filter". A
                ' stored 0 cannot be searched for. The same holds for
                ' _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer, _Type_, _ID_TbPrs,
                ' _ID_TbUser_ and the record ID.
                If _Info1._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    ' Example: with only Zarib_By_Ghavanin and this ID filled in, the body becomes
                    ' the Col2340 condition, then ' and ', then the Col2349 condition. The two
                    ' lists then hold two entries each, with Zarib first.
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    ' Once this is set, any block that fires later, such as the transfer ID just
                    ' below, opens with ' and '.
                    _HasCondition = True
                    ' Col2349 goes through the same helper as the other fields in this branch.
                    ' Only the record ID column further down is written as literal text.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2349", "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' An ID of 12, for example, reaches the query only as the value of this
                    ' parameter. The SQL text names the parameter and never contains the number.
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Filters on the transfer ID column Col2355. Only a nonzero value applies.
                If _Info1._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    ' The transfer ID on Col2355 and the record ID on Col2316 are separate
                    ' filters. Filling in both asks for one row whose two IDs match both given
                    ' values at once.
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The bare name passed to the helper and the name added on the next line
                    ' differ only by the '@'. Renaming one without the other leaves the condition
                    ' pointing at a parameter that is not in the list.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2355", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If

                ' Example: a value of 0 with the _Update_ flag at anything but _Yes adds nothing
                ' here. The same 0 with the flag at _Yes adds the Col2322 condition and sends 0 as
                ' the value to compare against.
                If _Info1._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Col2322 is paired with SumDayOk_By_Ghavanin. Its month and year siblings
                    ' pair with Col2321 and Col2320 in their own blocks further down.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2322", "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The three Zarib fields, By_Ghavanin, By_Misarel and By_OptionsSoftware, filter
                ' on Col2340, Col2343 and Col2341 in separate blocks. Filling in more than one
                ' requires a row to satisfy each of them.
                If _Info1._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2343", "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Date and time strings here (_DtEjra_, _DtForm_, _DtRegister_, _TimeRegister_)
                ' and _SnForm_ have no _Update_ flag, so an empty string is never searched for. In
                ' VB, a string that is Nothing compares equal to String.Empty, so Nothing adds no
                ' condition either.
                If _Info1._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The date string is sent exactly as held in _Info1, because this method
                    ' neither parses nor reformats it. A date written in a different format from
                    ' the stored text is not adjusted before the comparison.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2342", "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The SumDayOk, SumMonthOk and SumYearOk counts each come in three variants,
                ' By_Ghavanin, By_Misarel and By_OptionsSoftware, and each of the nine has its own
                ' column. This block is the month count of the OptionsSoftware variant, on
                ' Col2325.
                If _Info1._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2325", "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumHokm on Col2333 is a separate field from the three SumHokmOk variants further
                ' down, on Col2334, Col2335 and Col2336. Each of them is tested and added on its
                ' own.
                If _Info1._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The helper receives Col2333 and the bare SumHokm name, and the text it
                    ' returns for that pair is the whole condition this block writes.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2333", "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumDay_Final_Morakhasi on Col2329 and SumHour_Final_Morakhasi on Col2330 are
                ' independent filters. Filling in the day count puts no condition on the hour
                ' count.
                If _Info1._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2329", "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Each block that fires adds exactly one condition, so n filled-in fields give n
                ' conditions and n minus 1 joiners. For example, three Misarel counts give two '
                ' and ' strings between three conditions.
                If _Info1._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2332", "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Example: a value of 30 here and 2 in SumMonthOk_By_Ghavanin give conditions on
                ' Col2320 and Col2321. The value 30 enters the list before 2 because this year
                ' block runs before the month block.
                If _Info1._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Col2320 is paired with the Ghavanin year count. The Misarel and
                    ' OptionsSoftware year counts use Col2326 and Col2324.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2320", "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumDay_MorkhasiOk_By_Misarel on Col2331 is a different field from
                ' SumDayOk_By_Misarel on Col2328 further down. The two names differ only by
                ' '_Morkhasi' and must not be swapped when editing.
                If _Info1._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2331", "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The Misarel month count filters on Col2327. When it is 0 it is skipped unless
                ' its own _Update_ flag is _Yes, whatever the other fields' flags say.
                If _Info1._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2327", "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2328 pairs with SumDayOk_By_Misarel. Each _Update_ flag governs only its own
                ' field, so setting this flag does not make a zero in any other count searchable.
                If _Info1._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2328", "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The three _Final counts use Col2383 for the month, Col2384 for the day and
                ' Col2381 for the year. They are tested in month, day, year order, and that order
                ' sets their order in the parameter lists.
                If _Info1._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2383", "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2384 pairs with SumDay_Final, which is a separate field from
                ' SumDay_Final_Morakhasi on Col2329 above.
                If _Info1._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2384", "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Zarib_By_OptionsSoftware on Col2341 is the last of the three Zarib filters. Like
                ' the other two, it accepts a stored 0 only through its own _Update_ flag.
                If _Info1._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2341", "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2326 pairs with the Misarel year count. Together with Col2328 and Col2327 it
                ' completes that variant's day, month and year trio.
                If _Info1._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2326", "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumYear_Final on Col2381 is the last of the three _Final counts to be tested, so
                ' it comes after the month and day values when all three are set.
                If _Info1._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2381", "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumDayAll on Col2319, SumMonthAll on Col2351 and SumYearAll on Col2348 are three
                ' separate filters placed far apart in this sequence. Filling in all three yields
                ' three conditions, not one combined test.
                If _Info1._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2319", "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The bank name can be searched as an empty string only when its _Update_ flag is
                ' _Yes. In that case the empty value is sent as the parameter. _ShHesab_ follows
                ' the same rule.
                If _Info1._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or _Info1._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' If the bank name is Nothing while its flag is _Yes, Nothing itself goes into
                    ' the value list, since this method converts nothing before adding it.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2344", "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2321 pairs with the Ghavanin month count and completes the Ghavanin day,
                ' month and year trio on Col2322, Col2321 and Col2320.
                If _Info1._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2321", "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The three SumHokmOk variants sit together here: Col2336 for Misarel, Col2335 for
                ' OptionsSoftware and Col2334 for Ghavanin. Each has its own _Update_ flag.
                If _Info1._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2336", "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Example: SumHokmOk_By_OptionsSoftware at 0 with its flag at _Yes, and the
                ' Misarel variant at 4 with no flag, give two conditions, on Col2336 and then
                ' Col2335. The values enter the list as 4, then 0.
                If _Info1._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2335", "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2334 is the Ghavanin variant. It is tested after the other two, so its
                ' parameter follows theirs in both lists.
                If _Info1._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2334", "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumHour_Final_Morakhasi on Col2330 is tested well after SumDay_Final_Morakhasi
                ' on Col2329, so when both are set the day parameter comes first in the lists.
                If _Info1._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2330", "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' PadashPaianKhedmat on Col2337 and PadashPaianKhedmat_Final on Col2432 are
                ' separate columns. A search on one leaves the other unconstrained.
                If _Info1._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2337", "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The value is added without rounding or conversion, so the comparison uses
                ' exactly what the caller put in the field.
                If _Info1._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2432", "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' PadashMorkhasi pairs with Col2338 and, like the two PadashPaianKhedmat amounts,
                ' accepts a stored 0 only through its own flag.
                If _Info1._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2338", "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2324 pairs with the OptionsSoftware year count. Its day and month siblings
                ' are on Col2323 and Col2325.
                If _Info1._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2324", "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The account number is sent with any leading or trailing spaces it holds, because
                ' nothing here trims it. Only a fully empty value counts as not filled in.
                If _Info1._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or _Info1._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2345", "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Col2323 pairs with the OptionsSoftware day count and completes that variant's
                ' trio on Col2323, Col2325 and Col2324.
                If _Info1._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2323", "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The type filter applies only when nonzero. No _Update_ flag exists for it.
                If _Info1._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Example: a type of 2 adds the Col2339 condition and the value 2. Together
                    ' with a person ID, it narrows the result to rows that meet both.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2339", "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The field is named _SnForm_TbH... but both the condition and the parameter use
                ' the short name "Sn_Form". The name given to the helper has to match the
                ' parameter name added below, or the condition refers to a parameter that was
                ' never added.
                If _Info1._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Uses "Sn_Form" with no "@". The "@Sn_Form" added next must stay the same
                    ' name.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2346", "Sn_Form", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sn_Form")
                    ' The value is still read from the long-named field. Only the SQL parameter
                    ' name is short.
                    _ClsDataBase._lstParameterValue.Add(_Info1._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The form number and form date are independent filters on Col2346 and Col2347.
                ' Filling in both asks for rows that match both.
                If _Info1._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Same short-name rule as Sn_Form: "Dt_Form" here must match the "@Dt_Form"
                    ' parameter.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2347", "Dt_Form", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Dt_Form")
                    _ClsDataBase._lstParameterValue.Add(_Info1._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumYearAll pairs with Col2348, and SumMonthAll below pairs with Col2351. Each
                ' accepts a stored 0 only through its own flag.
                If _Info1._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2348", "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If _Info1._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2351", "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Person filter on Col2385, applied only when the person ID is nonzero.
                If _Info1._ID_TbPrs <> 0 Then
                    ' The person ID parameter is the bare name @ID_TbPrs, with no table suffix.
                    ' The name given to the helper is the same bare ID_TbPrs, and the two must
                    ' keep agreeing.
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2385", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_TbPrs)
                End If

                ' Filters on the exact log ID value in Col2317. The _Selection test at the end
                ' also reads Col2317. When both are set, both conditions apply and are joined by
                ' AND.
                If _Info1._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Here Col2317 goes through the helper like any other field. The _Selection
                    ' tests at the end write their own DecryptByPassPhrase text against the same
                    ' column.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2317", "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Status uses _StateHokm._None as its "not filled in" value instead of 0.
                ' Searching for _None itself needs the _Update_ flag set to _Yes.
                If _Info1._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _StateHokm._None Or _Info1._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2350", "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' The _StateHokm value is added to the list as it is. Turning it into a
                    ' database value is left to the layer that runs the query.
                    _ClsDataBase._lstParameterValue.Add(_Info1._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The register date on Col2318 and the register time on Col2352 are separate
                ' filters. Setting only the time matches that time on any date, and setting both
                ' needs both to match.
                If _Info1._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2318", "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If _Info1._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2352", "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Only a nonzero record ID adds this condition. An ID list passed in _lst is
                ' applied on its own further down.
                If _Info1._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Unlike the other fields in this branch, the record ID column Col2316 is
                    ' compared as stored, with no passphrase decryption. The ID list below
                    ' compares Col2316 the same way. Both the plain and the encrypted branch write
                    ' this condition identically.
                    _StrSql = _StrSql & "Col2316=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    ' With both a nonzero record ID and a non-empty ID list, a row comes back only
                    ' if its ID equals this value and also appears in the list. If the ID is not
                    ' in the list, the result is empty.
                    _ClsDataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The serial number, like the counts, can be searched as 0 only through its
                ' _Update_ flag.
                If _Info1._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or _Info1._Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    ' Serial on Col2353 is tested after the record ID, so its parameter comes
                    ' after the record ID's parameter in the lists whenever both are set.
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2353", "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The user filter applies only when the user ID is nonzero. No _Update_ flag
                ' exists for it.
                If _Info1._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The user ID on Col2354 is the last field test. After it, only the ID list
                    ' and the log selection can add conditions.
                    _StrSql = _StrSql & _GetString_DecryptByPassPhrase("Col2354", "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(_Info1._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' A list that is Nothing or empty adds no condition, so it never yields "in ()". A
                ' non-empty list restricts the result to those record IDs, together with every
                ' field filter above.
                If Not IsNothing(_lst) Then
                    ' Count is read only inside the Nothing test, so a missing list is never
                    ' dereferenced here.
                    If _lst.Count <> 0 Then
                        ' This joiner is ' And ' rather than ' and '. SQL keywords are not case
                        ' sensitive, so both join conditions the same way.
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        ' Setting the flag here lets the _Selection test below put its own joiner
                        ' after the ID list.
                        _HasCondition = True

                        ' The IDs are written into the SQL as literal numbers, not as parameters.
                        ' They are Long values, so each one renders as digits with an optional
                        ' minus sign. For example, {5, 9, 12} gives "Col2316 in ( 5,9,12)".
                        ' Duplicate IDs only repeat a value in the IN list and do not change the
                        ' result.
                        _StrSql = _StrSql & "Col2316 in ( " & _lst(0)
                        ' Starts at index 1 because element 0 was already written without a
                        ' leading comma.
                        For i As Integer = 1 To _lst.Count - 1
                            ' Example: for a one-element list such as {4}, the range 1 To 0 is
                            ' empty and the loop does not run. The text closes as 'Col2316 in (
                            ' 4)'.
                            _StrSql = _StrSql & "," & _lst(i)
                        Next

                        ' The closing parenthesis ends the IN list, so any condition added after
                        ' this point is joined outside it.
                        _StrSql = _StrSql & ")"
                    End If
                End If

                ' _Logged and _No_Logged add a condition on whether Col2317 holds a value. Any
                ' other _Selection value adds nothing here.
                Select Case _Info1._Selection
                    ' The log tests come after every other condition, so when selected they are
                    ' always the last part of the WHERE body.
                    Case _Selection_Log._Logged
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        _HasCondition = True
                        ' The passphrase from ClsDataBase._Keys is placed inside the SQL text
                        ' between single quotes. A row counts as logged only if Col2317 decrypts
                        ' to a non-null value with those keys. DecryptByPassPhrase returns NULL
                        ' when the passphrase does not match, so a value that cannot be decrypted
                        ' with the current keys is not treated as logged.
                        _StrSql = _StrSql & " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2317)) is not null "
                    ' Example: after a person filter, this case appends ' And ' and then the
                    ' parenthesised pair of null tests. The person filter therefore still holds
                    ' for rows matched by either test.
                    Case _Selection_Log._No_Logged
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        _HasCondition = True
                        ' The opening parenthesis keeps the two alternatives together. Without it,
                        ' the OR would bind against the whole chain of ANDed filters before it and
                        ' return rows that fail those filters.
                        _StrSql = _StrSql & "( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2317)) is null "
                        ' Closes the group. It covers both an empty column and a value that does
                        ' not decrypt with the current keys.
                        _StrSql = _StrSql & " or Col2317 is null )"
                End Select

            End With
        Else

            ' Plain branch: this is used when the caller names a source or the current database is
            ' neither Network nor Local_SqlExperss. Columns are compared directly as
            ' "ColNNNN=@Name", with no decryption, and the select list is built in
            ' _Select_Source_By_Caption mode.
            _ClsDataBase._StrSql = " Select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb117"

            ' Members with a leading dot below read straight from _info. This branch introduces no
            ' second name for it.
            With _info
                ' The same fields, the same filled-in rules and the same parameter names as the
                ' encrypted branch, in the same order. Only the condition text differs. A field
                ' added to one branch has to be added to the other for both sources to filter
                ' alike.
                If ._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The condition is a fixed string that names both the column and the
                    ' parameter. A rename has to change this text and the '@' entry on the next
                    ' line together.
                    _StrSql = _StrSql & "Col2340=@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' An ID of 0 is skipped here just as the encrypted branch skips it, since neither
                ' branch has an _Update_ flag for this field.
                If ._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2349=@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Col2355 here is the same column the encrypted branch passes to its helper
                    ' for the transfer ID.
                    _StrSql = _StrSql & "Col2355=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                If ._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Example: with SumDayOk_By_Ghavanin at 5 and Zarib_By_Misarel at 2, the plain
                    ' body reads
                    ' 'Col2322=@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi and
                    ' Col2343=@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi', and the
                    ' value list holds 5 and then 2.
                    _StrSql = _StrSql & "Col2322=@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2343=@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The stored Col2342 text is compared to the parameter with '=', so it must
                    ' equal the given date string under the column's comparison rules. No range or
                    ' pattern match is made.
                    _StrSql = _StrSql & "Col2342=@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2325=@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' SumHokm compares Col2333 directly. The SumHokmOk variants further down
                    ' compare Col2334 to Col2336 the same way.
                    _StrSql = _StrSql & "Col2333=@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' SumDay_Final_Morakhasi compares Col2329 directly. In the encrypted branch
                    ' the same column goes through the helper instead.
                    _StrSql = _StrSql & "Col2329=@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' No spaces are needed around '=' in this text, because the ' and ' joiner
                    ' supplies the spacing between conditions.
                    _StrSql = _StrSql & "Col2332=@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2320=@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2331=@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2327=@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2328=@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The plain branch writes the _Final counts in the same month, day, year order
                    ' as the encrypted one. For the same input, their parameters therefore take
                    ' the same positions in the lists in both branches.
                    _StrSql = _StrSql & "Col2383=@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2384=@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Zarib_By_OptionsSoftware still needs its own flag to search for 0, even when
                    ' the other Zarib flags are set.
                    _StrSql = _StrSql & "Col2341=@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2326=@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2381=@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2319=@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' An empty bank name with its flag at _Yes produces
                    ' 'Col2344=@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi' with an empty value.
                    ' Only rows whose Col2344 equals an empty string match, and a NULL Col2344
                    ' does not, because '=' never matches NULL.
                    _StrSql = _StrSql & "Col2344=@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2321=@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2336=@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2335=@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2334=@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2330=@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2337=@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Col2432 lies outside the Col23xx range used by the neighbouring fields, but
                    ' it follows the same '=@Name' form.
                    _StrSql = _StrSql & "Col2432=@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Each amount field is compared with '=', so a search finds exact amounts
                    ' only. No tolerance or range is applied.
                    _StrSql = _StrSql & "Col2338=@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2324=@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' As with the bank name, a NULL account number in the table never equals the
                    ' parameter, even when an empty string is searched for.
                    _StrSql = _StrSql & "Col2345=@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2323=@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Type compares Col2339 as stored, with no decryption in this branch.
                    _StrSql = _StrSql & "Col2339=@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The column name stays Col2346, while the parameter keeps the short name
                ' "@Sn_Form", as in the encrypted branch.
                If ._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2346=@Sn_Form"
                    _ClsDataBase._lstParameterName.Add("@Sn_Form")
                    _ClsDataBase._lstParameterValue.Add(._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The lists built by either branch carry '@Dt_Form' for this field, so code
                    ' that inspects the parameters sees the same name whichever branch ran.
                    _StrSql = _StrSql & "Col2347=@Dt_Form"
                    _ClsDataBase._lstParameterName.Add("@Dt_Form")
                    _ClsDataBase._lstParameterValue.Add(._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2348=@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' SumMonthAll compares Col2351. The day and year totals are on Col2319 and
                    ' Col2348 in their own blocks.
                    _StrSql = _StrSql & "Col2351=@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The person filter here is 'Col2385=@ID_TbPrs', with the same bare parameter
                    ' name as in the encrypted branch.
                    _StrSql = _StrSql & "Col2385=@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' As in the encrypted branch, an exact log ID filter and the _Selection test below
                ' both act on Col2317 and are ANDed.
                If ._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Because '=' never matches NULL, pairing this exact log ID filter with
                    ' _No_Logged below ('Col2317 is null') returns no rows in this branch. With
                    ' _Logged, the extra 'is not null' test changes nothing for rows that already
                    ' match the value.
                    _StrSql = _StrSql & "Col2317=@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _StateHokm._None Or ._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' Status compares the stored Col2350 with the enum value sent as the
                    ' parameter. _None is searched for only through the flag, as in the encrypted
                    ' branch.
                    _StrSql = _StrSql & "Col2350=@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' The registration date and time stay two separate '=' tests in this branch
                    ' too, on Col2318 and Col2352.
                    _StrSql = _StrSql & "Col2318=@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2352=@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' This text is identical to the record ID condition in the encrypted branch,
                    ' so Col2316 is compared the same way whichever branch runs.
                    _StrSql = _StrSql & "Col2316=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    _StrSql = _StrSql & "Col2353=@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If _HasCondition Then
                        _StrSql = _StrSql & " and "
                    End If
                    _HasCondition = True
                    ' After the user test, only the ID list and the log selection remain to extend
                    ' the body.
                    _StrSql = _StrSql & "Col2354=@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The same ID list handling as the encrypted branch: it is skipped when Nothing or
                ' empty, and the numbers are written as literals into "Col2316 in (...)".
                If Not IsNothing(_lst) Then
                    ' The Nothing test guards the Count read, exactly as in the encrypted branch.
                    If _lst.Count <> 0 Then
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        _HasCondition = True

                        ' The literals are joined the same way as in the encrypted branch, so the
                        ' same list gives the same 'Col2316 in ( ...)' text in either branch.
                        _StrSql = _StrSql & "Col2316 in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            ' Each later ID is preceded by a comma with no space. For {5, 9}, the
                            ' text ends as 'Col2316 in ( 5,9)'.
                            _StrSql = _StrSql & "," & _lst(i)
                        Next

                        _StrSql = _StrSql & ")"
                    End If
                End If
                ' Without decryption, "logged" here only means that Col2317 holds a value. The
                ' encrypted branch also requires that the value decrypts with the current keys.
                Select Case ._Selection
                    ' A row whose Col2317 holds an empty string or a zero still counts as logged
                    ' here, because only NULL is excluded.
                    Case _Selection_Log._Logged
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        _HasCondition = True
                        ' Rows with any non-null Col2317 count as logged.
                        _StrSql = _StrSql & "Col2317 is not null "
                    ' Rows with any value in Col2317 are excluded. This includes values that the
                    ' encrypted branch would treat as not logged because they do not decrypt.
                    Case _Selection_Log._No_Logged
                        If _HasCondition Then
                            _StrSql = _StrSql & " And "
                        End If
                        _HasCondition = True
                        ' No parenthesis is needed here because this is a single condition with no
                        ' OR.
                        _StrSql = _StrSql & "Col2317 is null "
                End Select
            End With
        End If

        ' When no filter, no ID list and no log selection applied, _StrSql is still empty. The
        ' query then has no WHERE clause and returns every row of Tb117.
        If _StrSql <> String.Empty Then
            ' For example, a person ID of 7 and _Logged in the plain branch give " Select ... From
            ' Tb117 Where Col2385=@ID_TbPrs And Col2317 is not null ". The values themselves sit
            ' in the parameter lists.
            _ClsDataBase._StrSql = _ClsDataBase._StrSql + " Where " + _StrSql
        End If

        ' _ReadData fills a new data object from the built query and parameters, reading from the
        ' source given by _Var_TypeDataBase and _StrPath. Its result is cast back to the data
        ' class.
        Return CType(_ClsDataBase._ReadData(New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData, _Var_TypeDataBase, _StrPath, False), ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData)
    End Function

#End Region

End Class
