''' <summary>
''' Data access for the confirmed retirement-order rows stored in Tb84.
''' _Search_ClsTbInputRowHokmData, _Insert, _Update and _Delete each build their own SQL. The
''' field-to-column map is written out again in the first three methods, so a change to one mapping
''' has to be made in all three.
''' </summary>
Public Class ClsTbHokmBazneshastegiConfirmed_FullItemAccess
#Region "Search Data"
    ''' <summary>
    ''' Reads the Tb84 rows that match every field set in InfoClsTbInputRowHokmData, joined with
    ''' And. An InfoTable with nothing set returns all rows. On error it shows a message and returns
    ''' an empty result.
    ''' </summary>
    Public Function _Search_ClsTbInputRowHokmData(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, _
    Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInputRowHokm_FullItemData
        ' _clsData is assigned on both the success path and the error path, so the Return below
        ' always has a value.
        Dim _clsData As ClsTbInputRowHokm_FullItemData
        ' The building of the SQL text and the final read are both inside this Try. A failure at
        ' any step, from adding a parameter to casting the result, lands in the one Catch below,
        ' so the caller never receives an exception from this method.
        Try
            ' strwhere holds only the conditions, without the WHERE keyword. It is kept apart from
            ' _Data._StrSql so the method can decide at the end whether a WHERE clause is needed
            ' at all.
            Dim strwhere As String
            ' Starting from String.Empty is what every block below relies on. Each block compares
            ' strwhere with String.Empty to tell whether its condition is the first one, so the
            ' first match gets no " And " in front of it.
            strwhere = String.Empty
            ' A new ClsDataBase is created on each call. The select text and both parameter lists
            ' build up on this one instance, and the finished query is run through its _ReadData
            ' at the end.
            Dim _Data As New ClsDataBase
            ' This outer With is shadowed by the inner With on InfoClsTbInputRowHokmData a few
            ' lines down. Because of that, every member of _Data is written out in full as
            ' _Data._StrSql or _Data._lstParameterName, even inside this block.
            With _Data
                ' The leading spaces in " Select ", " From Tb84" and " WHERE " keep the joined
                ' pieces from running into each other. The column list comes from
                ' ClsTbInputRowHokm_FullItemData._GetSqlCommand, and the result is read back into
                ' that same type.
                _Data._StrSql &= " Select " & ClsTbInputRowHokm_FullItemData._GetSqlCommand
                ' All four methods work on table Tb84.
                _Data._StrSql &= " From Tb84"
                ' From here to End With, a leading dot reads the caller's InfoTable and never
                ' _Data. Fields are tested in a fixed order. That order sets both the order of
                ' conditions in the WHERE text and the order of entries in the two parameter
                ' lists.
                With InfoClsTbInputRowHokmData
                    ' The record ID is filtered with its own parameter name, @ID_TbInputRowHokm.
                    ' _Update uses @Col1324 for the same column.
                    If ._ID_TbInputRowHokm_FullItem <> 0 Then
                        ' " And " is added only before the second and later conditions, so the
                        ' built text never starts or ends with a connector.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        ' The placeholder in this text and the string added to _lstParameterName
                        ' below are typed out separately. A rename has to change both strings the
                        ' same way, or the text names a parameter that the lists do not carry.
                        strwhere &= "Col1324=@ID_TbInputRowHokm"
                        ' Each name added to _lstParameterName is paired with the value added to
                        ' _lstParameterValue at the same position. Both lists must always grow
                        ' together, one entry each, or the names and values shift out of step.
                        _Data._lstParameterName.Add("@ID_TbInputRowHokm")
                        ' The field goes into the list as a value and is not joined into the SQL
                        ' text. _Delete is different: it joins its key into the statement as text.
                        _Data._lstParameterValue.Add(._ID_TbInputRowHokm_FullItem)
                    End If
                    ' Worked case: with _ID_TbInputRowHokm_FullItem = 0 and _ID_TbPrs = 12, this
                    ' block is the first to match. strwhere becomes "Col1325=@ID_TbPrs" with no
                    ' connector in front, and each parameter list holds one entry.
                    If ._ID_TbPrs <> 0 Then
                        ' If _ID_TbInputRowHokm_FullItem = 5 was also set, strwhere already reads
                        ' "Col1324=@ID_TbInputRowHokm" at this point. It becomes
                        ' "Col1324=@ID_TbInputRowHokm And Col1325=@ID_TbPrs", and the value list
                        ' is then [5, 12].
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1325=@ID_TbPrs"
                        _Data._lstParameterName.Add("@ID_TbPrs")
                        _Data._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' Worked case: _ID_TbPrs = 12 and _Serial = 3, with nothing else set, give "
                    ' WHERE Col1325=@ID_TbPrs And Col1326=@Serial". The names are [@ID_TbPrs,
                    ' @Serial] and the values [12, 3], in that order.
                    If ._Serial <> 0 Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1326=@Serial"
                        _Data._lstParameterName.Add("@Serial")
                        _Data._lstParameterValue.Add(._Serial)
                    End If
                    ' A field with an _Update_ flag takes part in the filter when it is nonzero or
                    ' when the flag is _Yes. The flag is the only way to search for rows where the
                    ' column is 0. _ID_TbInputRowHokm_FullItem, _ID_TbPrs and _Serial have no
                    ' flag, so 0 in them always means "no filter".
                    If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                        ' The flag only decides whether the condition is added, and the bound
                        ' value is still the field. So _EventCode = 0 with _Update_EventCode =
                        ' _Yes adds "Col1328=@EventCode" bound to 0. The same 0 without the flag
                        ' adds nothing, and rows with any Col1328 value can match.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1328=@EventCode"
                        _Data._lstParameterName.Add("@EventCode")
                        _Data._lstParameterValue.Add(._EventCode)
                    End If
                    ' _DtEjra maps to Col1327 while _EventCode, checked just above, maps to
                    ' Col1328. Column numbers do not follow the order of the checks, so every
                    ' mapping has to be read one by one.
                    If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        ' _DtEjra is compared with 0, so it is held as a number, not a Date. A
                        ' search on this column has to pass the value in the same numeric form the
                        ' caller uses when inserting it.
                        strwhere &= "Col1327=@DtEjra"
                        _Data._lstParameterName.Add("@DtEjra")
                        _Data._lstParameterValue.Add(._DtEjra)
                    End If
                    ' In VB, Or evaluates both operands, unlike OrElse. Here both sides are plain
                    ' field reads, so the test is simply true when the value is nonzero or the
                    ' flag is _Yes. A nonzero value filters whether or not its flag is set.
                    If ._TypeEstekhdam <> 0 Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1329=@TypeEstekhdam"
                        _Data._lstParameterName.Add("@TypeEstekhdam")
                        _Data._lstParameterValue.Add(._TypeEstekhdam)
                    End If
                    ' With k conditions already in strwhere, this block adds the next one after k
                    ' connectors. For example, if _ID_TbPrs and _EventCode matched before it,
                    ' strwhere ends as "Col1325=@ID_TbPrs And Col1328=@EventCode And
                    ' Col1330=@Raste".
                    If ._Raste <> 0 Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1330=@Raste"
                        _Data._lstParameterName.Add("@Raste")
                        _Data._lstParameterValue.Add(._Raste)
                    End If
                    ' _TypeIsargari goes to Col1331. It is one of the run Col1329 to Col1333 that
                    ' is checked in column order, right after the out-of-order pair Col1328 and
                    ' Col1327 above.
                    If ._TypeIsargari <> 0 Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1331=@TypeIsargari"
                        _Data._lstParameterName.Add("@TypeIsargari")
                        _Data._lstParameterValue.Add(._TypeIsargari)
                    End If
                    ' _RotbehShoghli at Col1332 is a different field from _RotbeHerfei, which is
                    ' checked further down and goes to Col1335. The two names are close, so each
                    ' mapping has to be checked by its column number.
                    If ._RotbehShoghli <> 0 Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1332=@RotbehShoghli"
                        _Data._lstParameterName.Add("@RotbehShoghli")
                        _Data._lstParameterValue.Add(._RotbehShoghli)
                    End If
                    ' _Tabaghe goes to Col1333. The string field _Post follows at Col1334, and it
                    ' is the first of four fields here that are tested against String.Empty
                    ' instead of 0.
                    If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1333=@Tabaghe"
                        _Data._lstParameterName.Add("@Tabaghe")
                        _Data._lstParameterValue.Add(._Tabaghe)
                    End If
                    ' In VB, <> treats a Nothing string as equal to String.Empty. A Nothing _Post
                    ' is therefore skipped just like "", unless _Update_Post is _Yes.
                    If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                        ' For text fields, an empty _Post with _Update_Post = _Yes searches for
                        ' rows whose Col1334 equals the bound empty or Nothing value. That is a
                        ' narrower filter than leaving _Post empty with no flag, which adds no
                        ' condition at all.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1334=@Post"
                        _Data._lstParameterName.Add("@Post")
                        ' Whatever _Post holds, Nothing included, goes into the value list as it
                        ' is. No conversion to "" happens here, even though the test above treats
                        ' the two the same.
                        _Data._lstParameterValue.Add(._Post)
                    End If
                    ' _NoSodor goes to Col1342 and _DtSodor, just below, to Col1341. The two
                    ' column numbers are in reverse order of the checks.
                    If ._NoSodor <> String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        ' _NoSodor is a string like _Post, so a value such as "0" is not empty and
                        ' adds this condition. Only "" or Nothing skip it when the flag is not
                        ' set.
                        strwhere &= "Col1342=@NoSodor"
                        _Data._lstParameterName.Add("@NoSodor")
                        _Data._lstParameterValue.Add(._NoSodor)
                    End If
                    ' _DtSodor is text, while _DtEjra above is numeric. The two date-like fields
                    ' are compared in different types, so a search on Col1341 matches on the exact
                    ' text that is passed.
                    If ._DtSodor <> String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1341=@DtSodor"
                        _Data._lstParameterName.Add("@DtSodor")
                        _Data._lstParameterValue.Add(._DtSodor)
                    End If
                    ' _Madrak at Col1343 and the string _ReshteMadrak at Col1344 form a numeric
                    ' and text pair. Each has its own flag, so either one can be searched on its
                    ' own.
                    If ._Madrak <> 0 Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1343=@Madrak"
                        _Data._lstParameterName.Add("@Madrak")
                        _Data._lstParameterValue.Add(._Madrak)
                    End If
                    ' A _ReshteMadrak made only of spaces is not equal to String.Empty, so it adds
                    ' a condition. Unlike _Insert's final check, nothing here trims the value.
                    If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1344=@ReshteMadrak"
                        _Data._lstParameterName.Add("@ReshteMadrak")
                        _Data._lstParameterValue.Add(._ReshteMadrak)
                    End If
                    ' _RotbeHerfei goes to Col1335. _GradeRotbe, checked next, goes to Col1337,
                    ' and the Col1336 between them belongs to _ChildNo, which is checked after
                    ' _Course.
                    If ._RotbeHerfei <> 0 Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1335=@RotbeHerfei"
                        _Data._lstParameterName.Add("@RotbeHerfei")
                        _Data._lstParameterValue.Add(._RotbeHerfei)
                    End If
                    ' _GradeRotbe goes to Col1337 and _Rank to Col1338. These are followed by
                    ' _Course at Col1339, so the three are checked in column order.
                    If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1337=@GradeRotbe"
                        _Data._lstParameterName.Add("@GradeRotbe")
                        _Data._lstParameterValue.Add(._GradeRotbe)
                    End If
                    If ._Rank <> 0 Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1338=@Rank"
                        _Data._lstParameterName.Add("@Rank")
                        _Data._lstParameterValue.Add(._Rank)
                    End If
                    ' After _Course at Col1339, the checks jump back to _ChildNo at Col1336 and
                    ' then forward to _StatusTaahol at Col1345. Col1340 to Col1342 are handled
                    ' elsewhere in this method.
                    If ._Course <> 0 Or ._Update_Course = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1339=@Course"
                        _Data._lstParameterName.Add("@Course")
                        _Data._lstParameterValue.Add(._Course)
                    End If
                    ' _ChildNo maps to Col1336, between _RotbeHerfei at Col1335 and _GradeRotbe at
                    ' Col1337, although it is checked after both.
                    If ._ChildNo <> 0 Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                        ' Because _ChildNo is checked this late, its condition appears after
                        ' _Course in the WHERE text. The order of conditions joined with And does
                        ' not change which rows match.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1336=@ChildNo"
                        _Data._lstParameterName.Add("@ChildNo")
                        _Data._lstParameterValue.Add(._ChildNo)
                    End If
                    ' _StatusTaahol at Col1345 is the last single field before the numbered
                    ' series. Its column number is the base of the _Fi_n rule given just below.
                    If ._StatusTaahol <> 0 Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1345=@StatusTaahol"
                        _Data._lstParameterName.Add("@StatusTaahol")
                        _Data._lstParameterValue.Add(._StatusTaahol)
                    End If
                    ' For _Fi_n the column is Col(1345 + n). For example, _Fi_1 goes to Col1346
                    ' and _Fi_35 to Col1380.
                    If ._Fi_1 <> 0 Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                        ' _Fi_1 gives 1345 + 1 = 1346. Each _Fi_n has its own _Update_Fi_n flag,
                        ' so any subset of the 35 values can be searched at 0 while the rest stay
                        ' unfiltered.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1346=@Fi_1"
                        _Data._lstParameterName.Add("@Fi_1")
                        _Data._lstParameterValue.Add(._Fi_1)
                    End If
                    If ._Fi_2 <> 0 Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1347=@Fi_2"
                        _Data._lstParameterName.Add("@Fi_2")
                        _Data._lstParameterValue.Add(._Fi_2)
                    End If
                    If ._Fi_3 <> 0 Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1348=@Fi_3"
                        _Data._lstParameterName.Add("@Fi_3")
                        _Data._lstParameterValue.Add(._Fi_3)
                    End If
                    If ._Fi_4 <> 0 Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1349=@Fi_4"
                        _Data._lstParameterName.Add("@Fi_4")
                        _Data._lstParameterValue.Add(._Fi_4)
                    End If
                    If ._Fi_5 <> 0 Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1350=@Fi_5"
                        _Data._lstParameterName.Add("@Fi_5")
                        _Data._lstParameterValue.Add(._Fi_5)
                    End If
                    If ._Fi_6 <> 0 Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1351=@Fi_6"
                        _Data._lstParameterName.Add("@Fi_6")
                        _Data._lstParameterValue.Add(._Fi_6)
                    End If
                    If ._Fi_7 <> 0 Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1352=@Fi_7"
                        _Data._lstParameterName.Add("@Fi_7")
                        _Data._lstParameterValue.Add(._Fi_7)
                    End If
                    If ._Fi_8 <> 0 Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1353=@Fi_8"
                        _Data._lstParameterName.Add("@Fi_8")
                        _Data._lstParameterValue.Add(._Fi_8)
                    End If
                    If ._Fi_9 <> 0 Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1354=@Fi_9"
                        _Data._lstParameterName.Add("@Fi_9")
                        _Data._lstParameterValue.Add(._Fi_9)
                    End If
                    ' Checkpoint for the series: _Fi_10 gives 1345 + 10 = 1355. The placeholder
                    ' suffix and the field suffix are both 10, and only the column number is
                    ' offset.
                    If ._Fi_10 <> 0 Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1355=@Fi_10"
                        _Data._lstParameterName.Add("@Fi_10")
                        _Data._lstParameterValue.Add(._Fi_10)
                    End If
                    If ._Fi_11 <> 0 Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1356=@Fi_11"
                        _Data._lstParameterName.Add("@Fi_11")
                        _Data._lstParameterValue.Add(._Fi_11)
                    End If
                    If ._Fi_12 <> 0 Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1357=@Fi_12"
                        _Data._lstParameterName.Add("@Fi_12")
                        _Data._lstParameterValue.Add(._Fi_12)
                    End If
                    If ._Fi_13 <> 0 Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1358=@Fi_13"
                        _Data._lstParameterName.Add("@Fi_13")
                        _Data._lstParameterValue.Add(._Fi_13)
                    End If
                    If ._Fi_14 <> 0 Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1359=@Fi_14"
                        _Data._lstParameterName.Add("@Fi_14")
                        _Data._lstParameterValue.Add(._Fi_14)
                    End If
                    If ._Fi_15 <> 0 Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1360=@Fi_15"
                        _Data._lstParameterName.Add("@Fi_15")
                        _Data._lstParameterValue.Add(._Fi_15)
                    End If
                    If ._Fi_16 <> 0 Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1361=@Fi_16"
                        _Data._lstParameterName.Add("@Fi_16")
                        _Data._lstParameterValue.Add(._Fi_16)
                    End If
                    If ._Fi_17 <> 0 Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1362=@Fi_17"
                        _Data._lstParameterName.Add("@Fi_17")
                        _Data._lstParameterValue.Add(._Fi_17)
                    End If
                    If ._Fi_18 <> 0 Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1363=@Fi_18"
                        _Data._lstParameterName.Add("@Fi_18")
                        _Data._lstParameterValue.Add(._Fi_18)
                    End If
                    If ._Fi_19 <> 0 Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1364=@Fi_19"
                        _Data._lstParameterName.Add("@Fi_19")
                        _Data._lstParameterValue.Add(._Fi_19)
                    End If
                    ' _Fi_20 gives 1345 + 20 = 1365. If a block in this run is copied to add a
                    ' field, its column, placeholder, list name and flag all have to be changed
                    ' together.
                    If ._Fi_20 <> 0 Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1365=@Fi_20"
                        _Data._lstParameterName.Add("@Fi_20")
                        _Data._lstParameterValue.Add(._Fi_20)
                    End If
                    If ._Fi_21 <> 0 Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1366=@Fi_21"
                        _Data._lstParameterName.Add("@Fi_21")
                        _Data._lstParameterValue.Add(._Fi_21)
                    End If
                    If ._Fi_22 <> 0 Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1367=@Fi_22"
                        _Data._lstParameterName.Add("@Fi_22")
                        _Data._lstParameterValue.Add(._Fi_22)
                    End If
                    If ._Fi_23 <> 0 Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1368=@Fi_23"
                        _Data._lstParameterName.Add("@Fi_23")
                        _Data._lstParameterValue.Add(._Fi_23)
                    End If
                    If ._Fi_24 <> 0 Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1369=@Fi_24"
                        _Data._lstParameterName.Add("@Fi_24")
                        _Data._lstParameterValue.Add(._Fi_24)
                    End If
                    If ._Fi_25 <> 0 Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1370=@Fi_25"
                        _Data._lstParameterName.Add("@Fi_25")
                        _Data._lstParameterValue.Add(._Fi_25)
                    End If
                    If ._Fi_26 <> 0 Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1371=@Fi_26"
                        _Data._lstParameterName.Add("@Fi_26")
                        _Data._lstParameterValue.Add(._Fi_26)
                    End If
                    If ._Fi_27 <> 0 Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1372=@Fi_27"
                        _Data._lstParameterName.Add("@Fi_27")
                        _Data._lstParameterValue.Add(._Fi_27)
                    End If
                    If ._Fi_28 <> 0 Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1373=@Fi_28"
                        _Data._lstParameterName.Add("@Fi_28")
                        _Data._lstParameterValue.Add(._Fi_28)
                    End If
                    If ._Fi_29 <> 0 Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1374=@Fi_29"
                        _Data._lstParameterName.Add("@Fi_29")
                        _Data._lstParameterValue.Add(._Fi_29)
                    End If
                    ' _Fi_30 gives 1345 + 30 = 1375. The remaining five _Fi blocks run up to
                    ' Col1380.
                    If ._Fi_30 <> 0 Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1375=@Fi_30"
                        _Data._lstParameterName.Add("@Fi_30")
                        _Data._lstParameterValue.Add(._Fi_30)
                    End If
                    If ._Fi_31 <> 0 Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1376=@Fi_31"
                        _Data._lstParameterName.Add("@Fi_31")
                        _Data._lstParameterValue.Add(._Fi_31)
                    End If
                    If ._Fi_32 <> 0 Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1377=@Fi_32"
                        _Data._lstParameterName.Add("@Fi_32")
                        _Data._lstParameterValue.Add(._Fi_32)
                    End If
                    If ._Fi_33 <> 0 Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1378=@Fi_33"
                        _Data._lstParameterName.Add("@Fi_33")
                        _Data._lstParameterValue.Add(._Fi_33)
                    End If
                    If ._Fi_34 <> 0 Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1379=@Fi_34"
                        _Data._lstParameterName.Add("@Fi_34")
                        _Data._lstParameterValue.Add(._Fi_34)
                    End If
                    ' _Fi_35 is the last of the series at 1345 + 35 = 1380. The next block starts
                    ' the _Score series at Col1382.
                    If ._Fi_35 <> 0 Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1380=@Fi_35"
                        _Data._lstParameterName.Add("@Fi_35")
                        _Data._lstParameterValue.Add(._Fi_35)
                    End If
                    ' For _Score_n the column is Col(1381 + n). For example, _Score_1 goes to
                    ' Col1382 and _Score_35 to Col1416. No field in this class maps to Col1381.
                    If ._Score_1 <> 0 Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                        ' _Score_1 gives 1381 + 1 = 1382. Each _Score_n also has its own
                        ' _Update_Score_n flag.
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1382=@Score_1"
                        _Data._lstParameterName.Add("@Score_1")
                        _Data._lstParameterValue.Add(._Score_1)
                    End If
                    If ._Score_2 <> 0 Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1383=@Score_2"
                        _Data._lstParameterName.Add("@Score_2")
                        _Data._lstParameterValue.Add(._Score_2)
                    End If
                    If ._Score_3 <> 0 Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1384=@Score_3"
                        _Data._lstParameterName.Add("@Score_3")
                        _Data._lstParameterValue.Add(._Score_3)
                    End If
                    If ._Score_4 <> 0 Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1385=@Score_4"
                        _Data._lstParameterName.Add("@Score_4")
                        _Data._lstParameterValue.Add(._Score_4)
                    End If
                    If ._Score_5 <> 0 Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1386=@Score_5"
                        _Data._lstParameterName.Add("@Score_5")
                        _Data._lstParameterValue.Add(._Score_5)
                    End If
                    If ._Score_6 <> 0 Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1387=@Score_6"
                        _Data._lstParameterName.Add("@Score_6")
                        _Data._lstParameterValue.Add(._Score_6)
                    End If
                    If ._Score_7 <> 0 Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1388=@Score_7"
                        _Data._lstParameterName.Add("@Score_7")
                        _Data._lstParameterValue.Add(._Score_7)
                    End If
                    If ._Score_8 <> 0 Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1389=@Score_8"
                        _Data._lstParameterName.Add("@Score_8")
                        _Data._lstParameterValue.Add(._Score_8)
                    End If
                    If ._Score_9 <> 0 Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1390=@Score_9"
                        _Data._lstParameterName.Add("@Score_9")
                        _Data._lstParameterValue.Add(._Score_9)
                    End If
                    ' Checkpoint: _Score_10 gives 1381 + 10 = 1391. The _Fi_10 block above went to
                    ' 1355, so the two series are 36 columns apart for the same suffix.
                    If ._Score_10 <> 0 Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1391=@Score_10"
                        _Data._lstParameterName.Add("@Score_10")
                        _Data._lstParameterValue.Add(._Score_10)
                    End If
                    If ._Score_11 <> 0 Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1392=@Score_11"
                        _Data._lstParameterName.Add("@Score_11")
                        _Data._lstParameterValue.Add(._Score_11)
                    End If
                    If ._Score_12 <> 0 Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1393=@Score_12"
                        _Data._lstParameterName.Add("@Score_12")
                        _Data._lstParameterValue.Add(._Score_12)
                    End If
                    If ._Score_13 <> 0 Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1394=@Score_13"
                        _Data._lstParameterName.Add("@Score_13")
                        _Data._lstParameterValue.Add(._Score_13)
                    End If
                    If ._Score_14 <> 0 Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1395=@Score_14"
                        _Data._lstParameterName.Add("@Score_14")
                        _Data._lstParameterValue.Add(._Score_14)
                    End If
                    If ._Score_15 <> 0 Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1396=@Score_15"
                        _Data._lstParameterName.Add("@Score_15")
                        _Data._lstParameterValue.Add(._Score_15)
                    End If
                    If ._Score_16 <> 0 Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1397=@Score_16"
                        _Data._lstParameterName.Add("@Score_16")
                        _Data._lstParameterValue.Add(._Score_16)
                    End If
                    If ._Score_17 <> 0 Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1398=@Score_17"
                        _Data._lstParameterName.Add("@Score_17")
                        _Data._lstParameterValue.Add(._Score_17)
                    End If
                    If ._Score_18 <> 0 Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1399=@Score_18"
                        _Data._lstParameterName.Add("@Score_18")
                        _Data._lstParameterValue.Add(._Score_18)
                    End If
                    ' _Score_19 gives 1381 + 19 = 1400. This is where the column numbers pass from
                    ' the 1300s into the 1400s, while the rule stays the same.
                    If ._Score_19 <> 0 Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1400=@Score_19"
                        _Data._lstParameterName.Add("@Score_19")
                        _Data._lstParameterValue.Add(._Score_19)
                    End If
                    ' _Score_20 gives 1381 + 20 = 1401. The placeholder is @Score_20, matching the
                    ' field suffix and not the column number.
                    If ._Score_20 <> 0 Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1401=@Score_20"
                        _Data._lstParameterName.Add("@Score_20")
                        _Data._lstParameterValue.Add(._Score_20)
                    End If
                    If ._Score_21 <> 0 Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1402=@Score_21"
                        _Data._lstParameterName.Add("@Score_21")
                        _Data._lstParameterValue.Add(._Score_21)
                    End If
                    If ._Score_22 <> 0 Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1403=@Score_22"
                        _Data._lstParameterName.Add("@Score_22")
                        _Data._lstParameterValue.Add(._Score_22)
                    End If
                    If ._Score_23 <> 0 Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1404=@Score_23"
                        _Data._lstParameterName.Add("@Score_23")
                        _Data._lstParameterValue.Add(._Score_23)
                    End If
                    If ._Score_24 <> 0 Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1405=@Score_24"
                        _Data._lstParameterName.Add("@Score_24")
                        _Data._lstParameterValue.Add(._Score_24)
                    End If
                    If ._Score_25 <> 0 Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1406=@Score_25"
                        _Data._lstParameterName.Add("@Score_25")
                        _Data._lstParameterValue.Add(._Score_25)
                    End If
                    If ._Score_26 <> 0 Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1407=@Score_26"
                        _Data._lstParameterName.Add("@Score_26")
                        _Data._lstParameterValue.Add(._Score_26)
                    End If
                    If ._Score_27 <> 0 Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1408=@Score_27"
                        _Data._lstParameterName.Add("@Score_27")
                        _Data._lstParameterValue.Add(._Score_27)
                    End If
                    If ._Score_28 <> 0 Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1409=@Score_28"
                        _Data._lstParameterName.Add("@Score_28")
                        _Data._lstParameterValue.Add(._Score_28)
                    End If
                    If ._Score_29 <> 0 Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1410=@Score_29"
                        _Data._lstParameterName.Add("@Score_29")
                        _Data._lstParameterValue.Add(._Score_29)
                    End If
                    ' _Score_30 gives 1381 + 30 = 1411. Five more blocks follow, up to Col1416.
                    If ._Score_30 <> 0 Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1411=@Score_30"
                        _Data._lstParameterName.Add("@Score_30")
                        _Data._lstParameterValue.Add(._Score_30)
                    End If
                    If ._Score_31 <> 0 Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1412=@Score_31"
                        _Data._lstParameterName.Add("@Score_31")
                        _Data._lstParameterValue.Add(._Score_31)
                    End If
                    If ._Score_32 <> 0 Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1413=@Score_32"
                        _Data._lstParameterName.Add("@Score_32")
                        _Data._lstParameterValue.Add(._Score_32)
                    End If
                    If ._Score_33 <> 0 Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1414=@Score_33"
                        _Data._lstParameterName.Add("@Score_33")
                        _Data._lstParameterValue.Add(._Score_33)
                    End If
                    If ._Score_34 <> 0 Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1415=@Score_34"
                        _Data._lstParameterName.Add("@Score_34")
                        _Data._lstParameterValue.Add(._Score_34)
                    End If
                    ' _Score_35 gives 1381 + 35 = 1416, the highest column any field in this class
                    ' maps to.
                    If ._Score_35 <> 0 Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1416=@Score_35"
                        _Data._lstParameterName.Add("@Score_35")
                        _Data._lstParameterValue.Add(._Score_35)
                    End If
                    ' The modification time maps to Col1340, between _Course at Col1339 and
                    ' _DtSodor at Col1341, although it is the last field checked.
                    If ._DtTimeModified_TbInputRowHokm_FullItem <> 0 Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                        ' When this is the only match, strwhere is just
                        ' "Col1340=@DtTimeModified_TbInputRowHokm". The final SQL then ends with "
                        ' WHERE Col1340=@DtTimeModified_TbInputRowHokm".
                        If strwhere <> String.Empty Then strwhere &= " And "
                        strwhere &= "Col1340=@DtTimeModified_TbInputRowHokm"
                        ' The placeholder leaves out the _FullItem suffix that the field name
                        ' carries. That is fine as long as the text above and this list entry
                        ' agree exactly.
                        _Data._lstParameterName.Add("@DtTimeModified_TbInputRowHokm")
                        _Data._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                    End If

                End With
                ' With no condition added, no WHERE is appended and every row of Tb84 is read. For
                ' example, an InfoTable with _ID_TbPrs = 12 and _Update_Post = _Yes with an empty
                ' _Post gives " WHERE Col1325=@ID_TbPrs And Col1334=@Post". The parameters are
                ' then @ID_TbPrs = 12 and @Post = "".
                If strwhere <> String.Empty Then
                    ' The WHERE text is added only here, after every condition is known. By now
                    ' the parameter lists hold exactly one entry for each placeholder in strwhere,
                    ' in the order the placeholders appear.
                    _Data._StrSql &= " WHERE " & strwhere
                End If
                ' The rows are read into a new ClsTbInputRowHokm_FullItemData. CType fails if
                ' _ReadData returns any other type, and that failure lands in the Catch below.
                _clsData = CType(_Data._ReadData(New ClsTbInputRowHokm_FullItemData, ClsGlobal._TypeDataBase.None, "", False), ClsTbInputRowHokm_FullItemData)
            End With
        Catch ex As Exception
            ' On any failure, including the CType cast above, the user sees a modal message and an
            ' empty result object is returned. The caller gets the same kind of value as for a
            ' search that matched nothing.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' MsgBox is modal, so this line runs only after the user dismisses the message. The
            ' caller gets its empty result after that.
            _clsData = New ClsTbInputRowHokm_FullItemData
        End Try
        ' On success this is the object that _ReadData filled. On failure it is the empty one from
        ' the Catch, so callers can check the result without a Nothing test.
        Return _clsData
    End Function
#End Region

#Region "Insert Data"
    ''' <summary>
    ''' Inserts one Tb84 row made of the fields that are set in InfoClsTbInputRowHokmData. Returns
    ''' the result of _InsertData, or -1 when no field is set or an error occurs.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, _
    Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' The Try spans both the building of the lists and the call to _InsertData. An exception
        ' from either ends in the Catch, which returns -1.
        Try
            ' strColumns and strValues are two parallel texts, one of column names and one of
            ' placeholders. Comma is a variable so the same separator is appended to both at once.
            Dim strColumns, strValues, Comma As String
            ' Multy records whether any column has been written yet. It does the job that the
            ' String.Empty test on strwhere does in the search.
            Dim Multy As Boolean
            Multy = False
            ' The separator is a bare comma with no space, so the lists read "Col1325,Col1326" and
            ' "@ID_TbPrs,@Serial".
            Comma = ","
            ' During the field checks, only parameter entries are added to _Data. Its SQL text is
            ' set once, after the empty check below.
            Dim _Data As New ClsDataBase
            ' Both texts start empty, and the Trim check after the With block depends on that. If
            ' no field qualifies, they are still empty there.
            strColumns = String.Empty
            strValues = String.Empty
            ' Fields are visited in the same order as in the search. The same InfoTable therefore
            ' gives parameter lists in the same order, less the Col1324 entry, which this method
            ' never adds.
            With InfoClsTbInputRowHokmData
                ' Col1324 never appears in the insert column list, so _ID_TbInputRowHokm_FullItem
                ' is ignored here. _ID_TbPrs and _Serial have no _Update_ flag, so a 0 in either
                ' is always left out and can never be written through this method.
                If ._ID_TbPrs <> 0 Then
                    ' Multy is False until the first column is written. The comma goes before
                    ' every later column and value, so neither list gets a leading or trailing
                    ' comma.
                    If Multy = True Then
                        ' The comma goes onto both texts in the same step, so the two lists always
                        ' have the same number of items.
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    ' Multy is set after the comma check, so the first qualifying field, whichever
                    ' it is, is written without a comma.
                    Multy = True
                    ' The column and its placeholder are written in the same block. Item k of
                    ' strColumns therefore lines up with item k of strValues, and with entry k of
                    ' the parameter lists.
                    strColumns &= "Col1325"
                    strValues &= "@ID_TbPrs"
                    _Data._lstParameterName.Add("@ID_TbPrs")
                    _Data._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' Worked case: _Serial = 3 with _ID_TbPrs = 0. Multy is still False here, so
                ' Col1326 is the first column and gets no comma in front of it.
                If ._Serial <> 0 Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1326"
                    strValues &= "@Serial"
                    _Data._lstParameterName.Add("@Serial")
                    _Data._lstParameterValue.Add(._Serial)
                End If
                ' With _Update_EventCode = _Yes and _EventCode = 0, Col1328 is inserted as an
                ' explicit 0. Without the flag the column is left out of the statement entirely,
                ' and the new row gets whatever the table supplies for a column that is not named.
                If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1328"
                    strValues &= "@EventCode"
                    _Data._lstParameterName.Add("@EventCode")
                    _Data._lstParameterValue.Add(._EventCode)
                End If
                ' Col1328 is listed before Col1327. An INSERT column list does not have to follow
                ' the table's column order, because each value is matched to the column at the
                ' same position in the list.
                If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1327"
                    strValues &= "@DtEjra"
                    _Data._lstParameterName.Add("@DtEjra")
                    _Data._lstParameterValue.Add(._DtEjra)
                End If
                ' _TypeEstekhdam goes to Col1329. From here to _Tabaghe the columns are listed in
                ' increasing order.
                If ._TypeEstekhdam <> 0 Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1329"
                    strValues &= "@TypeEstekhdam"
                    _Data._lstParameterName.Add("@TypeEstekhdam")
                    _Data._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If ._Raste <> 0 Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1330"
                    strValues &= "@Raste"
                    _Data._lstParameterName.Add("@Raste")
                    _Data._lstParameterValue.Add(._Raste)
                End If
                ' Like every flagged field, _TypeIsargari can be left out of the insert by passing
                ' 0 with no flag, or written as 0 by setting _Update_TypeIsargari = _Yes.
                If ._TypeIsargari <> 0 Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1331"
                    strValues &= "@TypeIsargari"
                    _Data._lstParameterName.Add("@TypeIsargari")
                    _Data._lstParameterValue.Add(._TypeIsargari)
                End If
                ' _RotbehShoghli goes to Col1332 here as well, matching the search. Its similarly
                ' named neighbour _RotbeHerfei goes to Col1335 further down.
                If ._RotbehShoghli <> 0 Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1332"
                    strValues &= "@RotbehShoghli"
                    _Data._lstParameterName.Add("@RotbehShoghli")
                    _Data._lstParameterValue.Add(._RotbehShoghli)
                End If
                If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1333"
                    strValues &= "@Tabaghe"
                    _Data._lstParameterName.Add("@Tabaghe")
                    _Data._lstParameterValue.Add(._Tabaghe)
                End If
                ' Nothing and "" are both treated as empty by <>, so neither is inserted unless
                ' _Update_Post is _Yes.
                If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    ' If _Update_Post is _Yes while _Post is Nothing, Col1334 is still listed, and
                    ' Nothing goes into the value list unchanged.
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1334"
                    strValues &= "@Post"
                    _Data._lstParameterName.Add("@Post")
                    _Data._lstParameterValue.Add(._Post)
                End If
                ' _NoSodor is listed as Col1342 before _DtSodor as Col1341. Each value still
                ' reaches the right column because the column and placeholder are appended
                ' together.
                If ._NoSodor <> String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1342"
                    strValues &= "@NoSodor"
                    _Data._lstParameterName.Add("@NoSodor")
                    _Data._lstParameterValue.Add(._NoSodor)
                End If
                ' _DtSodor is inserted as text. _DtEjra, further up, goes in as a number.
                If ._DtSodor <> String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1341"
                    strValues &= "@DtSodor"
                    _Data._lstParameterName.Add("@DtSodor")
                    _Data._lstParameterValue.Add(._DtSodor)
                End If
                ' _Madrak goes to Col1343 and, in the next block, _ReshteMadrak to Col1344, the
                ' same pair as in the search.
                If ._Madrak <> 0 Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1343"
                    strValues &= "@Madrak"
                    _Data._lstParameterName.Add("@Madrak")
                    _Data._lstParameterValue.Add(._Madrak)
                End If
                If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1344"
                    strValues &= "@ReshteMadrak"
                    _Data._lstParameterName.Add("@ReshteMadrak")
                    _Data._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' _RotbeHerfei goes to Col1335. The next three blocks fill Col1337, Col1338 and
                ' Col1339 before _ChildNo fills Col1336.
                If ._RotbeHerfei <> 0 Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1335"
                    strValues &= "@RotbeHerfei"
                    _Data._lstParameterName.Add("@RotbeHerfei")
                    _Data._lstParameterValue.Add(._RotbeHerfei)
                End If
                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1337"
                    strValues &= "@GradeRotbe"
                    _Data._lstParameterName.Add("@GradeRotbe")
                    _Data._lstParameterValue.Add(._GradeRotbe)
                End If
                If ._Rank <> 0 Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1338"
                    strValues &= "@Rank"
                    _Data._lstParameterName.Add("@Rank")
                    _Data._lstParameterValue.Add(._Rank)
                End If
                ' _Course goes to Col1339. Col1340, the modification time, is only added at the
                ' very end of the list if it is set.
                If ._Course <> 0 Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1339"
                    strValues &= "@Course"
                    _Data._lstParameterName.Add("@Course")
                    _Data._lstParameterValue.Add(._Course)
                End If
                ' _ChildNo goes to Col1336, so it appears after Col1339 in the column list. Its
                ' position in the list matches its value's position, and that is all the statement
                ' needs.
                If ._ChildNo <> 0 Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1336"
                    strValues &= "@ChildNo"
                    _Data._lstParameterName.Add("@ChildNo")
                    _Data._lstParameterValue.Add(._ChildNo)
                End If
                ' _StatusTaahol goes to Col1345, the base of the _Fi_n numbering that follows.
                If ._StatusTaahol <> 0 Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1345"
                    strValues &= "@StatusTaahol"
                    _Data._lstParameterName.Add("@StatusTaahol")
                    _Data._lstParameterValue.Add(._StatusTaahol)
                End If
                ' _Fi_1 goes to 1345 + 1 = 1346, the same as in the search. From here the _Fi
                ' columns are listed in increasing order.
                If ._Fi_1 <> 0 Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1346"
                    strValues &= "@Fi_1"
                    _Data._lstParameterName.Add("@Fi_1")
                    _Data._lstParameterValue.Add(._Fi_1)
                End If
                If ._Fi_2 <> 0 Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1347"
                    strValues &= "@Fi_2"
                    _Data._lstParameterName.Add("@Fi_2")
                    _Data._lstParameterValue.Add(._Fi_2)
                End If
                If ._Fi_3 <> 0 Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1348"
                    strValues &= "@Fi_3"
                    _Data._lstParameterName.Add("@Fi_3")
                    _Data._lstParameterValue.Add(._Fi_3)
                End If
                If ._Fi_4 <> 0 Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1349"
                    strValues &= "@Fi_4"
                    _Data._lstParameterName.Add("@Fi_4")
                    _Data._lstParameterValue.Add(._Fi_4)
                End If
                If ._Fi_5 <> 0 Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1350"
                    strValues &= "@Fi_5"
                    _Data._lstParameterName.Add("@Fi_5")
                    _Data._lstParameterValue.Add(._Fi_5)
                End If
                If ._Fi_6 <> 0 Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1351"
                    strValues &= "@Fi_6"
                    _Data._lstParameterName.Add("@Fi_6")
                    _Data._lstParameterValue.Add(._Fi_6)
                End If
                If ._Fi_7 <> 0 Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1352"
                    strValues &= "@Fi_7"
                    _Data._lstParameterName.Add("@Fi_7")
                    _Data._lstParameterValue.Add(._Fi_7)
                End If
                If ._Fi_8 <> 0 Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1353"
                    strValues &= "@Fi_8"
                    _Data._lstParameterName.Add("@Fi_8")
                    _Data._lstParameterValue.Add(._Fi_8)
                End If
                If ._Fi_9 <> 0 Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1354"
                    strValues &= "@Fi_9"
                    _Data._lstParameterName.Add("@Fi_9")
                    _Data._lstParameterValue.Add(._Fi_9)
                End If
                ' _Fi_10 goes to Col1355. Worked case: an InfoTable with only _Fi_10 = 7 gives "
                ' Insert into Tb84 ( Col1355 ) values ( @Fi_10 )" with the single value 7.
                If ._Fi_10 <> 0 Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1355"
                    strValues &= "@Fi_10"
                    _Data._lstParameterName.Add("@Fi_10")
                    _Data._lstParameterValue.Add(._Fi_10)
                End If
                If ._Fi_11 <> 0 Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1356"
                    strValues &= "@Fi_11"
                    _Data._lstParameterName.Add("@Fi_11")
                    _Data._lstParameterValue.Add(._Fi_11)
                End If
                If ._Fi_12 <> 0 Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1357"
                    strValues &= "@Fi_12"
                    _Data._lstParameterName.Add("@Fi_12")
                    _Data._lstParameterValue.Add(._Fi_12)
                End If
                If ._Fi_13 <> 0 Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1358"
                    strValues &= "@Fi_13"
                    _Data._lstParameterName.Add("@Fi_13")
                    _Data._lstParameterValue.Add(._Fi_13)
                End If
                If ._Fi_14 <> 0 Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1359"
                    strValues &= "@Fi_14"
                    _Data._lstParameterName.Add("@Fi_14")
                    _Data._lstParameterValue.Add(._Fi_14)
                End If
                If ._Fi_15 <> 0 Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1360"
                    strValues &= "@Fi_15"
                    _Data._lstParameterName.Add("@Fi_15")
                    _Data._lstParameterValue.Add(._Fi_15)
                End If
                If ._Fi_16 <> 0 Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1361"
                    strValues &= "@Fi_16"
                    _Data._lstParameterName.Add("@Fi_16")
                    _Data._lstParameterValue.Add(._Fi_16)
                End If
                If ._Fi_17 <> 0 Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1362"
                    strValues &= "@Fi_17"
                    _Data._lstParameterName.Add("@Fi_17")
                    _Data._lstParameterValue.Add(._Fi_17)
                End If
                If ._Fi_18 <> 0 Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1363"
                    strValues &= "@Fi_18"
                    _Data._lstParameterName.Add("@Fi_18")
                    _Data._lstParameterValue.Add(._Fi_18)
                End If
                If ._Fi_19 <> 0 Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1364"
                    strValues &= "@Fi_19"
                    _Data._lstParameterName.Add("@Fi_19")
                    _Data._lstParameterValue.Add(._Fi_19)
                End If
                ' _Fi_20 goes to 1345 + 20 = 1365. The same column is used for this field in the
                ' search and in _Update.
                If ._Fi_20 <> 0 Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1365"
                    strValues &= "@Fi_20"
                    _Data._lstParameterName.Add("@Fi_20")
                    _Data._lstParameterValue.Add(._Fi_20)
                End If
                If ._Fi_21 <> 0 Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1366"
                    strValues &= "@Fi_21"
                    _Data._lstParameterName.Add("@Fi_21")
                    _Data._lstParameterValue.Add(._Fi_21)
                End If
                If ._Fi_22 <> 0 Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1367"
                    strValues &= "@Fi_22"
                    _Data._lstParameterName.Add("@Fi_22")
                    _Data._lstParameterValue.Add(._Fi_22)
                End If
                If ._Fi_23 <> 0 Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1368"
                    strValues &= "@Fi_23"
                    _Data._lstParameterName.Add("@Fi_23")
                    _Data._lstParameterValue.Add(._Fi_23)
                End If
                If ._Fi_24 <> 0 Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1369"
                    strValues &= "@Fi_24"
                    _Data._lstParameterName.Add("@Fi_24")
                    _Data._lstParameterValue.Add(._Fi_24)
                End If
                If ._Fi_25 <> 0 Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1370"
                    strValues &= "@Fi_25"
                    _Data._lstParameterName.Add("@Fi_25")
                    _Data._lstParameterValue.Add(._Fi_25)
                End If
                If ._Fi_26 <> 0 Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1371"
                    strValues &= "@Fi_26"
                    _Data._lstParameterName.Add("@Fi_26")
                    _Data._lstParameterValue.Add(._Fi_26)
                End If
                If ._Fi_27 <> 0 Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1372"
                    strValues &= "@Fi_27"
                    _Data._lstParameterName.Add("@Fi_27")
                    _Data._lstParameterValue.Add(._Fi_27)
                End If
                If ._Fi_28 <> 0 Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1373"
                    strValues &= "@Fi_28"
                    _Data._lstParameterName.Add("@Fi_28")
                    _Data._lstParameterValue.Add(._Fi_28)
                End If
                If ._Fi_29 <> 0 Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1374"
                    strValues &= "@Fi_29"
                    _Data._lstParameterName.Add("@Fi_29")
                    _Data._lstParameterValue.Add(._Fi_29)
                End If
                ' _Fi_30 goes to Col1375. Five _Fi blocks remain, ending at Col1380.
                If ._Fi_30 <> 0 Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1375"
                    strValues &= "@Fi_30"
                    _Data._lstParameterName.Add("@Fi_30")
                    _Data._lstParameterValue.Add(._Fi_30)
                End If
                If ._Fi_31 <> 0 Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1376"
                    strValues &= "@Fi_31"
                    _Data._lstParameterName.Add("@Fi_31")
                    _Data._lstParameterValue.Add(._Fi_31)
                End If
                If ._Fi_32 <> 0 Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1377"
                    strValues &= "@Fi_32"
                    _Data._lstParameterName.Add("@Fi_32")
                    _Data._lstParameterValue.Add(._Fi_32)
                End If
                If ._Fi_33 <> 0 Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1378"
                    strValues &= "@Fi_33"
                    _Data._lstParameterName.Add("@Fi_33")
                    _Data._lstParameterValue.Add(._Fi_33)
                End If
                If ._Fi_34 <> 0 Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1379"
                    strValues &= "@Fi_34"
                    _Data._lstParameterName.Add("@Fi_34")
                    _Data._lstParameterValue.Add(._Fi_34)
                End If
                ' _Fi_35 goes to Col1380, the last of the series. Col1381 is never listed, so an
                ' insert from this method never names that column.
                If ._Fi_35 <> 0 Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1380"
                    strValues &= "@Fi_35"
                    _Data._lstParameterName.Add("@Fi_35")
                    _Data._lstParameterValue.Add(._Fi_35)
                End If
                ' _Score_1 goes to 1381 + 1 = 1382, matching the search and _Update.
                If ._Score_1 <> 0 Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1382"
                    strValues &= "@Score_1"
                    _Data._lstParameterName.Add("@Score_1")
                    _Data._lstParameterValue.Add(._Score_1)
                End If
                If ._Score_2 <> 0 Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1383"
                    strValues &= "@Score_2"
                    _Data._lstParameterName.Add("@Score_2")
                    _Data._lstParameterValue.Add(._Score_2)
                End If
                If ._Score_3 <> 0 Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1384"
                    strValues &= "@Score_3"
                    _Data._lstParameterName.Add("@Score_3")
                    _Data._lstParameterValue.Add(._Score_3)
                End If
                If ._Score_4 <> 0 Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1385"
                    strValues &= "@Score_4"
                    _Data._lstParameterName.Add("@Score_4")
                    _Data._lstParameterValue.Add(._Score_4)
                End If
                If ._Score_5 <> 0 Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1386"
                    strValues &= "@Score_5"
                    _Data._lstParameterName.Add("@Score_5")
                    _Data._lstParameterValue.Add(._Score_5)
                End If
                If ._Score_6 <> 0 Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1387"
                    strValues &= "@Score_6"
                    _Data._lstParameterName.Add("@Score_6")
                    _Data._lstParameterValue.Add(._Score_6)
                End If
                If ._Score_7 <> 0 Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1388"
                    strValues &= "@Score_7"
                    _Data._lstParameterName.Add("@Score_7")
                    _Data._lstParameterValue.Add(._Score_7)
                End If
                If ._Score_8 <> 0 Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1389"
                    strValues &= "@Score_8"
                    _Data._lstParameterName.Add("@Score_8")
                    _Data._lstParameterValue.Add(._Score_8)
                End If
                If ._Score_9 <> 0 Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1390"
                    strValues &= "@Score_9"
                    _Data._lstParameterName.Add("@Score_9")
                    _Data._lstParameterValue.Add(._Score_9)
                End If
                ' _Score_10 goes to Col1391. An InfoTable with many scores set makes a long column
                ' list, and each item is still paired by position.
                If ._Score_10 <> 0 Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1391"
                    strValues &= "@Score_10"
                    _Data._lstParameterName.Add("@Score_10")
                    _Data._lstParameterValue.Add(._Score_10)
                End If
                If ._Score_11 <> 0 Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1392"
                    strValues &= "@Score_11"
                    _Data._lstParameterName.Add("@Score_11")
                    _Data._lstParameterValue.Add(._Score_11)
                End If
                If ._Score_12 <> 0 Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1393"
                    strValues &= "@Score_12"
                    _Data._lstParameterName.Add("@Score_12")
                    _Data._lstParameterValue.Add(._Score_12)
                End If
                If ._Score_13 <> 0 Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1394"
                    strValues &= "@Score_13"
                    _Data._lstParameterName.Add("@Score_13")
                    _Data._lstParameterValue.Add(._Score_13)
                End If
                If ._Score_14 <> 0 Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1395"
                    strValues &= "@Score_14"
                    _Data._lstParameterName.Add("@Score_14")
                    _Data._lstParameterValue.Add(._Score_14)
                End If
                If ._Score_15 <> 0 Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1396"
                    strValues &= "@Score_15"
                    _Data._lstParameterName.Add("@Score_15")
                    _Data._lstParameterValue.Add(._Score_15)
                End If
                If ._Score_16 <> 0 Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1397"
                    strValues &= "@Score_16"
                    _Data._lstParameterName.Add("@Score_16")
                    _Data._lstParameterValue.Add(._Score_16)
                End If
                If ._Score_17 <> 0 Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1398"
                    strValues &= "@Score_17"
                    _Data._lstParameterName.Add("@Score_17")
                    _Data._lstParameterValue.Add(._Score_17)
                End If
                If ._Score_18 <> 0 Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1399"
                    strValues &= "@Score_18"
                    _Data._lstParameterName.Add("@Score_18")
                    _Data._lstParameterValue.Add(._Score_18)
                End If
                If ._Score_19 <> 0 Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1400"
                    strValues &= "@Score_19"
                    _Data._lstParameterName.Add("@Score_19")
                    _Data._lstParameterValue.Add(._Score_19)
                End If
                ' _Score_20 goes to 1381 + 20 = 1401.
                If ._Score_20 <> 0 Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1401"
                    strValues &= "@Score_20"
                    _Data._lstParameterName.Add("@Score_20")
                    _Data._lstParameterValue.Add(._Score_20)
                End If
                If ._Score_21 <> 0 Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1402"
                    strValues &= "@Score_21"
                    _Data._lstParameterName.Add("@Score_21")
                    _Data._lstParameterValue.Add(._Score_21)
                End If
                If ._Score_22 <> 0 Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1403"
                    strValues &= "@Score_22"
                    _Data._lstParameterName.Add("@Score_22")
                    _Data._lstParameterValue.Add(._Score_22)
                End If
                If ._Score_23 <> 0 Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1404"
                    strValues &= "@Score_23"
                    _Data._lstParameterName.Add("@Score_23")
                    _Data._lstParameterValue.Add(._Score_23)
                End If
                If ._Score_24 <> 0 Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1405"
                    strValues &= "@Score_24"
                    _Data._lstParameterName.Add("@Score_24")
                    _Data._lstParameterValue.Add(._Score_24)
                End If
                If ._Score_25 <> 0 Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1406"
                    strValues &= "@Score_25"
                    _Data._lstParameterName.Add("@Score_25")
                    _Data._lstParameterValue.Add(._Score_25)
                End If
                If ._Score_26 <> 0 Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1407"
                    strValues &= "@Score_26"
                    _Data._lstParameterName.Add("@Score_26")
                    _Data._lstParameterValue.Add(._Score_26)
                End If
                If ._Score_27 <> 0 Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1408"
                    strValues &= "@Score_27"
                    _Data._lstParameterName.Add("@Score_27")
                    _Data._lstParameterValue.Add(._Score_27)
                End If
                If ._Score_28 <> 0 Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1409"
                    strValues &= "@Score_28"
                    _Data._lstParameterName.Add("@Score_28")
                    _Data._lstParameterValue.Add(._Score_28)
                End If
                If ._Score_29 <> 0 Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1410"
                    strValues &= "@Score_29"
                    _Data._lstParameterName.Add("@Score_29")
                    _Data._lstParameterValue.Add(._Score_29)
                End If
                ' _Score_30 goes to Col1411. The remaining five blocks run up to Col1416.
                If ._Score_30 <> 0 Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1411"
                    strValues &= "@Score_30"
                    _Data._lstParameterName.Add("@Score_30")
                    _Data._lstParameterValue.Add(._Score_30)
                End If
                If ._Score_31 <> 0 Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1412"
                    strValues &= "@Score_31"
                    _Data._lstParameterName.Add("@Score_31")
                    _Data._lstParameterValue.Add(._Score_31)
                End If
                If ._Score_32 <> 0 Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1413"
                    strValues &= "@Score_32"
                    _Data._lstParameterName.Add("@Score_32")
                    _Data._lstParameterValue.Add(._Score_32)
                End If
                If ._Score_33 <> 0 Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1414"
                    strValues &= "@Score_33"
                    _Data._lstParameterName.Add("@Score_33")
                    _Data._lstParameterValue.Add(._Score_33)
                End If
                If ._Score_34 <> 0 Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1415"
                    strValues &= "@Score_34"
                    _Data._lstParameterName.Add("@Score_34")
                    _Data._lstParameterValue.Add(._Score_34)
                End If
                ' _Score_35 goes to Col1416, the last numbered column in the insert.
                If ._Score_35 <> 0 Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1416"
                    strValues &= "@Score_35"
                    _Data._lstParameterName.Add("@Score_35")
                    _Data._lstParameterValue.Add(._Score_35)
                End If
                ' This method never fills in the modification time itself. Col1340 is inserted
                ' only when the caller sets _DtTimeModified_TbInputRowHokm_FullItem or flags it.
                If ._DtTimeModified_TbInputRowHokm_FullItem <> 0 Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strColumns &= Comma
                        strValues &= Comma
                    End If
                    Multy = True
                    strColumns &= "Col1340"
                    strValues &= "@DtTimeModified_TbInputRowHokm"
                    _Data._lstParameterName.Add("@DtTimeModified_TbInputRowHokm")
                    _Data._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                End If
            End With

            ' Nothing qualified, so there is no row to insert. This -1 is the same value the Catch
            ' returns, so a caller cannot tell "nothing to insert" from a failed insert.
            If strColumns.Trim = String.Empty Or strValues.Trim = String.Empty Then Return -1
            ' strSql is built only after the check above has confirmed that at least one column
            ' qualified.
            Dim strSql As String = String.Empty
            ' The leading space matches the style of the other methods. The whole statement is
            ' assembled on this one local string.
            strSql &= " Insert into Tb84"
            ' The column list and the value list are built in the same order, so each column lines
            ' up with its placeholder. For example, _ID_TbPrs = 12 and _Serial = 3 alone give "
            ' Insert into Tb84 ( Col1325,Col1326 ) values ( @ID_TbPrs,@Serial )".
            strSql &= " ( " & strColumns & " ) values ( " & strValues & " )"
            ' Here _StrSql is assigned with =, not extended with &= as in the search. The
            ' statement set on _Data is exactly the text built here.
            _Data._StrSql = strSql
            ' The value from _InsertData is passed through unchanged as the return value.
            Return _Data._InsertData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On error the user sees a modal message and -1 is returned, the same value as the
            ' empty-insert case above.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' This -1 comes after the message is dismissed. It is the same value the empty-insert
            ' check returns, so both paths give the caller the same result.
            Return -1
        End Try
    End Function
