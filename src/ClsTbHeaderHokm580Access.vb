' Builds a parameterised SELECT on Tb85 from a filled-in ClsTbHeaderHokm580Data.InfoTable and
' returns the matching rows as a new ClsTbHeaderHokm580Data. The search method first picks one of
' two SQL styles from the requested and current database type and writes the select list. It then
' walks the criteria fields in a fixed order, and for each field that counts as set it adds one
' condition and one name/value pair to a ClsDataBase instance. The WHERE clause is appended only
' after every field has been checked, and _ReadData runs last, so the SQL text and both parameter
' lists are complete before anything is read. Failures at any step are handled inside the method,
' which shows a message box and returns an empty result.
Partial Public Class ClsTbHeaderHokm580Access

#Region "Search"

    ''' <summary>
    ''' Builds a SELECT over Tb85 from only the criteria the caller filled in, and reads the rows
    ''' into a new ClsTbHeaderHokm580Data from the database that _Var_TypeDataBase and _StrPath
    ''' name. _lst is never read here. An explicit _Var_TypeDataBase always selects the
    ''' plain-comparison branch.
    ''' </summary>
    Public Function _Search_ClsTbHeaderHokm580Data(ByVal InfoClsTbHeaderHokm580Data As ClsTbHeaderHokm580Data.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbHeaderHokm580Data
        ' Building the SQL and reading the data share one handler, so any failure in either step
        ' ends in the same message and an empty result.
        Try
            ' StrWhere stays empty until the first condition is added. Every block checks that to
            ' decide whether it needs an " And " joiner, so no condition can start with a stray
            ' "And".
            Dim StrWhere As String = String.Empty
            ' MyClsDataBase holds all the state of this query: the SQL text in _StrSql and the
            ' parallel name and value lists. The method only appends to these and never clears
            ' them. A new instance for each call is therefore what keeps one search's conditions
            ' and parameters out of the next.
            Dim MyClsDataBase As New ClsDataBase
            ' Every leading-dot reference inside the With block reads a field of the criteria
            ' record. Nothing here assigns to the record, so the caller's criteria object is
            ' unchanged after the search, whatever it finds.
            With InfoClsTbHeaderHokm580Data
                ' The decrypting branch runs only when the caller passed no database type and the
                ' current database is Network or Local_SqlExperss. VB's And/Or evaluate both sides
                ' here, which is harmless because they only compare enum values.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The column list for this branch comes from the DecryptByPassPhrase form, so
                    ' the selected values are decrypted on the server. The WHERE conditions below
                    ' must use the matching decrypting form, or they would compare against the
                    ' stored values.
                    MyClsDataBase._StrSql += " Select " & ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb85"
                    ' The key fields (_Id_TbHeaderHokm580, _ID_TbHeaderHokm580_Transfer,
                    ' _Id_TbPrs, _ID_TbUser, _ID_TbH580) have no Update flag. A value of 0
                    ' therefore always means "no filter" and can never be searched for.
                    If ._Id_TbHeaderHokm580 <> 0 Then
                        ' Joins conditions left to right in block order, for example "A And B And
                        ' C". Reordering blocks changes the text of the SQL but not which rows
                        ' match.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' Col1454 is the row's identity and is stored plain, so it is compared
                        ' without decrypting, as the select list reads it.
                        StrWhere += "Col1454=@ID_TbHeaderHokm580"
                        ' Name and value go into two parallel lists in the same statement, so
                        ' index i of one list always pairs with index i of the other. Adding to
                        ' only one list would shift every later pair.
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Id_TbHeaderHokm580)
                    End If
                    ' The transfer id is a key field with a bare non-zero test, like the row id.
                    ' Unlike Col1454, its condition is built by
                    ' ClsGlobal._GetString_DecryptByPassPhrase. The helper receives the column,
                    ' the parameter name without its leading @, and _Select_Condition. The plain
                    ' branch writes the same pairing out literally as
                    ' Col1458=@ID_TbHeaderHokm580_Transfer.
                    If ._ID_TbHeaderHokm580_Transfer <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The second argument to the helper and the name added on the next line
                        ' differ only by the @ prefix. That pairing holds for every helper call in
                        ' this branch. A rename must change both places, plus the literal text in
                        ' the plain branch.
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1458", "ID_TbHeaderHokm580_Transfer", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer") : MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                    End If
                    ' _Id_TbPrs filters on Col1455. Trace with only this field set, to 12:
                    ' StrWhere is still empty, so no joiner is added. StrWhere becomes the
                    ' helper's Col1455 condition, and the lists become [@ID_TbPrs] and [12].
                    If ._Id_TbPrs <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1455", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@ID_TbPrs") : MyClsDataBase._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    ' _ID_TbUser filters on Col1457 under the key-field rule. A non-zero value
                    ' adds the condition and zero leaves it out. There is no Update flag that
                    ' could force a search for zero.
                    If ._ID_TbUser <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1457", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@ID_TbUser") : MyClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                    ' For text criteria, an empty string means "not set". Setting
                    ' _Update_DtEnd_TbHeaderHokm580 to _Yes adds the condition anyway, which is
                    ' the only way to search for an empty value.
                    If ._DtEnd_TbHeaderHokm580 <> String.Empty Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        ' If any earlier block has already written a condition, the end date is
                        ' preceded by " And ". If the end date is the first criterion set, its
                        ' condition starts StrWhere directly.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1460", "DtEnd_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        ' The value added is the criteria string exactly as the caller set it.
                        ' This method does no conversion or trimming, so a date written in another
                        ' form than the stored one will not match.
                        MyClsDataBase._lstParameterName.Add("@DtEnd_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                    End If
                    ' The start date filters on Col1459 and follows the same empty-or-Update rule
                    ' as the end date. A non-empty string, or _Update_DtStart_TbHeaderHokm580 =
                    ' _Yes, adds the condition.
                    If ._DtStart_TbHeaderHokm580 <> String.Empty Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The name here is spelled "Dtstart". It must keep matching
                        ' "@Dtstart_TbHeaderHokm580" on the next line, in both branches.
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1459", "Dtstart_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Dtstart_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                    End If
                    ' For numeric criteria, 0 means "not set". Setting the matching _Update_ flag
                    ' to _Yes forces the condition, so a caller can search for rows whose value is
                    ' exactly 0.
                    If ._MSum_TbHeaderHokm580 <> 0 Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        ' Traces for _MSum_TbHeaderHokm580 on Col1465. A value of 0 with the flag
                        ' not _Yes is skipped. A value of 0 with the flag _Yes adds the condition
                        ' with value 0. A value of 250 adds the condition with value 250 whatever
                        ' the flag holds.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1465", "MSum_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@MSum_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                    End If
                    ' _Per_TbHeaderHokm580 filters on Col1461. VB's Or evaluates both operands, so
                    ' the Update flag is read even when the value is non-zero. That does not
                    ' change the outcome: either true side adds the same condition with the same
                    ' value.
                    If ._Per_TbHeaderHokm580 <> 0 Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1461", "Per_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Per_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Per_TbHeaderHokm580)
                    End If
                    ' _Post_TbHeaderHokm580 is a text criterion, tested against String.Empty, and
                    ' it lands on Col1464. The two _Post_Maghamat criteria further down are
                    ' numeric and use the zero rule instead.
                    If ._Post_TbHeaderHokm580 <> String.Empty Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1464", "Post_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Post_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_TbHeaderHokm580)
                    End If
                    ' This field uses -1 as its "not set" value rather than 0. Zero is therefore a
                    ' real search value here without needing the Update flag, and callers must
                    ' initialise it to -1 to leave it out.
                    If ._CodePost_Calrorio_TbHeaderHokm580 <> -1 Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        ' Traces for the -1 rule. A value of 0 adds the condition with 0. A value
                        ' of -1 with the flag not _Yes is skipped. A value of -1 with the flag
                        ' _Yes adds the condition with -1, so -1 itself can be searched only
                        ' through the flag.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2144", "CodePost_Calrorio_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                    End If
                    ' From here to Course_Hokm, every numeric criterion follows the zero-or-Update
                    ' rule. Only the column and the parameter name change from block to block. The
                    ' block order fixes where each condition sits in StrWhere and at which index
                    ' its pair sits in the two lists.
                    If ._RotbeShoghli_TbHeaderHokm580 <> 0 Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1463", "RotbeShoghli_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                    End If
                    ' PerfectTalent uses Col2132, outside the Col14xx run that most of its
                    ' neighbours use. The plain branch uses the same Col2132, so both branches
                    ' filter the same column.
                    If ._PerfectTalent_TbHeaderHokm580 <> 0 Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2132", "PerfectTalent_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                    End If
                    ' _Sal_TbHeaderHokm580 filters on Col1466. Continuing the earlier trace with
                    ' _Id_TbPrs = 12 already added: StrWhere is no longer empty, so " And " comes
                    ' first. Then 1400 goes to index 1 of the value list, beside
                    ' @Sal_TbHeaderHokm580 at index 1 of the names.
                    If ._Sal_TbHeaderHokm580 <> 0 Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1466", "Sal_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Sal_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                    End If
                    ' Raste and Raste_Hokm are separate criteria on different columns: Col1467
                    ' here and Col1483 in the last block. Setting one never sets the other.
                    If ._Raste_TbHeaderHokm580 <> 0 Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1467", "Raste_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Raste_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                    End If
                    ' Tabaghe, on Col1462, and Tabaghe_Hokm, on Col1477, are likewise independent.
                    ' Each needs its own value or its own Update flag.
                    If ._Tabaghe_TbHeaderHokm580 <> 0 Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1462", "Tabaghe_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Tabaghe_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                    End If
                    ' The two Post_Maghamat criteria map to Col1485 and Col1486. They are tested
                    ' against 0, unlike the text criterion _Post_TbHeaderHokm580 above.
                    If ._Post_Maghamat_TbHeaderHokm580 <> 0 Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1485", "Post_Maghamat_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                    End If
                    If ._Post_Maghamat_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1486", "Post_Maghamat_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                    End If
                    ' _Type_TbHeaderHokm580 filters on Col1468. A value of 0 can be searched only
                    ' when _Update_Type_TbHeaderHokm580 is _Yes.
                    If ._Type_TbHeaderHokm580 <> 0 Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1468", "Type_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Type_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Type_TbHeaderHokm580)
                    End If
                    ' TypeEstekhdam, on Col1472, and TypeIsar, on Col1473, each add one condition
                    ' when set. Setting both narrows the result, because every condition here is
                    ' joined with And and none with Or.
                    If ._TypeEstekhdam_TbHeaderHokm580 <> 0 Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1472", "TypeEstekhdam_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                    End If
                    If ._TypeIsar_TbHeaderHokm580 <> 0 Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1473", "TypeIsar_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@TypeIsar_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                    End If
                    ' Like the other key fields, _ID_TbH580 has no Update flag, so 0 is never
                    ' searched.
                    If ._ID_TbH580 <> 0 Then
                        ' _ID_TbH580 filters on Col1456. It sits between TypeIsar and RotbeHerfei
                        ' in both branches. The same criteria therefore give the same parameter
                        ' order whichever branch runs.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1456", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@ID_TbH580") : MyClsDataBase._lstParameterValue.Add(._ID_TbH580)
                    End If
                    ' RotbeHerfei, on Col1474, and its _Hokm counterpart, on Col1479, are distinct
                    ' criteria with distinct Update flags.
                    If ._RotbeHerfei_TbHeaderHokm580 <> 0 Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1474", "RotbeHerfei_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                    End If
                    ' _Score_TbHeaderHokm580 filters on Col1475. Zero is skipped unless its flag
                    ' is _Yes.
                    If ._Score_TbHeaderHokm580 <> 0 Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1475", "Score_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Score_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Score_TbHeaderHokm580)
                    End If
                    ' _Load_From_Personli_TbHeaderHokm580 is tested with <> 0, so 0 is its "not
                    ' set" value. Searching Col1484 for zero needs
                    ' _Update_Load_From_Personli_TbHeaderHokm580 = _Yes.
                    If ._Load_From_Personli_TbHeaderHokm580 <> 0 Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1484", "Load_From_Personli_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                    End If
                    ' GradeRotbe filters on Col1476. Its _Hokm counterpart, on Col1480, comes
                    ' later and is checked on its own.
                    If ._GradeRotbe_TbHeaderHokm580 <> 0 Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1476", "GradeRotbe_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                    End If
                    ' _Course_TbHeaderHokm580 filters on Col1471. Course_Hokm, on Col1482, is a
                    ' separate criterion.
                    If ._Course_TbHeaderHokm580 <> 0 Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1471", "Course_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Course_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Course_TbHeaderHokm580)
                    End If
                    ' _ChildNo_TbHeaderHokm580 filters on Col1469. A search for the value 0 needs
                    ' _Update_ChildNo_TbHeaderHokm580 = _Yes; without the flag, the zero is read
                    ' as "not set" and the column is not filtered.
                    If ._ChildNo_TbHeaderHokm580 <> 0 Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1469", "ChildNo_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@ChildNo_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                    End If
                    ' _Show_None_Calc_TbHeaderHokm580 filters on Col1470 and follows the
                    ' zero-or-Update rule like its neighbours.
                    If ._Show_None_Calc_TbHeaderHokm580 <> 0 Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1470", "Show_None_Calc_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                    End If
                    ' From here the _Hokm variants (Tabaghe, RotbeShoghli, PerfectTalent,
                    ' RotbeHerfei, GradeRotbe, Course) each have their own column and flag.
                    ' Filtering on a base field never also filters on its _Hokm counterpart.
                    If ._Tabaghe_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1477", "Tabaghe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                    End If
                    If ._RotbeShoghli_Hokm_TbHeaderHokm580 <> 0 Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1478", "RotbeShoghli_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                    End If
                    ' PerfectTalent_Hokm uses Col2133, next to the base field's Col2132, and the
                    ' plain branch matches it.
                    If ._PerfectTalent_Hokm_TbHeaderHokm580 <> 0 Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2133", "PerfectTalent_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                    End If
                    If ._RotbeHerfei_Hokm_TbHeaderHokm580 <> 0 Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1479", "RotbeHerfei_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                    End If
                    If ._GradeRotbe_Hokm_TbHeaderHokm580 <> 0 Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1480", "GradeRotbe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                    End If
                    ' _DarsadZarib_TbHeaderHokm580 filters on Col1481. It is tested against 0 like
                    ' the other numeric fields, so any non-zero value, fractional or negative,
                    ' adds a condition.
                    If ._DarsadZarib_TbHeaderHokm580 <> 0 Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1481", "DarsadZarib_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                    End If
                    If ._Course_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1482", "Course_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                    End If
                    ' _Calculated_Parameter_TbHeaderHokm580 and _Current_Parameter_TbHeaderHokm580
                    ' have no Update flag. An empty string always means "no filter" and can never
                    ' be matched.
                    If ._Calculated_Parameter_TbHeaderHokm580 <> String.Empty Then
                        ' _Calculated_Parameter_TbHeaderHokm580 filters on Col1488. Only a
                        ' non-empty string adds the condition.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1488", "Calculated_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                    End If
                    ' _Current_Parameter_TbHeaderHokm580 filters on Col1489. It is independent of
                    ' Calculated_Parameter, so both can be set and both are joined with And.
                    If ._Current_Parameter_TbHeaderHokm580 <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1489", "Current_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                    End If
                    ' Rank, on Col1490, and Rank_Hokm, on Col1491, are separate criteria under the
                    ' zero-or-Update rule.
                    If ._Rank_TbHeaderHokm580 <> 0 Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1490", "Rank_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Rank_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                    End If
                    If ._Rank_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1491", "Rank_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                    End If
                    If ._Last_Tadil_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The parameter name starts with an underscore ("_Last_Tadil..."), unlike
                        ' its neighbours. The name here and in both parameter-name additions has
                        ' to stay exactly the same.
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1492", "_Last_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        ' The criteria field is ._Last_Tadil_Hokm_TbHeaderHokm580 with one
                        ' underscore. The SQL parameter is @_Last_Tadil_Hokm_TbHeaderHokm580. Only
                        ' the helper argument and the list entry must agree; the property name
                        ' does not take part in binding.
                        MyClsDataBase._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    ' _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 filters on Col1493 and uses a
                    ' normal parameter name with no extra underscore.
                    If ._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1493", "Last_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    ' Four Max_Score criteria follow: Tadil_Hokm on Col1494, TafavotBandYe98_Hokm
                    ' on Col1495, Tadil on Col2142 and TafavotBandYe98 on Col2143. Their names
                    ' differ only by _Hokm, so each block must test the flag that belongs to its
                    ' own value.
                    If ._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1494", "Max_Score_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    If ._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1495", "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    ' Max_Score_Tadil, without _Hokm, uses Col2142 in both branches and not
                    ' Col1494, which belongs to the _Hokm variant.
                    If ._Max_Score_Tadil_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2142", "Max_Score_Tadil_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                    End If
                    If ._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2143", "Max_Score_TafavotBandYe98_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                    End If
                    ' Raste_Hokm is the last block in this branch. When it is set, its condition
                    ' is always at the end of StrWhere and its pair is the last entry of both
                    ' lists.
                    If ._Raste_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col1483", "Raste_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition)
                        MyClsDataBase._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                    End If
                Else
                    ' This branch covers every other database and any call that passes a database
                    ' type. It selects columns by caption and compares the stored column values
                    ' directly, with no passphrase.
                    MyClsDataBase._StrSql += " Select " & ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb85"
                    ' The plain branch writes each condition as the literal text "column=@name",
                    ' so the WHERE clause can be read straight from the code. For example, a row
                    ' id of 7 adds "Col1454=@ID_TbHeaderHokm580" with the value 7.
                    If ._Id_TbHeaderHokm580 <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The placeholders and parameter names match the ones in the decrypting
                        ' branch. The caller's criteria therefore have the same meaning whichever
                        ' branch runs; only the column expression changes.
                        StrWhere += "Col1454=@ID_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Id_TbHeaderHokm580)
                    End If
                    ' The transfer id becomes the literal Col1458=@ID_TbHeaderHokm580_Transfer.
                    ' The decrypting branch builds its form of this condition through the helper
                    ' from the same column and name.
                    If ._ID_TbHeaderHokm580_Transfer <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1458=@ID_TbHeaderHokm580_Transfer"
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer") : MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                    End If
                    ' _Id_TbPrs maps to Col1455 with the name @ID_TbPrs. Note the capital "ID" in
                    ' the parameter against "Id" in the field; the SQL only needs the condition
                    ' and the list to agree.
                    If ._Id_TbPrs <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1455=@ID_TbPrs"
                        MyClsDataBase._lstParameterName.Add("@ID_TbPrs") : MyClsDataBase._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    ' _ID_TbUser maps to Col1457. A key field is left out whenever it is 0,
                    ' because no Update flag exists for it.
                    If ._ID_TbUser <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1457=@ID_TbUser"
                        MyClsDataBase._lstParameterName.Add("@ID_TbUser") : MyClsDataBase._lstParameterValue.Add(._ID_TbUser)
                    End If
                    ' The same empty-or-Update rule applies as in the decrypting branch. With
                    ' _Update_DtEnd_TbHeaderHokm580 = _Yes and an empty date, this matches rows
                    ' whose Col1460 equals the empty string.
                    If ._DtEnd_TbHeaderHokm580 <> String.Empty Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        ' The joiner test runs before the condition is appended, so " And " always
                        ' sits between two conditions and never at either end of StrWhere.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1460=@DtEnd_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@DtEnd_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                    End If
                    ' Both date conditions in this branch use "=", so setting both asks for an
                    ' exact pair of stored values. A date range cannot be expressed through this
                    ' branch of the method.
                    If ._DtStart_TbHeaderHokm580 <> String.Empty Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1459=@Dtstart_TbHeaderHokm580"
                        ' The value comes from ._DtStart_TbHeaderHokm580 with a capital S, while
                        ' the parameter keeps the lower-case spelling of the condition text.
                        MyClsDataBase._lstParameterName.Add("@Dtstart_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                    End If
                    ' Zero is filtered only when the Update flag is _Yes, the same rule as in the
                    ' other branch. Both branches must change together if this rule changes.
                    If ._MSum_TbHeaderHokm580 <> 0 Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1465=@MSum_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@MSum_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                    End If
                    ' _Per_TbHeaderHokm580 becomes Col1461=@Per_TbHeaderHokm580. The rule is
                    ' unchanged: a non-zero value or _Yes on the flag adds it.
                    If ._Per_TbHeaderHokm580 <> 0 Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1461=@Per_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Per_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Per_TbHeaderHokm580)
                    End If
                    ' _Post_TbHeaderHokm580 is text. An empty value is left out unless
                    ' _Update_Post_TbHeaderHokm580 is _Yes, in which case the empty string itself
                    ' becomes the parameter value.
                    If ._Post_TbHeaderHokm580 <> String.Empty Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1464=@Post_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Post_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_TbHeaderHokm580)
                    End If
                    ' Keep the -1 sentinel in step with the decrypting branch. Otherwise the same
                    ' criteria object would filter differently depending on the database type.
                    If ._CodePost_Calrorio_TbHeaderHokm580 <> -1 Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        ' Traces as in the other branch: 0 adds
                        ' Col2144=@CodePost_Calrorio_TbHeaderHokm580 with 0, and -1 is skipped
                        ' unless its flag is _Yes.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2144=@CodePost_Calrorio_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                    End If
                    ' RotbeShoghli filters on Col1463, and RotbeShoghli_Hokm filters on Col1478
                    ' further down. Both follow the zero-or-Update rule.
                    If ._RotbeShoghli_TbHeaderHokm580 <> 0 Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1463=@RotbeShoghli_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                    End If
                    If ._PerfectTalent_TbHeaderHokm580 <> 0 Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2132=@PerfectTalent_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                    End If
                    ' A trace on this branch: with _Sal_TbHeaderHokm580 = 1400 and nothing else
                    ' set, StrWhere becomes "Col1466=@Sal_TbHeaderHokm580" with no joiner. The
                    ' lists become [@Sal_TbHeaderHokm580] and [1400].
                    If ._Sal_TbHeaderHokm580 <> 0 Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1466=@Sal_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Sal_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                    End If
                    If ._Raste_TbHeaderHokm580 <> 0 Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1467=@Raste_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Raste_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                    End If
                    If ._Tabaghe_TbHeaderHokm580 <> 0 Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1462=@Tabaghe_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Tabaghe_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                    End If
                    ' The Post_Maghamat pair maps to Col1485 and Col1486, the same columns as in
                    ' the decrypting branch.
                    If ._Post_Maghamat_TbHeaderHokm580 <> 0 Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1485=@Post_Maghamat_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                    End If
                    If ._Post_Maghamat_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1486=@Post_Maghamat_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                    End If
                    ' _Type_TbHeaderHokm580 becomes Col1468=@Type_TbHeaderHokm580. Zero needs the
                    ' Update flag, as everywhere else among the numeric criteria.
                    If ._Type_TbHeaderHokm580 <> 0 Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1468=@Type_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Type_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Type_TbHeaderHokm580)
                    End If
                    If ._TypeEstekhdam_TbHeaderHokm580 <> 0 Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1472=@TypeEstekhdam_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                    End If
                    If ._TypeIsar_TbHeaderHokm580 <> 0 Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1473=@TypeIsar_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@TypeIsar_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                    End If
                    ' _ID_TbH580 keeps its key-field rule here: non-zero adds Col1456=@ID_TbH580,
                    ' and zero never does.
                    If ._ID_TbH580 <> 0 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1456=@ID_TbH580"
                        MyClsDataBase._lstParameterName.Add("@ID_TbH580") : MyClsDataBase._lstParameterValue.Add(._ID_TbH580)
                    End If
                    If ._RotbeHerfei_TbHeaderHokm580 <> 0 Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1474=@RotbeHerfei_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                    End If
                    ' _Score_TbHeaderHokm580 maps to Col1475. The blocks from here on keep the
                    ' decrypting branch's order, so parameter indexes line up between the two
                    ' branches for the same criteria.
                    If ._Score_TbHeaderHokm580 <> 0 Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1475=@Score_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Score_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Score_TbHeaderHokm580)
                    End If
                    If ._Load_From_Personli_TbHeaderHokm580 <> 0 Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1484=@Load_From_Personli_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                    End If
                    If ._GradeRotbe_TbHeaderHokm580 <> 0 Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1476=@GradeRotbe_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                    End If
                    If ._Course_TbHeaderHokm580 <> 0 Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1471=@Course_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Course_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Course_TbHeaderHokm580)
                    End If
                    ' ChildNo becomes Col1469=@ChildNo_TbHeaderHokm580. A search for zero needs
                    ' _Update_ChildNo_TbHeaderHokm580 = _Yes.
                    If ._ChildNo_TbHeaderHokm580 <> 0 Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1469=@ChildNo_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@ChildNo_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                    End If
                    If ._Show_None_Calc_TbHeaderHokm580 <> 0 Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1470=@Show_None_Calc_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                    End If
                    ' The _Hokm criteria that follow map to the same columns as in the decrypting
                    ' branch: Col1477 to Col1482, with Col2133 for PerfectTalent_Hokm.
                    If ._Tabaghe_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1477=@Tabaghe_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                    End If
                    If ._RotbeShoghli_Hokm_TbHeaderHokm580 <> 0 Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1478=@RotbeShoghli_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                    End If
                    If ._PerfectTalent_Hokm_TbHeaderHokm580 <> 0 Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2133=@PerfectTalent_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                    End If
                    If ._RotbeHerfei_Hokm_TbHeaderHokm580 <> 0 Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1479=@RotbeHerfei_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                    End If
                    If ._GradeRotbe_Hokm_TbHeaderHokm580 <> 0 Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1480=@GradeRotbe_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                    End If
                    ' DarsadZarib becomes Col1481=@DarsadZarib_TbHeaderHokm580. Any non-zero value
                    ' adds an exact-match condition.
                    If ._DarsadZarib_TbHeaderHokm580 <> 0 Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1481=@DarsadZarib_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                    End If
                    If ._Course_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1482=@Course_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                    End If
                    ' As in the other branch, these two text fields have no Update flag, so an
                    ' empty value is never part of the search.
                    If ._Calculated_Parameter_TbHeaderHokm580 <> String.Empty Then
                        ' Calculated_Parameter becomes
                        ' Col1488=@Calculated_Parameter_TbHeaderHokm580 whenever the string is
                        ' non-empty.
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1488=@Calculated_Parameter_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                    End If
                    If ._Current_Parameter_TbHeaderHokm580 <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1489=@Current_Parameter_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                    End If
                    ' Rank, on Col1490, and Rank_Hokm, on Col1491, follow. Each adds its own
                    ' condition when non-zero or flagged.
                    If ._Rank_TbHeaderHokm580 <> 0 Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1490=@Rank_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Rank_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                    End If
                    If ._Rank_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1491=@Rank_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                    End If
                    If ._Last_Tadil_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The underscore-prefixed name "@_Last_Tadil_Hokm_TbHeaderHokm580" is used
                        ' in both the condition and the parameter list. Renaming one without the
                        ' other leaves the placeholder unbound.
                        StrWhere += "Col1492=@_Last_Tadil_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    ' The four Max_Score blocks after Last_TafavotBandYe98_Hokm keep the same
                    ' column mapping as the decrypting branch: Col1494, Col1495, Col2142 and
                    ' Col2143.
                    If ._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1493=@Last_TafavotBandYe98_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    If ._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1494=@Max_Score_Tadil_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    If ._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1495=@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    If ._Max_Score_Tadil_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2142=@Max_Score_Tadil_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                    End If
                    If ._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> 0 Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2143=@Max_Score_TafavotBandYe98_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                    End If
                    ' Raste_Hokm is again the last block. When set, it ends the WHERE text, for
                    ' example "... And Col1483=@Raste_Hokm_TbHeaderHokm580", and takes the last
                    ' index in both lists.
                    If ._Raste_Hokm_TbHeaderHokm580 <> 0 Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col1483=@Raste_Hokm_TbHeaderHokm580"
                        MyClsDataBase._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580") : MyClsDataBase._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                    End If
                End If
            End With
            ' With no criteria set, no WHERE clause is added and every row of Tb85 is read. For
            ' example, with only _Id_TbPrs = 12 and _Sal_TbHeaderHokm580 = 1400 set on a plain
            ' database, the SQL ends with "From Tb85 WHERE Col1455=@ID_TbPrs And
            ' Col1466=@Sal_TbHeaderHokm580". The name list is then [@ID_TbPrs,
            ' @Sal_TbHeaderHokm580] and the value list is [12, 1400].
            If StrWhere <> String.Empty Then
                ' The select text was written first and ends in "From Tb85", so " WHERE " with its
                ' leading space is appended only after the whole condition is built. Appending it
                ' earlier, or when StrWhere is empty, would leave the query without a valid table
                ' clause or with an empty WHERE.
                MyClsDataBase._StrSql += " WHERE " & StrWhere
            End If
            ' _ReadData is given a new, empty data object to fill, so the result never carries
            ' rows from an earlier search.
            Return MyClsDataBase._ReadData(New ClsTbHeaderHokm580Data, _Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' Every failure, whether from building the SQL or from reading, is shown to the user
            ' as an information box with the exception's message. The exception is not passed on
            ' to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On failure the caller gets an empty data object, the same shape as a search that
            ' matched nothing. Callers cannot tell the two cases apart from the return value
            ' alone.
            Return New ClsTbHeaderHokm580Data
        End Try
    End Function

#End Region


End Class
