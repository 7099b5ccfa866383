' Builds one parameterised UPDATE for table Tb117 from the fields of an InfoTable and hands it to
' ClsDataBase._ExecuteData. _Update picks one of two SET-writing branches from _Current_DataBase.
' In one branch each SET item's text is returned by _GetString_EncryptByPassPhrase, and in the
' other it is a literal "ColNNNN=@Name". Each qualifying field appends its SET text, parameter
' name and value to the same ClsDataBase object, and the local _Flag records whether anything has
' been written yet. After all fields are visited, a WHERE on Col2316 with the record ID is
' appended and the statement runs, or nothing is sent when no field qualified.
Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess

#Region "Update"
    ''' <summary>
    ''' Saves one record of Tb117, identified by _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, as a
    ''' single UPDATE. Its SET list holds only the fields that qualify. A field qualifies when it
    ''' holds a non-default value, or, for fields that have one, when its _Update_ flag asks for it.
    ''' Fields that do not qualify keep their stored values. Returns the result of _ExecuteData, or
    ''' False without sending any SQL when no field qualifies.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable) As Boolean
        ' This is never assigned here, so it stays at the Boolean default of False. It is returned
        ' only on the path where no SET item was written.
        Dim _Result As Boolean
        ' A new ClsDataBase per call carries the SQL text and two parallel lists, one of parameter
        ' names and one of parameter values. Each name must be followed by its value at the same
        ' index, which is why every pair below is added on one line.
        Dim _Db As New ClsDataBase
        ' The trailing space matters, because SET items are appended directly after it with no
        ' separator of their own.
        _Db._StrSql = "Update Tb117 Set "

        ' This stays False until the first SET item is written. Each block adds a leading comma
        ' only when this is already True, so the first item has none and later ones are
        ' comma-separated, as in "Set Col2340=@A,Col2349=@B". It also decides at the end whether
        ' the statement runs at all.
        Dim _Flag As Boolean = False
        ' Every member named inside this With is read from _info. If _info is Nothing, the first
        ' property read in the chosen branch throws a NullReferenceException before any SQL is
        ' run.
        With _info

            ' Both branches must list the same fields in the same order, with the same conditions,
            ' column codes, parameter names and value conversions. They differ only in how a SET
            ' item is written. Here each item comes from _GetString_EncryptByPassPhrase, while
            ' every other database type gets the plain "ColNNNN=@Name" form in the Else branch.
            ' Adding, removing or changing a field means editing both branches.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then


                ' In Visual Basic "<> Nothing" compares with the default of the field's type, so
                ' zero, False or an empty string counts as no value and is skipped. The _Update_
                ' flag is the only way to write such a value back, for example to set a stored
                ' amount to zero.
                If ._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    ' Visual Basic's Or evaluates both operands, so the value and its _Update_
                    ' flag are both read in the condition above, even when the value alone already
                    ' qualifies. Zarib_By_Ghavanin has no block before it in this branch, so this
                    ' test is False here on every call and it never receives a comma.
                    If _Flag = True Then
                        ' The comma is the only separator between items and no space is added, so
                        ' it sits directly between the text of the previous item and the text
                        ' appended next.
                        _Db._StrSql &= ","
                    End If
                    ' _Flag is set after the comma test and before the item text is appended.
                    ' Setting it before the test would give this first item a comma and leave "Set
                    ' ," in the statement.
                    _Flag = True
                    ' The column code and parameter name given here must match the name added to
                    ' the list on the next line. Otherwise the generated expression refers to a
                    ' parameter that is never supplied.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2340", "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    ' The value is added exactly as the property holds it, with no conversion. If
                    ' the field is at its default and only the _Update_ flag made it qualify, that
                    ' default value is what Col2340 receives.
                    _Db._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This field has no _Update_ flag, so it is written only when it holds a
                ' non-default value and cannot be reset to its default through this method. The
                ' same holds for the transfer ID, DtEjra, Type, the form and register fields,
                ' ID_TbPrs, Serial and ID_TbUser below.
                If ._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    ' The condition here is a single comparison in both branches, so the value
                    ' alone decides whether Col2349 appears. When this is the first qualifying
                    ' field, for example when Zarib_By_Ghavanin was skipped, _Flag is still False
                    ' and no comma is written.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' The name passed here has no "@", while the name added on the next line has
                    ' one. Every block in this branch uses the same pairing, so a new block should
                    ' follow it.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2349", "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    ' If only Zarib_By_Ghavanin and this field qualify, this pair lands at index 1
                    ' of both lists, and the key parameter added at the end takes index 2.
                    _Db._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' SET items and parameters follow block order, not column-code order, so this
                ' block writes Col2355 before the next block writes Col2322. Reordering blocks
                ' changes the statement text and the list order together, which keeps each name
                ' paired with its value.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2355", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer") : _Db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                ' Unlike the two blocks before it, this one has an _Update_ flag, so Col2322 can
                ' be set back to its default by setting that flag to _Updated._Yes.
                If ._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' The code Col2322 passed here must match the Col2322 in the mirrored
                    ' plain-branch text. Otherwise the two database types would update different
                    ' columns for the same field.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2322", "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' With the value at its default and the flag not _Yes, this block writes nothing
                ' and _Flag keeps whatever earlier blocks left. A later block therefore still
                ' decides its comma correctly.
                If ._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' Col2343 is written only from Zarib_By_Misarel's own value and flag. Whether
                    ' Zarib_By_Ghavanin was written earlier has no effect on it.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2343", "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' DtEjra goes to Col2342 as the property value, and this method applies no
                ' formatting or conversion to it.
                If ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2342", "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The flag tested must be _Update_ followed by the same property name, as here.
                ' Pairing a value with another field's flag would let the wrong flag decide
                ' whether Col2325 is written.
                If ._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2325", "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' SumHokm on Col2333 is separate from the three SumHokmOk columns written further
                ' down, Col2334, Col2335 and Col2336. The names differ only by "Ok" and a suffix,
                ' so check the column code when editing.
                If ._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2333", "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' SumDay_Final_Morakhasi goes to Col2329, while SumDay_Final, without Morakhasi,
                ' goes to Col2384 further down. Swapping the two similar names would write each
                ' value into the other's column.
                If ._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2329", "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' SumHour_MorkhasiOk_By_Misarel on Col2332 and SumHour_Final_Morakhasi on Col2330
                ' follow the same value-or-flag rule as the day and month sums, each with its own
                ' flag.
                If ._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2332", "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The condition tests the raw property against its default before _FixFarsi runs.
                ' Whether Col2320 is written therefore does not depend on what _FixFarsi returns.
                If ._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2320", "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    ' Only this field and SumDayAll pass through _FixFarsi before being stored,
                    ' and every other value goes in as it is. The mirrored block in the plain
                    ' branch does the same, so both database types receive the same value.
                    _Db._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(_FixFarsi(._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If
                ' SumDay_MorkhasiOk_By_Misarel on Col2331 is a different field from
                ' SumDayOk_By_Misarel on Col2328 two blocks down. Each has its own flag and
                ' parameter name.
                If ._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2331", "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The month sums by source use separate columns: Misarel here on Col2327,
                ' OptionsSoftware on Col2325 above and Ghavanin on Col2321 further down.
                If ._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2327", "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The day sums by source map to Ghavanin on Col2322 above, Misarel here on Col2328
                ' and OptionsSoftware on Col2323 further down.
                If ._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2328", "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The Final sums for year, month and day go to Col2381, Col2383 and Col2384. This
                ' block handles the month one.
                If ._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2383", "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' If SumDay_Final and SumDay_Final_Morakhasi both qualify, both columns are
                ' written in one statement, Col2329 earlier in the SET list and Col2384 here.
                If ._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2384", "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The Zarib fields by source are Ghavanin on Col2340 at the start, Misarel on
                ' Col2343 and OptionsSoftware here on Col2341. Each is written only from its own
                ' value and flag.
                If ._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2341", "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The year sums by source are Ghavanin on Col2320, Misarel here on Col2326 and
                ' OptionsSoftware on Col2324 further down.
                If ._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2326", "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' For example, SumYear_Final at its default with its flag at _Yes writes that
                ' default into Col2381. With its flag at _No, the stored value is left as it is.
                If ._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2381", "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' For example, SumDayAll at its default with its flag at _Yes still qualifies.
                ' _FixFarsi is then called on the default value, and its result is what Col2319
                ' receives.
                If ._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2319", "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    ' This is the second of the two _FixFarsi conversions, matching
                    ' SumYearOk_By_Ghavanin above and the plain-branch block for the same column.
                    _Db._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(_FixFarsi(._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If
                ' This compares with "" rather than Nothing. For a string, Visual Basic treats
                ' Nothing and "" as equal, so both count as no value.
                If ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Or ._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    ' When this is the first qualifying field, for example in a call that sets
                    ' only Nbank, the SET text starts directly with this item and no comma is
                    ' written.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2344", "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The Ghavanin month sum comes late in block order even though Col2321 is a low
                ' code, so its item follows Nbank's in the statement.
                If ._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2321", "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The three SumHokmOk blocks run in the order Misarel (Col2336), OptionsSoftware
                ' (Col2335), Ghavanin (Col2334), so when all three qualify their items appear in
                ' that order.
                If ._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2336", "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The OptionsSoftware SumHokmOk on Col2335 has its own flag, so forcing the
                ' Misarel one does not force this one.
                If ._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2335", "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The Ghavanin SumHokmOk on Col2334 is the last of the three. When it is the only
                ' one of them that qualifies, it still gets a comma if any earlier block wrote an
                ' item.
                If ._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2334", "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' SumHour_Final_Morakhasi on Col2330 closes the run of sum and coefficient fields
                ' before the Padash amounts below.
                If ._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2330", "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' PadashPaianKhedmat on Col2337 and PadashPaianKhedmat_Final on Col2432 are
                ' separate columns with separate flags, so setting one flag does not force the
                ' other in.
                If ._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2337", "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Every other SET column in this method lies between Col2317 and Col2385, but this
                ' one is Col2432, so a search by that range will miss it.
                If ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2432", "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' PadashMorkhasi on Col2338 qualifies on its own value and flag, independently of
                ' the two PadashPaianKhedmat fields above.
                If ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2338", "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The OptionsSoftware year sum goes to Col2324 unchanged. Like the other
                ' per-source sums, it has its own flag.
                If ._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2324", "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' ShHesab is compared with Nothing, while Nbank is compared with "". If ShHesab is
                ' a String the two tests give the same result, because Nothing and "" compare
                ' equal for strings.
                If ._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2345", "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The OptionsSoftware day sum on Col2323 is the last of the per-source sum fields
                ' in this branch.
                If ._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2323", "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Type has no _Update_ flag, so an InfoTable whose Type is at its default leaves
                ' Col2339 out of the statement.
                If ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2339", "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This is written only when non-empty and has no _Update_ flag, so an existing
                ' form number cannot be blanked through this method.
                If ._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    ' If SnForm is the only non-empty field and nothing else qualifies, the SET
                    ' list consists of exactly this Col2346 item.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' The parameter is named "@Sn_Form" rather than after its property like the
                    ' others. The name passed to _GetString_EncryptByPassPhrase, the name added to
                    ' the list and the plain-branch text "Col2346=@Sn_Form" must stay identical.
                    ' Dt_Form follows the same rule with Col2347.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2346", "Sn_Form", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Sn_Form") : _Db._lstParameterValue.Add(._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' DtForm is tested on its own, independently of SnForm, so either one can be
                ' written without the other.
                If ._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2347", "Dt_Form", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Dt_Form") : _Db._lstParameterValue.Add(._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The flag test here is "<> _Updated._No" rather than "= _Updated._Yes", so any
                ' _Updated value other than _No forces the column in. ID_Log and Status below use
                ' the same test. Keep the plain branch in step if this changes.
                If ._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2348", "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' When ID_Log's flag is anything but _No, Col2317 is written even if the value is
                ' at its default. Its value is added to the list unchanged.
                If ._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2317", "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' For this field the unset value is _StateHokm._None rather than Nothing. A status
                ' of _None is written only when the _Update_ flag is not _No.
                If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _StateHokm._None Or ._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    ' The status value is added to the list as the _StateHokm value itself, and
                    ' this method applies no conversion to it.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2350", "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This is compared with the literal 0 and has no _Update_ flag, so this method
                ' never clears the ID_TbPrs link.
                If ._ID_TbPrs <> 0 Then
                    ' The parameter is "@ID_TbPrs" with no table suffix, the same as in
                    ' "Col2385=@ID_TbPrs" in the plain branch.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2385", "ID_TbPrs", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_TbPrs") : _Db._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' DtRegister and TimeRegister are written only when non-empty. An update that
                ' leaves them empty keeps the stored values.
                If ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    ' DtRegister and TimeRegister are tested separately, so one can be written
                    ' without the other, for example a date with no time.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2318", "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2352", "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This one uses "= _Updated._Yes", unlike SumYearAll above, so only the _Yes flag
                ' forces it in.
                If ._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2351", "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Serial, ID_TbUser and ID_TbPrs above are plain-value fields placed late in block
                ' order, so their items follow all the sum and amount items in the statement.
                If ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2353", "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This is the last block of the branch. After it, _Flag is True exactly when at
                ' least one block above appended an item.
                If ._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2354", "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

            Else


                ' This branch writes plain parameterised SET items for every database type other
                ' than Network and Local_SqlExperss. Each block mirrors the block with the same
                ' column code in the branch above, including its condition and parameter name.
                If ._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    ' For example, with Zarib_By_Ghavanin at 1.5 and ID_Mantaghe non-default, this
                    ' block writes "Col2340=@Zarib_By_Ghavanin_..." with no comma. The next block
                    ' then appends ",Col2349=@ID_Mantaghe_...", and the lists hold those two names
                    ' and values in that order.
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' The text after "=" is the parameter placeholder. It must be spelled exactly
                    ' like the name added on the next line, including the "@".
                    _Db._StrSql &= "Col2340=@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' ID_Mantaghe's condition here is the same single comparison as in the other
                ' branch, so Col2349 is written under the same inputs for both database types.
                If ._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2349=@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Col2355 takes the transfer ID unchanged, and as in the other branch there is no
                ' flag to force it.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2355=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _Db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer") : _Db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
                End If
                ' Each Sum block here uses the same property, flag and column as its twin in the
                ' other branch. Only the SET text differs, a string literal here instead of a
                ' returned string.
                If ._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2322=@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2343=@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2342=@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2325=@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2333=@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Col2329 here belongs to SumDay_Final_Morakhasi, not to SumDay_Final, which goes
                ' to Col2384 further down.
                If ._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2329=@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2332=@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2320=@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    ' This mirrors the _FixFarsi call in the other branch, as does SumDayAll
                    ' below. Dropping it from only one branch would make stored values differ by
                    ' database type.
                    _Db._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(_FixFarsi(._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If
                If ._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2331=@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2327=@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2328=@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2383=@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2384=@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2341=@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2326=@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2381=@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' The placeholder @SumDayAll_... carries the _FixFarsi result from the next line,
                ' not the raw property.
                If ._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2319=@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(_FixFarsi(._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If
                ' Nbank's flag uses = _Updated._Yes, so here, as in the other branch, the flag can
                ' force an empty bank name into Col2344.
                If ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Or ._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2344=@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2321=@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2336=@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2335=@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2334=@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2330=@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                If ._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2337=@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Col2432 is the one SET column here outside the Col2317 to Col2385 range. This
                ' literal and the code passed in the other branch must both use it.
                If ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2432=@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2338=@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2324=@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2345=@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2323=@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2339=@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This block and the DtForm block are the only ones in this branch whose
                ' placeholder is not the full property name.
                If ._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    ' This must stay "@Sn_Form" to match the name added on the next line and the
                    ' one used in the encrypted branch.
                    _Db._StrSql &= "Col2346=@Sn_Form"
                    _Db._lstParameterName.Add("@Sn_Form") : _Db._lstParameterValue.Add(._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2347=@Dt_Form"
                    _Db._lstParameterName.Add("@Dt_Form") : _Db._lstParameterValue.Add(._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' This uses the same "<> _Updated._No" test as the encrypted branch, as do ID_Log
                ' and Status below, and the two branches must agree.
                If ._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2348=@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2317=@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' Status is compared with _StateHokm._None in both branches, and the two
                ' conditions must stay alike so that both database types write Col2350 under the
                ' same inputs.
                If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _StateHokm._None Or ._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> _Updated._No Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2350=@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' ID_TbPrs is compared with the literal 0, as in the other branch, and its
                ' placeholder is @ID_TbPrs.
                If ._ID_TbPrs <> 0 Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2385=@ID_TbPrs"
                    _Db._lstParameterName.Add("@ID_TbPrs") : _Db._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2318=@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> "" Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2352=@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Or ._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2351=@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                If ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2353=@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If
                ' After this last block the SET text ends with the last item written and no
                ' trailing comma, because a comma is only ever written before an item.
                If ._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> Nothing Then
                    If _Flag = True Then
                        _Db._StrSql &= ","
                    End If
                    _Flag = True
                    _Db._StrSql &= "Col2354=@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _Db._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

            End If

            ' An UPDATE with an empty SET list is not valid SQL, so the statement is completed and
            ' run only when at least one item was written. The key parameter is added after all
            ' SET parameters, so it is always last in both lists. For example, with only
            ' Zarib_By_Ghavanin = 1.5, no flags set and every other field at its default, a plain
            ' database gets "Update Tb117 Set
            ' Col2340=@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi Where
            ' Col2316=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi" with two parameters.
            If _Flag = True Then
                ' The key column is never among the SET items, so a record's identity is not
                ' changed here. The WHERE limits the update to rows whose Col2316 equals the
                ' record ID.
                _Db._StrSql &= " Where Col2316=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                ' The key name and value are appended after every SET pair, so with n SET items
                ' the key sits at index n of both lists, for example index 2 in the two-item case
                ' traced above. The ID is not checked here, so whatever value it holds is the
                ' value matched against Col2316.
                _Db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _Db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)

                ' Whatever _ExecuteData reports is passed straight back to the caller.
                Return _Db._ExecuteData(_TypeDataBase.None, "", False)

            End If

        End With

        ' This is reached only when no field qualified. It returns False and no SQL has been sent.
        Return _Result
    End Function

#End Region
End Class