#End Region

#Region "Update Data"
    ''' <summary>
    ''' Updates the Tb84 row with Col1324 = _ID_TbInputRowHokm_FullItem. Only fields that are set,
    ''' or flagged with _Update_, are written. Returns the result of _ExecuteData, or False on
    ''' error.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, _
    Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' The Try covers building the statement and executing it. That includes the failure of an
        ' empty Set list described further down.
        Try
            ' Unlike _Insert, which keeps separate column and value texts, _Update writes each
            ' "column=placeholder" pair straight into one statement.
            Dim strSql As String = String.Empty
            ' Multy is False until the first assignment is written. From then on, every later
            ' assignment is preceded by a comma.
            Dim Multy As Boolean = False
            Dim Comma As String = ","
            ' Parameters are added here in the order the assignments appear. The key parameter for
            ' the Where clause is added last.
            Dim _Data As New ClsDataBase
            ' The trailing space after Set lets the first assignment follow directly, as in "
            ' Update Tb84 Set Col1325=@ID_TbPrs".
            strSql &= " Update Tb84 Set "
            ' As in the other methods, a leading dot below reads the caller's InfoTable. _Data is
            ' named in full.
            With InfoClsTbInputRowHokmData
                ' _ID_TbPrs and _Serial have no _Update_ flag here either. A 0 always means "leave
                ' unchanged", so these two columns can never be set to 0 through _Update.
                If ._ID_TbPrs <> 0 Then
                    ' The comma goes only between assignments. For example, _ID_TbPrs = 12 and
                    ' _Serial = 3 give " Update Tb84 Set Col1325=@ID_TbPrs,Col1326=@Serial Where
                    ' Col1324=@Col1324".
                    If Multy = True Then
                        ' Only a comma is added, with no space. Two assignments read
                        ' "Col1325=@ID_TbPrs,Col1326=@Serial".
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1325=@ID_TbPrs"
                    _Data._lstParameterName.Add("@ID_TbPrs")
                    _Data._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' A nonzero _Serial is always written. There is no flag that could stop a nonzero
                ' _Serial from being assigned.
                If ._Serial <> 0 Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1326=@Serial"
                    _Data._lstParameterName.Add("@Serial")
                    _Data._lstParameterValue.Add(._Serial)
                End If
                ' Every other field is written when it is nonzero or when its _Update_ flag is
                ' _Yes. The flag is the only way to store 0 in such a column. For example,
                ' _EventCode = 0 with _Update_EventCode = _Yes sets Col1328 to 0.
                If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1328=@EventCode"
                    _Data._lstParameterName.Add("@EventCode")
                    _Data._lstParameterValue.Add(._EventCode)
                End If
                ' Unflagged zero fields are left out of the Set list, so the stored value in that
                ' column stays as it was. For example, _DtEjra = 0 with no flag leaves Col1327
                ' untouched.
                If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1327=@DtEjra"
                    _Data._lstParameterName.Add("@DtEjra")
                    _Data._lstParameterValue.Add(._DtEjra)
                End If
                ' _TypeEstekhdam goes to Col1329, the same column as in the search and _Insert.
                If ._TypeEstekhdam <> 0 Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1329=@TypeEstekhdam"
                    _Data._lstParameterName.Add("@TypeEstekhdam")
                    _Data._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If ._Raste <> 0 Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1330=@Raste"
                    _Data._lstParameterName.Add("@Raste")
                    _Data._lstParameterValue.Add(._Raste)
                End If
                ' A nonzero _TypeIsargari is written whatever its flag says. The flag matters only
                ' when the value is 0.
                If ._TypeIsargari <> 0 Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1331=@TypeIsargari"
                    _Data._lstParameterName.Add("@TypeIsargari")
                    _Data._lstParameterValue.Add(._TypeIsargari)
                End If
                If ._RotbehShoghli <> 0 Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1332=@RotbehShoghli"
                    _Data._lstParameterName.Add("@RotbehShoghli")
                    _Data._lstParameterValue.Add(._RotbehShoghli)
                End If
                If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1333=@Tabaghe"
                    _Data._lstParameterName.Add("@Tabaghe")
                    _Data._lstParameterValue.Add(._Tabaghe)
                End If
                ' As in the other methods, a Nothing or empty _Post is written only when
                ' _Update_Post is _Yes.
                If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1334=@Post"
                    _Data._lstParameterName.Add("@Post")
                    _Data._lstParameterValue.Add(._Post)
                End If
                ' A _NoSodor of "" or Nothing with no flag leaves Col1342 unchanged. With the flag
                ' set, the empty value is written over whatever was stored.
                If ._NoSodor <> String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1342=@NoSodor"
                    _Data._lstParameterName.Add("@NoSodor")
                    _Data._lstParameterValue.Add(._NoSodor)
                End If
                ' _DtSodor is written as text to Col1341. The stored text is replaced as it is,
                ' with no trimming or formatting here.
                If ._DtSodor <> String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1341=@DtSodor"
                    _Data._lstParameterName.Add("@DtSodor")
                    _Data._lstParameterValue.Add(._DtSodor)
                End If
                ' _Madrak goes to Col1343 and _ReshteMadrak, next, to Col1344. Each has its own
                ' flag, so either can be cleared on its own.
                If ._Madrak <> 0 Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1343=@Madrak"
                    _Data._lstParameterName.Add("@Madrak")
                    _Data._lstParameterValue.Add(._Madrak)
                End If
                If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1344=@ReshteMadrak"
                    _Data._lstParameterName.Add("@ReshteMadrak")
                    _Data._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' _RotbeHerfei goes to Col1335. As in the other methods, _ChildNo fills the
                ' Col1336 gap later on.
                If ._RotbeHerfei <> 0 Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1335=@RotbeHerfei"
                    _Data._lstParameterName.Add("@RotbeHerfei")
                    _Data._lstParameterValue.Add(._RotbeHerfei)
                End If
                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1337=@GradeRotbe"
                    _Data._lstParameterName.Add("@GradeRotbe")
                    _Data._lstParameterValue.Add(._GradeRotbe)
                End If
                If ._Rank <> 0 Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1338=@Rank"
                    _Data._lstParameterName.Add("@Rank")
                    _Data._lstParameterValue.Add(._Rank)
                End If
                ' _Course goes to Col1339. The assignments are not in column order, and an UPDATE
                ' does not need them to be.
                If ._Course <> 0 Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1339=@Course"
                    _Data._lstParameterName.Add("@Course")
                    _Data._lstParameterValue.Add(._Course)
                End If
                ' _ChildNo = 0 with _Update_ChildNo = _Yes stores 0 in Col1336. Without the flag,
                ' the stored count stays as it was.
                If ._ChildNo <> 0 Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1336=@ChildNo"
                    _Data._lstParameterName.Add("@ChildNo")
                    _Data._lstParameterValue.Add(._ChildNo)
                End If
                ' _StatusTaahol goes to Col1345, the base of the _Fi_n columns that follow.
                If ._StatusTaahol <> 0 Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1345=@StatusTaahol"
                    _Data._lstParameterName.Add("@StatusTaahol")
                    _Data._lstParameterValue.Add(._StatusTaahol)
                End If
                ' _Fi_1 goes to 1345 + 1 = 1346. Each _Fi_n can be cleared to 0 on its own through
                ' its _Update_Fi_n flag.
                If ._Fi_1 <> 0 Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1346=@Fi_1"
                    _Data._lstParameterName.Add("@Fi_1")
                    _Data._lstParameterValue.Add(._Fi_1)
                End If
                If ._Fi_2 <> 0 Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1347=@Fi_2"
                    _Data._lstParameterName.Add("@Fi_2")
                    _Data._lstParameterValue.Add(._Fi_2)
                End If
                If ._Fi_3 <> 0 Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1348=@Fi_3"
                    _Data._lstParameterName.Add("@Fi_3")
                    _Data._lstParameterValue.Add(._Fi_3)
                End If
                If ._Fi_4 <> 0 Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1349=@Fi_4"
                    _Data._lstParameterName.Add("@Fi_4")
                    _Data._lstParameterValue.Add(._Fi_4)
                End If
                If ._Fi_5 <> 0 Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1350=@Fi_5"
                    _Data._lstParameterName.Add("@Fi_5")
                    _Data._lstParameterValue.Add(._Fi_5)
                End If
                If ._Fi_6 <> 0 Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1351=@Fi_6"
                    _Data._lstParameterName.Add("@Fi_6")
                    _Data._lstParameterValue.Add(._Fi_6)
                End If
                If ._Fi_7 <> 0 Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1352=@Fi_7"
                    _Data._lstParameterName.Add("@Fi_7")
                    _Data._lstParameterValue.Add(._Fi_7)
                End If
                If ._Fi_8 <> 0 Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1353=@Fi_8"
                    _Data._lstParameterName.Add("@Fi_8")
                    _Data._lstParameterValue.Add(._Fi_8)
                End If
                If ._Fi_9 <> 0 Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1354=@Fi_9"
                    _Data._lstParameterName.Add("@Fi_9")
                    _Data._lstParameterValue.Add(._Fi_9)
                End If
                ' _Fi_10 goes to Col1355. Worked case: ID 57 with only _Fi_10 = 2 gives " Update
                ' Tb84 Set Col1355=@Fi_10 Where Col1324=@Col1324" with the values [2, 57].
                If ._Fi_10 <> 0 Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1355=@Fi_10"
                    _Data._lstParameterName.Add("@Fi_10")
                    _Data._lstParameterValue.Add(._Fi_10)
                End If
                If ._Fi_11 <> 0 Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1356=@Fi_11"
                    _Data._lstParameterName.Add("@Fi_11")
                    _Data._lstParameterValue.Add(._Fi_11)
                End If
                If ._Fi_12 <> 0 Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1357=@Fi_12"
                    _Data._lstParameterName.Add("@Fi_12")
                    _Data._lstParameterValue.Add(._Fi_12)
                End If
                If ._Fi_13 <> 0 Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1358=@Fi_13"
                    _Data._lstParameterName.Add("@Fi_13")
                    _Data._lstParameterValue.Add(._Fi_13)
                End If
                If ._Fi_14 <> 0 Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1359=@Fi_14"
                    _Data._lstParameterName.Add("@Fi_14")
                    _Data._lstParameterValue.Add(._Fi_14)
                End If
                If ._Fi_15 <> 0 Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1360=@Fi_15"
                    _Data._lstParameterName.Add("@Fi_15")
                    _Data._lstParameterValue.Add(._Fi_15)
                End If
                If ._Fi_16 <> 0 Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1361=@Fi_16"
                    _Data._lstParameterName.Add("@Fi_16")
                    _Data._lstParameterValue.Add(._Fi_16)
                End If
                If ._Fi_17 <> 0 Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1362=@Fi_17"
                    _Data._lstParameterName.Add("@Fi_17")
                    _Data._lstParameterValue.Add(._Fi_17)
                End If
                If ._Fi_18 <> 0 Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1363=@Fi_18"
                    _Data._lstParameterName.Add("@Fi_18")
                    _Data._lstParameterValue.Add(._Fi_18)
                End If
                If ._Fi_19 <> 0 Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1364=@Fi_19"
                    _Data._lstParameterName.Add("@Fi_19")
                    _Data._lstParameterValue.Add(._Fi_19)
                End If
                ' _Fi_20 goes to 1345 + 20 = 1365, the same column as in the search and _Insert.
                If ._Fi_20 <> 0 Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1365=@Fi_20"
                    _Data._lstParameterName.Add("@Fi_20")
                    _Data._lstParameterValue.Add(._Fi_20)
                End If
                If ._Fi_21 <> 0 Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1366=@Fi_21"
                    _Data._lstParameterName.Add("@Fi_21")
                    _Data._lstParameterValue.Add(._Fi_21)
                End If
                If ._Fi_22 <> 0 Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1367=@Fi_22"
                    _Data._lstParameterName.Add("@Fi_22")
                    _Data._lstParameterValue.Add(._Fi_22)
                End If
                If ._Fi_23 <> 0 Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1368=@Fi_23"
                    _Data._lstParameterName.Add("@Fi_23")
                    _Data._lstParameterValue.Add(._Fi_23)
                End If
                If ._Fi_24 <> 0 Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1369=@Fi_24"
                    _Data._lstParameterName.Add("@Fi_24")
                    _Data._lstParameterValue.Add(._Fi_24)
                End If
                If ._Fi_25 <> 0 Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1370=@Fi_25"
                    _Data._lstParameterName.Add("@Fi_25")
                    _Data._lstParameterValue.Add(._Fi_25)
                End If
                If ._Fi_26 <> 0 Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1371=@Fi_26"
                    _Data._lstParameterName.Add("@Fi_26")
                    _Data._lstParameterValue.Add(._Fi_26)
                End If
                If ._Fi_27 <> 0 Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1372=@Fi_27"
                    _Data._lstParameterName.Add("@Fi_27")
                    _Data._lstParameterValue.Add(._Fi_27)
                End If
                If ._Fi_28 <> 0 Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1373=@Fi_28"
                    _Data._lstParameterName.Add("@Fi_28")
                    _Data._lstParameterValue.Add(._Fi_28)
                End If
                If ._Fi_29 <> 0 Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1374=@Fi_29"
                    _Data._lstParameterName.Add("@Fi_29")
                    _Data._lstParameterValue.Add(._Fi_29)
                End If
                ' _Fi_30 goes to Col1375. Five more _Fi assignments follow.
                If ._Fi_30 <> 0 Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1375=@Fi_30"
                    _Data._lstParameterName.Add("@Fi_30")
                    _Data._lstParameterValue.Add(._Fi_30)
                End If
                If ._Fi_31 <> 0 Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1376=@Fi_31"
                    _Data._lstParameterName.Add("@Fi_31")
                    _Data._lstParameterValue.Add(._Fi_31)
                End If
                If ._Fi_32 <> 0 Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1377=@Fi_32"
                    _Data._lstParameterName.Add("@Fi_32")
                    _Data._lstParameterValue.Add(._Fi_32)
                End If
                If ._Fi_33 <> 0 Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1378=@Fi_33"
                    _Data._lstParameterName.Add("@Fi_33")
                    _Data._lstParameterValue.Add(._Fi_33)
                End If
                If ._Fi_34 <> 0 Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1379=@Fi_34"
                    _Data._lstParameterName.Add("@Fi_34")
                    _Data._lstParameterValue.Add(._Fi_34)
                End If
                ' _Fi_35 goes to Col1380, the last of the _Fi series. Col1381 is never assigned by
                ' this method.
                If ._Fi_35 <> 0 Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1380=@Fi_35"
                    _Data._lstParameterName.Add("@Fi_35")
                    _Data._lstParameterValue.Add(._Fi_35)
                End If
                ' _Score_1 goes to 1381 + 1 = 1382.
                If ._Score_1 <> 0 Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1382=@Score_1"
                    _Data._lstParameterName.Add("@Score_1")
                    _Data._lstParameterValue.Add(._Score_1)
                End If
                If ._Score_2 <> 0 Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1383=@Score_2"
                    _Data._lstParameterName.Add("@Score_2")
                    _Data._lstParameterValue.Add(._Score_2)
                End If
                If ._Score_3 <> 0 Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1384=@Score_3"
                    _Data._lstParameterName.Add("@Score_3")
                    _Data._lstParameterValue.Add(._Score_3)
                End If
                If ._Score_4 <> 0 Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1385=@Score_4"
                    _Data._lstParameterName.Add("@Score_4")
                    _Data._lstParameterValue.Add(._Score_4)
                End If
                If ._Score_5 <> 0 Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1386=@Score_5"
                    _Data._lstParameterName.Add("@Score_5")
                    _Data._lstParameterValue.Add(._Score_5)
                End If
                If ._Score_6 <> 0 Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1387=@Score_6"
                    _Data._lstParameterName.Add("@Score_6")
                    _Data._lstParameterValue.Add(._Score_6)
                End If
                If ._Score_7 <> 0 Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1388=@Score_7"
                    _Data._lstParameterName.Add("@Score_7")
                    _Data._lstParameterValue.Add(._Score_7)
                End If
                If ._Score_8 <> 0 Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1389=@Score_8"
                    _Data._lstParameterName.Add("@Score_8")
                    _Data._lstParameterValue.Add(._Score_8)
                End If
                If ._Score_9 <> 0 Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1390=@Score_9"
                    _Data._lstParameterName.Add("@Score_9")
                    _Data._lstParameterValue.Add(._Score_9)
                End If
                ' _Score_10 goes to Col1391. As with every field in this method, only a nonzero or
                ' flagged score changes the stored value.
                If ._Score_10 <> 0 Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1391=@Score_10"
                    _Data._lstParameterName.Add("@Score_10")
                    _Data._lstParameterValue.Add(._Score_10)
                End If
                If ._Score_11 <> 0 Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1392=@Score_11"
                    _Data._lstParameterName.Add("@Score_11")
                    _Data._lstParameterValue.Add(._Score_11)
                End If
                If ._Score_12 <> 0 Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1393=@Score_12"
                    _Data._lstParameterName.Add("@Score_12")
                    _Data._lstParameterValue.Add(._Score_12)
                End If
                If ._Score_13 <> 0 Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1394=@Score_13"
                    _Data._lstParameterName.Add("@Score_13")
                    _Data._lstParameterValue.Add(._Score_13)
                End If
                If ._Score_14 <> 0 Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1395=@Score_14"
                    _Data._lstParameterName.Add("@Score_14")
                    _Data._lstParameterValue.Add(._Score_14)
                End If
                If ._Score_15 <> 0 Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1396=@Score_15"
                    _Data._lstParameterName.Add("@Score_15")
                    _Data._lstParameterValue.Add(._Score_15)
                End If
                If ._Score_16 <> 0 Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1397=@Score_16"
                    _Data._lstParameterName.Add("@Score_16")
                    _Data._lstParameterValue.Add(._Score_16)
                End If
                If ._Score_17 <> 0 Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1398=@Score_17"
                    _Data._lstParameterName.Add("@Score_17")
                    _Data._lstParameterValue.Add(._Score_17)
                End If
                If ._Score_18 <> 0 Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1399=@Score_18"
                    _Data._lstParameterName.Add("@Score_18")
                    _Data._lstParameterValue.Add(._Score_18)
                End If
                If ._Score_19 <> 0 Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1400=@Score_19"
                    _Data._lstParameterName.Add("@Score_19")
                    _Data._lstParameterValue.Add(._Score_19)
                End If
                ' _Score_20 goes to 1381 + 20 = 1401.
                If ._Score_20 <> 0 Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1401=@Score_20"
                    _Data._lstParameterName.Add("@Score_20")
                    _Data._lstParameterValue.Add(._Score_20)
                End If
                If ._Score_21 <> 0 Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1402=@Score_21"
                    _Data._lstParameterName.Add("@Score_21")
                    _Data._lstParameterValue.Add(._Score_21)
                End If
                If ._Score_22 <> 0 Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1403=@Score_22"
                    _Data._lstParameterName.Add("@Score_22")
                    _Data._lstParameterValue.Add(._Score_22)
                End If
                If ._Score_23 <> 0 Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1404=@Score_23"
                    _Data._lstParameterName.Add("@Score_23")
                    _Data._lstParameterValue.Add(._Score_23)
                End If
                If ._Score_24 <> 0 Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1405=@Score_24"
                    _Data._lstParameterName.Add("@Score_24")
                    _Data._lstParameterValue.Add(._Score_24)
                End If
                If ._Score_25 <> 0 Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1406=@Score_25"
                    _Data._lstParameterName.Add("@Score_25")
                    _Data._lstParameterValue.Add(._Score_25)
                End If
                If ._Score_26 <> 0 Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1407=@Score_26"
                    _Data._lstParameterName.Add("@Score_26")
                    _Data._lstParameterValue.Add(._Score_26)
                End If
                If ._Score_27 <> 0 Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1408=@Score_27"
                    _Data._lstParameterName.Add("@Score_27")
                    _Data._lstParameterValue.Add(._Score_27)
                End If
                If ._Score_28 <> 0 Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1409=@Score_28"
                    _Data._lstParameterName.Add("@Score_28")
                    _Data._lstParameterValue.Add(._Score_28)
                End If
                If ._Score_29 <> 0 Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1410=@Score_29"
                    _Data._lstParameterName.Add("@Score_29")
                    _Data._lstParameterValue.Add(._Score_29)
                End If
                ' _Score_30 goes to Col1411. The last five scores run up to Col1416.
                If ._Score_30 <> 0 Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1411=@Score_30"
                    _Data._lstParameterName.Add("@Score_30")
                    _Data._lstParameterValue.Add(._Score_30)
                End If
                If ._Score_31 <> 0 Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1412=@Score_31"
                    _Data._lstParameterName.Add("@Score_31")
                    _Data._lstParameterValue.Add(._Score_31)
                End If
                If ._Score_32 <> 0 Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1413=@Score_32"
                    _Data._lstParameterName.Add("@Score_32")
                    _Data._lstParameterValue.Add(._Score_32)
                End If
                If ._Score_33 <> 0 Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1414=@Score_33"
                    _Data._lstParameterName.Add("@Score_33")
                    _Data._lstParameterValue.Add(._Score_33)
                End If
                If ._Score_34 <> 0 Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1415=@Score_34"
                    _Data._lstParameterName.Add("@Score_34")
                    _Data._lstParameterValue.Add(._Score_34)
                End If
                ' _Score_35 goes to Col1416, the highest column this method assigns.
                If ._Score_35 <> 0 Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1416=@Score_35"
                    _Data._lstParameterName.Add("@Score_35")
                    _Data._lstParameterValue.Add(._Score_35)
                End If
                ' To change only the modification time, pass that one field with the ID. Every
                ' other zero or empty field is left out of the Set list unless it is flagged.
                If ._DtTimeModified_TbInputRowHokm_FullItem <> 0 Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                    If Multy = True Then
                        strSql &= Comma
                    End If
                    Multy = True
                    strSql &= "Col1340=@DtTimeModified_TbInputRowHokm"
                    _Data._lstParameterName.Add("@DtTimeModified_TbInputRowHokm")
                    _Data._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                End If
                ' The target row is the one whose Col1324 equals _ID_TbInputRowHokm_FullItem. That
                ' ID is only ever used here as the key and is never in the Set list, so this
                ' method cannot change a record's ID. An ID of 0 matches only rows whose Col1324
                ' is 0.
                strSql &= " Where Col1324=@Col1324"
                ' The key is added as the last parameter, after all the Set parameters, in the
                ' same order its placeholder appears in strSql.
                _Data._lstParameterName.Add("@Col1324")
                ' Worked case: ID 57 with only _Rank = 4 set gives " Update Tb84 Set Col1338=@Rank
                ' Where Col1324=@Col1324". The names are [@Rank, @Col1324] and the values [4, 57],
                ' so the key is always the last entry.
                _Data._lstParameterValue.Add(._ID_TbInputRowHokm_FullItem)
            End With
            ' If no field qualified above, strSql is " Update Tb84 Set  Where Col1324=@Col1324",
            ' with nothing between Set and Where. That is not a runnable statement, so execution
            ' throws and the Catch below returns False after the message. Unlike _Insert, there is
            ' no early return for this case.
            _Data._StrSql = strSql
            ' The value from _ExecuteData is returned unchanged.
            Return _Data._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On error the user sees a modal message and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' False comes back only after the modal message is closed. The same False covers both
            ' an empty Set list and any other failure during execution.
            Return False
        End Try
    End Function
#End Region

#Region "Delete Data"
    ''' <summary>
    ''' Deletes the Tb84 row whose Col1324 equals NSerial. Returns the result of _ExecuteData, or
    ''' False on error.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long) As Boolean
        ' The Try covers both building the statement and running it. Any failure gives False after
        ' the message.
        Try
            ' Unlike the other three methods, this one adds no parameters to _Data. The key
            ' travels inside the SQL text itself.
            Dim _Data As New ClsDataBase
            ' NSerial is compared with Col1324, the record ID column, not with Col1326, which
            ' holds _Serial in the other methods. The Long is joined as its decimal text. For
            ' example, 57 gives " Delete From Tb84 Where Col1324  = 57".
            _Data._StrSql = " Delete From Tb84 Where Col1324  = " & NSerial
            ' Whatever _ExecuteData returns is passed back as the Boolean result. With NSerial =
            ' 0, the statement becomes " Delete From Tb84 Where Col1324  = 0" and targets only
            ' rows whose Col1324 is 0.
            Return _Data._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On error the user sees a modal message and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' False comes back after the message is dismissed, the same pattern as the Catch in
            ' _Update.
            Return False
        End Try
    End Function
#End Region

End Class
