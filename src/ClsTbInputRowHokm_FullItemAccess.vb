''' <summary>
''' Data access for table Tb84. Each public method reads values from a
''' ClsTbInputRowHokm_FullItemData.InfoTable, turns the filled ones into named SQL parameters on a
''' fresh ClsDataBase, and runs one statement. Errors are shown in a message box and never rethrown,
''' so callers learn of a failure only through the return value.
''' </summary>
Public Class ClsTbInputRowHokm_FullItemAccess
    ''' <summary>
    ''' Returns the Tb84 rows whose columns equal every filled field of the info record, with all
    ''' conditions joined by AND. With nothing filled, no WHERE clause is added and every row is
    ''' returned. The key, ID_TbPrs and Serial have no _Update_ flag, so 0 in them always means "no
    ''' filter".
    ''' </summary>
    Public Function _Search_ClsTbInputRowHokmData(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInputRowHokm_FullItemData
        ' Holds the result on both paths. It is set either from _ReadData or, after an exception,
        ' to a new empty data object, so it is always assigned before the Return.
        Dim _ClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData
        ' Carries the SQL text and the two parameter lists for this one query. It is created
        ' inside the Try, so a failure while building it also ends in the message box below.
        Dim _ClsDataBase As ClsDataBase
        ' Collects the conditions without the WHERE keyword. The keyword is added only at the end,
        ' once it is known whether any condition was built.
        Dim strWhere As String
        ' Building the SQL and reading the rows share one Try, so any failure in either part
        ' reaches the single Catch below.
        Try
            ' The string starts empty so that the first condition added gets no " And " in front.
            ' Every block tests this same string to decide whether a joiner is needed.
            strWhere = String.Empty
            ' A new ClsDataBase per call means the parameter lists start empty, so nothing carries
            ' over from an earlier query.
            _ClsDataBase = New ClsDataBase
            ' The selected columns come from _GetSqlCommand of the data class. They must match
            ' what _ReadData fills into the ClsTbInputRowHokm_FullItemData object passed below.
            _ClsDataBase._StrSql &= " Select " & ClsTbInputRowHokm_FullItemData._GetSqlCommand()
            ' The leading space keeps "From" apart from the last selected column name. Every
            ' fragment appended to _StrSql starts with a space for the same reason.
            _ClsDataBase._StrSql &= " From Tb84"
            ' Inside the With block, each leading dot reads a member of the InfoTable that was
            ' passed in. Nothing in this method assigns to those members.
            With InfoClsTbInputRowHokmData
                ' The key is used as a filter only when it is non-zero. A record with ID 0 does
                ' not restrict the search by key.
                If Not ._ID_TbInputRowHokm_FullItem = 0 Then
                    ' Every condition except the first is prefixed with " And ". For example,
                    ' ID_TbPrs 5 with Serial 2 gives "Col1325=@ID_TbPrs And Col1326=@Serial".
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    ' With only key 12 filled, the final text is " Select ... From Tb84 WHERE
                    ' Col1324=@ID_TbInputRowHokm". _Update binds the same column under a different
                    ' name, @Col1324.
                    strWhere &= "Col1324=@ID_TbInputRowHokm"
                    ' Names and values go into two parallel lists at the same index. Adding to one
                    ' list without the other would misalign every pair that follows. This holds
                    ' for every block in all three builders.
                    _ClsDataBase._lstParameterName.Add("@ID_TbInputRowHokm") : _ClsDataBase._lstParameterValue.Add(._ID_TbInputRowHokm_FullItem)
                End If
                ' ID_TbPrs has no _Update_ flag, so a stored 0 in Col1325 cannot be searched for.
                ' Any non-zero value becomes an equality filter on that column.
                If Not ._ID_TbPrs = 0 Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1325=@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' A Serial of 0 means Col1326 is not filtered. With key 12 and Serial 2, the text
                ' reads "Col1324=@ID_TbInputRowHokm And Col1326=@Serial".
                If Not ._Serial = 0 Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1326=@Serial"
                    _ClsDataBase._lstParameterName.Add("@Serial") : _ClsDataBase._lstParameterValue.Add(._Serial)
                End If
                ' In VB, "= Nothing" compares with the type's default value: 0 for numbers, the
                ' zero date for Date, and for String both Nothing and "" match. A field left at
                ' its default is skipped unless its _Update_ flag is _Yes. The flag is the only
                ' way to filter on a stored 0, empty string or default date.
                If Not ._EventCode = Nothing Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    ' EventCode is the first field with an _Update_ flag. If EventCode 7 is the
                    ' only field filled, this test sees an empty string, adds no joiner, and the
                    ' WHERE holds just "Col1328=@EventCode".
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1328=@EventCode"
                    _ClsDataBase._lstParameterName.Add("@EventCode") : _ClsDataBase._lstParameterValue.Add(._EventCode)
                End If
                ' The column numbers do not follow field order: EventCode, tested first, goes to
                ' Col1328, while DtEjra goes to Col1327. Fields must be matched to columns by
                ' name, never by position.
                If Not ._DtEjra = Nothing Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    ' DtEjra is tested against Nothing, as EventCode is. If EventCode was filled
                    ' first, this adds " And " and gives "Col1328=@EventCode And Col1327=@DtEjra".
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1327=@DtEjra"
                    _ClsDataBase._lstParameterName.Add("@DtEjra") : _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' TypeEstekhdam maps to Col1329. Setting _Update_TypeEstekhdam to _Yes while the
                ' field is at its default filters for rows whose Col1329 holds that default.
                If Not ._TypeEstekhdam = Nothing Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1329=@TypeEstekhdam"
                    _ClsDataBase._lstParameterName.Add("@TypeEstekhdam") : _ClsDataBase._lstParameterValue.Add(._TypeEstekhdam)
                End If
                ' Raste maps to Col1330. For example, Raste 4 together with TypeEstekhdam 1 yields
                ' "Col1329=@TypeEstekhdam And Col1330=@Raste", in block order.
                If Not ._Raste = Nothing Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1330=@Raste"
                    _ClsDataBase._lstParameterName.Add("@Raste") : _ClsDataBase._lstParameterValue.Add(._Raste)
                End If
                ' TypeIsargari maps to Col1331. Conditions appear in the order of these blocks,
                ' not in column order, although here the two happen to agree.
                If Not ._TypeIsargari = Nothing Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1331=@TypeIsargari"
                    _ClsDataBase._lstParameterName.Add("@TypeIsargari") : _ClsDataBase._lstParameterValue.Add(._TypeIsargari)
                End If
                ' RotbehShoghli maps to Col1332. Each filled field adds exactly one condition and
                ' exactly one name/value pair, so the parameter count always equals the number of
                ' conditions.
                If Not ._RotbehShoghli = Nothing Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1332=@RotbehShoghli"
                    _ClsDataBase._lstParameterName.Add("@RotbehShoghli") : _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If
                ' Tabaghe maps to Col1333, the last column before the text-tested Post. Its test
                ' uses Nothing rather than String.Empty.
                If Not ._Tabaghe = Nothing Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1333=@Tabaghe"
                    _ClsDataBase._lstParameterName.Add("@Tabaghe") : _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If
                ' Post, NoSodor, DtSodor and ReshteMadrak are compared with String.Empty. VB
                ' string equality treats Nothing and "" alike, so a Nothing value is skipped just
                ' like an empty one unless its flag is set.
                If Not ._Post = String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    ' Post maps to Col1334. If Post is "A" and nothing else is filled, the lists
                    ' hold one pair, "@Post" and "A", and the WHERE is "Col1334=@Post".
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1334=@Post"
                    _ClsDataBase._lstParameterName.Add("@Post") : _ClsDataBase._lstParameterValue.Add(._Post)
                End If
                ' NoSodor is tested before DtSodor, yet its column, Col1342, is higher than
                ' DtSodor's Col1341. The order of the conditions follows the code, not the column
                ' numbers.
                If Not ._NoSodor = String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1342=@NoSodor"
                    _ClsDataBase._lstParameterName.Add("@NoSodor") : _ClsDataBase._lstParameterValue.Add(._NoSodor)
                End If
                ' DtSodor is tested against String.Empty, while DtEjra is tested against Nothing.
                ' The two date-named fields use different tests for "not filled".
                If Not ._DtSodor = String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1341=@DtSodor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor") : _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                ' Madrak maps to Col1343 and is tested against Nothing, while its neighbour
                ' ReshteMadrak is tested against String.Empty.
                If Not ._Madrak = Nothing Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1343=@Madrak"
                    _ClsDataBase._lstParameterName.Add("@Madrak") : _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                ' ReshteMadrak maps to Col1344. An empty value is skipped unless
                ' _Update_ReshteMadrak is _Yes, in which case "" is bound and only rows whose
                ' Col1344 equals "" match.
                If Not ._ReshteMadrak = String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1344=@ReshteMadrak"
                    _ClsDataBase._lstParameterName.Add("@ReshteMadrak") : _ClsDataBase._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' RotbeHerfei maps to Col1335. The scalar columns 1335 to 1339 are reached out of
                ' order: 1335, then 1337, 1338, 1339, and only then ChildNo's 1336.
                If Not ._RotbeHerfei = Nothing Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1335=@RotbeHerfei"
                    _ClsDataBase._lstParameterName.Add("@RotbeHerfei") : _ClsDataBase._lstParameterValue.Add(._RotbeHerfei)
                End If
                ' GradeRotbe maps to Col1337. Col1336 is skipped here and is used later by
                ' ChildNo.
                If Not ._GradeRotbe = Nothing Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1337=@GradeRotbe"
                    _ClsDataBase._lstParameterName.Add("@GradeRotbe") : _ClsDataBase._lstParameterValue.Add(._GradeRotbe)
                End If
                ' Rank maps to Col1338. For example, GradeRotbe 2 with Rank 5 gives
                ' "Col1337=@GradeRotbe And Col1338=@Rank".
                If Not ._Rank = Nothing Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1338=@Rank"
                    _ClsDataBase._lstParameterName.Add("@Rank") : _ClsDataBase._lstParameterValue.Add(._Rank)
                End If
                ' Course maps to Col1339, the last column before the modification time's Col1340,
                ' which is tested only at the very end.
                If Not ._Course = Nothing Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1339=@Course"
                    _ClsDataBase._lstParameterName.Add("@Course") : _ClsDataBase._lstParameterValue.Add(._Course)
                End If
                ' ChildNo maps to Col1336. With _Update_ChildNo set to _Yes and ChildNo at its
                ' default, the search finds the rows that store that default.
                If Not ._ChildNo = Nothing Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1336=@ChildNo"
                    _ClsDataBase._lstParameterName.Add("@ChildNo") : _ClsDataBase._lstParameterValue.Add(._ChildNo)
                End If
                ' StatusTaahol maps to Col1345, the last scalar field. The next column, Col1346,
                ' starts the Fi series.
                If Not ._StatusTaahol = Nothing Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1345=@StatusTaahol"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol)
                End If
                ' Fi_n maps to Col(1345+n) for n = 1..36. For example, Fi_1 is Col1346 and Fi_36
                ' is Col1381.
                If Not ._Fi_1 = Nothing Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                    ' Opens the Fi series. If Fi_1 is 3 and no field above was filled, strWhere is
                    ' still empty here, so the text starts with "Col1346=@Fi_1".
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1346=@Fi_1"
                    _ClsDataBase._lstParameterName.Add("@Fi_1") : _ClsDataBase._lstParameterValue.Add(._Fi_1)
                End If
                ' Fi_2 maps to Col1347 (1345+2). With Fi_1 also filled, the text reads
                ' "Col1346=@Fi_1 And Col1347=@Fi_2".
                If Not ._Fi_2 = Nothing Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1347=@Fi_2"
                    _ClsDataBase._lstParameterName.Add("@Fi_2") : _ClsDataBase._lstParameterValue.Add(._Fi_2)
                End If
                ' Fi_3 maps to Col1348 (1345+3). The parameter name carries the field index 3, not
                ' the column number.
                If Not ._Fi_3 = Nothing Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1348=@Fi_3"
                    _ClsDataBase._lstParameterName.Add("@Fi_3") : _ClsDataBase._lstParameterValue.Add(._Fi_3)
                End If
                ' Fi_4 maps to Col1349 (1345+4). The value is bound unchanged, so the database
                ' compares it exactly against the stored value.
                If Not ._Fi_4 = Nothing Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1349=@Fi_4"
                    _ClsDataBase._lstParameterName.Add("@Fi_4") : _ClsDataBase._lstParameterValue.Add(._Fi_4)
                End If
                ' Fi_5 maps to Col1350 (1345+5). For example, Fi_5 at 9 alone gives the pair
                ' "@Fi_5" and 9 and the condition "Col1350=@Fi_5".
                If Not ._Fi_5 = Nothing Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1350=@Fi_5"
                    _ClsDataBase._lstParameterName.Add("@Fi_5") : _ClsDataBase._lstParameterValue.Add(._Fi_5)
                End If
                ' Fi_6 maps to Col1351 (1345+6). It is skipped at its default unless _Update_Fi_6
                ' is _Yes.
                If Not ._Fi_6 = Nothing Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1351=@Fi_6"
                    _ClsDataBase._lstParameterName.Add("@Fi_6") : _ClsDataBase._lstParameterValue.Add(._Fi_6)
                End If
                ' Fi_7 maps to Col1352 (1345+7). Both sides of the Or are evaluated, but the block
                ' runs when either one is true.
                If Not ._Fi_7 = Nothing Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1352=@Fi_7"
                    _ClsDataBase._lstParameterName.Add("@Fi_7") : _ClsDataBase._lstParameterValue.Add(._Fi_7)
                End If
                ' Fi_8 maps to Col1353 (1345+8). Adding a filter on Fi_8 to one on Fi_7 narrows
                ' the result, because the conditions are joined by And.
                If Not ._Fi_8 = Nothing Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1353=@Fi_8"
                    _ClsDataBase._lstParameterName.Add("@Fi_8") : _ClsDataBase._lstParameterValue.Add(._Fi_8)
                End If
                ' Fi_9 maps to Col1354 (1345+9).
                If Not ._Fi_9 = Nothing Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1354=@Fi_9"
                    _ClsDataBase._lstParameterName.Add("@Fi_9") : _ClsDataBase._lstParameterValue.Add(._Fi_9)
                End If
                ' Fi_10 maps to Col1355 (1345+10). The names follow the field index, so "@Fi_10"
                ' pairs with Col1355.
                If Not ._Fi_10 = Nothing Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1355=@Fi_10"
                    _ClsDataBase._lstParameterName.Add("@Fi_10") : _ClsDataBase._lstParameterValue.Add(._Fi_10)
                End If
                ' Fi_11 maps to Col1356 (1345+11).
                If Not ._Fi_11 = Nothing Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1356=@Fi_11"
                    _ClsDataBase._lstParameterName.Add("@Fi_11") : _ClsDataBase._lstParameterValue.Add(._Fi_11)
                End If
                ' Fi_12 maps to Col1357 (1345+12). With Fi_11 and Fi_12 filled, the text reads
                ' "Col1356=@Fi_11 And Col1357=@Fi_12".
                If Not ._Fi_12 = Nothing Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1357=@Fi_12"
                    _ClsDataBase._lstParameterName.Add("@Fi_12") : _ClsDataBase._lstParameterValue.Add(._Fi_12)
                End If
                ' Fi_13 maps to Col1358 (1345+13).
                If Not ._Fi_13 = Nothing Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1358=@Fi_13"
                    _ClsDataBase._lstParameterName.Add("@Fi_13") : _ClsDataBase._lstParameterValue.Add(._Fi_13)
                End If
                ' Fi_14 maps to Col1359 (1345+14).
                If Not ._Fi_14 = Nothing Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1359=@Fi_14"
                    _ClsDataBase._lstParameterName.Add("@Fi_14") : _ClsDataBase._lstParameterValue.Add(._Fi_14)
                End If
                ' Fi_15 maps to Col1360 (1345+15).
                If Not ._Fi_15 = Nothing Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1360=@Fi_15"
                    _ClsDataBase._lstParameterName.Add("@Fi_15") : _ClsDataBase._lstParameterValue.Add(._Fi_15)
                End If
                ' Fi_16 maps to Col1361 (1345+16). Each block adds at most one pair, so with k
                ' filled fields both lists end with exactly k entries.
                If Not ._Fi_16 = Nothing Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1361=@Fi_16"
                    _ClsDataBase._lstParameterName.Add("@Fi_16") : _ClsDataBase._lstParameterValue.Add(._Fi_16)
                End If
                ' Fi_17 maps to Col1362 (1345+17).
                If Not ._Fi_17 = Nothing Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1362=@Fi_17"
                    _ClsDataBase._lstParameterName.Add("@Fi_17") : _ClsDataBase._lstParameterValue.Add(._Fi_17)
                End If
                ' Fi_18 maps to Col1363 (1345+18).
                If Not ._Fi_18 = Nothing Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1363=@Fi_18"
                    _ClsDataBase._lstParameterName.Add("@Fi_18") : _ClsDataBase._lstParameterValue.Add(._Fi_18)
                End If
                ' Fi_19 maps to Col1364 (1345+19).
                If Not ._Fi_19 = Nothing Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1364=@Fi_19"
                    _ClsDataBase._lstParameterName.Add("@Fi_19") : _ClsDataBase._lstParameterValue.Add(._Fi_19)
                End If
                ' Fi_20 maps to Col1365 (1345+20).
                If Not ._Fi_20 = Nothing Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1365=@Fi_20"
                    _ClsDataBase._lstParameterName.Add("@Fi_20") : _ClsDataBase._lstParameterValue.Add(._Fi_20)
                End If
                ' Fi_21 maps to Col1366 (1345+21).
                If Not ._Fi_21 = Nothing Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1366=@Fi_21"
                    _ClsDataBase._lstParameterName.Add("@Fi_21") : _ClsDataBase._lstParameterValue.Add(._Fi_21)
                End If
                ' Fi_22 maps to Col1367 (1345+22).
                If Not ._Fi_22 = Nothing Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1367=@Fi_22"
                    _ClsDataBase._lstParameterName.Add("@Fi_22") : _ClsDataBase._lstParameterValue.Add(._Fi_22)
                End If
                ' Fi_23 maps to Col1368 (1345+23).
                If Not ._Fi_23 = Nothing Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1368=@Fi_23"
                    _ClsDataBase._lstParameterName.Add("@Fi_23") : _ClsDataBase._lstParameterValue.Add(._Fi_23)
                End If
                ' Fi_24 maps to Col1369 (1345+24).
                If Not ._Fi_24 = Nothing Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1369=@Fi_24"
                    _ClsDataBase._lstParameterName.Add("@Fi_24") : _ClsDataBase._lstParameterValue.Add(._Fi_24)
                End If
                ' Fi_25 maps to Col1370 (1345+25).
                If Not ._Fi_25 = Nothing Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1370=@Fi_25"
                    _ClsDataBase._lstParameterName.Add("@Fi_25") : _ClsDataBase._lstParameterValue.Add(._Fi_25)
                End If
                ' Fi_26 maps to Col1371 (1345+26).
                If Not ._Fi_26 = Nothing Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1371=@Fi_26"
                    _ClsDataBase._lstParameterName.Add("@Fi_26") : _ClsDataBase._lstParameterValue.Add(._Fi_26)
                End If
                ' Fi_27 maps to Col1372 (1345+27).
                If Not ._Fi_27 = Nothing Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1372=@Fi_27"
                    _ClsDataBase._lstParameterName.Add("@Fi_27") : _ClsDataBase._lstParameterValue.Add(._Fi_27)
                End If
                ' Fi_28 maps to Col1373 (1345+28).
                If Not ._Fi_28 = Nothing Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1373=@Fi_28"
                    _ClsDataBase._lstParameterName.Add("@Fi_28") : _ClsDataBase._lstParameterValue.Add(._Fi_28)
                End If
                ' Fi_29 maps to Col1374 (1345+29).
                If Not ._Fi_29 = Nothing Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1374=@Fi_29"
                    _ClsDataBase._lstParameterName.Add("@Fi_29") : _ClsDataBase._lstParameterValue.Add(._Fi_29)
                End If
                ' Fi_30 maps to Col1375 (1345+30).
                If Not ._Fi_30 = Nothing Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1375=@Fi_30"
                    _ClsDataBase._lstParameterName.Add("@Fi_30") : _ClsDataBase._lstParameterValue.Add(._Fi_30)
                End If
                ' Fi_31 maps to Col1376 (1345+31).
                If Not ._Fi_31 = Nothing Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1376=@Fi_31"
                    _ClsDataBase._lstParameterName.Add("@Fi_31") : _ClsDataBase._lstParameterValue.Add(._Fi_31)
                End If
                ' Fi_32 maps to Col1377 (1345+32).
                If Not ._Fi_32 = Nothing Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1377=@Fi_32"
                    _ClsDataBase._lstParameterName.Add("@Fi_32") : _ClsDataBase._lstParameterValue.Add(._Fi_32)
                End If
                ' Fi_33 maps to Col1378 (1345+33).
                If Not ._Fi_33 = Nothing Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1378=@Fi_33"
                    _ClsDataBase._lstParameterName.Add("@Fi_33") : _ClsDataBase._lstParameterValue.Add(._Fi_33)
                End If
                ' Fi_34 maps to Col1379 (1345+34).
                If Not ._Fi_34 = Nothing Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1379=@Fi_34"
                    _ClsDataBase._lstParameterName.Add("@Fi_34") : _ClsDataBase._lstParameterValue.Add(._Fi_34)
                End If
                ' Fi_35 maps to Col1380 (1345+35).
                If Not ._Fi_35 = Nothing Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1380=@Fi_35"
                    _ClsDataBase._lstParameterName.Add("@Fi_35") : _ClsDataBase._lstParameterValue.Add(._Fi_35)
                End If
                ' Fi_36 maps to Col1381 (1345+36), the end of the contiguous Fi range. The next Fi
                ' column, Col2229, is far away.
                If Not ._Fi_36 = Nothing Or ._Update_Fi_36 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1381=@Fi_36"
                    _ClsDataBase._lstParameterName.Add("@Fi_36") : _ClsDataBase._lstParameterValue.Add(._Fi_36)
                End If
                ' Sets 37 to 39 live in a separate column range. Fi_37..39 map to Col2229..2231,
                ' Score_37..39 to Col2232..2234, and Code_37..39 to Col2235..2237.
                If Not ._Fi_37 = Nothing Or ._Update_Fi_37 = ClsGlobal._Updated._Yes Then
                    ' Fi_37 maps to Col2229, so 1345+n no longer applies. For Fi_37 to Fi_39 the
                    ' column is 2192+n, for example 2192+37 = 2229.
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2229=@Fi_37"
                    _ClsDataBase._lstParameterName.Add("@Fi_37") : _ClsDataBase._lstParameterValue.Add(._Fi_37)
                End If
                ' Fi_38 maps to Col2230 (2192+38).
                If Not ._Fi_38 = Nothing Or ._Update_Fi_38 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2230=@Fi_38"
                    _ClsDataBase._lstParameterName.Add("@Fi_38") : _ClsDataBase._lstParameterValue.Add(._Fi_38)
                End If
                ' Fi_39 maps to Col2231 (2192+39), the last Fi field. Score_37 to Score_39 use the
                ' next three columns, 2232 to 2234.
                If Not ._Fi_39 = Nothing Or ._Update_Fi_39 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2231=@Fi_39"
                    _ClsDataBase._lstParameterName.Add("@Fi_39") : _ClsDataBase._lstParameterValue.Add(._Fi_39)
                End If
                ' Score_n maps to Col(1381+n) for n = 1..36. For example, Score_1 is Col1382 and
                ' Score_36 is Col1417.
                If Not ._Score_1 = Nothing Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                    ' Opens the Score series. Score_1 maps to Col1382 (1381+1), the column right
                    ' after Fi_36's Col1381.
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1382=@Score_1"
                    _ClsDataBase._lstParameterName.Add("@Score_1") : _ClsDataBase._lstParameterValue.Add(._Score_1)
                End If
                ' Score_2 maps to Col1383 (1381+2). With Score_1 also filled, the text reads
                ' "Col1382=@Score_1 And Col1383=@Score_2".
                If Not ._Score_2 = Nothing Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1383=@Score_2"
                    _ClsDataBase._lstParameterName.Add("@Score_2") : _ClsDataBase._lstParameterValue.Add(._Score_2)
                End If
                ' Score_3 maps to Col1384 (1381+3).
                If Not ._Score_3 = Nothing Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1384=@Score_3"
                    _ClsDataBase._lstParameterName.Add("@Score_3") : _ClsDataBase._lstParameterValue.Add(._Score_3)
                End If
                ' Score_4 maps to Col1385 (1381+4).
                If Not ._Score_4 = Nothing Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1385=@Score_4"
                    _ClsDataBase._lstParameterName.Add("@Score_4") : _ClsDataBase._lstParameterValue.Add(._Score_4)
                End If
                ' Score_5 maps to Col1386 (1381+5).
                If Not ._Score_5 = Nothing Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1386=@Score_5"
                    _ClsDataBase._lstParameterName.Add("@Score_5") : _ClsDataBase._lstParameterValue.Add(._Score_5)
                End If
                ' Score_6 maps to Col1387 (1381+6).
                If Not ._Score_6 = Nothing Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1387=@Score_6"
                    _ClsDataBase._lstParameterName.Add("@Score_6") : _ClsDataBase._lstParameterValue.Add(._Score_6)
                End If
                ' Score_7 maps to Col1388 (1381+7).
                If Not ._Score_7 = Nothing Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1388=@Score_7"
                    _ClsDataBase._lstParameterName.Add("@Score_7") : _ClsDataBase._lstParameterValue.Add(._Score_7)
                End If
                ' Score_8 maps to Col1389 (1381+8).
                If Not ._Score_8 = Nothing Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1389=@Score_8"
                    _ClsDataBase._lstParameterName.Add("@Score_8") : _ClsDataBase._lstParameterValue.Add(._Score_8)
                End If
                ' Score_9 maps to Col1390 (1381+9).
                If Not ._Score_9 = Nothing Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1390=@Score_9"
                    _ClsDataBase._lstParameterName.Add("@Score_9") : _ClsDataBase._lstParameterValue.Add(._Score_9)
                End If
                ' Score_10 maps to Col1391 (1381+10).
                If Not ._Score_10 = Nothing Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1391=@Score_10"
                    _ClsDataBase._lstParameterName.Add("@Score_10") : _ClsDataBase._lstParameterValue.Add(._Score_10)
                End If
                ' Score_11 maps to Col1392 (1381+11).
                If Not ._Score_11 = Nothing Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1392=@Score_11"
                    _ClsDataBase._lstParameterName.Add("@Score_11") : _ClsDataBase._lstParameterValue.Add(._Score_11)
                End If
                ' Score_12 maps to Col1393 (1381+12).
                If Not ._Score_12 = Nothing Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1393=@Score_12"
                    _ClsDataBase._lstParameterName.Add("@Score_12") : _ClsDataBase._lstParameterValue.Add(._Score_12)
                End If
                ' Score_13 maps to Col1394 (1381+13).
                If Not ._Score_13 = Nothing Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1394=@Score_13"
                    _ClsDataBase._lstParameterName.Add("@Score_13") : _ClsDataBase._lstParameterValue.Add(._Score_13)
                End If
                ' Score_14 maps to Col1395 (1381+14).
                If Not ._Score_14 = Nothing Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1395=@Score_14"
                    _ClsDataBase._lstParameterName.Add("@Score_14") : _ClsDataBase._lstParameterValue.Add(._Score_14)
                End If
                ' Score_15 maps to Col1396 (1381+15).
                If Not ._Score_15 = Nothing Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1396=@Score_15"
                    _ClsDataBase._lstParameterName.Add("@Score_15") : _ClsDataBase._lstParameterValue.Add(._Score_15)
                End If
                ' Score_16 maps to Col1397 (1381+16).
                If Not ._Score_16 = Nothing Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1397=@Score_16"
                    _ClsDataBase._lstParameterName.Add("@Score_16") : _ClsDataBase._lstParameterValue.Add(._Score_16)
                End If
                ' Score_17 maps to Col1398 (1381+17).
                If Not ._Score_17 = Nothing Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1398=@Score_17"
                    _ClsDataBase._lstParameterName.Add("@Score_17") : _ClsDataBase._lstParameterValue.Add(._Score_17)
                End If
                ' Score_18 maps to Col1399 (1381+18).
                If Not ._Score_18 = Nothing Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1399=@Score_18"
                    _ClsDataBase._lstParameterName.Add("@Score_18") : _ClsDataBase._lstParameterValue.Add(._Score_18)
                End If
                ' Score_19 maps to Col1400 (1381+19).
                If Not ._Score_19 = Nothing Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1400=@Score_19"
                    _ClsDataBase._lstParameterName.Add("@Score_19") : _ClsDataBase._lstParameterValue.Add(._Score_19)
                End If
                ' Score_20 maps to Col1401 (1381+20).
                If Not ._Score_20 = Nothing Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1401=@Score_20"
                    _ClsDataBase._lstParameterName.Add("@Score_20") : _ClsDataBase._lstParameterValue.Add(._Score_20)
                End If
                ' Score_21 maps to Col1402 (1381+21).
                If Not ._Score_21 = Nothing Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1402=@Score_21"
                    _ClsDataBase._lstParameterName.Add("@Score_21") : _ClsDataBase._lstParameterValue.Add(._Score_21)
                End If
                ' Score_22 maps to Col1403 (1381+22).
                If Not ._Score_22 = Nothing Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1403=@Score_22"
                    _ClsDataBase._lstParameterName.Add("@Score_22") : _ClsDataBase._lstParameterValue.Add(._Score_22)
                End If
                ' Score_23 maps to Col1404 (1381+23).
                If Not ._Score_23 = Nothing Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1404=@Score_23"
                    _ClsDataBase._lstParameterName.Add("@Score_23") : _ClsDataBase._lstParameterValue.Add(._Score_23)
                End If
                ' Score_24 maps to Col1405 (1381+24).
                If Not ._Score_24 = Nothing Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1405=@Score_24"
                    _ClsDataBase._lstParameterName.Add("@Score_24") : _ClsDataBase._lstParameterValue.Add(._Score_24)
                End If
                ' Score_25 maps to Col1406 (1381+25).
                If Not ._Score_25 = Nothing Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1406=@Score_25"
                    _ClsDataBase._lstParameterName.Add("@Score_25") : _ClsDataBase._lstParameterValue.Add(._Score_25)
                End If
                ' Score_26 maps to Col1407 (1381+26).
                If Not ._Score_26 = Nothing Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1407=@Score_26"
                    _ClsDataBase._lstParameterName.Add("@Score_26") : _ClsDataBase._lstParameterValue.Add(._Score_26)
                End If
                ' Score_27 maps to Col1408 (1381+27).
                If Not ._Score_27 = Nothing Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1408=@Score_27"
                    _ClsDataBase._lstParameterName.Add("@Score_27") : _ClsDataBase._lstParameterValue.Add(._Score_27)
                End If
                ' Score_28 maps to Col1409 (1381+28).
                If Not ._Score_28 = Nothing Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1409=@Score_28"
                    _ClsDataBase._lstParameterName.Add("@Score_28") : _ClsDataBase._lstParameterValue.Add(._Score_28)
                End If
                ' Score_29 maps to Col1410 (1381+29).
                If Not ._Score_29 = Nothing Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1410=@Score_29"
                    _ClsDataBase._lstParameterName.Add("@Score_29") : _ClsDataBase._lstParameterValue.Add(._Score_29)
                End If
                ' Score_30 maps to Col1411 (1381+30).
                If Not ._Score_30 = Nothing Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1411=@Score_30"
                    _ClsDataBase._lstParameterName.Add("@Score_30") : _ClsDataBase._lstParameterValue.Add(._Score_30)
                End If
                ' Score_31 maps to Col1412 (1381+31).
                If Not ._Score_31 = Nothing Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1412=@Score_31"
                    _ClsDataBase._lstParameterName.Add("@Score_31") : _ClsDataBase._lstParameterValue.Add(._Score_31)
                End If
                ' Score_32 maps to Col1413 (1381+32).
                If Not ._Score_32 = Nothing Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1413=@Score_32"
                    _ClsDataBase._lstParameterName.Add("@Score_32") : _ClsDataBase._lstParameterValue.Add(._Score_32)
                End If
                ' Score_33 maps to Col1414 (1381+33).
                If Not ._Score_33 = Nothing Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1414=@Score_33"
                    _ClsDataBase._lstParameterName.Add("@Score_33") : _ClsDataBase._lstParameterValue.Add(._Score_33)
                End If
                ' Score_34 maps to Col1415 (1381+34).
                If Not ._Score_34 = Nothing Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1415=@Score_34"
                    _ClsDataBase._lstParameterName.Add("@Score_34") : _ClsDataBase._lstParameterValue.Add(._Score_34)
                End If
                ' Score_35 maps to Col1416 (1381+35).
                If Not ._Score_35 = Nothing Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1416=@Score_35"
                    _ClsDataBase._lstParameterName.Add("@Score_35") : _ClsDataBase._lstParameterValue.Add(._Score_35)
                End If
                ' Score_36 maps to Col1417 (1381+36), the last Score column in the contiguous
                ' range.
                If Not ._Score_36 = Nothing Or ._Update_Score_36 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1417=@Score_36"
                    _ClsDataBase._lstParameterName.Add("@Score_36") : _ClsDataBase._lstParameterValue.Add(._Score_36)
                End If
                ' Score_37 maps to Col2232. For Score_37 to Score_39 the column is 2195+n, so
                ' 2195+37 = 2232.
                If Not ._Score_37 = Nothing Or ._Update_Score_37 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2232=@Score_37"
                    _ClsDataBase._lstParameterName.Add("@Score_37") : _ClsDataBase._lstParameterValue.Add(._Score_37)
                End If
                ' Score_38 maps to Col2233 (2195+38).
                If Not ._Score_38 = Nothing Or ._Update_Score_38 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2233=@Score_38"
                    _ClsDataBase._lstParameterName.Add("@Score_38") : _ClsDataBase._lstParameterValue.Add(._Score_38)
                End If
                ' Score_39 maps to Col2234 (2195+39). Code_37 to Code_39 follow at 2235 to 2237.
                If Not ._Score_39 = Nothing Or ._Update_Score_39 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2234=@Score_39"
                    _ClsDataBase._lstParameterName.Add("@Score_39") : _ClsDataBase._lstParameterValue.Add(._Score_39)
                End If
                ' Code_n maps to Col(1417+n) for n = 1..36. For example, Code_1 is Col1418 and
                ' Code_36 is Col1453.
                If Not ._Code_1 = Nothing Or ._Update_Code_1 = ClsGlobal._Updated._Yes Then
                    ' Opens the Code series. Code_1 maps to Col1418 (1417+1), right after
                    ' Score_36's Col1417.
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1418=@Code_1"
                    _ClsDataBase._lstParameterName.Add("@Code_1") : _ClsDataBase._lstParameterValue.Add(._Code_1)
                End If
                ' Code_2 maps to Col1419 (1417+2). With Code_1 also filled, the text reads
                ' "Col1418=@Code_1 And Col1419=@Code_2".
                If Not ._Code_2 = Nothing Or ._Update_Code_2 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1419=@Code_2"
                    _ClsDataBase._lstParameterName.Add("@Code_2") : _ClsDataBase._lstParameterValue.Add(._Code_2)
                End If
                ' Code_3 maps to Col1420 (1417+3).
                If Not ._Code_3 = Nothing Or ._Update_Code_3 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1420=@Code_3"
                    _ClsDataBase._lstParameterName.Add("@Code_3") : _ClsDataBase._lstParameterValue.Add(._Code_3)
                End If
                ' Code_4 maps to Col1421 (1417+4).
                If Not ._Code_4 = Nothing Or ._Update_Code_4 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1421=@Code_4"
                    _ClsDataBase._lstParameterName.Add("@Code_4") : _ClsDataBase._lstParameterValue.Add(._Code_4)
                End If
                ' Code_5 maps to Col1422 (1417+5).
                If Not ._Code_5 = Nothing Or ._Update_Code_5 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1422=@Code_5"
                    _ClsDataBase._lstParameterName.Add("@Code_5") : _ClsDataBase._lstParameterValue.Add(._Code_5)
                End If
                ' Code_6 maps to Col1423 (1417+6).
                If Not ._Code_6 = Nothing Or ._Update_Code_6 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1423=@Code_6"
                    _ClsDataBase._lstParameterName.Add("@Code_6") : _ClsDataBase._lstParameterValue.Add(._Code_6)
                End If
                ' Code_7 maps to Col1424 (1417+7).
                If Not ._Code_7 = Nothing Or ._Update_Code_7 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1424=@Code_7"
                    _ClsDataBase._lstParameterName.Add("@Code_7") : _ClsDataBase._lstParameterValue.Add(._Code_7)
                End If
                ' Code_8 maps to Col1425 (1417+8).
                If Not ._Code_8 = Nothing Or ._Update_Code_8 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1425=@Code_8"
                    _ClsDataBase._lstParameterName.Add("@Code_8") : _ClsDataBase._lstParameterValue.Add(._Code_8)
                End If
                ' Code_9 maps to Col1426 (1417+9).
                If Not ._Code_9 = Nothing Or ._Update_Code_9 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1426=@Code_9"
                    _ClsDataBase._lstParameterName.Add("@Code_9") : _ClsDataBase._lstParameterValue.Add(._Code_9)
                End If
                ' Code_10 maps to Col1427 (1417+10).
                If Not ._Code_10 = Nothing Or ._Update_Code_10 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1427=@Code_10"
                    _ClsDataBase._lstParameterName.Add("@Code_10") : _ClsDataBase._lstParameterValue.Add(._Code_10)
                End If
                ' Code_11 maps to Col1428 (1417+11).
                If Not ._Code_11 = Nothing Or ._Update_Code_11 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1428=@Code_11"
                    _ClsDataBase._lstParameterName.Add("@Code_11") : _ClsDataBase._lstParameterValue.Add(._Code_11)
                End If
                ' Code_12 maps to Col1429 (1417+12).
                If Not ._Code_12 = Nothing Or ._Update_Code_12 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1429=@Code_12"
                    _ClsDataBase._lstParameterName.Add("@Code_12") : _ClsDataBase._lstParameterValue.Add(._Code_12)
                End If
                ' Code_13 maps to Col1430 (1417+13).
                If Not ._Code_13 = Nothing Or ._Update_Code_13 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1430=@Code_13"
                    _ClsDataBase._lstParameterName.Add("@Code_13") : _ClsDataBase._lstParameterValue.Add(._Code_13)
                End If
                ' Code_14 maps to Col1431 (1417+14).
                If Not ._Code_14 = Nothing Or ._Update_Code_14 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1431=@Code_14"
                    _ClsDataBase._lstParameterName.Add("@Code_14") : _ClsDataBase._lstParameterValue.Add(._Code_14)
                End If
                ' Code_15 maps to Col1432 (1417+15).
                If Not ._Code_15 = Nothing Or ._Update_Code_15 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1432=@Code_15"
                    _ClsDataBase._lstParameterName.Add("@Code_15") : _ClsDataBase._lstParameterValue.Add(._Code_15)
                End If
                ' Code_16 maps to Col1433 (1417+16).
                If Not ._Code_16 = Nothing Or ._Update_Code_16 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1433=@Code_16"
                    _ClsDataBase._lstParameterName.Add("@Code_16") : _ClsDataBase._lstParameterValue.Add(._Code_16)
                End If
                ' Code_17 maps to Col1434 (1417+17).
                If Not ._Code_17 = Nothing Or ._Update_Code_17 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1434=@Code_17"
                    _ClsDataBase._lstParameterName.Add("@Code_17") : _ClsDataBase._lstParameterValue.Add(._Code_17)
                End If
                ' Code_18 maps to Col1435 (1417+18).
                If Not ._Code_18 = Nothing Or ._Update_Code_18 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1435=@Code_18"
                    _ClsDataBase._lstParameterName.Add("@Code_18") : _ClsDataBase._lstParameterValue.Add(._Code_18)
                End If
                ' Code_19 maps to Col1436 (1417+19).
                If Not ._Code_19 = Nothing Or ._Update_Code_19 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1436=@Code_19"
                    _ClsDataBase._lstParameterName.Add("@Code_19") : _ClsDataBase._lstParameterValue.Add(._Code_19)
                End If
                ' Code_20 maps to Col1437 (1417+20).
                If Not ._Code_20 = Nothing Or ._Update_Code_20 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1437=@Code_20"
                    _ClsDataBase._lstParameterName.Add("@Code_20") : _ClsDataBase._lstParameterValue.Add(._Code_20)
                End If
                ' Code_21 maps to Col1438 (1417+21).
                If Not ._Code_21 = Nothing Or ._Update_Code_21 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1438=@Code_21"
                    _ClsDataBase._lstParameterName.Add("@Code_21") : _ClsDataBase._lstParameterValue.Add(._Code_21)
                End If
                ' Code_22 maps to Col1439 (1417+22).
                If Not ._Code_22 = Nothing Or ._Update_Code_22 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1439=@Code_22"
                    _ClsDataBase._lstParameterName.Add("@Code_22") : _ClsDataBase._lstParameterValue.Add(._Code_22)
                End If
                ' Code_23 maps to Col1440 (1417+23).
                If Not ._Code_23 = Nothing Or ._Update_Code_23 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1440=@Code_23"
                    _ClsDataBase._lstParameterName.Add("@Code_23") : _ClsDataBase._lstParameterValue.Add(._Code_23)
                End If
                ' Code_24 maps to Col1441 (1417+24).
                If Not ._Code_24 = Nothing Or ._Update_Code_24 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1441=@Code_24"
                    _ClsDataBase._lstParameterName.Add("@Code_24") : _ClsDataBase._lstParameterValue.Add(._Code_24)
                End If
                ' Code_25 maps to Col1442 (1417+25).
                If Not ._Code_25 = Nothing Or ._Update_Code_25 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1442=@Code_25"
                    _ClsDataBase._lstParameterName.Add("@Code_25") : _ClsDataBase._lstParameterValue.Add(._Code_25)
                End If
                ' Code_26 maps to Col1443 (1417+26).
                If Not ._Code_26 = Nothing Or ._Update_Code_26 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1443=@Code_26"
                    _ClsDataBase._lstParameterName.Add("@Code_26") : _ClsDataBase._lstParameterValue.Add(._Code_26)
                End If
                ' Code_27 maps to Col1444 (1417+27).
                If Not ._Code_27 = Nothing Or ._Update_Code_27 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1444=@Code_27"
                    _ClsDataBase._lstParameterName.Add("@Code_27") : _ClsDataBase._lstParameterValue.Add(._Code_27)
                End If
                ' Code_28 maps to Col1445 (1417+28).
                If Not ._Code_28 = Nothing Or ._Update_Code_28 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1445=@Code_28"
                    _ClsDataBase._lstParameterName.Add("@Code_28") : _ClsDataBase._lstParameterValue.Add(._Code_28)
                End If
                ' Code_29 maps to Col1446 (1417+29).
                If Not ._Code_29 = Nothing Or ._Update_Code_29 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1446=@Code_29"
                    _ClsDataBase._lstParameterName.Add("@Code_29") : _ClsDataBase._lstParameterValue.Add(._Code_29)
                End If
                ' Code_30 maps to Col1447 (1417+30).
                If Not ._Code_30 = Nothing Or ._Update_Code_30 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1447=@Code_30"
                    _ClsDataBase._lstParameterName.Add("@Code_30") : _ClsDataBase._lstParameterValue.Add(._Code_30)
                End If
                ' Code_31 maps to Col1448 (1417+31).
                If Not ._Code_31 = Nothing Or ._Update_Code_31 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1448=@Code_31"
                    _ClsDataBase._lstParameterName.Add("@Code_31") : _ClsDataBase._lstParameterValue.Add(._Code_31)
                End If
                ' Code_32 maps to Col1449 (1417+32).
                If Not ._Code_32 = Nothing Or ._Update_Code_32 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1449=@Code_32"
                    _ClsDataBase._lstParameterName.Add("@Code_32") : _ClsDataBase._lstParameterValue.Add(._Code_32)
                End If
                ' Code_33 maps to Col1450 (1417+33).
                If Not ._Code_33 = Nothing Or ._Update_Code_33 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1450=@Code_33"
                    _ClsDataBase._lstParameterName.Add("@Code_33") : _ClsDataBase._lstParameterValue.Add(._Code_33)
                End If
                ' Code_34 maps to Col1451 (1417+34).
                If Not ._Code_34 = Nothing Or ._Update_Code_34 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1451=@Code_34"
                    _ClsDataBase._lstParameterName.Add("@Code_34") : _ClsDataBase._lstParameterValue.Add(._Code_34)
                End If
                ' Code_35 maps to Col1452 (1417+35).
                If Not ._Code_35 = Nothing Or ._Update_Code_35 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1452=@Code_35"
                    _ClsDataBase._lstParameterName.Add("@Code_35") : _ClsDataBase._lstParameterValue.Add(._Code_35)
                End If
                ' Code_36 maps to Col1453 (1417+36), the end of the contiguous Code range.
                If Not ._Code_36 = Nothing Or ._Update_Code_36 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1453=@Code_36"
                    _ClsDataBase._lstParameterName.Add("@Code_36") : _ClsDataBase._lstParameterValue.Add(._Code_36)
                End If
                ' Code_37 maps to Col2235. For Code_37 to Code_39 the column is 2198+n, so 2198+37
                ' = 2235.
                If Not ._Code_37 = Nothing Or ._Update_Code_37 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2235=@Code_37"
                    _ClsDataBase._lstParameterName.Add("@Code_37") : _ClsDataBase._lstParameterValue.Add(._Code_37)
                End If
                ' Code_38 maps to Col2236 (2198+38).
                If Not ._Code_38 = Nothing Or ._Update_Code_38 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2236=@Code_38"
                    _ClsDataBase._lstParameterName.Add("@Code_38") : _ClsDataBase._lstParameterValue.Add(._Code_38)
                End If
                ' Code_39 maps to Col2237 (2198+39), the highest column this method filters on.
                If Not ._Code_39 = Nothing Or ._Update_Code_39 = ClsGlobal._Updated._Yes Then
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col2237=@Code_39"
                    _ClsDataBase._lstParameterName.Add("@Code_39") : _ClsDataBase._lstParameterValue.Add(._Code_39)
                End If
                ' The modification time is stored in Col1340. Its parameter is named
                ' @DtTimeModified_TbInputRowHokm, without the _FullItem suffix of the field. The
                ' name in the SQL text and the name added to the list must be spelled identically.
                ' Matching is by exact equality, so a search on this field only hits rows with
                ' that precise stored value.
                If Not ._DtTimeModified_TbInputRowHokm_FullItem = Nothing Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                    ' The modification time is tested last, although its column, Col1340, sits
                    ' among the scalar columns. It is still joined with " And " when any earlier
                    ' condition exists.
                    If Not strWhere = String.Empty Then strWhere &= " And "
                    strWhere &= "Col1340=@DtTimeModified_TbInputRowHokm"
                    _ClsDataBase._lstParameterName.Add("@DtTimeModified_TbInputRowHokm") : _ClsDataBase._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                End If
            End With
            ' An empty strWhere means no filter field was filled, and the query returns the whole
            ' table.
            If strWhere <> String.Empty Then
                ' The space before WHERE separates it from "Tb84". For example, with Rank 5 alone
                ' the SQL ends " From Tb84 WHERE Col1338=@Rank".
                _ClsDataBase._StrSql &= " WHERE " & strWhere
            End If
            ' The SQL text and both parameter lists are handed over together in _ClsDataBase.
            ' _ReadData fills the new ClsTbInputRowHokm_FullItemData passed to it, and its result
            ' becomes the return value.
            _ClsTbInputRowHokmData = _ClsDataBase._ReadData(New ClsTbInputRowHokm_FullItemData, ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' Any exception, including one raised inside _ReadData, is shown in a message box and
            ' goes no further.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' Callers receive an empty data object rather than Nothing. A failed read therefore
            ' looks the same as a search that matched no rows.
            _ClsTbInputRowHokmData = New ClsTbInputRowHokm_FullItemData
        End Try
        ' Reached on both the success path and the Catch path, so the caller always gets an object
        ' and never Nothing.
        Return _ClsTbInputRowHokmData
    End Function
    ''' <summary>
    ''' Writes one Tb84 row from the filled fields. It returns the value from _InsertData, or -1
    ''' when no field is filled or an exception occurs. Col1324, the key that the search, update and
    ''' delete methods use, is never in the column list, so _ID_TbInputRowHokm_FullItem is ignored
    ''' here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' Marks whether any column has been written yet. It is what decides whether a comma goes
        ' before the next column.
        Dim _IsPri As Boolean
        ' The separator is kept in one variable, and the same character is used for both the
        ' column list and the value list.
        Dim _CHR_Fix As String
        ' A fresh object per insert, so the parameter lists start empty and hold only this row's
        ' values.
        Dim _ClsDataBase As ClsDataBase
        ' Builds the comma-separated column names for the parenthesised list after "Insert into
        ' Tb84".
        Dim StrFieldCalm As String
        ' Builds the matching comma-separated parameter names for the values list. Its k-th entry
        ' belongs to the k-th column above.
        Dim StrFieldValuesParameter As String
        ' The full statement is assembled here only after the check for an empty column list.
        Dim _Sql As String
        ' The Catch turns any failure into a message box and a -1 result.
        Try
            ' _IsPri records that at least one column has been written. After that, each new
            ' column is preceded by _CHR_Fix.
            _IsPri = False
            ' With _CHR_Fix as ",", three filled fields give "ColA,ColB,ColC". Because _IsPri is
            ' checked before the append, there is no leading or trailing comma.
            _CHR_Fix = ","
            ' The name and value lists inside this object must end up the same length as the
            ' number of columns written.
            _ClsDataBase = New ClsDataBase
            ' Starting empty is also what the later Trim check relies on to detect that nothing
            ' was filled.
            StrFieldCalm = String.Empty
            ' Kept in step with StrFieldCalm: every block appends to both lists or to neither.
            StrFieldValuesParameter = String.Empty
            ' Reads the fields of the passed record through leading dots; the record itself is not
            ' modified here.
            With InfoClsTbInputRowHokmData
                ' Uses the same field-to-column map as _Search_ClsTbInputRowHokmData and _Update.
                ' A column changed for one field must be changed in all three methods.
                If Not ._ID_TbPrs = 0 Then
                    ' In a single-line If, every statement after Then is conditional, including
                    ' the one after the colon. Both the column list and the value list therefore
                    ' get their comma together. Moving the part after the colon to its own line
                    ' would make it run unconditionally and put a leading comma in the value list.
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    ' Set only after the comma test, so the first filled column gets no comma and
                    ' every later one does.
                    _IsPri = True
                    ' The column name and its parameter name are appended in the same step, so the
                    ' k-th column always lines up with the k-th parameter. For example, Serial 3
                    ' and Post "A" give "Col1326,Col1334" and "@Serial,@Post".
                    StrFieldCalm &= "Col1325" : StrFieldValuesParameter &= "@ID_TbPrs"
                    ' ID_TbPrs has no _Update_ flag, so 0 can never be inserted into Col1325 by
                    ' this method. The column is simply left out.
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' A Serial of 0 is treated as not given, so 0 can never be inserted into Col1326.
                If Not ._Serial = 0 Then
                    ' If ID_TbPrs was written first, this puts a comma into both lists, giving
                    ' "Col1325,Col1326" and "@ID_TbPrs,@Serial".
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    ' From here on, any later column is preceded by a comma.
                    _IsPri = True
                    ' Serial goes to Col1326, the column that follows ID_TbPrs's Col1325.
                    StrFieldCalm &= "Col1326" : StrFieldValuesParameter &= "@Serial"
                    ' The pair is added in the same position as "@Serial" in the value text, which
                    ' keeps the name list aligned with the SQL.
                    _ClsDataBase._lstParameterName.Add("@Serial") : _ClsDataBase._lstParameterValue.Add(._Serial)
                End If
                ' A field equal to its default is still written when its _Update_ flag is _Yes, so
                ' 0 or an empty value can be stored on purpose. Otherwise the column is left out
                ' of the statement, and the table decides what that column holds.
                If Not ._EventCode = Nothing Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    ' EventCode writes to Col1328, not Col1327, so the column list is not in
                    ' numeric order.
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1328" : StrFieldValuesParameter &= "@EventCode"
                    ' With _Update_EventCode set to _Yes, the default value is bound here and
                    ' stored as it is.
                    _ClsDataBase._lstParameterName.Add("@EventCode") : _ClsDataBase._lstParameterValue.Add(._EventCode)
                End If
                ' DtEjra writes to Col1327. If EventCode and DtEjra are both filled, the list
                ' reads "Col1328,Col1327" and the values read "@EventCode,@DtEjra".
                If Not ._DtEjra = Nothing Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1327" : StrFieldValuesParameter &= "@DtEjra"
                    _ClsDataBase._lstParameterName.Add("@DtEjra") : _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' TypeEstekhdam writes to Col1329. Left at its default with no flag, the column is
                ' not named in the INSERT.
                If Not ._TypeEstekhdam = Nothing Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1329" : StrFieldValuesParameter &= "@TypeEstekhdam"
                    _ClsDataBase._lstParameterName.Add("@TypeEstekhdam") : _ClsDataBase._lstParameterValue.Add(._TypeEstekhdam)
                End If
                ' Raste writes to Col1330.
                If Not ._Raste = Nothing Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1330" : StrFieldValuesParameter &= "@Raste"
                    _ClsDataBase._lstParameterName.Add("@Raste") : _ClsDataBase._lstParameterValue.Add(._Raste)
                End If
                ' TypeIsargari writes to Col1331.
                If Not ._TypeIsargari = Nothing Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1331" : StrFieldValuesParameter &= "@TypeIsargari"
                    _ClsDataBase._lstParameterName.Add("@TypeIsargari") : _ClsDataBase._lstParameterValue.Add(._TypeIsargari)
                End If
                ' RotbehShoghli writes to Col1332.
                If Not ._RotbehShoghli = Nothing Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1332" : StrFieldValuesParameter &= "@RotbehShoghli"
                    _ClsDataBase._lstParameterName.Add("@RotbehShoghli") : _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If
                ' Tabaghe writes to Col1333.
                If Not ._Tabaghe = Nothing Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1333" : StrFieldValuesParameter &= "@Tabaghe"
                    _ClsDataBase._lstParameterName.Add("@Tabaghe") : _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If
                ' Post writes to Col1334. Because it is tested against String.Empty, a Nothing
                ' value is skipped like "" unless the flag is set.
                If Not ._Post = String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1334" : StrFieldValuesParameter &= "@Post"
                    _ClsDataBase._lstParameterName.Add("@Post") : _ClsDataBase._lstParameterValue.Add(._Post)
                End If
                ' NoSodor writes to Col1342 and comes before DtSodor's Col1341 in the list.
                If Not ._NoSodor = String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1342" : StrFieldValuesParameter &= "@NoSodor"
                    _ClsDataBase._lstParameterName.Add("@NoSodor") : _ClsDataBase._lstParameterValue.Add(._NoSodor)
                End If
                ' DtSodor writes to Col1341. If NoSodor and DtSodor are both filled, the list
                ' holds "Col1342,Col1341".
                If Not ._DtSodor = String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1341" : StrFieldValuesParameter &= "@DtSodor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor") : _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                ' Madrak writes to Col1343 and is tested against Nothing rather than String.Empty.
                If Not ._Madrak = Nothing Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1343" : StrFieldValuesParameter &= "@Madrak"
                    _ClsDataBase._lstParameterName.Add("@Madrak") : _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                ' ReshteMadrak writes to Col1344. With its flag set and the value "", the empty
                ' string is inserted.
                If Not ._ReshteMadrak = String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1344" : StrFieldValuesParameter &= "@ReshteMadrak"
                    _ClsDataBase._lstParameterName.Add("@ReshteMadrak") : _ClsDataBase._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' RotbeHerfei writes to Col1335.
                If Not ._RotbeHerfei = Nothing Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1335" : StrFieldValuesParameter &= "@RotbeHerfei"
                    _ClsDataBase._lstParameterName.Add("@RotbeHerfei") : _ClsDataBase._lstParameterValue.Add(._RotbeHerfei)
                End If
                ' GradeRotbe writes to Col1337. Col1336 comes later, with ChildNo.
                If Not ._GradeRotbe = Nothing Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1337" : StrFieldValuesParameter &= "@GradeRotbe"
                    _ClsDataBase._lstParameterName.Add("@GradeRotbe") : _ClsDataBase._lstParameterValue.Add(._GradeRotbe)
                End If
                ' Rank writes to Col1338.
                If Not ._Rank = Nothing Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1338" : StrFieldValuesParameter &= "@Rank"
                    _ClsDataBase._lstParameterName.Add("@Rank") : _ClsDataBase._lstParameterValue.Add(._Rank)
                End If
                ' Course writes to Col1339.
                If Not ._Course = Nothing Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1339" : StrFieldValuesParameter &= "@Course"
                    _ClsDataBase._lstParameterName.Add("@Course") : _ClsDataBase._lstParameterValue.Add(._Course)
                End If
                ' ChildNo writes to Col1336. With its flag set and the value at its default, that
                ' default is stored.
                If Not ._ChildNo = Nothing Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1336" : StrFieldValuesParameter &= "@ChildNo"
                    _ClsDataBase._lstParameterName.Add("@ChildNo") : _ClsDataBase._lstParameterValue.Add(._ChildNo)
                End If
                ' StatusTaahol writes to Col1345, the last scalar column before the Fi series.
                If Not ._StatusTaahol = Nothing Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1345" : StrFieldValuesParameter &= "@StatusTaahol"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol)
                End If
                ' Fi_1 writes to Col1346. If it is the only filled field, the statement is "
                ' Insert into Tb84 ( Col1346 ) values ( @Fi_1 )".
                If Not ._Fi_1 = Nothing Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1346" : StrFieldValuesParameter &= "@Fi_1"
                    _ClsDataBase._lstParameterName.Add("@Fi_1") : _ClsDataBase._lstParameterValue.Add(._Fi_1)
                End If
                ' Fi_2 writes to Col1347. With Fi_1 also filled, the result is "( Col1346,Col1347
                ' ) values ( @Fi_1,@Fi_2 )".
                If Not ._Fi_2 = Nothing Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1347" : StrFieldValuesParameter &= "@Fi_2"
                    _ClsDataBase._lstParameterName.Add("@Fi_2") : _ClsDataBase._lstParameterValue.Add(._Fi_2)
                End If
                ' Fi_3 writes to Col1348 (1345+3).
                If Not ._Fi_3 = Nothing Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1348" : StrFieldValuesParameter &= "@Fi_3"
                    _ClsDataBase._lstParameterName.Add("@Fi_3") : _ClsDataBase._lstParameterValue.Add(._Fi_3)
                End If
                ' Fi_4 writes to Col1349 (1345+4).
                If Not ._Fi_4 = Nothing Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1349" : StrFieldValuesParameter &= "@Fi_4"
                    _ClsDataBase._lstParameterName.Add("@Fi_4") : _ClsDataBase._lstParameterValue.Add(._Fi_4)
                End If
                ' Fi_5 writes to Col1350 (1345+5).
                If Not ._Fi_5 = Nothing Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1350" : StrFieldValuesParameter &= "@Fi_5"
                    _ClsDataBase._lstParameterName.Add("@Fi_5") : _ClsDataBase._lstParameterValue.Add(._Fi_5)
                End If
                ' Fi_6 writes to Col1351 (1345+6).
                If Not ._Fi_6 = Nothing Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1351" : StrFieldValuesParameter &= "@Fi_6"
                    _ClsDataBase._lstParameterName.Add("@Fi_6") : _ClsDataBase._lstParameterValue.Add(._Fi_6)
                End If
                ' Fi_7 writes to Col1352 (1345+7).
                If Not ._Fi_7 = Nothing Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1352" : StrFieldValuesParameter &= "@Fi_7"
                    _ClsDataBase._lstParameterName.Add("@Fi_7") : _ClsDataBase._lstParameterValue.Add(._Fi_7)
                End If
                ' Fi_8 writes to Col1353 (1345+8).
                If Not ._Fi_8 = Nothing Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1353" : StrFieldValuesParameter &= "@Fi_8"
                    _ClsDataBase._lstParameterName.Add("@Fi_8") : _ClsDataBase._lstParameterValue.Add(._Fi_8)
                End If
                ' Fi_9 writes to Col1354 (1345+9).
                If Not ._Fi_9 = Nothing Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1354" : StrFieldValuesParameter &= "@Fi_9"
                    _ClsDataBase._lstParameterName.Add("@Fi_9") : _ClsDataBase._lstParameterValue.Add(._Fi_9)
                End If
                ' Fi_10 writes to Col1355 (1345+10).
                If Not ._Fi_10 = Nothing Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1355" : StrFieldValuesParameter &= "@Fi_10"
                    _ClsDataBase._lstParameterName.Add("@Fi_10") : _ClsDataBase._lstParameterValue.Add(._Fi_10)
                End If
                ' Fi_11 writes to Col1356 (1345+11).
                If Not ._Fi_11 = Nothing Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1356" : StrFieldValuesParameter &= "@Fi_11"
                    _ClsDataBase._lstParameterName.Add("@Fi_11") : _ClsDataBase._lstParameterValue.Add(._Fi_11)
                End If
                ' Fi_12 writes to Col1357 (1345+12).
                If Not ._Fi_12 = Nothing Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1357" : StrFieldValuesParameter &= "@Fi_12"
                    _ClsDataBase._lstParameterName.Add("@Fi_12") : _ClsDataBase._lstParameterValue.Add(._Fi_12)
                End If
                ' Fi_13 writes to Col1358 (1345+13).
                If Not ._Fi_13 = Nothing Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1358" : StrFieldValuesParameter &= "@Fi_13"
                    _ClsDataBase._lstParameterName.Add("@Fi_13") : _ClsDataBase._lstParameterValue.Add(._Fi_13)
                End If
                ' Fi_14 writes to Col1359 (1345+14).
                If Not ._Fi_14 = Nothing Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1359" : StrFieldValuesParameter &= "@Fi_14"
                    _ClsDataBase._lstParameterName.Add("@Fi_14") : _ClsDataBase._lstParameterValue.Add(._Fi_14)
                End If
                ' Fi_15 writes to Col1360 (1345+15).
                If Not ._Fi_15 = Nothing Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1360" : StrFieldValuesParameter &= "@Fi_15"
                    _ClsDataBase._lstParameterName.Add("@Fi_15") : _ClsDataBase._lstParameterValue.Add(._Fi_15)
                End If
                ' Fi_16 writes to Col1361 (1345+16).
                If Not ._Fi_16 = Nothing Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1361" : StrFieldValuesParameter &= "@Fi_16"
                    _ClsDataBase._lstParameterName.Add("@Fi_16") : _ClsDataBase._lstParameterValue.Add(._Fi_16)
                End If
                ' Fi_17 writes to Col1362 (1345+17).
                If Not ._Fi_17 = Nothing Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1362" : StrFieldValuesParameter &= "@Fi_17"
                    _ClsDataBase._lstParameterName.Add("@Fi_17") : _ClsDataBase._lstParameterValue.Add(._Fi_17)
                End If
                ' Fi_18 writes to Col1363 (1345+18).
                If Not ._Fi_18 = Nothing Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1363" : StrFieldValuesParameter &= "@Fi_18"
                    _ClsDataBase._lstParameterName.Add("@Fi_18") : _ClsDataBase._lstParameterValue.Add(._Fi_18)
                End If
                ' Fi_19 writes to Col1364 (1345+19).
                If Not ._Fi_19 = Nothing Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1364" : StrFieldValuesParameter &= "@Fi_19"
                    _ClsDataBase._lstParameterName.Add("@Fi_19") : _ClsDataBase._lstParameterValue.Add(._Fi_19)
                End If
                ' Fi_20 writes to Col1365 (1345+20).
                If Not ._Fi_20 = Nothing Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1365" : StrFieldValuesParameter &= "@Fi_20"
                    _ClsDataBase._lstParameterName.Add("@Fi_20") : _ClsDataBase._lstParameterValue.Add(._Fi_20)
                End If
                ' Fi_21 writes to Col1366 (1345+21).
                If Not ._Fi_21 = Nothing Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1366" : StrFieldValuesParameter &= "@Fi_21"
                    _ClsDataBase._lstParameterName.Add("@Fi_21") : _ClsDataBase._lstParameterValue.Add(._Fi_21)
                End If
                ' Fi_22 writes to Col1367 (1345+22).
                If Not ._Fi_22 = Nothing Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1367" : StrFieldValuesParameter &= "@Fi_22"
                    _ClsDataBase._lstParameterName.Add("@Fi_22") : _ClsDataBase._lstParameterValue.Add(._Fi_22)
                End If
                ' Fi_23 writes to Col1368 (1345+23).
                If Not ._Fi_23 = Nothing Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1368" : StrFieldValuesParameter &= "@Fi_23"
                    _ClsDataBase._lstParameterName.Add("@Fi_23") : _ClsDataBase._lstParameterValue.Add(._Fi_23)
                End If
                ' Fi_24 writes to Col1369 (1345+24).
                If Not ._Fi_24 = Nothing Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1369" : StrFieldValuesParameter &= "@Fi_24"
                    _ClsDataBase._lstParameterName.Add("@Fi_24") : _ClsDataBase._lstParameterValue.Add(._Fi_24)
                End If
                ' Fi_25 writes to Col1370 (1345+25).
                If Not ._Fi_25 = Nothing Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1370" : StrFieldValuesParameter &= "@Fi_25"
                    _ClsDataBase._lstParameterName.Add("@Fi_25") : _ClsDataBase._lstParameterValue.Add(._Fi_25)
                End If
                ' Fi_26 writes to Col1371 (1345+26).
                If Not ._Fi_26 = Nothing Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1371" : StrFieldValuesParameter &= "@Fi_26"
                    _ClsDataBase._lstParameterName.Add("@Fi_26") : _ClsDataBase._lstParameterValue.Add(._Fi_26)
                End If
                ' Fi_27 writes to Col1372 (1345+27).
                If Not ._Fi_27 = Nothing Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1372" : StrFieldValuesParameter &= "@Fi_27"
                    _ClsDataBase._lstParameterName.Add("@Fi_27") : _ClsDataBase._lstParameterValue.Add(._Fi_27)
                End If
                ' Fi_28 writes to Col1373 (1345+28).
                If Not ._Fi_28 = Nothing Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1373" : StrFieldValuesParameter &= "@Fi_28"
                    _ClsDataBase._lstParameterName.Add("@Fi_28") : _ClsDataBase._lstParameterValue.Add(._Fi_28)
                End If
                ' Fi_29 writes to Col1374 (1345+29).
                If Not ._Fi_29 = Nothing Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1374" : StrFieldValuesParameter &= "@Fi_29"
                    _ClsDataBase._lstParameterName.Add("@Fi_29") : _ClsDataBase._lstParameterValue.Add(._Fi_29)
                End If
                ' Fi_30 writes to Col1375 (1345+30).
                If Not ._Fi_30 = Nothing Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1375" : StrFieldValuesParameter &= "@Fi_30"
                    _ClsDataBase._lstParameterName.Add("@Fi_30") : _ClsDataBase._lstParameterValue.Add(._Fi_30)
                End If
                ' Fi_31 writes to Col1376 (1345+31).
                If Not ._Fi_31 = Nothing Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1376" : StrFieldValuesParameter &= "@Fi_31"
                    _ClsDataBase._lstParameterName.Add("@Fi_31") : _ClsDataBase._lstParameterValue.Add(._Fi_31)
                End If
                ' Fi_32 writes to Col1377 (1345+32).
                If Not ._Fi_32 = Nothing Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1377" : StrFieldValuesParameter &= "@Fi_32"
                    _ClsDataBase._lstParameterName.Add("@Fi_32") : _ClsDataBase._lstParameterValue.Add(._Fi_32)
                End If
                ' Fi_33 writes to Col1378 (1345+33).
                If Not ._Fi_33 = Nothing Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1378" : StrFieldValuesParameter &= "@Fi_33"
                    _ClsDataBase._lstParameterName.Add("@Fi_33") : _ClsDataBase._lstParameterValue.Add(._Fi_33)
                End If
                ' Fi_34 writes to Col1379 (1345+34).
                If Not ._Fi_34 = Nothing Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1379" : StrFieldValuesParameter &= "@Fi_34"
                    _ClsDataBase._lstParameterName.Add("@Fi_34") : _ClsDataBase._lstParameterValue.Add(._Fi_34)
                End If
                ' Fi_35 writes to Col1380 (1345+35).
                If Not ._Fi_35 = Nothing Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1380" : StrFieldValuesParameter &= "@Fi_35"
                    _ClsDataBase._lstParameterName.Add("@Fi_35") : _ClsDataBase._lstParameterValue.Add(._Fi_35)
                End If
                ' Fi_36 writes to Col1381 (1345+36), the last Fi column in the first range.
                If Not ._Fi_36 = Nothing Or ._Update_Fi_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1381" : StrFieldValuesParameter &= "@Fi_36"
                    _ClsDataBase._lstParameterName.Add("@Fi_36") : _ClsDataBase._lstParameterValue.Add(._Fi_36)
                End If
                ' Fi_37 writes to Col2229 (2192+37), in the separate column range.
                If Not ._Fi_37 = Nothing Or ._Update_Fi_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2229" : StrFieldValuesParameter &= "@Fi_37"
                    _ClsDataBase._lstParameterName.Add("@Fi_37") : _ClsDataBase._lstParameterValue.Add(._Fi_37)
                End If
                ' Fi_38 writes to Col2230 (2192+38).
                If Not ._Fi_38 = Nothing Or ._Update_Fi_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2230" : StrFieldValuesParameter &= "@Fi_38"
                    _ClsDataBase._lstParameterName.Add("@Fi_38") : _ClsDataBase._lstParameterValue.Add(._Fi_38)
                End If
                ' Fi_39 writes to Col2231 (2192+39).
                If Not ._Fi_39 = Nothing Or ._Update_Fi_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2231" : StrFieldValuesParameter &= "@Fi_39"
                    _ClsDataBase._lstParameterName.Add("@Fi_39") : _ClsDataBase._lstParameterValue.Add(._Fi_39)
                End If
                ' Score_1 writes to Col1382 (1381+1). A score of 0 is left out unless
                ' _Update_Score_1 is _Yes.
                If Not ._Score_1 = Nothing Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1382" : StrFieldValuesParameter &= "@Score_1"
                    _ClsDataBase._lstParameterName.Add("@Score_1") : _ClsDataBase._lstParameterValue.Add(._Score_1)
                End If
                ' Score_2 writes to Col1383 (1381+2).
                If Not ._Score_2 = Nothing Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1383" : StrFieldValuesParameter &= "@Score_2"
                    _ClsDataBase._lstParameterName.Add("@Score_2") : _ClsDataBase._lstParameterValue.Add(._Score_2)
                End If
                ' Score_3 writes to Col1384 (1381+3).
                If Not ._Score_3 = Nothing Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1384" : StrFieldValuesParameter &= "@Score_3"
                    _ClsDataBase._lstParameterName.Add("@Score_3") : _ClsDataBase._lstParameterValue.Add(._Score_3)
                End If
                ' Score_4 writes to Col1385 (1381+4).
                If Not ._Score_4 = Nothing Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1385" : StrFieldValuesParameter &= "@Score_4"
                    _ClsDataBase._lstParameterName.Add("@Score_4") : _ClsDataBase._lstParameterValue.Add(._Score_4)
                End If
                ' Score_5 writes to Col1386 (1381+5).
                If Not ._Score_5 = Nothing Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1386" : StrFieldValuesParameter &= "@Score_5"
                    _ClsDataBase._lstParameterName.Add("@Score_5") : _ClsDataBase._lstParameterValue.Add(._Score_5)
                End If
                ' Score_6 writes to Col1387 (1381+6).
                If Not ._Score_6 = Nothing Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1387" : StrFieldValuesParameter &= "@Score_6"
                    _ClsDataBase._lstParameterName.Add("@Score_6") : _ClsDataBase._lstParameterValue.Add(._Score_6)
                End If
                ' Score_7 writes to Col1388 (1381+7).
                If Not ._Score_7 = Nothing Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1388" : StrFieldValuesParameter &= "@Score_7"
                    _ClsDataBase._lstParameterName.Add("@Score_7") : _ClsDataBase._lstParameterValue.Add(._Score_7)
                End If
                ' Score_8 writes to Col1389 (1381+8).
                If Not ._Score_8 = Nothing Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1389" : StrFieldValuesParameter &= "@Score_8"
                    _ClsDataBase._lstParameterName.Add("@Score_8") : _ClsDataBase._lstParameterValue.Add(._Score_8)
                End If
                ' Score_9 writes to Col1390 (1381+9).
                If Not ._Score_9 = Nothing Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1390" : StrFieldValuesParameter &= "@Score_9"
                    _ClsDataBase._lstParameterName.Add("@Score_9") : _ClsDataBase._lstParameterValue.Add(._Score_9)
                End If
                ' Score_10 writes to Col1391 (1381+10).
                If Not ._Score_10 = Nothing Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1391" : StrFieldValuesParameter &= "@Score_10"
                    _ClsDataBase._lstParameterName.Add("@Score_10") : _ClsDataBase._lstParameterValue.Add(._Score_10)
                End If
                ' Score_11 writes to Col1392 (1381+11).
                If Not ._Score_11 = Nothing Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1392" : StrFieldValuesParameter &= "@Score_11"
                    _ClsDataBase._lstParameterName.Add("@Score_11") : _ClsDataBase._lstParameterValue.Add(._Score_11)
                End If
                ' Score_12 writes to Col1393 (1381+12).
                If Not ._Score_12 = Nothing Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1393" : StrFieldValuesParameter &= "@Score_12"
                    _ClsDataBase._lstParameterName.Add("@Score_12") : _ClsDataBase._lstParameterValue.Add(._Score_12)
                End If
                ' Score_13 writes to Col1394 (1381+13).
                If Not ._Score_13 = Nothing Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1394" : StrFieldValuesParameter &= "@Score_13"
                    _ClsDataBase._lstParameterName.Add("@Score_13") : _ClsDataBase._lstParameterValue.Add(._Score_13)
                End If
                ' Score_14 writes to Col1395 (1381+14).
                If Not ._Score_14 = Nothing Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1395" : StrFieldValuesParameter &= "@Score_14"
                    _ClsDataBase._lstParameterName.Add("@Score_14") : _ClsDataBase._lstParameterValue.Add(._Score_14)
                End If
                ' Score_15 writes to Col1396 (1381+15).
                If Not ._Score_15 = Nothing Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1396" : StrFieldValuesParameter &= "@Score_15"
                    _ClsDataBase._lstParameterName.Add("@Score_15") : _ClsDataBase._lstParameterValue.Add(._Score_15)
                End If
                ' Score_16 writes to Col1397 (1381+16).
                If Not ._Score_16 = Nothing Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1397" : StrFieldValuesParameter &= "@Score_16"
                    _ClsDataBase._lstParameterName.Add("@Score_16") : _ClsDataBase._lstParameterValue.Add(._Score_16)
                End If
                ' Score_17 writes to Col1398 (1381+17).
                If Not ._Score_17 = Nothing Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1398" : StrFieldValuesParameter &= "@Score_17"
                    _ClsDataBase._lstParameterName.Add("@Score_17") : _ClsDataBase._lstParameterValue.Add(._Score_17)
                End If
                ' Score_18 writes to Col1399 (1381+18).
                If Not ._Score_18 = Nothing Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1399" : StrFieldValuesParameter &= "@Score_18"
                    _ClsDataBase._lstParameterName.Add("@Score_18") : _ClsDataBase._lstParameterValue.Add(._Score_18)
                End If
                ' Score_19 writes to Col1400 (1381+19).
                If Not ._Score_19 = Nothing Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1400" : StrFieldValuesParameter &= "@Score_19"
                    _ClsDataBase._lstParameterName.Add("@Score_19") : _ClsDataBase._lstParameterValue.Add(._Score_19)
                End If
                ' Score_20 writes to Col1401 (1381+20).
                If Not ._Score_20 = Nothing Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1401" : StrFieldValuesParameter &= "@Score_20"
                    _ClsDataBase._lstParameterName.Add("@Score_20") : _ClsDataBase._lstParameterValue.Add(._Score_20)
                End If
                ' Score_21 writes to Col1402 (1381+21).
                If Not ._Score_21 = Nothing Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1402" : StrFieldValuesParameter &= "@Score_21"
                    _ClsDataBase._lstParameterName.Add("@Score_21") : _ClsDataBase._lstParameterValue.Add(._Score_21)
                End If
                ' Score_22 writes to Col1403 (1381+22).
                If Not ._Score_22 = Nothing Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1403" : StrFieldValuesParameter &= "@Score_22"
                    _ClsDataBase._lstParameterName.Add("@Score_22") : _ClsDataBase._lstParameterValue.Add(._Score_22)
                End If
                ' Score_23 writes to Col1404 (1381+23).
                If Not ._Score_23 = Nothing Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1404" : StrFieldValuesParameter &= "@Score_23"
                    _ClsDataBase._lstParameterName.Add("@Score_23") : _ClsDataBase._lstParameterValue.Add(._Score_23)
                End If
                ' Score_24 writes to Col1405 (1381+24).
                If Not ._Score_24 = Nothing Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1405" : StrFieldValuesParameter &= "@Score_24"
                    _ClsDataBase._lstParameterName.Add("@Score_24") : _ClsDataBase._lstParameterValue.Add(._Score_24)
                End If
                ' Score_25 writes to Col1406 (1381+25).
                If Not ._Score_25 = Nothing Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1406" : StrFieldValuesParameter &= "@Score_25"
                    _ClsDataBase._lstParameterName.Add("@Score_25") : _ClsDataBase._lstParameterValue.Add(._Score_25)
                End If
                ' Score_26 writes to Col1407 (1381+26).
                If Not ._Score_26 = Nothing Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1407" : StrFieldValuesParameter &= "@Score_26"
                    _ClsDataBase._lstParameterName.Add("@Score_26") : _ClsDataBase._lstParameterValue.Add(._Score_26)
                End If
                ' Score_27 writes to Col1408 (1381+27).
                If Not ._Score_27 = Nothing Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1408" : StrFieldValuesParameter &= "@Score_27"
                    _ClsDataBase._lstParameterName.Add("@Score_27") : _ClsDataBase._lstParameterValue.Add(._Score_27)
                End If
                ' Score_28 writes to Col1409 (1381+28).
                If Not ._Score_28 = Nothing Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1409" : StrFieldValuesParameter &= "@Score_28"
                    _ClsDataBase._lstParameterName.Add("@Score_28") : _ClsDataBase._lstParameterValue.Add(._Score_28)
                End If
                ' Score_29 writes to Col1410 (1381+29).
                If Not ._Score_29 = Nothing Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1410" : StrFieldValuesParameter &= "@Score_29"
                    _ClsDataBase._lstParameterName.Add("@Score_29") : _ClsDataBase._lstParameterValue.Add(._Score_29)
                End If
                ' Score_30 writes to Col1411 (1381+30).
                If Not ._Score_30 = Nothing Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1411" : StrFieldValuesParameter &= "@Score_30"
                    _ClsDataBase._lstParameterName.Add("@Score_30") : _ClsDataBase._lstParameterValue.Add(._Score_30)
                End If
                ' Score_31 writes to Col1412 (1381+31).
                If Not ._Score_31 = Nothing Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1412" : StrFieldValuesParameter &= "@Score_31"
                    _ClsDataBase._lstParameterName.Add("@Score_31") : _ClsDataBase._lstParameterValue.Add(._Score_31)
                End If
                ' Score_32 writes to Col1413 (1381+32).
                If Not ._Score_32 = Nothing Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1413" : StrFieldValuesParameter &= "@Score_32"
                    _ClsDataBase._lstParameterName.Add("@Score_32") : _ClsDataBase._lstParameterValue.Add(._Score_32)
                End If
                ' Score_33 writes to Col1414 (1381+33).
                If Not ._Score_33 = Nothing Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1414" : StrFieldValuesParameter &= "@Score_33"
                    _ClsDataBase._lstParameterName.Add("@Score_33") : _ClsDataBase._lstParameterValue.Add(._Score_33)
                End If
                ' Score_34 writes to Col1415 (1381+34).
                If Not ._Score_34 = Nothing Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1415" : StrFieldValuesParameter &= "@Score_34"
                    _ClsDataBase._lstParameterName.Add("@Score_34") : _ClsDataBase._lstParameterValue.Add(._Score_34)
                End If
                ' Score_35 writes to Col1416 (1381+35).
                If Not ._Score_35 = Nothing Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1416" : StrFieldValuesParameter &= "@Score_35"
                    _ClsDataBase._lstParameterName.Add("@Score_35") : _ClsDataBase._lstParameterValue.Add(._Score_35)
                End If
                ' Score_36 writes to Col1417 (1381+36).
                If Not ._Score_36 = Nothing Or ._Update_Score_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1417" : StrFieldValuesParameter &= "@Score_36"
                    _ClsDataBase._lstParameterName.Add("@Score_36") : _ClsDataBase._lstParameterValue.Add(._Score_36)
                End If
                ' Score_37 writes to Col2232 (2195+37).
                If Not ._Score_37 = Nothing Or ._Update_Score_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2232" : StrFieldValuesParameter &= "@Score_37"
                    _ClsDataBase._lstParameterName.Add("@Score_37") : _ClsDataBase._lstParameterValue.Add(._Score_37)
                End If
                ' Score_38 writes to Col2233 (2195+38).
                If Not ._Score_38 = Nothing Or ._Update_Score_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2233" : StrFieldValuesParameter &= "@Score_38"
                    _ClsDataBase._lstParameterName.Add("@Score_38") : _ClsDataBase._lstParameterValue.Add(._Score_38)
                End If
                ' Score_39 writes to Col2234 (2195+39).
                If Not ._Score_39 = Nothing Or ._Update_Score_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2234" : StrFieldValuesParameter &= "@Score_39"
                    _ClsDataBase._lstParameterName.Add("@Score_39") : _ClsDataBase._lstParameterValue.Add(._Score_39)
                End If
                ' Code_1 writes to Col1418 (1417+1). If only Code_1 is filled, the statement is "
                ' Insert into Tb84 ( Col1418 ) values ( @Code_1 )".
                If Not ._Code_1 = Nothing Or ._Update_Code_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1418" : StrFieldValuesParameter &= "@Code_1"
                    _ClsDataBase._lstParameterName.Add("@Code_1") : _ClsDataBase._lstParameterValue.Add(._Code_1)
                End If
                ' Code_2 writes to Col1419 (1417+2).
                If Not ._Code_2 = Nothing Or ._Update_Code_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1419" : StrFieldValuesParameter &= "@Code_2"
                    _ClsDataBase._lstParameterName.Add("@Code_2") : _ClsDataBase._lstParameterValue.Add(._Code_2)
                End If
                ' Code_3 writes to Col1420 (1417+3).
                If Not ._Code_3 = Nothing Or ._Update_Code_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1420" : StrFieldValuesParameter &= "@Code_3"
                    _ClsDataBase._lstParameterName.Add("@Code_3") : _ClsDataBase._lstParameterValue.Add(._Code_3)
                End If
                ' Code_4 writes to Col1421 (1417+4).
                If Not ._Code_4 = Nothing Or ._Update_Code_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1421" : StrFieldValuesParameter &= "@Code_4"
                    _ClsDataBase._lstParameterName.Add("@Code_4") : _ClsDataBase._lstParameterValue.Add(._Code_4)
                End If
                ' Code_5 writes to Col1422 (1417+5).
                If Not ._Code_5 = Nothing Or ._Update_Code_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1422" : StrFieldValuesParameter &= "@Code_5"
                    _ClsDataBase._lstParameterName.Add("@Code_5") : _ClsDataBase._lstParameterValue.Add(._Code_5)
                End If
                ' Code_6 writes to Col1423 (1417+6).
                If Not ._Code_6 = Nothing Or ._Update_Code_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1423" : StrFieldValuesParameter &= "@Code_6"
                    _ClsDataBase._lstParameterName.Add("@Code_6") : _ClsDataBase._lstParameterValue.Add(._Code_6)
                End If
                ' Code_7 writes to Col1424 (1417+7).
                If Not ._Code_7 = Nothing Or ._Update_Code_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1424" : StrFieldValuesParameter &= "@Code_7"
                    _ClsDataBase._lstParameterName.Add("@Code_7") : _ClsDataBase._lstParameterValue.Add(._Code_7)
                End If
                ' Code_8 writes to Col1425 (1417+8).
                If Not ._Code_8 = Nothing Or ._Update_Code_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1425" : StrFieldValuesParameter &= "@Code_8"
                    _ClsDataBase._lstParameterName.Add("@Code_8") : _ClsDataBase._lstParameterValue.Add(._Code_8)
                End If
                ' Code_9 writes to Col1426 (1417+9).
                If Not ._Code_9 = Nothing Or ._Update_Code_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1426" : StrFieldValuesParameter &= "@Code_9"
                    _ClsDataBase._lstParameterName.Add("@Code_9") : _ClsDataBase._lstParameterValue.Add(._Code_9)
                End If
                ' Code_10 writes to Col1427 (1417+10).
                If Not ._Code_10 = Nothing Or ._Update_Code_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1427" : StrFieldValuesParameter &= "@Code_10"
                    _ClsDataBase._lstParameterName.Add("@Code_10") : _ClsDataBase._lstParameterValue.Add(._Code_10)
                End If
                ' Code_11 writes to Col1428 (1417+11).
                If Not ._Code_11 = Nothing Or ._Update_Code_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1428" : StrFieldValuesParameter &= "@Code_11"
                    _ClsDataBase._lstParameterName.Add("@Code_11") : _ClsDataBase._lstParameterValue.Add(._Code_11)
                End If
                ' Code_12 writes to Col1429 (1417+12).
                If Not ._Code_12 = Nothing Or ._Update_Code_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1429" : StrFieldValuesParameter &= "@Code_12"
                    _ClsDataBase._lstParameterName.Add("@Code_12") : _ClsDataBase._lstParameterValue.Add(._Code_12)
                End If
                ' Code_13 writes to Col1430 (1417+13).
                If Not ._Code_13 = Nothing Or ._Update_Code_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1430" : StrFieldValuesParameter &= "@Code_13"
                    _ClsDataBase._lstParameterName.Add("@Code_13") : _ClsDataBase._lstParameterValue.Add(._Code_13)
                End If
                ' Code_14 writes to Col1431 (1417+14).
                If Not ._Code_14 = Nothing Or ._Update_Code_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1431" : StrFieldValuesParameter &= "@Code_14"
                    _ClsDataBase._lstParameterName.Add("@Code_14") : _ClsDataBase._lstParameterValue.Add(._Code_14)
                End If
                ' Code_15 writes to Col1432 (1417+15).
                If Not ._Code_15 = Nothing Or ._Update_Code_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1432" : StrFieldValuesParameter &= "@Code_15"
                    _ClsDataBase._lstParameterName.Add("@Code_15") : _ClsDataBase._lstParameterValue.Add(._Code_15)
                End If
                ' Code_16 writes to Col1433 (1417+16).
                If Not ._Code_16 = Nothing Or ._Update_Code_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1433" : StrFieldValuesParameter &= "@Code_16"
                    _ClsDataBase._lstParameterName.Add("@Code_16") : _ClsDataBase._lstParameterValue.Add(._Code_16)
                End If
                ' Code_17 writes to Col1434 (1417+17).
                If Not ._Code_17 = Nothing Or ._Update_Code_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1434" : StrFieldValuesParameter &= "@Code_17"
                    _ClsDataBase._lstParameterName.Add("@Code_17") : _ClsDataBase._lstParameterValue.Add(._Code_17)
                End If
                ' Code_18 writes to Col1435 (1417+18).
                If Not ._Code_18 = Nothing Or ._Update_Code_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1435" : StrFieldValuesParameter &= "@Code_18"
                    _ClsDataBase._lstParameterName.Add("@Code_18") : _ClsDataBase._lstParameterValue.Add(._Code_18)
                End If
                ' Code_19 writes to Col1436 (1417+19).
                If Not ._Code_19 = Nothing Or ._Update_Code_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1436" : StrFieldValuesParameter &= "@Code_19"
                    _ClsDataBase._lstParameterName.Add("@Code_19") : _ClsDataBase._lstParameterValue.Add(._Code_19)
                End If
                ' Code_20 writes to Col1437 (1417+20).
                If Not ._Code_20 = Nothing Or ._Update_Code_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1437" : StrFieldValuesParameter &= "@Code_20"
                    _ClsDataBase._lstParameterName.Add("@Code_20") : _ClsDataBase._lstParameterValue.Add(._Code_20)
                End If
                ' Code_21 writes to Col1438 (1417+21).
                If Not ._Code_21 = Nothing Or ._Update_Code_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1438" : StrFieldValuesParameter &= "@Code_21"
                    _ClsDataBase._lstParameterName.Add("@Code_21") : _ClsDataBase._lstParameterValue.Add(._Code_21)
                End If
                ' Code_22 writes to Col1439 (1417+22).
                If Not ._Code_22 = Nothing Or ._Update_Code_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1439" : StrFieldValuesParameter &= "@Code_22"
                    _ClsDataBase._lstParameterName.Add("@Code_22") : _ClsDataBase._lstParameterValue.Add(._Code_22)
                End If
                ' Code_23 writes to Col1440 (1417+23).
                If Not ._Code_23 = Nothing Or ._Update_Code_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1440" : StrFieldValuesParameter &= "@Code_23"
                    _ClsDataBase._lstParameterName.Add("@Code_23") : _ClsDataBase._lstParameterValue.Add(._Code_23)
                End If
                ' Code_24 writes to Col1441 (1417+24).
                If Not ._Code_24 = Nothing Or ._Update_Code_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1441" : StrFieldValuesParameter &= "@Code_24"
                    _ClsDataBase._lstParameterName.Add("@Code_24") : _ClsDataBase._lstParameterValue.Add(._Code_24)
                End If
                ' Code_25 writes to Col1442 (1417+25).
                If Not ._Code_25 = Nothing Or ._Update_Code_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1442" : StrFieldValuesParameter &= "@Code_25"
                    _ClsDataBase._lstParameterName.Add("@Code_25") : _ClsDataBase._lstParameterValue.Add(._Code_25)
                End If
                ' Code_26 writes to Col1443 (1417+26).
                If Not ._Code_26 = Nothing Or ._Update_Code_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1443" : StrFieldValuesParameter &= "@Code_26"
                    _ClsDataBase._lstParameterName.Add("@Code_26") : _ClsDataBase._lstParameterValue.Add(._Code_26)
                End If
                ' Code_27 writes to Col1444 (1417+27).
                If Not ._Code_27 = Nothing Or ._Update_Code_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1444" : StrFieldValuesParameter &= "@Code_27"
                    _ClsDataBase._lstParameterName.Add("@Code_27") : _ClsDataBase._lstParameterValue.Add(._Code_27)
                End If
                ' Code_28 writes to Col1445 (1417+28).
                If Not ._Code_28 = Nothing Or ._Update_Code_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1445" : StrFieldValuesParameter &= "@Code_28"
                    _ClsDataBase._lstParameterName.Add("@Code_28") : _ClsDataBase._lstParameterValue.Add(._Code_28)
                End If
                ' Code_29 writes to Col1446 (1417+29).
                If Not ._Code_29 = Nothing Or ._Update_Code_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1446" : StrFieldValuesParameter &= "@Code_29"
                    _ClsDataBase._lstParameterName.Add("@Code_29") : _ClsDataBase._lstParameterValue.Add(._Code_29)
                End If
                ' Code_30 writes to Col1447 (1417+30).
                If Not ._Code_30 = Nothing Or ._Update_Code_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1447" : StrFieldValuesParameter &= "@Code_30"
                    _ClsDataBase._lstParameterName.Add("@Code_30") : _ClsDataBase._lstParameterValue.Add(._Code_30)
                End If
                ' Code_31 writes to Col1448 (1417+31).
                If Not ._Code_31 = Nothing Or ._Update_Code_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1448" : StrFieldValuesParameter &= "@Code_31"
                    _ClsDataBase._lstParameterName.Add("@Code_31") : _ClsDataBase._lstParameterValue.Add(._Code_31)
                End If
                ' Code_32 writes to Col1449 (1417+32).
                If Not ._Code_32 = Nothing Or ._Update_Code_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1449" : StrFieldValuesParameter &= "@Code_32"
                    _ClsDataBase._lstParameterName.Add("@Code_32") : _ClsDataBase._lstParameterValue.Add(._Code_32)
                End If
                ' Code_33 writes to Col1450 (1417+33).
                If Not ._Code_33 = Nothing Or ._Update_Code_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1450" : StrFieldValuesParameter &= "@Code_33"
                    _ClsDataBase._lstParameterName.Add("@Code_33") : _ClsDataBase._lstParameterValue.Add(._Code_33)
                End If
                ' Code_34 writes to Col1451 (1417+34).
                If Not ._Code_34 = Nothing Or ._Update_Code_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1451" : StrFieldValuesParameter &= "@Code_34"
                    _ClsDataBase._lstParameterName.Add("@Code_34") : _ClsDataBase._lstParameterValue.Add(._Code_34)
                End If
                ' Code_35 writes to Col1452 (1417+35).
                If Not ._Code_35 = Nothing Or ._Update_Code_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1452" : StrFieldValuesParameter &= "@Code_35"
                    _ClsDataBase._lstParameterName.Add("@Code_35") : _ClsDataBase._lstParameterValue.Add(._Code_35)
                End If
                ' Code_36 writes to Col1453 (1417+36).
                If Not ._Code_36 = Nothing Or ._Update_Code_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col1453" : StrFieldValuesParameter &= "@Code_36"
                    _ClsDataBase._lstParameterName.Add("@Code_36") : _ClsDataBase._lstParameterValue.Add(._Code_36)
                End If
                ' Code_37 writes to Col2235 (2198+37).
                If Not ._Code_37 = Nothing Or ._Update_Code_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2235" : StrFieldValuesParameter &= "@Code_37"
                    _ClsDataBase._lstParameterName.Add("@Code_37") : _ClsDataBase._lstParameterValue.Add(._Code_37)
                End If
                ' Code_38 writes to Col2236 (2198+38).
                If Not ._Code_38 = Nothing Or ._Update_Code_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2236" : StrFieldValuesParameter &= "@Code_38"
                    _ClsDataBase._lstParameterName.Add("@Code_38") : _ClsDataBase._lstParameterValue.Add(._Code_38)
                End If
                ' Code_39 writes to Col2237 (2198+39).
                If Not ._Code_39 = Nothing Or ._Update_Code_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    StrFieldCalm &= "Col2237" : StrFieldValuesParameter &= "@Code_39"
                    _ClsDataBase._lstParameterName.Add("@Code_39") : _ClsDataBase._lstParameterValue.Add(._Code_39)
                End If
                ' As in _Update, the modification time comes only from the record, and nothing
                ' here fills it in.
                If Not ._DtTimeModified_TbInputRowHokm_FullItem = Nothing Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                    ' The modification time is the last entry in both lists whenever it is filled.
                    ' For example, with Serial set, the result ends "Col1326,Col1340" and
                    ' "@Serial,@DtTimeModified_TbInputRowHokm".
                    If _IsPri = True Then StrFieldCalm &= _CHR_Fix : StrFieldValuesParameter &= _CHR_Fix
                    _IsPri = True
                    ' Col1340 is bound under a parameter name without the field's _FullItem
                    ' suffix. The value text and the name list below must use this same spelling.
                    StrFieldCalm &= "Col1340" : StrFieldValuesParameter &= "@DtTimeModified_TbInputRowHokm"
                    ' After this, both lists and the name/value pairs line up position by
                    ' position, for every column written.
                    _ClsDataBase._lstParameterName.Add("@DtTimeModified_TbInputRowHokm") : _ClsDataBase._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                End If
            End With
            ' The two lists grow in step, so they are empty together. With no filled field nothing
            ' is sent and -1 is returned, the same value as for an exception, so callers cannot
            ' tell the two cases apart.
            If StrFieldCalm.Trim = String.Empty Or StrFieldValuesParameter.Trim = String.Empty Then Return -1
            ' Produces statements such as " Insert into Tb84 ( Col1326,Col1334 ) values (
            ' @Serial,@Post )".
            _Sql = String.Empty : _Sql &= " Insert into Tb84"
            ' The spaces inside the parentheses are only padding. A list "Col1326,Col1334" becomes
            ' " ( Col1326,Col1334 ) values ( @Serial,@Post )".
            _Sql &= " ( " & StrFieldCalm & " ) values ( " & StrFieldValuesParameter & " )"
            ' The text is placed on the same object that already holds the parameter lists, so
            ' _InsertData sees both together.
            _ClsDataBase._StrSql = _Sql
            ' The Long from _InsertData becomes the result unchanged. Only the early exit and the
            ' Catch produce -1 in this method.
            _Insert = _ClsDataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' The message box shows the exception text, and execution then falls through to the -1
            ' assignment.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' -1 after an exception matches the "nothing to insert" result above.
            _Insert = -1
        End Try
    End Function
    ''' <summary>
    ''' Sets the filled fields of the Tb84 row whose Col1324 equals _ID_TbInputRowHokm_FullItem. It
    ''' returns the Boolean from _ExecuteData, or False after an exception. A field left at its
    ''' default with no _Update_ flag keeps its stored value. To store 0 or an empty value, set that
    ''' field's flag to _Yes.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbInputRowHokmData As ClsTbInputRowHokm_FullItemData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' Created inside the Try, so its parameter lists hold only the values for this one update.
        Dim _ClsDataBase As ClsDataBase
        ' False until the first SET assignment is written. It controls the comma before each later
        ' assignment.
        Dim _IsPri As Boolean
        ' The separator for SET assignments. Unlike _Insert, there is only one text to append it
        ' to.
        Dim _CHR_Fix As String
        ' Accumulates the whole UPDATE statement, including the WHERE added after the field
        ' blocks.
        Dim strSQL As String
        Try
            ' An empty start, so the statement begins exactly with " Update Tb84 Set ".
            strSQL = String.Empty
            ' Reset before any field is examined, so the first assignment gets no comma.
            _IsPri = False
            ' With "," the SET list becomes "Col1328=@EventCode,Col1327=@DtEjra" when both fields
            ' are filled.
            _CHR_Fix = ","
            ' The parameter lists of this object begin empty, which the field blocks rely on to
            ' keep names and values paired.
            _ClsDataBase = New ClsDataBase
            ' The trailing space after Set separates it from the first assignment appended below.
            strSQL &= " Update Tb84 Set "
            ' The key used in the WHERE is read outside this With block, directly from the same
            ' record.
            With InfoClsTbInputRowHokmData
                ' ID_TbPrs and Serial have no _Update_ flag. They can be changed to a non-zero
                ' value, but this method can never set them back to 0.
                If Not ._ID_TbPrs = 0 Then
                    ' A comma goes before every assignment except the first, for example
                    ' "Col1325=@ID_TbPrs,Col1326=@Serial".
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    ' Set after the comma test, so Col1325 gets a comma in front only if something
                    ' earlier was written, and here nothing is earlier.
                    _IsPri = True
                    ' ID_TbPrs goes to Col1325. With ID_TbPrs 5 and key 10 alone, the statement is
                    ' " Update Tb84 Set Col1325=@ID_TbPrs Where Col1324=@Col1324".
                    strSQL &= "Col1325=@ID_TbPrs"
                    ' Adds the value in the same position as its placeholder in the SET text.
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' A Serial of 0 leaves Col1326 unchanged rather than setting it to 0, because this
                ' block has no flag.
                If Not ._Serial = 0 Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1326=@Serial"
                    _ClsDataBase._lstParameterName.Add("@Serial") : _ClsDataBase._lstParameterValue.Add(._Serial)
                End If
                ' EventCode sets Col1328. Left at its default with no flag, the stored EventCode
                ' is kept as it is.
                If Not ._EventCode = Nothing Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1328=@EventCode"
                    _ClsDataBase._lstParameterName.Add("@EventCode") : _ClsDataBase._lstParameterValue.Add(._EventCode)
                End If
                ' DtEjra sets Col1327. Its _Update_ flag is the only way to write the default date
                ' back into the row.
                If Not ._DtEjra = Nothing Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1327=@DtEjra"
                    _ClsDataBase._lstParameterName.Add("@DtEjra") : _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' TypeEstekhdam sets Col1329.
                If Not ._TypeEstekhdam = Nothing Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1329=@TypeEstekhdam"
                    _ClsDataBase._lstParameterName.Add("@TypeEstekhdam") : _ClsDataBase._lstParameterValue.Add(._TypeEstekhdam)
                End If
                ' Raste sets Col1330.
                If Not ._Raste = Nothing Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1330=@Raste"
                    _ClsDataBase._lstParameterName.Add("@Raste") : _ClsDataBase._lstParameterValue.Add(._Raste)
                End If
                ' TypeIsargari sets Col1331.
                If Not ._TypeIsargari = Nothing Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1331=@TypeIsargari"
                    _ClsDataBase._lstParameterName.Add("@TypeIsargari") : _ClsDataBase._lstParameterValue.Add(._TypeIsargari)
                End If
                ' RotbehShoghli sets Col1332.
                If Not ._RotbehShoghli = Nothing Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1332=@RotbehShoghli"
                    _ClsDataBase._lstParameterName.Add("@RotbehShoghli") : _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If
                ' Tabaghe sets Col1333.
                If Not ._Tabaghe = Nothing Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1333=@Tabaghe"
                    _ClsDataBase._lstParameterName.Add("@Tabaghe") : _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If
                ' Post sets Col1334. Clearing the column to "" requires _Update_Post to be _Yes,
                ' because an empty Post is otherwise skipped.
                If Not ._Post = String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1334=@Post"
                    _ClsDataBase._lstParameterName.Add("@Post") : _ClsDataBase._lstParameterValue.Add(._Post)
                End If
                ' NoSodor sets Col1342.
                If Not ._NoSodor = String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1342=@NoSodor"
                    _ClsDataBase._lstParameterName.Add("@NoSodor") : _ClsDataBase._lstParameterValue.Add(._NoSodor)
                End If
                ' DtSodor sets Col1341. It is tested against String.Empty, so a Nothing value
                ' keeps the stored one unless the flag is set.
                If Not ._DtSodor = String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1341=@DtSodor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor") : _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                ' Madrak sets Col1343.
                If Not ._Madrak = Nothing Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1343=@Madrak"
                    _ClsDataBase._lstParameterName.Add("@Madrak") : _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                ' ReshteMadrak sets Col1344.
                If Not ._ReshteMadrak = String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1344=@ReshteMadrak"
                    _ClsDataBase._lstParameterName.Add("@ReshteMadrak") : _ClsDataBase._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' RotbeHerfei sets Col1335.
                If Not ._RotbeHerfei = Nothing Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1335=@RotbeHerfei"
                    _ClsDataBase._lstParameterName.Add("@RotbeHerfei") : _ClsDataBase._lstParameterValue.Add(._RotbeHerfei)
                End If
                ' GradeRotbe sets Col1337.
                If Not ._GradeRotbe = Nothing Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1337=@GradeRotbe"
                    _ClsDataBase._lstParameterName.Add("@GradeRotbe") : _ClsDataBase._lstParameterValue.Add(._GradeRotbe)
                End If
                ' Rank sets Col1338. With Rank 3 and key 10 alone, the text is " Update Tb84 Set
                ' Col1338=@Rank Where Col1324=@Col1324".
                If Not ._Rank = Nothing Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1338=@Rank"
                    _ClsDataBase._lstParameterName.Add("@Rank") : _ClsDataBase._lstParameterValue.Add(._Rank)
                End If
                ' Course sets Col1339.
                If Not ._Course = Nothing Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1339=@Course"
                    _ClsDataBase._lstParameterName.Add("@Course") : _ClsDataBase._lstParameterValue.Add(._Course)
                End If
                ' ChildNo sets Col1336. Resetting it to its default needs _Update_ChildNo set to
                ' _Yes.
                If Not ._ChildNo = Nothing Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1336=@ChildNo"
                    _ClsDataBase._lstParameterName.Add("@ChildNo") : _ClsDataBase._lstParameterValue.Add(._ChildNo)
                End If
                ' StatusTaahol sets Col1345.
                If Not ._StatusTaahol = Nothing Or ._Update_StatusTaahol = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1345=@StatusTaahol"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol)
                End If
                ' Fi_1 sets Col1346 (1345+1). When both are filled, it follows StatusTaahol as
                ' "Col1345=@StatusTaahol,Col1346=@Fi_1".
                If Not ._Fi_1 = Nothing Or ._Update_Fi_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1346=@Fi_1"
                    _ClsDataBase._lstParameterName.Add("@Fi_1") : _ClsDataBase._lstParameterValue.Add(._Fi_1)
                End If
                ' Fi_2 sets Col1347 (1345+2).
                If Not ._Fi_2 = Nothing Or ._Update_Fi_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1347=@Fi_2"
                    _ClsDataBase._lstParameterName.Add("@Fi_2") : _ClsDataBase._lstParameterValue.Add(._Fi_2)
                End If
                ' Fi_3 sets Col1348 (1345+3).
                If Not ._Fi_3 = Nothing Or ._Update_Fi_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1348=@Fi_3"
                    _ClsDataBase._lstParameterName.Add("@Fi_3") : _ClsDataBase._lstParameterValue.Add(._Fi_3)
                End If
                ' Fi_4 sets Col1349 (1345+4).
                If Not ._Fi_4 = Nothing Or ._Update_Fi_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1349=@Fi_4"
                    _ClsDataBase._lstParameterName.Add("@Fi_4") : _ClsDataBase._lstParameterValue.Add(._Fi_4)
                End If
                ' Fi_5 sets Col1350 (1345+5).
                If Not ._Fi_5 = Nothing Or ._Update_Fi_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1350=@Fi_5"
                    _ClsDataBase._lstParameterName.Add("@Fi_5") : _ClsDataBase._lstParameterValue.Add(._Fi_5)
                End If
                ' Fi_6 sets Col1351 (1345+6).
                If Not ._Fi_6 = Nothing Or ._Update_Fi_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1351=@Fi_6"
                    _ClsDataBase._lstParameterName.Add("@Fi_6") : _ClsDataBase._lstParameterValue.Add(._Fi_6)
                End If
                ' Fi_7 sets Col1352 (1345+7).
                If Not ._Fi_7 = Nothing Or ._Update_Fi_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1352=@Fi_7"
                    _ClsDataBase._lstParameterName.Add("@Fi_7") : _ClsDataBase._lstParameterValue.Add(._Fi_7)
                End If
                ' Fi_8 sets Col1353 (1345+8).
                If Not ._Fi_8 = Nothing Or ._Update_Fi_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1353=@Fi_8"
                    _ClsDataBase._lstParameterName.Add("@Fi_8") : _ClsDataBase._lstParameterValue.Add(._Fi_8)
                End If
                ' Fi_9 sets Col1354 (1345+9).
                If Not ._Fi_9 = Nothing Or ._Update_Fi_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1354=@Fi_9"
                    _ClsDataBase._lstParameterName.Add("@Fi_9") : _ClsDataBase._lstParameterValue.Add(._Fi_9)
                End If
                ' Fi_10 sets Col1355 (1345+10).
                If Not ._Fi_10 = Nothing Or ._Update_Fi_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1355=@Fi_10"
                    _ClsDataBase._lstParameterName.Add("@Fi_10") : _ClsDataBase._lstParameterValue.Add(._Fi_10)
                End If
                ' Fi_11 sets Col1356 (1345+11).
                If Not ._Fi_11 = Nothing Or ._Update_Fi_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1356=@Fi_11"
                    _ClsDataBase._lstParameterName.Add("@Fi_11") : _ClsDataBase._lstParameterValue.Add(._Fi_11)
                End If
                ' Fi_12 sets Col1357 (1345+12).
                If Not ._Fi_12 = Nothing Or ._Update_Fi_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1357=@Fi_12"
                    _ClsDataBase._lstParameterName.Add("@Fi_12") : _ClsDataBase._lstParameterValue.Add(._Fi_12)
                End If
                ' Fi_13 sets Col1358 (1345+13).
                If Not ._Fi_13 = Nothing Or ._Update_Fi_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1358=@Fi_13"
                    _ClsDataBase._lstParameterName.Add("@Fi_13") : _ClsDataBase._lstParameterValue.Add(._Fi_13)
                End If
                ' Fi_14 sets Col1359 (1345+14).
                If Not ._Fi_14 = Nothing Or ._Update_Fi_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1359=@Fi_14"
                    _ClsDataBase._lstParameterName.Add("@Fi_14") : _ClsDataBase._lstParameterValue.Add(._Fi_14)
                End If
                ' Fi_15 sets Col1360 (1345+15).
                If Not ._Fi_15 = Nothing Or ._Update_Fi_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1360=@Fi_15"
                    _ClsDataBase._lstParameterName.Add("@Fi_15") : _ClsDataBase._lstParameterValue.Add(._Fi_15)
                End If
                ' Fi_16 sets Col1361 (1345+16).
                If Not ._Fi_16 = Nothing Or ._Update_Fi_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1361=@Fi_16"
                    _ClsDataBase._lstParameterName.Add("@Fi_16") : _ClsDataBase._lstParameterValue.Add(._Fi_16)
                End If
                ' Fi_17 sets Col1362 (1345+17).
                If Not ._Fi_17 = Nothing Or ._Update_Fi_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1362=@Fi_17"
                    _ClsDataBase._lstParameterName.Add("@Fi_17") : _ClsDataBase._lstParameterValue.Add(._Fi_17)
                End If
                ' Fi_18 sets Col1363 (1345+18).
                If Not ._Fi_18 = Nothing Or ._Update_Fi_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1363=@Fi_18"
                    _ClsDataBase._lstParameterName.Add("@Fi_18") : _ClsDataBase._lstParameterValue.Add(._Fi_18)
                End If
                ' Fi_19 sets Col1364 (1345+19).
                If Not ._Fi_19 = Nothing Or ._Update_Fi_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1364=@Fi_19"
                    _ClsDataBase._lstParameterName.Add("@Fi_19") : _ClsDataBase._lstParameterValue.Add(._Fi_19)
                End If
                ' Fi_20 sets Col1365 (1345+20).
                If Not ._Fi_20 = Nothing Or ._Update_Fi_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1365=@Fi_20"
                    _ClsDataBase._lstParameterName.Add("@Fi_20") : _ClsDataBase._lstParameterValue.Add(._Fi_20)
                End If
                ' Fi_21 sets Col1366 (1345+21).
                If Not ._Fi_21 = Nothing Or ._Update_Fi_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1366=@Fi_21"
                    _ClsDataBase._lstParameterName.Add("@Fi_21") : _ClsDataBase._lstParameterValue.Add(._Fi_21)
                End If
                ' Fi_22 sets Col1367 (1345+22).
                If Not ._Fi_22 = Nothing Or ._Update_Fi_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1367=@Fi_22"
                    _ClsDataBase._lstParameterName.Add("@Fi_22") : _ClsDataBase._lstParameterValue.Add(._Fi_22)
                End If
                ' Fi_23 sets Col1368 (1345+23).
                If Not ._Fi_23 = Nothing Or ._Update_Fi_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1368=@Fi_23"
                    _ClsDataBase._lstParameterName.Add("@Fi_23") : _ClsDataBase._lstParameterValue.Add(._Fi_23)
                End If
                ' Fi_24 sets Col1369 (1345+24).
                If Not ._Fi_24 = Nothing Or ._Update_Fi_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1369=@Fi_24"
                    _ClsDataBase._lstParameterName.Add("@Fi_24") : _ClsDataBase._lstParameterValue.Add(._Fi_24)
                End If
                ' Fi_25 sets Col1370 (1345+25).
                If Not ._Fi_25 = Nothing Or ._Update_Fi_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1370=@Fi_25"
                    _ClsDataBase._lstParameterName.Add("@Fi_25") : _ClsDataBase._lstParameterValue.Add(._Fi_25)
                End If
                ' Fi_26 sets Col1371 (1345+26).
                If Not ._Fi_26 = Nothing Or ._Update_Fi_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1371=@Fi_26"
                    _ClsDataBase._lstParameterName.Add("@Fi_26") : _ClsDataBase._lstParameterValue.Add(._Fi_26)
                End If
                ' Fi_27 sets Col1372 (1345+27).
                If Not ._Fi_27 = Nothing Or ._Update_Fi_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1372=@Fi_27"
                    _ClsDataBase._lstParameterName.Add("@Fi_27") : _ClsDataBase._lstParameterValue.Add(._Fi_27)
                End If
                ' Fi_28 sets Col1373 (1345+28).
                If Not ._Fi_28 = Nothing Or ._Update_Fi_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1373=@Fi_28"
                    _ClsDataBase._lstParameterName.Add("@Fi_28") : _ClsDataBase._lstParameterValue.Add(._Fi_28)
                End If
                ' Fi_29 sets Col1374 (1345+29).
                If Not ._Fi_29 = Nothing Or ._Update_Fi_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1374=@Fi_29"
                    _ClsDataBase._lstParameterName.Add("@Fi_29") : _ClsDataBase._lstParameterValue.Add(._Fi_29)
                End If
                ' Fi_30 sets Col1375 (1345+30).
                If Not ._Fi_30 = Nothing Or ._Update_Fi_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1375=@Fi_30"
                    _ClsDataBase._lstParameterName.Add("@Fi_30") : _ClsDataBase._lstParameterValue.Add(._Fi_30)
                End If
                ' Fi_31 sets Col1376 (1345+31).
                If Not ._Fi_31 = Nothing Or ._Update_Fi_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1376=@Fi_31"
                    _ClsDataBase._lstParameterName.Add("@Fi_31") : _ClsDataBase._lstParameterValue.Add(._Fi_31)
                End If
                ' Fi_32 sets Col1377 (1345+32).
                If Not ._Fi_32 = Nothing Or ._Update_Fi_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1377=@Fi_32"
                    _ClsDataBase._lstParameterName.Add("@Fi_32") : _ClsDataBase._lstParameterValue.Add(._Fi_32)
                End If
                ' Fi_33 sets Col1378 (1345+33).
                If Not ._Fi_33 = Nothing Or ._Update_Fi_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1378=@Fi_33"
                    _ClsDataBase._lstParameterName.Add("@Fi_33") : _ClsDataBase._lstParameterValue.Add(._Fi_33)
                End If
                ' Fi_34 sets Col1379 (1345+34).
                If Not ._Fi_34 = Nothing Or ._Update_Fi_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1379=@Fi_34"
                    _ClsDataBase._lstParameterName.Add("@Fi_34") : _ClsDataBase._lstParameterValue.Add(._Fi_34)
                End If
                ' Fi_35 sets Col1380 (1345+35).
                If Not ._Fi_35 = Nothing Or ._Update_Fi_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1380=@Fi_35"
                    _ClsDataBase._lstParameterName.Add("@Fi_35") : _ClsDataBase._lstParameterValue.Add(._Fi_35)
                End If
                ' Fi_36 sets Col1381 (1345+36).
                If Not ._Fi_36 = Nothing Or ._Update_Fi_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1381=@Fi_36"
                    _ClsDataBase._lstParameterName.Add("@Fi_36") : _ClsDataBase._lstParameterValue.Add(._Fi_36)
                End If
                ' Fi_37 sets Col2229 (2192+37), in the separate column range.
                If Not ._Fi_37 = Nothing Or ._Update_Fi_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2229=@Fi_37"
                    _ClsDataBase._lstParameterName.Add("@Fi_37") : _ClsDataBase._lstParameterValue.Add(._Fi_37)
                End If
                ' Fi_38 sets Col2230 (2192+38).
                If Not ._Fi_38 = Nothing Or ._Update_Fi_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2230=@Fi_38"
                    _ClsDataBase._lstParameterName.Add("@Fi_38") : _ClsDataBase._lstParameterValue.Add(._Fi_38)
                End If
                ' Fi_39 sets Col2231 (2192+39).
                If Not ._Fi_39 = Nothing Or ._Update_Fi_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2231=@Fi_39"
                    _ClsDataBase._lstParameterName.Add("@Fi_39") : _ClsDataBase._lstParameterValue.Add(._Fi_39)
                End If
                ' Score_1 sets Col1382 (1381+1). A score left at its default keeps the stored
                ' score unless its flag is _Yes.
                If Not ._Score_1 = Nothing Or ._Update_Score_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1382=@Score_1"
                    _ClsDataBase._lstParameterName.Add("@Score_1") : _ClsDataBase._lstParameterValue.Add(._Score_1)
                End If
                ' Score_2 sets Col1383 (1381+2).
                If Not ._Score_2 = Nothing Or ._Update_Score_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1383=@Score_2"
                    _ClsDataBase._lstParameterName.Add("@Score_2") : _ClsDataBase._lstParameterValue.Add(._Score_2)
                End If
                ' Score_3 sets Col1384 (1381+3).
                If Not ._Score_3 = Nothing Or ._Update_Score_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1384=@Score_3"
                    _ClsDataBase._lstParameterName.Add("@Score_3") : _ClsDataBase._lstParameterValue.Add(._Score_3)
                End If
                ' Score_4 sets Col1385 (1381+4).
                If Not ._Score_4 = Nothing Or ._Update_Score_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1385=@Score_4"
                    _ClsDataBase._lstParameterName.Add("@Score_4") : _ClsDataBase._lstParameterValue.Add(._Score_4)
                End If
                ' Score_5 sets Col1386 (1381+5).
                If Not ._Score_5 = Nothing Or ._Update_Score_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1386=@Score_5"
                    _ClsDataBase._lstParameterName.Add("@Score_5") : _ClsDataBase._lstParameterValue.Add(._Score_5)
                End If
                ' Score_6 sets Col1387 (1381+6).
                If Not ._Score_6 = Nothing Or ._Update_Score_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1387=@Score_6"
                    _ClsDataBase._lstParameterName.Add("@Score_6") : _ClsDataBase._lstParameterValue.Add(._Score_6)
                End If
                ' Score_7 sets Col1388 (1381+7).
                If Not ._Score_7 = Nothing Or ._Update_Score_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1388=@Score_7"
                    _ClsDataBase._lstParameterName.Add("@Score_7") : _ClsDataBase._lstParameterValue.Add(._Score_7)
                End If
                ' Score_8 sets Col1389 (1381+8).
                If Not ._Score_8 = Nothing Or ._Update_Score_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1389=@Score_8"
                    _ClsDataBase._lstParameterName.Add("@Score_8") : _ClsDataBase._lstParameterValue.Add(._Score_8)
                End If
                ' Score_9 sets Col1390 (1381+9).
                If Not ._Score_9 = Nothing Or ._Update_Score_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1390=@Score_9"
                    _ClsDataBase._lstParameterName.Add("@Score_9") : _ClsDataBase._lstParameterValue.Add(._Score_9)
                End If
                ' Score_10 sets Col1391 (1381+10).
                If Not ._Score_10 = Nothing Or ._Update_Score_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1391=@Score_10"
                    _ClsDataBase._lstParameterName.Add("@Score_10") : _ClsDataBase._lstParameterValue.Add(._Score_10)
                End If
                ' Score_11 sets Col1392 (1381+11).
                If Not ._Score_11 = Nothing Or ._Update_Score_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1392=@Score_11"
                    _ClsDataBase._lstParameterName.Add("@Score_11") : _ClsDataBase._lstParameterValue.Add(._Score_11)
                End If
                ' Score_12 sets Col1393 (1381+12).
                If Not ._Score_12 = Nothing Or ._Update_Score_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1393=@Score_12"
                    _ClsDataBase._lstParameterName.Add("@Score_12") : _ClsDataBase._lstParameterValue.Add(._Score_12)
                End If
                ' Score_13 sets Col1394 (1381+13).
                If Not ._Score_13 = Nothing Or ._Update_Score_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1394=@Score_13"
                    _ClsDataBase._lstParameterName.Add("@Score_13") : _ClsDataBase._lstParameterValue.Add(._Score_13)
                End If
                ' Score_14 sets Col1395 (1381+14).
                If Not ._Score_14 = Nothing Or ._Update_Score_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1395=@Score_14"
                    _ClsDataBase._lstParameterName.Add("@Score_14") : _ClsDataBase._lstParameterValue.Add(._Score_14)
                End If
                ' Score_15 sets Col1396 (1381+15).
                If Not ._Score_15 = Nothing Or ._Update_Score_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1396=@Score_15"
                    _ClsDataBase._lstParameterName.Add("@Score_15") : _ClsDataBase._lstParameterValue.Add(._Score_15)
                End If
                ' Score_16 sets Col1397 (1381+16).
                If Not ._Score_16 = Nothing Or ._Update_Score_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1397=@Score_16"
                    _ClsDataBase._lstParameterName.Add("@Score_16") : _ClsDataBase._lstParameterValue.Add(._Score_16)
                End If
                ' Score_17 sets Col1398 (1381+17).
                If Not ._Score_17 = Nothing Or ._Update_Score_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1398=@Score_17"
                    _ClsDataBase._lstParameterName.Add("@Score_17") : _ClsDataBase._lstParameterValue.Add(._Score_17)
                End If
                ' Score_18 sets Col1399 (1381+18).
                If Not ._Score_18 = Nothing Or ._Update_Score_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1399=@Score_18"
                    _ClsDataBase._lstParameterName.Add("@Score_18") : _ClsDataBase._lstParameterValue.Add(._Score_18)
                End If
                ' Score_19 sets Col1400 (1381+19).
                If Not ._Score_19 = Nothing Or ._Update_Score_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1400=@Score_19"
                    _ClsDataBase._lstParameterName.Add("@Score_19") : _ClsDataBase._lstParameterValue.Add(._Score_19)
                End If
                ' Score_20 sets Col1401 (1381+20).
                If Not ._Score_20 = Nothing Or ._Update_Score_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1401=@Score_20"
                    _ClsDataBase._lstParameterName.Add("@Score_20") : _ClsDataBase._lstParameterValue.Add(._Score_20)
                End If
                ' Score_21 sets Col1402 (1381+21).
                If Not ._Score_21 = Nothing Or ._Update_Score_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1402=@Score_21"
                    _ClsDataBase._lstParameterName.Add("@Score_21") : _ClsDataBase._lstParameterValue.Add(._Score_21)
                End If
                ' Score_22 sets Col1403 (1381+22).
                If Not ._Score_22 = Nothing Or ._Update_Score_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1403=@Score_22"
                    _ClsDataBase._lstParameterName.Add("@Score_22") : _ClsDataBase._lstParameterValue.Add(._Score_22)
                End If
                ' Score_23 sets Col1404 (1381+23).
                If Not ._Score_23 = Nothing Or ._Update_Score_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1404=@Score_23"
                    _ClsDataBase._lstParameterName.Add("@Score_23") : _ClsDataBase._lstParameterValue.Add(._Score_23)
                End If
                ' Score_24 sets Col1405 (1381+24).
                If Not ._Score_24 = Nothing Or ._Update_Score_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1405=@Score_24"
                    _ClsDataBase._lstParameterName.Add("@Score_24") : _ClsDataBase._lstParameterValue.Add(._Score_24)
                End If
                ' Score_25 sets Col1406 (1381+25).
                If Not ._Score_25 = Nothing Or ._Update_Score_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1406=@Score_25"
                    _ClsDataBase._lstParameterName.Add("@Score_25") : _ClsDataBase._lstParameterValue.Add(._Score_25)
                End If
                ' Score_26 sets Col1407 (1381+26).
                If Not ._Score_26 = Nothing Or ._Update_Score_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1407=@Score_26"
                    _ClsDataBase._lstParameterName.Add("@Score_26") : _ClsDataBase._lstParameterValue.Add(._Score_26)
                End If
                ' Score_27 sets Col1408 (1381+27).
                If Not ._Score_27 = Nothing Or ._Update_Score_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1408=@Score_27"
                    _ClsDataBase._lstParameterName.Add("@Score_27") : _ClsDataBase._lstParameterValue.Add(._Score_27)
                End If
                ' Score_28 sets Col1409 (1381+28).
                If Not ._Score_28 = Nothing Or ._Update_Score_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1409=@Score_28"
                    _ClsDataBase._lstParameterName.Add("@Score_28") : _ClsDataBase._lstParameterValue.Add(._Score_28)
                End If
                ' Score_29 sets Col1410 (1381+29).
                If Not ._Score_29 = Nothing Or ._Update_Score_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1410=@Score_29"
                    _ClsDataBase._lstParameterName.Add("@Score_29") : _ClsDataBase._lstParameterValue.Add(._Score_29)
                End If
                ' Score_30 sets Col1411 (1381+30).
                If Not ._Score_30 = Nothing Or ._Update_Score_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1411=@Score_30"
                    _ClsDataBase._lstParameterName.Add("@Score_30") : _ClsDataBase._lstParameterValue.Add(._Score_30)
                End If
                ' Score_31 sets Col1412 (1381+31).
                If Not ._Score_31 = Nothing Or ._Update_Score_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1412=@Score_31"
                    _ClsDataBase._lstParameterName.Add("@Score_31") : _ClsDataBase._lstParameterValue.Add(._Score_31)
                End If
                ' Score_32 sets Col1413 (1381+32).
                If Not ._Score_32 = Nothing Or ._Update_Score_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1413=@Score_32"
                    _ClsDataBase._lstParameterName.Add("@Score_32") : _ClsDataBase._lstParameterValue.Add(._Score_32)
                End If
                ' Score_33 sets Col1414 (1381+33).
                If Not ._Score_33 = Nothing Or ._Update_Score_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1414=@Score_33"
                    _ClsDataBase._lstParameterName.Add("@Score_33") : _ClsDataBase._lstParameterValue.Add(._Score_33)
                End If
                ' Score_34 sets Col1415 (1381+34).
                If Not ._Score_34 = Nothing Or ._Update_Score_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1415=@Score_34"
                    _ClsDataBase._lstParameterName.Add("@Score_34") : _ClsDataBase._lstParameterValue.Add(._Score_34)
                End If
                ' Score_35 sets Col1416 (1381+35).
                If Not ._Score_35 = Nothing Or ._Update_Score_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1416=@Score_35"
                    _ClsDataBase._lstParameterName.Add("@Score_35") : _ClsDataBase._lstParameterValue.Add(._Score_35)
                End If
                ' Score_36 sets Col1417 (1381+36).
                If Not ._Score_36 = Nothing Or ._Update_Score_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1417=@Score_36"
                    _ClsDataBase._lstParameterName.Add("@Score_36") : _ClsDataBase._lstParameterValue.Add(._Score_36)
                End If
                ' Score_37 sets Col2232 (2195+37).
                If Not ._Score_37 = Nothing Or ._Update_Score_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2232=@Score_37"
                    _ClsDataBase._lstParameterName.Add("@Score_37") : _ClsDataBase._lstParameterValue.Add(._Score_37)
                End If
                ' Score_38 sets Col2233 (2195+38).
                If Not ._Score_38 = Nothing Or ._Update_Score_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2233=@Score_38"
                    _ClsDataBase._lstParameterName.Add("@Score_38") : _ClsDataBase._lstParameterValue.Add(._Score_38)
                End If
                ' Score_39 sets Col2234 (2195+39).
                If Not ._Score_39 = Nothing Or ._Update_Score_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2234=@Score_39"
                    _ClsDataBase._lstParameterName.Add("@Score_39") : _ClsDataBase._lstParameterValue.Add(._Score_39)
                End If
                ' Code_1 sets Col1418 (1417+1).
                If Not ._Code_1 = Nothing Or ._Update_Code_1 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1418=@Code_1"
                    _ClsDataBase._lstParameterName.Add("@Code_1") : _ClsDataBase._lstParameterValue.Add(._Code_1)
                End If
                ' Code_2 sets Col1419 (1417+2).
                If Not ._Code_2 = Nothing Or ._Update_Code_2 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1419=@Code_2"
                    _ClsDataBase._lstParameterName.Add("@Code_2") : _ClsDataBase._lstParameterValue.Add(._Code_2)
                End If
                ' Code_3 sets Col1420 (1417+3).
                If Not ._Code_3 = Nothing Or ._Update_Code_3 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1420=@Code_3"
                    _ClsDataBase._lstParameterName.Add("@Code_3") : _ClsDataBase._lstParameterValue.Add(._Code_3)
                End If
                ' Code_4 sets Col1421 (1417+4).
                If Not ._Code_4 = Nothing Or ._Update_Code_4 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1421=@Code_4"
                    _ClsDataBase._lstParameterName.Add("@Code_4") : _ClsDataBase._lstParameterValue.Add(._Code_4)
                End If
                ' Code_5 sets Col1422 (1417+5).
                If Not ._Code_5 = Nothing Or ._Update_Code_5 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1422=@Code_5"
                    _ClsDataBase._lstParameterName.Add("@Code_5") : _ClsDataBase._lstParameterValue.Add(._Code_5)
                End If
                ' Code_6 sets Col1423 (1417+6).
                If Not ._Code_6 = Nothing Or ._Update_Code_6 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1423=@Code_6"
                    _ClsDataBase._lstParameterName.Add("@Code_6") : _ClsDataBase._lstParameterValue.Add(._Code_6)
                End If
                ' Code_7 sets Col1424 (1417+7).
                If Not ._Code_7 = Nothing Or ._Update_Code_7 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1424=@Code_7"
                    _ClsDataBase._lstParameterName.Add("@Code_7") : _ClsDataBase._lstParameterValue.Add(._Code_7)
                End If
                ' Code_8 sets Col1425 (1417+8).
                If Not ._Code_8 = Nothing Or ._Update_Code_8 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1425=@Code_8"
                    _ClsDataBase._lstParameterName.Add("@Code_8") : _ClsDataBase._lstParameterValue.Add(._Code_8)
                End If
                ' Code_9 sets Col1426 (1417+9).
                If Not ._Code_9 = Nothing Or ._Update_Code_9 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1426=@Code_9"
                    _ClsDataBase._lstParameterName.Add("@Code_9") : _ClsDataBase._lstParameterValue.Add(._Code_9)
                End If
                ' Code_10 sets Col1427 (1417+10).
                If Not ._Code_10 = Nothing Or ._Update_Code_10 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1427=@Code_10"
                    _ClsDataBase._lstParameterName.Add("@Code_10") : _ClsDataBase._lstParameterValue.Add(._Code_10)
                End If
                ' Code_11 sets Col1428 (1417+11).
                If Not ._Code_11 = Nothing Or ._Update_Code_11 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1428=@Code_11"
                    _ClsDataBase._lstParameterName.Add("@Code_11") : _ClsDataBase._lstParameterValue.Add(._Code_11)
                End If
                ' Code_12 sets Col1429 (1417+12).
                If Not ._Code_12 = Nothing Or ._Update_Code_12 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1429=@Code_12"
                    _ClsDataBase._lstParameterName.Add("@Code_12") : _ClsDataBase._lstParameterValue.Add(._Code_12)
                End If
                ' Code_13 sets Col1430 (1417+13).
                If Not ._Code_13 = Nothing Or ._Update_Code_13 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1430=@Code_13"
                    _ClsDataBase._lstParameterName.Add("@Code_13") : _ClsDataBase._lstParameterValue.Add(._Code_13)
                End If
                ' Code_14 sets Col1431 (1417+14).
                If Not ._Code_14 = Nothing Or ._Update_Code_14 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1431=@Code_14"
                    _ClsDataBase._lstParameterName.Add("@Code_14") : _ClsDataBase._lstParameterValue.Add(._Code_14)
                End If
                ' Code_15 sets Col1432 (1417+15).
                If Not ._Code_15 = Nothing Or ._Update_Code_15 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1432=@Code_15"
                    _ClsDataBase._lstParameterName.Add("@Code_15") : _ClsDataBase._lstParameterValue.Add(._Code_15)
                End If
                ' Code_16 sets Col1433 (1417+16).
                If Not ._Code_16 = Nothing Or ._Update_Code_16 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1433=@Code_16"
                    _ClsDataBase._lstParameterName.Add("@Code_16") : _ClsDataBase._lstParameterValue.Add(._Code_16)
                End If
                ' Code_17 sets Col1434 (1417+17).
                If Not ._Code_17 = Nothing Or ._Update_Code_17 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1434=@Code_17"
                    _ClsDataBase._lstParameterName.Add("@Code_17") : _ClsDataBase._lstParameterValue.Add(._Code_17)
                End If
                ' Code_18 sets Col1435 (1417+18).
                If Not ._Code_18 = Nothing Or ._Update_Code_18 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1435=@Code_18"
                    _ClsDataBase._lstParameterName.Add("@Code_18") : _ClsDataBase._lstParameterValue.Add(._Code_18)
                End If
                ' Code_19 sets Col1436 (1417+19).
                If Not ._Code_19 = Nothing Or ._Update_Code_19 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1436=@Code_19"
                    _ClsDataBase._lstParameterName.Add("@Code_19") : _ClsDataBase._lstParameterValue.Add(._Code_19)
                End If
                ' Code_20 sets Col1437 (1417+20).
                If Not ._Code_20 = Nothing Or ._Update_Code_20 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1437=@Code_20"
                    _ClsDataBase._lstParameterName.Add("@Code_20") : _ClsDataBase._lstParameterValue.Add(._Code_20)
                End If
                ' Code_21 sets Col1438 (1417+21).
                If Not ._Code_21 = Nothing Or ._Update_Code_21 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1438=@Code_21"
                    _ClsDataBase._lstParameterName.Add("@Code_21") : _ClsDataBase._lstParameterValue.Add(._Code_21)
                End If
                ' Code_22 sets Col1439 (1417+22).
                If Not ._Code_22 = Nothing Or ._Update_Code_22 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1439=@Code_22"
                    _ClsDataBase._lstParameterName.Add("@Code_22") : _ClsDataBase._lstParameterValue.Add(._Code_22)
                End If
                ' Code_23 sets Col1440 (1417+23).
                If Not ._Code_23 = Nothing Or ._Update_Code_23 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1440=@Code_23"
                    _ClsDataBase._lstParameterName.Add("@Code_23") : _ClsDataBase._lstParameterValue.Add(._Code_23)
                End If
                ' Code_24 sets Col1441 (1417+24).
                If Not ._Code_24 = Nothing Or ._Update_Code_24 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1441=@Code_24"
                    _ClsDataBase._lstParameterName.Add("@Code_24") : _ClsDataBase._lstParameterValue.Add(._Code_24)
                End If
                ' Code_25 sets Col1442 (1417+25).
                If Not ._Code_25 = Nothing Or ._Update_Code_25 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1442=@Code_25"
                    _ClsDataBase._lstParameterName.Add("@Code_25") : _ClsDataBase._lstParameterValue.Add(._Code_25)
                End If
                ' Code_26 sets Col1443 (1417+26).
                If Not ._Code_26 = Nothing Or ._Update_Code_26 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1443=@Code_26"
                    _ClsDataBase._lstParameterName.Add("@Code_26") : _ClsDataBase._lstParameterValue.Add(._Code_26)
                End If
                ' Code_27 sets Col1444 (1417+27).
                If Not ._Code_27 = Nothing Or ._Update_Code_27 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1444=@Code_27"
                    _ClsDataBase._lstParameterName.Add("@Code_27") : _ClsDataBase._lstParameterValue.Add(._Code_27)
                End If
                ' Code_28 sets Col1445 (1417+28).
                If Not ._Code_28 = Nothing Or ._Update_Code_28 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1445=@Code_28"
                    _ClsDataBase._lstParameterName.Add("@Code_28") : _ClsDataBase._lstParameterValue.Add(._Code_28)
                End If
                ' Code_29 sets Col1446 (1417+29).
                If Not ._Code_29 = Nothing Or ._Update_Code_29 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1446=@Code_29"
                    _ClsDataBase._lstParameterName.Add("@Code_29") : _ClsDataBase._lstParameterValue.Add(._Code_29)
                End If
                ' Code_30 sets Col1447 (1417+30).
                If Not ._Code_30 = Nothing Or ._Update_Code_30 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1447=@Code_30"
                    _ClsDataBase._lstParameterName.Add("@Code_30") : _ClsDataBase._lstParameterValue.Add(._Code_30)
                End If
                ' Code_31 sets Col1448 (1417+31).
                If Not ._Code_31 = Nothing Or ._Update_Code_31 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1448=@Code_31"
                    _ClsDataBase._lstParameterName.Add("@Code_31") : _ClsDataBase._lstParameterValue.Add(._Code_31)
                End If
                ' Code_32 sets Col1449 (1417+32).
                If Not ._Code_32 = Nothing Or ._Update_Code_32 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1449=@Code_32"
                    _ClsDataBase._lstParameterName.Add("@Code_32") : _ClsDataBase._lstParameterValue.Add(._Code_32)
                End If
                ' Code_33 sets Col1450 (1417+33).
                If Not ._Code_33 = Nothing Or ._Update_Code_33 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1450=@Code_33"
                    _ClsDataBase._lstParameterName.Add("@Code_33") : _ClsDataBase._lstParameterValue.Add(._Code_33)
                End If
                ' Code_34 sets Col1451 (1417+34).
                If Not ._Code_34 = Nothing Or ._Update_Code_34 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1451=@Code_34"
                    _ClsDataBase._lstParameterName.Add("@Code_34") : _ClsDataBase._lstParameterValue.Add(._Code_34)
                End If
                ' Code_35 sets Col1452 (1417+35).
                If Not ._Code_35 = Nothing Or ._Update_Code_35 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1452=@Code_35"
                    _ClsDataBase._lstParameterName.Add("@Code_35") : _ClsDataBase._lstParameterValue.Add(._Code_35)
                End If
                ' Code_36 sets Col1453 (1417+36).
                If Not ._Code_36 = Nothing Or ._Update_Code_36 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col1453=@Code_36"
                    _ClsDataBase._lstParameterName.Add("@Code_36") : _ClsDataBase._lstParameterValue.Add(._Code_36)
                End If
                ' Code_37 sets Col2235 (2198+37).
                If Not ._Code_37 = Nothing Or ._Update_Code_37 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2235=@Code_37"
                    _ClsDataBase._lstParameterName.Add("@Code_37") : _ClsDataBase._lstParameterValue.Add(._Code_37)
                End If
                ' Code_38 sets Col2236 (2198+38).
                If Not ._Code_38 = Nothing Or ._Update_Code_38 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2236=@Code_38"
                    _ClsDataBase._lstParameterName.Add("@Code_38") : _ClsDataBase._lstParameterValue.Add(._Code_38)
                End If
                ' Code_39 sets Col2237 (2198+39).
                If Not ._Code_39 = Nothing Or ._Update_Code_39 = ClsGlobal._Updated._Yes Then
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    strSQL &= "Col2237=@Code_39"
                    _ClsDataBase._lstParameterName.Add("@Code_39") : _ClsDataBase._lstParameterValue.Add(._Code_39)
                End If
                ' The modification time is written only from the record's own value or flag. This
                ' method does not stamp the time itself.
                If Not ._DtTimeModified_TbInputRowHokm_FullItem = Nothing Or ._Update_DtTimeModified_TbInputRowHokm_FullItem = ClsGlobal._Updated._Yes Then
                    ' When filled, the modification time is always the last SET assignment, for
                    ' example "Col1338=@Rank,Col1340=@DtTimeModified_TbInputRowHokm".
                    If _IsPri = True Then strSQL &= _CHR_Fix
                    _IsPri = True
                    ' The placeholder drops the field's _FullItem suffix, and the name added below
                    ' is spelled the same way so that the two match.
                    strSQL &= "Col1340=@DtTimeModified_TbInputRowHokm"
                    ' This is the last SET pair. The key pair is added after it, so @Col1324 is
                    ' always the final entry in both lists.
                    _ClsDataBase._lstParameterName.Add("@DtTimeModified_TbInputRowHokm") : _ClsDataBase._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItem)
                End If
            End With
            ' The key is bound unconditionally, unlike the SET fields, and under its own name
            ' @Col1324 rather than the @ID_TbInputRowHokm used by the search. A key of 0 is sent
            ' as is, and the statement then targets rows whose Col1324 is 0.
            strSQL &= " Where Col1324=@Col1324"
            ' The key value is read from the record directly, outside the With block, and is added
            ' after every SET pair.
            _ClsDataBase._lstParameterName.Add("@Col1324") : _ClsDataBase._lstParameterValue.Add(InfoClsTbInputRowHokmData._ID_TbInputRowHokm_FullItem)
            ' Text and parameters are now complete. The order of names in the list follows the
            ' order of placeholders in strSQL.
            _ClsDataBase._StrSql = strSQL
            ' The Boolean from _ExecuteData is returned unchanged.
            _Update = _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' The message box shows the exception text, and then False is assigned as the result.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' False is returned after the message box, so callers see the same result as for an
            ' unsuccessful execute.
            _Update = False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the rows whose Col1324 equals NSerial. Col1324 is the key column that _Update
    ''' matches against _ID_TbInputRowHokm_FullItem. The column that holds _Serial is Col1326, and
    ''' this method does not use it.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long) As Boolean
        ' Both creating the database object and running the delete sit inside this Try.
        Try
            ' Declared inside the Try, so the object exists only within this block and is created
            ' new for each delete.
            Dim _ClsDataBase As New ClsDataBase
            ' NSerial is not bound as a parameter. The Long is joined into the SQL text as its
            ' decimal digits, so 42 gives " Delete From Tb84 Where Col1324  = 42". Because the
            ' argument is typed Long, only a number can reach the statement.
            _ClsDataBase._StrSql = " Delete From Tb84 Where Col1324  = " & NSerial
            ' The Boolean from _ExecuteData is passed back unchanged. No parameter lists are
            ' filled here, because the number is already in the text.
            _Delete = _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            ' A failure in building or running the delete ends in this message box, and False is
            ' then assigned as the result.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' False is returned after the message box. Callers get no exception to inspect.
            _Delete = False
        End Try
    End Function

End Class
