' Builds one SQL query over table Tb20 from the fields of a ClsParameter.InfoTable, hands it to
' ClsDataBase._ReadData and returns what that call yields. The query is written in one of two
' dialects. The decrypting dialect reads every column through DecryptByPassPhrase with
' ClsDataBase._Keys and is used when the caller passes no database type and
' ClsGlobal._Current_DataBase is Network or Local_SqlExperss; the plain dialect compares raw
' columns in every other case. Each dialect first adds shared filters for type, value, relation,
' region and user. A Select Case on _Selection then either adds a fixed type list to the condition
' or replaces the base statement with a literal list of types or regions left-joined to Tb20.
' Conditions collect in one string joined by and, with a flag marking that a Where is due, while
' parameter names and values go in matching order onto two lists of the same ClsDataBase object,
' and the row-id filter and the Where itself are added only after the selection step.
Partial Public Class ClsParameterAccess

    ''' <summary>
    ''' Takes the search fields in _info and two optional values that play no part in filtering:
    ''' _Var_TypeDataBase and _Var_Path are passed unchanged to _ReadData at the end.
    ''' _Var_TypeDataBase also picks the dialect, because any value other than None sends the method
    ''' to the plain-column branch, even when the current database is Network or Local_SqlExperss.
    ''' Fields of _info left at 0 or at an empty string mean no filter, and several cases write back
    ''' to _info._Id_TbUser while the statement is being built.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsParameter.InfoTable, _
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _Var_Path As String = "") As ClsParameter

        ' One ClsDataBase object carries the whole request: the statement text in _StrSql and the
        ' parallel _lstParameterName and _lstParameterValue lists. Every named parameter in this
        ' method is added to both lists in consecutive lines, name first, so position n in one
        ' list belongs to position n in the other. Adding a name without its value, or in the
        ' opposite order, would pair every later name with the wrong value.
        Dim _ClsDataBase As New ClsDataBase
        ' _Condition holds the text that follows Where, without the keyword. Shared filters put '
        ' and ' between their fragments, so with a type and a region set it reads '<type test> and
        ' <region test>'. Most selections that write a complete statement copy this text into
        ' their own subquery and then empty it.
        Dim _Condition As String = String.Empty
        ' _FlagWhereExist turns true with the first fragment. It tells each later fragment to
        ' prepend ' and ', and it tells the tail of the method to write ' Where '. It starts
        ' false, so a search whose fields are all 0 or empty, run with a selection that adds
        ' nothing such as Form580_Post, runs the base statement with no Where.
        Dim _FlagWhereExist As Boolean = False

        ' Inside the With block a leading dot reads or writes a field of _info. Several cases
        ' assign ._Id_TbUser = 0. These writes go to _info, so any later step that reads the field
        ' sees 0, including the shared user filter when the write happens before it.
        With _info

            ' Chooses the dialect. The decrypting branch runs only when the caller passes no
            ' database type and the current database is Network or Local_SqlExperss. Every other
            ' combination takes the Else branch, including a call that names Network explicitly.
            ' VB's And and Or evaluate both sides here, which is harmless since every operand is a
            ' plain comparison. The two branches repeat most filters and selections in parallel,
            ' so a filter added to one branch is absent from the other until it is written there
            ' too.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
              And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
             ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' This is the base statement for the decrypting branch. Most selections keep it
                ' and only add a Where. ParameterLicenseKey wraps it in a join. The comparison,
                ' calculator and Calrorio_CodeSayerForRegister cases discard it and write their own
                ' statement.
                _ClsDataBase._StrSql = " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"

                ' Runs before the shared filters so that the user filter further down sees the
                ' zero. Software, Dabirkhane and All_Noskhe have _Id_TbUser cleared here, which
                ' drops the user test for them, because that test fires only for values above 0 or
                ' equal to -1000. Darsad has an empty case, so in this branch it keeps whatever
                ' user id the caller set.
                Select Case ._Selection

                    Case ClsParameter._Selection.Software

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection.Darsad

                    Case ClsParameter._Selection.Dabirkhane

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection.All_Noskhe

                        ._Id_TbUser = 0

                End Select

                ' Type filter. A type of 0 means any type, so 0 itself can never be searched for.
                ' The fragment for Col106 comes from ClsGlobal._GetString_DecryptByPassPhrase in
                ' its _Select_Condition form, and @Type_TbPara with its value is pushed right
                ' after; the plain branch writes the same filter as Col106=@Type_TbPara.
                If ._Type_TbPara <> 0 Then
                    ' This flag check is the join rule every shared filter uses: ' and ' goes in
                    ' only when something is already in _Condition. With only a type set,
                    ' _Condition holds just the type fragment; adding a region then gives '<type>
                    ' and <region>'.
                    If _FlagWhereExist = True Then _Condition += " and "
                    ' The flag is set after the join check, not before it, so the first fragment
                    ' is never preceded by ' and '.
                    _FlagWhereExist = True
                    _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", "Type_TbPara", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Name and value are pushed in consecutive lines, so the nth name in
                    ' _lstParameterName stays matched with the nth value in _lstParameterValue for
                    ' whatever reads the two lists.
                    _ClsDataBase._lstParameterName.Add("@Type_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Type_TbPara)
                End If

                ' Value filter. It applies when a value is given, or when _Update_Value_TbPara is
                ' _Yes, which is how an empty value is searched for: with Value_TbPara '' and the
                ' flag _Yes, the test is added with '' as the parameter. With '' and any other
                ' flag, values are not filtered at all.
                If ._Value_TbPara <> String.Empty Or ._Update_Value_TbPara = ClsGlobal._Updated._Yes Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    ' Col107 is the column paired with the Value_TbPara alias, as the plain
                    ' branch's Col107=@Value_TbPara shows; the helper builds the decrypting
                    ' version of that test.
                    _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col107", "Value_TbPara", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Value_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Value_TbPara)
                End If

                ' Relation filter on Col2211, with the same rule as the value filter. A non-empty
                ' relation adds the test. So does an empty one marked by _Update_Relation_TbPara =
                ' _Yes. An empty relation without that mark adds nothing.
                If ._Relation_TbPara <> String.Empty Or ._Update_Relation_TbPara = ClsGlobal._Updated._Yes Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2211", "Relation_TbPara", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Relation_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Relation_TbPara)
                End If

                ' Region filter on Col453. 0 means every region; any other number, negative ones
                ' included, adds the test with @Id_TbMantaghe. The plain branch writes it as
                ' Col453=@Id_TbMantaghe.
                If ._Id_TbMantaghe <> 0 Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col453", "Id_TbMantaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Id_TbMantaghe")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbMantaghe)
                End If

                ' The shared user filter is skipped for _Form580_Options, _BedehiKosor_Options and
                ' _ALL. Those three cases push @Id_TbUser themselves and test 'user equals
                ' @Id_TbUser or user is NULL'. If this filter ran as well, @Id_TbUser would be
                ' added to the lists a second time, and the plain equality would exclude the
                ' NULL-user rows those cases ask for.
                If ._Selection <> ClsParameter._Selection._Form580_Options _
                    And ._Selection <> ClsParameter._Selection._BedehiKosor_Options _
                    And ._Selection <> ClsParameter._Selection._ALL Then

                    ' Only positive ids become a plain equality test. Zero, the value the earlier
                    ' Select Case and several later cases write, means no user test, and negative
                    ' values other than -1000 also add nothing. For example, 25 adds the decrypted
                    ' Col1179 test with @Id_TbUser = 25, while 0 or -5 leaves rows of every user.
                    If ._Id_TbUser > 0 Then
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                    ' -1000 asks for the rows of one user found by a subquery on Tb17. Decrypted
                    ' Col1179 must equal the Col86 of the Tb17 row whose decrypted Col87 is the
                    ' text 'Admin' and whose decrypted Col844 is NULL. No parameter is pushed for
                    ' this case. With '=', SQL Server raises an error if the subquery returns more
                    ' than one row, and no Tb20 row matches if it returns none.
                    ElseIf ._Id_TbUser = -1000 Then
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' The passphrase from ClsDataBase._Keys is written into the text as a
                        ' quoted literal, as in every DecryptByPassPhrase call in this method; it
                        ' is not passed as a parameter. Col1179 is decrypted and converted to
                        ' nvarchar(MAX) before the comparison, while Col86 from the subquery is
                        ' used as stored.
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                    "',Col1179))=( Select Col86 From Tb17"
                        _Condition += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                     "',Col87)) ='Admin' "
                        ' DecryptByPassPhrase returns NULL for a NULL input, so a Tb17 row whose
                        ' Col844 is NULL passes this 'is null' test after decryption, just as it
                        ' would before.
                        _Condition += " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                          "',Col844)) is null )"
                    End If
                End If


                ' Second pass over _Selection, run after the shared filters. Each case either adds
                ' one more fragment to _Condition, or discards the base statement and writes a
                ' complete one of its own with the condition placed inside a subquery. Selections
                ' not listed, and the empty cases at the end, keep the base statement and the
                ' shared filters unchanged.
                Select Case ._Selection

                    ' Builds a grid of every region crossed with a fixed set of license types and
                    ' left-joins the stored Tb20 rows onto it, so each region and type pair
                    ' appears even when nothing is stored for it. The grid is written as literal
                    ' SELECT rows joined by UNION rather than read from a table.
                    Case ClsParameter._Selection.ParameterLicenseKey

                        ._Id_TbUser = 0

                        Dim _value As String = String.Empty

                        ' One block of literal rows is written for each value of the
                        ' ClsGlobal._Manategh enum, taken from [Enum].GetValues, so a value added
                        ' to the enum shows up here with no change to this code. Concatenating an
                        ' enum value with & writes its underlying number, so a row reads like '
                        ' Select 3 as Id_TbMantaghe , <type> as Type_TbPara'.
                        For Each _itemManategh As ClsGlobal._Manategh In [Enum].GetValues(GetType(ClsGlobal._Manategh))

                            ' Separates this region's block from the previous one. On the first
                            ' pass _value is still empty, so nothing is added and the text does
                            ' not start with ' union '. IIf evaluates both results, which costs
                            ' nothing here since both are constants.
                            _value += IIf(_value <> String.Empty, " union ", "")

                            ' Inside a block the rows are separated by the explicit ' union '
                            ' strings, and each block has 13 rows, one for each license type
                            ' below. With three region values the grid holds 3 × 13 = 39 rows.
                            ' UNION, unlike UNION ALL, drops any repeated region and type pair,
                            ' for example when two enum names share one number.
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTaimin_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTahnsel_Tarikh & " as Type_TbPara"
                            _value += " union "

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansBehAfzar_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansBehAfzar_Version & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansMaliat_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansMaliat_Version & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTarh_Version & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansModiriat_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTarh_Tarikh & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansHogogh_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansHoghogh_Tarikh & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansKarpardazi_Tarikh & " as Type_TbPara"


                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            ' The last row of a block has no trailing ' union '; the separator
                            ' before the next block comes from the IIf at the top of the loop. A '
                            ' union ' left on this row would make the whole grid text end in '
                            ' union ' after the final block.
                            _value += " , " & ClsGlobal._Type_Parameter._LisansSepordan_Tarikh & " as Type_TbPara"

                        Next

                        ' Turns the grid into the left side of a join. The base decrypting SELECT,
                        ' built before the first Select Case, becomes a derived table named Tb20,
                        ' and the grid is named Tab. At this point the text begins with '(' and
                        ' has no leading SELECT yet; the outer column list is put in front further
                        ' down.
                        _ClsDataBase._StrSql = "( " & _value & ") as Tab left outer join ( " & _ClsDataBase._StrSql

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        ' The right-hand names in this ON clause are the aliases that the column
                        ' list from ClsParameter._GetSqlCommand gives the derived table, so that
                        ' list must expose Id_TbMantaghe and Type_TbPara under exactly these
                        ' names.
                        _ClsDataBase._StrSql += " Tab.Id_TbMantaghe"
                        _ClsDataBase._StrSql += "=Id_TbMantaghe"
                        _ClsDataBase._StrSql += " and Tab.Type_TbPara"
                        _ClsDataBase._StrSql += "=Type_TbPara"


                        ' The outer column list returns the region and type of the grid row plus
                        ' Tb20.Type_TbPara, which is NULL when no stored row matched. A caller can
                        ' tell a stored license type from a missing one by that third column.
                        Dim _value_2 As String = "Select tab.Id_TbMantaghe"
                        _value_2 += ", tab.Type_TbPara"
                        _value_2 += ",Tb20.Type_TbPara"

                        ' Puts the outer SELECT in front, giving 'Select … from (grid) as Tab left
                        ' outer join (base) as Tb20 on …'. The shared filters have not been placed
                        ' in the statement yet; they stay in _Condition for the tail of the
                        ' method.
                        _ClsDataBase._StrSql = _value_2 & " from " & _ClsDataBase._StrSql

                        If _FlagWhereExist = True Then _Condition += " and "

                        Exit Select

                    ' Compares one fixed list of Form580 types against the stored rows that carry
                    ' a user id. A literal list of 111 named types forms the left side. The base
                    ' decrypting rows, filtered by _Condition, are left-joined to it by type, so
                    ' every listed type returns at least one row, with NULL id, region, user and
                    ' value when nothing matches.
                    Case ClsParameter._Selection._Form580_CompareOption_CurrentUser_By_Admin

                        ' The 'is not NULL' test below is appended without setting
                        ' _FlagWhereExist, so it reaches the subquery only when a shared filter
                        ' has already set the flag. With type 0, no value, relation or region, and
                        ' _Id_TbUser 0, the flag stays false, the subquery gets no Where, and rows
                        ' without a user are joined too.
                        If _FlagWhereExist = True Then _Condition += " and "

                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is not NULL "

                        ' The new statement replaces the base one outright. Id_TbPara,
                        ' Id_TbMantaghe, Id_TbUser and Value_TbPara come from the derived table,
                        ' while Type_TbPara comes from the literal list, so the type column is
                        ' filled even on rows with no stored match.
                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "
                        ' Each literal row reads ' select <type> as Type_TbPara union ', and the
                        ' last one closes the derived table Tb_Tb20. The order of these rows does
                        ' not decide the output order, which comes from the ORDER BY on the type
                        ' value. A new type is added as one more such row before the closing one.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Form580_Col146 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col24 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col148 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col163 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col162 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col145 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col126 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col127 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col98 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col25 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col28 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col29 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col172 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col50 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col164 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col83 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col144 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col123 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col143 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col74 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col69 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col62 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col63 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col61 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col176 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col175 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col124 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col106 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col165 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col97 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col95 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col237 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col73 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col64 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col91 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col66 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col76 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col65 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col171 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col112 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col190 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col153 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col151 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col152 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col82 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col150 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col149 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col114 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col116 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col101 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col94 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col71 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col92 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col70 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col68 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col79 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col86 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col87 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col118 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col67 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col81 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col191 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col174 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col155 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col161 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col159 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col158 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col157 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col156 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col160 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col154 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col120 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col119 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col117 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col102 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col84 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col115 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col72 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col199 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col78 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col77 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col125 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col129 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col128 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col122 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col111 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col105 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col104 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col103 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col170 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col142 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col169 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col167 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col168 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col173 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col209 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col121 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col113 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col107 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col100 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col99 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col85 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col80 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col89 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col88 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col189 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col188 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col187 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col194 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col193 & " as Type_TbPara union "
                        ' Only this row omits ' union ' and closes the list with ') as Tb_Tb20'. A
                        ' row placed after it, or a ' union ' left on it, would leave the list
                        ' unclosed or dangling.
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col192 & " as Type_TbPara) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        ' The right side of the join is a fresh copy of the base decrypting SELECT
                        ' from Tb20. It is written out again here because _StrSql was overwritten
                        ' a few steps above.
                        _ClsDataBase._StrSql += "( select " & _
                            ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                            " From Tb20"

                        ' The shared filters and the user test apply inside the derived table,
                        ' before the join. On the outer query they would filter out a listed type
                        ' with no stored row, since its Tb20 columns are NULL, and the list would
                        ' lose its NULL rows.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        ' The join is on type only; region and user narrowing has already happened
                        ' inside the subquery. If several stored rows share a type, for example
                        ' one per region, that type appears once for each matching row.
                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        ' Sorting by the literal type value gives an output order that does not
                        ' depend on how the literal rows are listed above.
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"

                        ' Both are reset because the condition is already inside the subquery. If
                        ' the flag stayed set, the tail would append ' Where ' and the same
                        ' condition after ORDER BY.
                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select

                    ' Same construction as the Form580 comparison with a list of three debt types.
                    ' Each listed type returns one row per matching stored row, or a single row
                    ' with NULL stored columns when none matches.
                    Case ClsParameter._Selection._BedehiKosor_CompareOption_CurrentUser_By_Admin

                        ' As in the Form580 comparison, the user test below joins the subquery's
                        ' Where only when a shared filter has already set the flag, because this
                        ' step does not set it.
                        If _FlagWhereExist = True Then _Condition += " and "

                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is not NULL "

                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "
                        ' The three literals are _BedehiKosor_NerkhMokarar, _BedehiKosor_Modat and
                        ' _BedehiKosor_NerkhGheirMokarar. All but the last end in ' union ', and
                        ' the last closes Tb_Tb20.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_Modat & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & " as Type_TbPara ) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        _ClsDataBase._StrSql += "( select " & _
                            ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                            " From Tb20"

                        ' The Where goes inside the derived table for the same reason as in the
                        ' Form580 comparison: a filter on the outer query would drop the NULL rows
                        ' of types that have no stored value.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"

                        ' Reset after the condition has been used inside the subquery, so the tail
                        ' adds no second Where after ORDER BY.
                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select

                    ' Same pattern with the 4 Calrorio types, so the result has up to 4 rows.
                    Case ClsParameter._Selection._Calrorio_CompareOption_CurrentUser_By_Admin

                        ' Starts the Calrorio comparison like the debt one. The decrypted user
                        ' column must not be NULL, and that test joins the subquery's Where only
                        ' when an earlier filter has set the flag.
                        If _FlagWhereExist = True Then _Condition += " and "

                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is not NULL "

                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "
                        ' The four literals are the Calrorio types. _Calrorio_CodeSayerForRegister
                        ' builds the same statement from its own copy of these four rows, so
                        ' editing this list leaves that one unchanged.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        _ClsDataBase._StrSql += "( select " & _
                            ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                            " From Tb20"

                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"

                        ' Cleared for the same reason as in the other comparisons: the condition
                        ' already sits inside the subquery, ahead of ORDER BY.
                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select

                    ' Narrows the search to the single type _Software_ID. The user id was already
                    ' cleared in the first Select Case, so setting it to 0 again here has no
                    ' further effect on the shared filter.
                    Case ClsParameter._Selection.Software

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' Here the helper is given the type value itself with the arguments True,
                        ' "string" and True, instead of a parameter alias, and no parameter is
                        ' pushed, so the value travels in the fragment text. If _Type_TbPara is
                        ' also set, both type tests must hold, so a different type gives no rows.
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._Type_Parameter._Software_ID, ClsGlobal._TypeItem._Select_Condition, True, "string", True)
                        Exit Select

                    ' Single-type narrowing for
                    ' _PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh, built the same way as
                    ' the Software case: the helper receives the type value, and no parameter is
                    ' pushed.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh, ClsGlobal._TypeItem._Select_Condition, True, "string", True)
                        Exit Select

                    ' Single-type narrowing for _PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht,
                    ' joined to any shared filters with ' and ' under the usual flag rule.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht, ClsGlobal._TypeItem._Select_Condition, True, "string", True)
                        Exit Select

                    ' Single-type narrowing for _HazineSafar_CodePardakht; like the other
                    ' single-type cases it sets the flag, so the tail writes the Where even when
                    ' no shared filter applied.
                    Case ClsParameter._Selection._HazineSafar_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._Type_Parameter._HazineSafar_CodePardakht, ClsGlobal._TypeItem._Select_Condition, True, "string", True)
                        Exit Select

                    ' Single-type narrowing for _BedehiKosor_CodePardakht. Only the member passed
                    ' to the helper differs from the three cases above, so a new single-type
                    ' selection follows the same four steps.
                    Case ClsParameter._Selection._BedehiKosor_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._Type_Parameter._BedehiKosor_CodePardakht, ClsGlobal._TypeItem._Select_Condition, True, "string", True)
                        Exit Select

                    ' Narrows to seven types with an IN over the decrypted Col106. Darsad has no
                    ' case in the first Select Case, so the user filter has already run with the
                    ' caller's id by the time this case sets it to 0.
                    Case ClsParameter._Selection.Darsad

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' The seven values are written into the text, not passed as parameters,
                        ' and their order inside IN does not matter. A new member goes before the
                        ' last one, since the last member carries the closing parenthesis.
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _Condition += ClsGlobal._Type_Parameter._colSHenoorMashmool & ","
                        _Condition += ClsGlobal._Type_Parameter._colShteb & ","
                        _Condition += ClsGlobal._Type_Parameter._colShemame & ","
                        _Condition += ClsGlobal._Type_Parameter._colSMamoor & ","
                        _Condition += ClsGlobal._Type_Parameter._colSHazineSafar & ","
                        _Condition += ClsGlobal._Type_Parameter._colSPadashTolid & ","
                        _Condition += ClsGlobal._Type_Parameter._colSMaliatBarandomadKol & ")"
                        Exit Select

                    ' Reads one user's rows together with the rows that belong to no user, limited
                    ' to a long fixed list of types. For example, with _Id_TbUser 12 it returns
                    ' rows whose user is 12 or NULL and whose type is listed; with 0, rows whose
                    ' user is 0 or NULL.
                    Case ClsParameter._Selection._ALL

                        ' Pushed here unconditionally, whatever the id, because the shared user
                        ' filter skips _ALL and the fragment below needs @Id_TbUser.
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        ' The user part is wrapped in parentheses because it contains OR. Without
                        ' them, AND would bind tighter than OR, and a row of this user would pass
                        ' whatever its type.
                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' Type list for _ALL. Several members appear more than once, such as
                        ' _Form580_Col118, _Form580_Col174 and the four Calrorio types; IN treats
                        ' a repeated value like a single one. The ' , ' spacing used for some
                        ' members makes no difference either.
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colLoginPassword & ","
                        _value_str += ClsGlobal._Type_Parameter._colLoginTimeout & ","
                        ' This member is read from ClsGlobal.Parameter rather than
                        ' ClsGlobal._Type_Parameter like its neighbours; its value is written into
                        ' the IN list in the same way.
                        _value_str += ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form & ","
                        _value_str += ClsGlobal._Type_Parameter._colShomareHesaabe & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamKhamood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamNagd & ","
                        _value_str += ClsGlobal._Type_Parameter._colEtebarat & ","
                        _value_str += ClsGlobal._Type_Parameter._colTahrokat & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._colTedadKarkonan & ","
                        _value_str += ClsGlobal._Type_Parameter._colMofasalZakhayer & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col25 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col30 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col31 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col32 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col33 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col34 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col35 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col28 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col57 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col140 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col130 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col135 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col136 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col137 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col138 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col207 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col236 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col29 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col58 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col61 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col62 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col69 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col143 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col144 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col145 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col146 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col63 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col64 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col65 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col66 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col76 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col165 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col93 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col92 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col84 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col68 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col190 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col67 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col75 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col77 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col119 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col191 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col199 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col154 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col155 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col156 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col157 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col159 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col158 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col160 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col161 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col120 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col82 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col71 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col72 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col73 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col74 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col78 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col80 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col85 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col167 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col168 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col169 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col187 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col188 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col189 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col192 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col193 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col194 & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_Modat & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col86 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col87 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col50 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col90 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col172 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col81 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col79 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col149 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col150 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col151 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col152 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col153 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col148 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col88 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col89 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col91 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col94 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col114 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col95 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col237 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col97 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col115 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col99 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col121 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col173 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col209 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col100 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col113 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col107 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col101 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col116 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col103 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col104 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col105 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col106 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col102 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col117 & ","
                        _value_str += ClsGlobal._Type_Parameter._colLettersZero & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col112 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col171 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col175 & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadHoze & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_Mablagh & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col176 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col111 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col122 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col128 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col129 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col123 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col124 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col125 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col126 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col127 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col162 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col163 & ","
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2131 & ","
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2141 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2151 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2161 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2231 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2241 & ","
                        _value_str += ClsGlobal._Type_Parameter._FormAzKarOftadegiCol2271 & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_Address & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_NameMediriat & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_NameSherkat & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_SherkatZaminKhamood & ","
                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col36 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadHoze & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_Mablagh & ","
                        ' The last member closes the IN list. The parenthesis after it is the only
                        ' one closed here, since the parentheses around the user test were closed
                        ' before ' and '.
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col130 & ")"

                        ' The whole clause is wrapped once more and joined to any shared filters
                        ' with ' and '. With a region of 3 the Where reads '<region> and ((<user>
                        ' or <user is NULL>) and <type in …>)'.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Options search for _MoafiatAzKosor_Col2131 and _MoafiatAzKosor_Col2141, with
                    ' the same user-or-NULL shape as _ALL. It pushes no @Id_TbUser of its own; in
                    ' this branch that name is in the lists only when the shared user filter,
                    ' which does run for this selection, added it for an id above 0.
                    Case ClsParameter._Selection._MoafiatAzKosor_Options

                        ' The helper builds the decrypted Col1179 test for the Id_TbUser alias,
                        ' and the literal part admits rows whose decrypted user is NULL; the
                        ' parentheses keep the OR apart from the type test that follows.
                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2131 & ","
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2141 & ")"

                        ' Appended with a leading ' and ' without reading or setting the flag, so
                        ' it relies on an earlier filter having set it. With a region set, the
                        ' Where reads '<region> and (…)'; with no earlier fragment the flag stays
                        ' false and the tail writes no Where.
                        _Condition = _Condition & " and (" & _value_str & ")"
                        Exit Select

                    ' Options search for the two _PadashPaianKhedmatVaZakhireMorkhasi types
                    ' _Col2151 and _Col2161. It has the same shape as the _MoafiatAzKosor_Options
                    ' case and the same reliance on the shared user filter for @Id_TbUser.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Options

                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2151 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2161 & ")"

                        ' Joined with the same unconditional ' and ', so this clause depends on an
                        ' earlier shared filter having set the flag.
                        _Condition = _Condition & " and (" & _value_str & ")"
                        Exit Select

                    ' Options search for _HazineSafar_Col2231 and _HazineSafar_Col2241, combining
                    ' the user-or-NULL test with a two-member IN.
                    Case ClsParameter._Selection._HazineSafar_Options

                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2231 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2241 & ")"

                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Options search for the single type _FormAzKarOftadegiCol2271. It keeps the
                    ' IN form with one member, so further types can be added as more members.
                    Case ClsParameter._Selection._FormAzKarOftadegiOptions

                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._FormAzKarOftadegiCol2271 & ")"

                        ' Same unconditional ' and ' join as the other option cases; with no
                        ' earlier fragment this clause is left out of the statement.
                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Narrows to the four _colDabirKhane_ types. The user id was already cleared
                    ' in the first Select Case, so the search spans all users.
                    Case ClsParameter._Selection.Dabirkhane

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_Address & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_NameMediriat & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_NameSherkat & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_SherkatZaminKhamood & ")"

                        Exit Select

                    ' Narrows to the ten types from _colPreFormatURL to _colVersionClient. The
                    ' user id was cleared before the shared filters, so there is no user test.
                    Case ClsParameter._Selection.All_Noskhe

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' Same IN pattern as Darsad and Dabirkhane: values spliced as text, the
                        ' closing parenthesis carried by the last member.
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _Condition += ClsGlobal._Type_Parameter._colPreFormatURL & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahname & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahnameChapi & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahnameKarbaran & ","
                        _Condition += ClsGlobal._Type_Parameter._colServer & ","
                        _Condition += ClsGlobal._Type_Parameter._colSoftVersion & ","
                        _Condition += ClsGlobal._Type_Parameter._colTarazname & ","
                        _Condition += ClsGlobal._Type_Parameter._colTarazNameShart & ","
                        _Condition += ClsGlobal._Type_Parameter._colUpdateMajazOnline & ","
                        _Condition += ClsGlobal._Type_Parameter._colVersionClient & ")"

                        Exit Select

                    ' Debt options search. Like _ALL and _Form580_Options it is excluded from the
                    ' shared user filter, so it pushes @Id_TbUser here unconditionally before
                    ' building its user-or-NULL test.
                    Case ClsParameter._Selection._BedehiKosor_Options

                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        Dim _id_tbUser_or_empty As String = "(" &
                         ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                         " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                         "',Col1179)) is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' 18 members here; the plain branch's list for the same selection has 17
                        ' and does not include _Form580_Col139.
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col36 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ")"

                        ' Unlike the four option cases above, this one follows the flag rule and
                        ' sets the flag, so it works even when no shared filter applied.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Narrows to nine types: _Form580_Col130 to _Col134 and the four Calrorio
                    ' types. It has no user-or-NULL clause of its own, so user filtering comes
                    ' only from the shared filter.
                    Case ClsParameter._Selection._Calrorio_Options

                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TedadHoze & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_Mablagh & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col130 & ")"

                        Exit Select

                    ' Same statement shape as the Calrorio comparison: up to 4 rows, one per Calrorio
                    ' type, with the condition inside the subquery.
                    Case ClsParameter._Selection._Calrorio_CodeSayerForRegister

                        ' The user test is added without setting the flag, so it reaches the
                        ' subquery only when a shared filter has set the flag, exactly as in the
                        ' Calrorio comparison.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _Condition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179)) is not NULL "

                        ' The base statement is replaced by the four-row Calrorio list left-joined
                        ' to a fresh decrypting SELECT, with the usual columns taken from the
                        ' derived table and the type from the literal list.
                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        _ClsDataBase._StrSql += "( select " & _
                        ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                        " From Tb20"

                        ' The condition, the user test included when the flag allows, is applied
                        ' inside the derived table so that missing types still come back as NULL
                        ' rows.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"

                        _Condition = String.Empty
                        _FlagWhereExist = False
                        Exit Select

                    ' Form580 options search. It is excluded from the shared user filter, so it
                    ' pushes @Id_TbUser itself and then limits rows to this user or to no user.
                    Case ClsParameter._Selection._Form580_Options

                        ' Pushed before the fragment is built, in the same place as for _ALL and
                        ' _BedehiKosor_Options, so exactly one @Id_TbUser entry exists for this
                        ' selection.
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        Dim _id_tbUser_or_empty As String = "(" &
                            ClsGlobal._GetString_DecryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False) &
                            " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys &
                            "',Col1179)) is NULL )"


                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' Long IN list of Form580 types plus the three debt types. Members such as
                        ' _Form580_Col118, _Col174, _Col70, _Col83 and _Col24 appear twice;
                        ' duplicates inside IN do not change the result.
                        _value_str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106)) in ( "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col25 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col28 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col140 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col29 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col58 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col61 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col62 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col69 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col143 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col144 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col145 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col146 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col63 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col64 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col65 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col66 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col76 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col165 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col93 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col92 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col84 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col68 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col190 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col67 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col75 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col77 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col119 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col191 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col199 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col154 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col155 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col156 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col157 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col159 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col158 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col160 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col161 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col120 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col82 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col71 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col72 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col73 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col74 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col78 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col80 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col85 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col167 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col168 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col169 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col187 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col188 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col189 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col192 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col193 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col194 & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_Modat & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col86 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col87 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col50 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col90 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col172 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col81 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col79 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col149 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col150 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col151 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col152 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col153 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col148 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col88 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col89 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col91 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col94 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col114 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col95 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col237 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col97 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col115 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col99 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col121 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col173 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col209 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col100 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col113 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col107 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col101 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col116 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col103 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col104 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col105 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col106 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col102 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col117 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col112 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col171 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col175 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col176 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col111 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col122 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col128 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col129 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col123 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col124 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col125 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col126 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col127 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col162 & ","
                        ' The last member closes the IN list; any member added must go before it
                        ' with a trailing comma.
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col163 & ")"

                        ' Follows the normal flag rule, so with no shared filters the Where
                        ' consists of this clause alone.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Returns only type and value. The literal list here also holds the debt and
                    ' Calrorio types, 117 entries in all, so the result has up to 117 rows with NULL
                    ' values for missing types.
                    Case ClsParameter._Selection._Form580_Options_Calculator

                        ' Replaces the statement with a two-column result, the literal type and
                        ' the stored value, ordered by type, so a caller can read values by type
                        ' and get NULL for types with nothing stored.
                        _ClsDataBase._StrSql = " Select Tab_parameter.Type_TbPara,"
                        _ClsDataBase._StrSql += "Tb20.Value_TbPara From "
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Form580_Col146 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col148 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col163 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col162 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col145 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col126 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col127 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col98 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col25 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col28 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col29 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col172 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col50 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col164 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col83 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col144 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col123 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col143 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col74 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col69 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col62 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col63 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col61 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col176 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col175 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col124 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col106 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col165 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col97 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col95 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col237 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col73 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col64 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col91 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col66 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col76 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col65 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col171 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col112 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col190 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col153 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col151 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col152 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col82 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col150 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col149 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col114 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col116 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col101 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col94 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col71 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col92 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col70 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col68 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col79 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col86 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col87 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col118 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col67 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col81 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col191 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col174 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col155 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col161 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col159 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col158 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col157 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col156 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col160 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col154 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col120 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col119 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col117 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col102 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col84 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col115 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col72 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col199 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col78 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col77 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col125 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col129 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col128 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col122 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col111 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col105 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col104 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col103 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col170 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col142 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col169 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col167 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col168 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col173 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col209 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col121 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col113 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col107 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col100 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col99 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col85 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col80 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col89 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col88 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col189 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col188 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col187 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col194 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col193 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col192 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_Modat & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        ' The last literal closes the list as Tab_parameter and starts the left
                        ' join; a type added after it would fall outside the list.
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) " & _
                                    " as Tab_parameter left outer join "
                        ' The right side is a fresh decrypting SELECT from Tb20, given the same
                        ' name Tb20 as the table so the ON clause and the column list can refer to
                        ' Tb20.Type_TbPara and Tb20.Value_TbPara.
                        _ClsDataBase._StrSql += " ( Select " & _
                            ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                            " From Tb20"
                        ' The condition goes inside the derived table, so shared filters such as
                        ' the user test narrow the stored rows without removing types from the
                        ' literal list. IIf evaluates both results, which is harmless since both
                        ' are strings.
                        _ClsDataBase._StrSql += IIf(_FlagWhereExist = True, " Where " & _Condition, String.Empty) & _
                                                    ") as " & "Tb20" & " on "
                        _ClsDataBase._StrSql += " Tab_parameter.Type_TbPara="
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tab_parameter.Type_TbPara asc"
                        _FlagWhereExist = False

                    ' Form580_Post, Load_Soft_Version_All_Region and Check_For_License have no
                    ' action in this branch, so they run the base decrypting statement with only
                    ' the shared filters and any row-id filter.
                    Case ClsParameter._Selection.Form580_Post

                    Case ClsParameter._Selection.Load_Soft_Version_All_Region

                    Case ClsParameter._Selection.Check_For_License

                End Select

            Else

                ' Plain-column dialect. The base statement takes the caption form of the column
                ' list from ClsParameter._GetSqlCommand and compares raw columns, so the
                ' conditions below are written directly, as in Col106=@Type_TbPara, and no
                ' passphrase appears in the text.
                _ClsDataBase._StrSql = " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb20"

                ' Clears the user id before the shared filters for five selections, two more than
                ' the decrypting branch: the two _PadashPaianKhedmatVaZakhireMorkhasi single-type
                ' selections also lose the user test here. Darsad again has an empty case and
                ' keeps its user id.
                Select Case ._Selection

                    Case ClsParameter._Selection.Software

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection.Darsad

                    Case ClsParameter._Selection.Dabirkhane

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection.All_Noskhe

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh

                        ._Id_TbUser = 0

                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht

                        ._Id_TbUser = 0

                End Select

                ' Same type rule as in the decrypting branch, 0 meaning no type filter. Here the
                ' test is the literal 'Col106=@Type_TbPara', and the value is bound through the
                ' parameter lists rather than spliced into the text.
                If ._Type_TbPara <> 0 Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += "Col106=@Type_TbPara"
                    _ClsDataBase._lstParameterName.Add("@Type_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Type_TbPara)
                End If

                ' Value filter with the same rule: a non-empty value, or an empty one marked _Yes,
                ' adds Col107=@Value_TbPara; '' with any other flag adds nothing.
                If ._Value_TbPara <> String.Empty Or ._Update_Value_TbPara = ClsGlobal._Updated._Yes Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += "Col107=@Value_TbPara"
                    _ClsDataBase._lstParameterName.Add("@Value_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Value_TbPara)
                End If

                ' Relation filter on Col2211 under the same rule as the value filter.
                If ._Relation_TbPara <> String.Empty Or ._Update_Relation_TbPara = ClsGlobal._Updated._Yes Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += "Col2211=@Relation_TbPara"
                    _ClsDataBase._lstParameterName.Add("@Relation_TbPara")
                    _ClsDataBase._lstParameterValue.Add(._Relation_TbPara)
                End If

                ' Region filter on Col453; 0 means every region.
                If ._Id_TbMantaghe <> 0 Then
                    If _FlagWhereExist = True Then _Condition += " and "
                    _FlagWhereExist = True
                    _Condition += "Col453=@Id_TbMantaghe"
                    _ClsDataBase._lstParameterName.Add("@Id_TbMantaghe")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbMantaghe)
                End If

                ' The same three selections skip the shared user filter here because they push
                ' @Id_TbUser themselves and test 'user or NULL'.
                If ._Selection <> ClsParameter._Selection._Form580_Options _
            And ._Selection <> ClsParameter._Selection._BedehiKosor_Options _
            And ._Selection <> ClsParameter._Selection._ALL Then


                    ' A positive id adds Col1179=@Id_TbUser; 0 and negative values other than
                    ' -1000 add no user test.
                    If ._Id_TbUser > 0 Then
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col1179=@Id_TbUser"
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                    ' -1000 selects the rows of the user found in Tb17, with no parameter pushed.
                    ElseIf ._Id_TbUser = -1000 Then
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' Plain form of the -1000 lookup: Col1179 must equal Tb17.Col86 of the row
                        ' whose Col87 is 'Admin' and whose Col844 is NULL, all compared as stored.
                        ' As in the other branch, '=' needs the subquery to return at most one
                        ' row.
                        _Condition += "Col1179=( Select Col86 From Tb17"
                        _Condition += " where Col87 ='Admin' "
                        _Condition += " and Col844 is null )"
                    End If

                End If

                ' Second pass in the plain dialect. It mirrors the decrypting cases, writing
                ' conditions on raw columns and using the caption column list in the subqueries,
                ' and adds a case for Load_Soft_Version_All_Region, which the decrypting branch
                ' leaves empty.
                Select Case ._Selection

                    ' Lists the software-version license type for every region, stored or not. The
                    ' grid holds one literal row per ClsGlobal._Manategh value, each with type
                    ' _LisansBehAfzar_Version, and the stored Tb20 rows are left-joined by region
                    ' and type. With regions 1, 2 and 3 and a stored row for region 2 only, three
                    ' rows return, two with NULL id, value and user.
                    Case ClsParameter._Selection.Load_Soft_Version_All_Region

                        Dim _value As String = String.Empty

                        ' The enum values are written as their underlying numbers when
                        ' concatenated with &, so each grid row carries a numeric region id.
                        For Each _itemManategh As ClsGlobal._Manategh In [Enum].GetValues(GetType(ClsGlobal._Manategh))

                            ' No ' union ' goes before the first row and one goes before every
                            ' later row; each region adds a single row here, so there is no inner
                            ' union as in ParameterLicenseKey.
                            _value += IIf(_value <> String.Empty, " union ", "")

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansBehAfzar_Version & " as Type_TbPara"

                        Next

                        ' The base caption SELECT becomes the derived table Tb20 and the grid
                        ' becomes Tab, with both sides of the ON clause qualified by these two
                        ' names.
                        _ClsDataBase._StrSql = "( " & _value & ") as Tab left outer join ( " & _ClsDataBase._StrSql

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += " Tab.Id_TbMantaghe"
                        _ClsDataBase._StrSql += "=Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += " and Tab.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb20.Type_TbPara"

                        ' Returns the grid's region and type plus the id, value and user of the
                        ' matched stored row, all NULL when nothing is stored for that region.
                        Dim _value_2 As String = "Select tab.Id_TbMantaghe"
                        _value_2 += ", tab.Type_TbPara"
                        _value_2 += ",Tb20.Id_TbPara"
                        _value_2 += ",Tb20.Value_TbPara"
                        _value_2 += ",Tb20.Id_TbUser"

                        ' Puts the outer column list in front of '(grid) as Tab left outer join
                        ' (base) as Tb20 on …'; the shared filters stay in _Condition for the
                        ' tail.
                        _ClsDataBase._StrSql = _value_2 & " from " & _ClsDataBase._StrSql

                        If _FlagWhereExist = True Then _Condition += " and "

                        Exit Select

                    ' The same region-by-type grid with eleven license types per region. This list
                    ' lacks _LisansMaliat_Version and _LisansTarh_Version, which the decrypting
                    ' branch includes, so the grid size depends on the dialect: with three
                    ' regions, 33 rows here and 39 there.
                    Case ClsParameter._Selection.ParameterLicenseKey

                        Dim _value As String = String.Empty

                        ' One block per ClsGlobal._Manategh value, separated by the IIf below,
                        ' with ' union ' between the rows inside a block and none after the last
                        ' row.
                        For Each _itemManategh As ClsGlobal._Manategh In [Enum].GetValues(GetType(ClsGlobal._Manategh))

                            _value += IIf(_value <> String.Empty, " union ", "")

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTaimin_Tarikh & " as Type_TbPara"
                            _value += " union "

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTahnsel_Tarikh & " as Type_TbPara"
                            _value += " union "

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansBehAfzar_Tarikh & " as Type_TbPara"
                            _value += " union "

                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansBehAfzar_Version & " as Type_TbPara"

                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansMaliat_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansTarh_Tarikh & " as Type_TbPara"
                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansModiriat_Tarikh & " as Type_TbPara"

                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansHoghogh_Tarikh & " as Type_TbPara"

                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansHogogh_Tarikh & " as Type_TbPara"

                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansKarpardazi_Tarikh & " as Type_TbPara"

                            _value += " union "
                            _value += " Select " & _itemManategh & " as Id_TbMantaghe"
                            _value += " , " & ClsGlobal._Type_Parameter._LisansSepordan_Tarikh & " as Type_TbPara"

                        Next

                        ' The grid Tab is left-joined to the base caption SELECT by region and
                        ' type, so each pair is kept whether or not a row is stored for it.
                        _ClsDataBase._StrSql = "( " & _value & ") as Tab left outer join ( " & _ClsDataBase._StrSql

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += " Tab.Id_TbMantaghe"
                        _ClsDataBase._StrSql += "=Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += " and Tab.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb20.Type_TbPara"

                        ' Returns region and type from the grid and the id, value and user of the
                        ' stored row. The decrypting branch returns only Tb20.Type_TbPara in their
                        ' place, so callers that read columns by name get different shapes from
                        ' the two dialects.
                        Dim _value_2 As String = "Select tab.Id_TbMantaghe"
                        _value_2 += ", tab.Type_TbPara"
                        _value_2 += ",Tb20.Id_TbPara"
                        _value_2 += ",Tb20.Value_TbPara"
                        _value_2 += ",Tb20.Id_TbUser"

                        _ClsDataBase._StrSql = _value_2 & " from " & _ClsDataBase._StrSql

                        If _FlagWhereExist = True Then _Condition += " and "

                        Exit Select

                    ' Plain version of the Form580 comparison. Its literal list has 110 types; it
                    ' does not include _Form580_Col24, which the decrypting list has right after
                    ' _Form580_Col146.
                    Case ClsParameter._Selection._Form580_CompareOption_CurrentUser_By_Admin

                        If _FlagWhereExist = True Then _Condition += " and "

                        ' 'Col1179 is not NULL' is added without setting the flag, so it enters
                        ' the subquery only when a shared filter has already set it.
                        _Condition += "Col1179 is not NULL "

                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "

                        ' Literal type rows forming Tb_Tb20, one per listed type, each but the
                        ' last followed by ' union '; their order has no effect on the output,
                        ' which is sorted by type.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Form580_Col146 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col148 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col163 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col162 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col145 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col126 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col127 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col98 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col25 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col28 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col29 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col172 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col50 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col164 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col83 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col144 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col123 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col143 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col74 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col69 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col62 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col63 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col61 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col176 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col175 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col124 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col106 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col165 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col97 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col95 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col237 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col73 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col64 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col91 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col66 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col76 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col65 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col171 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col112 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col190 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col153 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col151 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col152 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col82 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col150 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col149 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col114 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col116 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col101 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col94 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col71 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col92 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col70 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col68 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col79 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col86 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col87 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col118 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col67 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col81 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col191 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col174 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col155 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col161 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col159 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col158 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col157 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col156 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col160 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col154 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col120 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col119 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col117 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col102 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col84 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col115 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col72 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col199 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col78 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col77 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col125 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col129 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col128 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col122 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col111 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col105 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col104 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col103 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col170 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col142 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col169 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col167 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col168 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col173 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col209 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col121 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col113 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col107 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col100 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col99 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col85 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col80 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col89 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col88 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col189 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col188 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col187 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col194 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col193 & " as Type_TbPara union "
                        ' This row closes the list as Tb_Tb20, so any new type row must be placed
                        ' before it.
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col192 & " as Type_TbPara) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        ' A fresh caption SELECT from Tb20 is the right side of the join, since
                        ' _StrSql was overwritten when this statement began.
                        _ClsDataBase._StrSql += "( select " & _
                        ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                        " From Tb20"

                        ' The Where goes inside the derived table, so types with no stored row
                        ' still come back with NULL stored columns.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"


                        ' Cleared because the condition has already been used inside the subquery,
                        ' so the tail adds nothing after ORDER BY.
                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select


                    ' Plain version of the debt comparison over the three _BedehiKosor_ types,
                    ' with the same left join and the same ordering by type.
                    Case ClsParameter._Selection._BedehiKosor_CompareOption_CurrentUser_By_Admin

                        If _FlagWhereExist = True Then _Condition += " and "

                        ' Added without setting the flag, so the user test applies only when an
                        ' earlier filter has set it.
                        _Condition += "Col1179 is not NULL "

                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "

                        ' Three literal rows; the last closes Tb_Tb20.
                        _ClsDataBase._StrSql += "(  select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_Modat & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & " as Type_TbPara) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        _ClsDataBase._StrSql += "( select " & _
                        ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                        " From Tb20"

                        ' Conditions apply inside the derived table, before the join, so missing
                        ' types survive as NULL rows.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"


                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select

                    ' Same pattern with the 4 Calrorio types, read from the plain columns.
                    Case ClsParameter._Selection._Calrorio_CompareOption_CurrentUser_By_Admin

                        ' The raw user column must not be NULL, and the test is used only when an
                        ' earlier filter set the flag.
                        If _FlagWhereExist = True Then _Condition += " and "

                        _Condition += "Col1179 is not NULL "

                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "

                        ' The four Calrorio types in the same order as in the decrypting branch
                        ' and in _Calrorio_CodeSayerForRegister.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        ' Fresh caption SELECT for the right side of the join, filtered by the
                        ' condition below when the flag is set.
                        _ClsDataBase._StrSql += "( select " & _
                        ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                        " From Tb20"

                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"


                        _FlagWhereExist = False
                        _Condition = String.Empty
                        Exit Select

                    ' Single-type narrowing to _Software_ID, with the user id cleared both before
                    ' the shared filters and here.
                    Case ClsParameter._Selection.Software

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' The value of _Software_ID is spliced into the text after ' = ' as
                        ' written, with no quotes added and no parameter pushed.
                        _Condition += "Col106" & " " & " = " & ClsGlobal._Type_Parameter._Software_ID
                        Exit Select

                    ' Single-type narrowing for
                    ' _PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh. In this branch the user
                    ' id was already cleared before the shared filters, so no user test applies.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106" & " " & " = " & ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh
                        Exit Select

                    ' Single-type narrowing for _PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht,
                    ' also freed from the user test by the first Select Case of this branch.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106" & " " & " = " & ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht
                        Exit Select

                    ' Single-type narrowing for _HazineSafar_CodePardakht. This selection is not
                    ' in the first Select Case, so a positive user id already added the user test
                    ' before the id is set to 0 here.
                    Case ClsParameter._Selection._HazineSafar_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106" & " " & " = " & ClsGlobal._Type_Parameter._HazineSafar_CodePardakht
                        Exit Select

                    ' Single-type narrowing for _BedehiKosor_CodePardakht, built like
                    ' _HazineSafar_CodePardakht, including when the user id is cleared.
                    Case ClsParameter._Selection._BedehiKosor_CodePardakht

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106" & " " & " = " & ClsGlobal._Type_Parameter._BedehiKosor_CodePardakht
                        Exit Select

                    ' Same seven types as in the decrypting branch. Neither branch clears the user
                    ' id for Darsad, so a positive _Id_TbUser limits the rows to that user here as
                    ' well.
                    Case ClsParameter._Selection.Darsad

                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' Values are spliced as text into 'Col106 in ( … )'; the last member
                        ' carries the closing parenthesis.
                        _Condition += "Col106 in ( "
                        _Condition += ClsGlobal._Type_Parameter._colSHenoorMashmool & ","
                        _Condition += ClsGlobal._Type_Parameter._colShteb & ","
                        _Condition += ClsGlobal._Type_Parameter._colShemame & ","
                        _Condition += ClsGlobal._Type_Parameter._colSMamoor & ","
                        _Condition += ClsGlobal._Type_Parameter._colSHazineSafar & ","
                        _Condition += ClsGlobal._Type_Parameter._colSPadashTolid & ","
                        _Condition += ClsGlobal._Type_Parameter._colSMaliatBarandomadKol & ")"
                        Exit Select

                    ' Plain version of _ALL: this user's rows plus rows with no user, over a long
                    ' type list.
                    Case ClsParameter._Selection._ALL

                        ' Pushed unconditionally because the shared user filter skips _ALL, giving
                        ' exactly one @Id_TbUser entry.
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        ' The parentheses keep the OR from binding with the type test, so only
                        ' rows of this user or of no user can pass.
                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' The type list differs slightly from the decrypting branch's list for
                        ' _ALL; it lists the Calrorio types once, and members such as
                        ' _Form580_Col83 and _Col164 still appear twice, which IN ignores.
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colLoginPassword & ","
                        _value_str += ClsGlobal._Type_Parameter._colLoginTimeout & ","
                        ' This member comes from ClsGlobal.Parameter, not
                        ' ClsGlobal._Type_Parameter, as in the decrypting list.
                        _value_str += ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form & ","
                        _value_str += ClsGlobal._Type_Parameter._colShomareHesaabe & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamKhamood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamNagd & ","
                        _value_str += ClsGlobal._Type_Parameter._colEtebarat & ","
                        _value_str += ClsGlobal._Type_Parameter._colTahrokat & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._colTedadKarkonan & ","
                        _value_str += ClsGlobal._Type_Parameter._colMofasalZakhayer & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col25 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col30 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col31 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col32 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col33 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col34 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col35 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col28 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col36 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col57 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col140 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col130 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col135 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col136 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col137 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col138 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col207 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col236 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col29 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col58 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col61 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col62 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col69 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col143 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col144 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col145 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col146 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col63 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col64 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col65 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col66 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col76 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col165 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col93 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col92 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col84 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col68 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col190 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col67 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col75 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col77 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col119 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col191 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col199 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col154 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col155 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col156 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col157 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col159 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col158 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col160 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col161 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col120 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col82 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col71 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col72 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col73 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col74 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col78 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col80 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col85 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col86 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col87 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col50 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col90 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col172 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col81 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col79 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col148 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col149 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col150 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col151 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col152 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col153 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col88 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col89 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col91 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col94 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col114 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col95 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col97 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col115 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col237 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col99 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col121 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col173 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col209 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col100 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col113 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col107 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col101 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col116 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col103 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col104 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col105 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col106 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col102 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col117 & ","
                        _value_str += ClsGlobal._Type_Parameter._colLettersZero & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col112 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col171 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col175 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col176 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col111 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col122 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col128 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col129 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col167 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col168 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col169 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col187 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col188 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col189 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col192 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col193 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col194 & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_Modat & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col123 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col124 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col125 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col126 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col127 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col162 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col163 & ","

                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2131 & ","
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2141 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2151 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2161 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2231 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2241 & ","
                        _value_str += ClsGlobal._Type_Parameter._FormAzKarOftadegiCol2271 & ","

                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_Address & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_NameMediriat & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_NameSherkat & ","
                        _value_str += ClsGlobal._Type_Parameter._colDabirKhane_SherkatZaminKhamood & ","

                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col36 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadHoze & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & ","
                        _value_str += ClsGlobal._Type_Parameter._Calrorio_Mablagh & ","
                        ' The last member closes the IN list.
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col130 & ")"

                        ' Follows the normal flag rule, so the clause stands alone or is joined
                        ' after the shared filters.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Plain options search for the two _PadashPaianKhedmatVaZakhireMorkhasi types.
                    Case ClsParameter._Selection._PadashPaianKhedmatVaZakhireMorkhasi_Options

                        ' The shared filter already pushed @Id_TbUser for ids above 0, so this
                        ' pushes it only for zero or negative ids, leaving exactly one entry
                        ' either way. With id 7, the shared test Col1179=@Id_TbUser also applies,
                        ' so rows with a NULL user are excluded; with id 0, the OR admits rows
                        ' with user 0 or NULL.
                        If ._Id_TbUser <= 0 Then
                            _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                            _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                        End If

                        ' Raw-column form of the user-or-NULL test, reusing @Id_TbUser from
                        ' whichever step pushed it.
                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2151 & ","
                        _value_str += ClsGlobal._Type_Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Col2161 & ")"

                        ' Joined with an unconditional ' and ' and without setting the flag, so
                        ' the clause is used only when an earlier filter has set it.
                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Plain options search for _HazineSafar_Col2231 and _HazineSafar_Col2241, with
                    ' the same conditional push of @Id_TbUser.
                    Case ClsParameter._Selection._HazineSafar_Options

                        ' Pushes @Id_TbUser only when the shared filter did not, so the lists hold
                        ' it once.
                        If ._Id_TbUser <= 0 Then
                            _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                            _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                        End If

                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2231 & ","
                        _value_str += ClsGlobal._Type_Parameter._HazineSafar_Col2241 & ")"

                        ' Same reliance on an earlier filter having set the flag as the other
                        ' option cases.
                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Plain options search for the two _MoafiatAzKosor_ types, built exactly like
                    ' the two cases above.
                    Case ClsParameter._Selection._MoafiatAzKosor_Options

                        ' Conditional push, complementing the shared user filter, which pushes the
                        ' id only when it is above 0.
                        If ._Id_TbUser <= 0 Then
                            _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                            _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                        End If

                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2131 & ","
                        _value_str += ClsGlobal._Type_Parameter._MoafiatAzKosor_Col2141 & ")"

                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Plain options search for the single type _FormAzKarOftadegiCol2271.
                    Case ClsParameter._Selection._FormAzKarOftadegiOptions

                        If ._Id_TbUser <= 0 Then
                            _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                            _ClsDataBase._lstParameterValue.Add(._Id_TbUser)
                        End If

                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        _value_str += "Col106 in ( "
                        ' The list holds one member but keeps the IN form, so more types can be
                        ' added as members.
                        _value_str += ClsGlobal._Type_Parameter._FormAzKarOftadegiCol2271 & ")"

                        _Condition = _Condition & " and (" & _value_str & ")"

                        Exit Select

                    ' Narrows to the four _colDabirKhane_ types; the user id was already cleared
                    ' before the shared filters.
                    Case ClsParameter._Selection.Dabirkhane

                        ._Id_TbUser = 0
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106 in ( "
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_Address & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_NameMediriat & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_NameSherkat & ","
                        _Condition += ClsGlobal._Type_Parameter._colDabirKhane_SherkatZaminKhamood & ")"
                        Exit Select

                    ' Narrows to the same ten version and guide types as in the decrypting branch.
                    Case ClsParameter._Selection.All_Noskhe

                        ' No user id is cleared in this case, but the first Select Case already
                        ' cleared it for All_Noskhe, so no user test applies.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "Col106 in ( "
                        _Condition += ClsGlobal._Type_Parameter._colPreFormatURL & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahname & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahnameChapi & ","
                        _Condition += ClsGlobal._Type_Parameter._colRahnameKarbaran & ","
                        _Condition += ClsGlobal._Type_Parameter._colServer & ","
                        _Condition += ClsGlobal._Type_Parameter._colSoftVersion & ","
                        _Condition += ClsGlobal._Type_Parameter._colTarazname & ","
                        _Condition += ClsGlobal._Type_Parameter._colTarazNameShart & ","
                        _Condition += ClsGlobal._Type_Parameter._colUpdateMajazOnline & ","
                        _Condition += ClsGlobal._Type_Parameter._colVersionClient & ")"

                        Exit Select

                    ' Plain debt options search, excluded from the shared user filter, so
                    ' @Id_TbUser is pushed here unconditionally.
                    Case ClsParameter._Selection._BedehiKosor_Options

                        ' Exactly one @Id_TbUser entry results, since the shared filter skipped
                        ' this selection.
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' 17 members; the decrypting branch's list also has _Form580_Col139.
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._colLoginName & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMashood & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamMokatea & ","
                        _value_str += ClsGlobal._Type_Parameter._colAghlamHazine & ","
                        _value_str += ClsGlobal._Type_Parameter._colTarazNamehOmoomi & ","
                        _value_str += ClsGlobal._Type_Parameter._colScheduleDarayiha & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col36 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col47 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col96 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col48 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col147 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col59 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col54 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col55 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col56 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col53 & ")"

                        ' Follows the flag rule and sets the flag, so it works even without shared
                        ' filters.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Nine types, _Form580_Col130 to _Col134 and the four Calrorio types, in a
                    ' different order from the decrypting list, which inside IN changes nothing.
                    Case ClsParameter._Selection._Calrorio_Options

                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        ' Raw Col106 compared to spliced literal values; no parameter is pushed.
                        _Condition += "Col106 in ( "
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col130 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col131 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col132 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col133 & ","
                        _Condition += ClsGlobal._Type_Parameter._Form580_Col134 & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TedadHoze & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & ","
                        _Condition += ClsGlobal._Type_Parameter._Calrorio_Mablagh & ")"
                        Exit Select

                    ' Same statement shape as the Calrorio comparison. The condition goes inside the
                    ' subquery and is cleared afterwards, so the tail of the method adds nothing
                    ' after ORDER BY.
                    Case ClsParameter._Selection._Calrorio_CodeSayerForRegister

                        ' Added without setting the flag, so the user test reaches the subquery
                        ' only after an earlier filter has set it.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _Condition += "Col1179 is not NULL "

                        ' Replaces the base statement with the four Calrorio literal types
                        ' left-joined to stored rows, returning id, region, user, type and value.
                        _ClsDataBase._StrSql = " Select Tb20.Id_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbMantaghe"
                        _ClsDataBase._StrSql += ",Tb20.Id_TbUser"
                        _ClsDataBase._StrSql += ",Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += ",Tb20.Value_TbPara"
                        _ClsDataBase._StrSql += " From  "

                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) as Tb_Tb20"
                        _ClsDataBase._StrSql += " left outer join "
                        ' Fresh caption SELECT from Tb20, named Tb20 so the column list and ON
                        ' clause can refer to it.
                        _ClsDataBase._StrSql += "( select " & _
                        ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                        " From Tb20"

                        ' The condition is applied inside the derived table, ahead of the join and
                        ' ORDER BY.
                        If _FlagWhereExist = True Then
                            _ClsDataBase._StrSql += " Where " & _Condition
                        End If

                        _ClsDataBase._StrSql += ") as Tb20 on "
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += "=Tb_Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tb_Tb20.Type_TbPara"

                        _Condition = String.Empty
                        _FlagWhereExist = False

                        Exit Select

                    ' Plain Form580 options search: this user's rows plus rows with no user, over
                    ' a long type list.
                    Case ClsParameter._Selection._Form580_Options

                        ' Pushed unconditionally because the shared user filter skips this
                        ' selection.
                        _ClsDataBase._lstParameterName.Add("@Id_TbUser")
                        _ClsDataBase._lstParameterValue.Add(._Id_TbUser)

                        ' Parentheses keep the OR from binding with the type list that follows.
                        Dim _id_tbUser_or_empty As String = "(Col1179=@Id_TbUser or Col1179 is NULL )"

                        Dim _value_str As String = _id_tbUser_or_empty
                        _value_str += " and "
                        ' 127 members, some repeated, such as _Form580_Col83, _Col164, _Col70 and
                        ' _Col98; duplicates inside IN do not affect the result.
                        _value_str += "Col106 in ( "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col24 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col25 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col28 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col197 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col139 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col140 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col29 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col58 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col61 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col62 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col69 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col143 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col144 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col145 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col146 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col63 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col64 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col65 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col66 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col76 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col165 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col93 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col92 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col84 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col68 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col118 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col190 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col67 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col75 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col77 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col174 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col119 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col191 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col199 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col154 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col155 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col156 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col157 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col159 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col158 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col160 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col161 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col120 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col82 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col71 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col72 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col73 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col74 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col70 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col78 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col80 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col85 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col86 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col87 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col50 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col83 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col164 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col90 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col172 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col81 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col79 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col148 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col149 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col150 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col151 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col152 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col153 & " , "
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col88 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col89 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col91 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col94 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col114 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col95 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col237 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col97 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col115 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col98 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col108 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col99 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col121 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col173 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col209 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col100 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col113 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col107 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col101 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col116 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col103 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col104 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col105 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col106 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col102 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col117 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col112 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col171 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col175 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col176 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col142 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col170 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col111 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col122 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col128 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col129 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col167 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col168 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col169 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col187 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col188 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col189 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col192 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col193 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col194 & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_Modat & ","
                        _value_str += ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col123 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col124 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col125 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col126 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col127 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col162 & ","
                        _value_str += ClsGlobal._Type_Parameter._Form580_Col163 & ")"

                        ' Normal flag rule: joined after any shared filters and marks that a Where
                        ' is due.
                        If _FlagWhereExist = True Then _Condition += " and "
                        _FlagWhereExist = True
                        _Condition += "(" & _value_str & ")"

                        Exit Select

                    ' Plain calculator statement: literal type and stored value, ordered by type,
                    ' with NULL values for types nothing is stored for.
                    Case ClsParameter._Selection._Form580_Options_Calculator

                        ' Only two columns come back, so a caller reading this result cannot see
                        ' id, region or user.
                        _ClsDataBase._StrSql = " Select Tab_parameter.Type_TbPara,"
                        _ClsDataBase._StrSql += "Tb20.Value_TbPara From "
                        ' This list holds 118 types: the 110 of the plain Form580 comparison plus
                        ' _Form580_Col24, the three debt types and the four Calrorio types.
                        _ClsDataBase._StrSql += "( select " & ClsGlobal._Type_Parameter._Form580_Col146 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col24 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col148 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col163 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col162 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col145 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col126 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col127 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col98 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col25 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col28 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col29 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col172 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col50 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col164 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col83 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col144 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col123 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col143 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col74 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col69 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col62 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col63 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col61 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col176 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col175 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col124 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col106 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col165 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col97 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col95 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col237 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col73 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col64 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col91 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col66 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col76 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col65 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col171 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col112 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col190 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col153 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col151 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col152 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col82 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col150 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col149 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col114 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col116 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col101 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col94 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col71 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col92 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col70 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col68 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col79 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col86 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col87 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col118 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col67 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col81 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col191 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col174 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col155 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col161 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col159 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col158 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col157 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col156 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col160 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col154 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col120 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col119 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col117 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col102 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col84 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col115 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col72 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col199 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col78 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col77 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col125 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col129 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col128 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col122 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col111 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col105 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col104 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col103 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col170 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col142 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col169 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col167 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col168 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col173 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col209 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col121 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col113 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col107 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col100 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col99 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col85 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col80 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col89 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col88 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col189 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col188 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col187 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col194 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col193 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Form580_Col192 & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_Modat & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._BedehiKosor_NerkhGheirMokarar & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TarikhShorou & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadHoze & " as Type_TbPara union "
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_TedadOsstan & " as Type_TbPara union "
                        ' The last literal closes the list as Tab_parameter and begins the left
                        ' join.
                        _ClsDataBase._StrSql += " select " & ClsGlobal._Type_Parameter._Calrorio_Mablagh & " as Type_TbPara ) " & _
                                    " as Tab_parameter left outer join "
                        ' Fresh caption SELECT from Tb20 as the right side of the join.
                        _ClsDataBase._StrSql += " ( Select " & _
                            ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                            " From Tb20"
                        ' The condition goes inside the derived table when the flag is set; IIf
                        ' builds both strings, which is harmless.
                        _ClsDataBase._StrSql += IIf(_FlagWhereExist = True, " Where " & _Condition, String.Empty) & _
                                                    ") as " & "Tb20" & " on "
                        _ClsDataBase._StrSql += " Tab_parameter.Type_TbPara="
                        _ClsDataBase._StrSql += "Tb20.Type_TbPara"
                        _ClsDataBase._StrSql += " order by Tab_parameter.Type_TbPara asc"
                        ' Only the flag is cleared; _Condition keeps its text.
                        _FlagWhereExist = False

                End Select

            End If
        End With

        ' This filter is added after every selection-specific step in both branches, and it
        ' compares Col108 as stored, without decryption. The comparison, calculator and
        ' Calrorio_CodeSayerForRegister selections end their statement with ORDER BY and then reset
        ' the flag. For them, a nonzero _Id_TbPara would put a Where after ORDER BY, so they need
        ' _Id_TbPara left at 0.
        If _info._Id_TbPara <> 0 Then
            ' Same join rule as the shared filters: ' and ' only when something is already in
            ' _Condition.
            If _FlagWhereExist = True Then _Condition += " and "
            _FlagWhereExist = True
            _Condition += "Col108=@Id_TbPara"
            ' The row-id parameter is pushed last, after any from the shared filters and the
            ' selection cases, keeping the name and value lists aligned.
            _ClsDataBase._lstParameterName.Add("@Id_TbPara")
            _ClsDataBase._lstParameterValue.Add(_info._Id_TbPara)
        End If

        ' For ordinary selections this is where the shared filters and the selection's fragment
        ' finally enter the statement.
        If _FlagWhereExist Then
            ' The Where is appended at the very end of _StrSql. For ordinary selections it follows
            ' 'From Tb20' directly; for ParameterLicenseKey and Load_Soft_Version_All_Region it
            ' follows the ON clause of the join and so filters the joined rows.
            _ClsDataBase._StrSql += " Where " + _Condition
        End If

        ' _ReadData receives a new ClsParameter, the database type and path the caller passed,
        ' unchanged, and False, and its result is returned as is. This method has no Try block, so
        ' any exception from it reaches the caller.
        Return _ClsDataBase._ReadData(New ClsParameter, _Var_TypeDataBase, _Var_Path, False)

    End Function


End Class
