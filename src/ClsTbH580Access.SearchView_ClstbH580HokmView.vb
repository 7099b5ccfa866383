' Builds one parameterized SQL Server query that searches Tb69 rows, joins each one to its Tb22
' person row and to hokm data, runs it through ClsDataBase._ReadData and returns the rows as a
' ClstbH580HokmView. The global input mode picks the query shape. In pay-code mode the hokm data
' is a left-joined view built from Tb85 and one Tb05 subquery per named pay-code position.
' Otherwise it is an inner join on a filtered Tb21 subquery, and the result is sorted by Dtstart.
' Within each shape, the database type decides whether the select lists and conditions decrypt the
' columns with DecryptByPassPhrase or read them as stored. The SQL text and the parameter name and
' value lists live on one ClsDataBase object, and a single scratch string collects each derived
' table's WHERE and is cleared before the next one starts.
Imports misarel.ClsDataGridView
Imports Janus.Windows.Ribbon.v4
Imports Janus.Windows.GridEX.v4
Imports Janus.Windows.GridEX.v4.EditControls
Partial Public Class ClsTbH580Access
#Region "Hokm DataGrid"
    ''' <summary>
    ''' This builds a single SQL statement from the filled-in fields of _info. Zero, empty text,
    ''' Nothing or -1 (for the _Calrorio codes) means "not filled in" and adds no condition. _lst limits
    ''' the search to these Tb69 ids, and _lst_Prs to these person ids. Nothing or an empty list
    ''' means no limit.
    ''' </summary>
    Public Function _SearchView(
                                        ByVal _info As ClstbH580HokmView.infoTable,
                                        Optional ByVal _lst As List(Of Long) = Nothing,
                                        Optional ByVal _lst_Prs As List(Of Long) = Nothing) As ClstbH580HokmView
        ' _Class carries the SQL text and the parameter name and value lists. Every name added
        ' must be matched by its value at the same position.
        Dim _Class As New ClsDataBase
        ' This holds the WHERE text for one derived table at a time and is emptied after each use.
        Dim _Condition As String = String.Empty
        ' The mode flag picks between two query shapes. In pay-code mode the hokm data comes from
        ' detail views built per pay-code position. Otherwise it comes from an inner join on Tb21
        ' that can be filtered on dozens of fields. Only the second shape is sorted by Dtstart.
        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
            ' Inside this With block each dotted name such as ._ID_TbH580 reads a field of _info.
            ' Pay-code mode uses only the record id, the person id, the header id and
            ' _Type_For_Form_Hokm, so the many other filters of _info have no effect in this
            ' shape.
            With _info
                ' Only these two database types run the DecryptByPassPhrase form. Any other type
                ' reads the columns as stored and compares them directly, so a new filter must be
                ' added to both branches in the same way.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ''''''''''''''''''' Select From Tb69''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql = " Select " & ClstbH580HokmView._GetSqlCommand(0) & " From ( "
                    ' The WHERE built next sits inside this derived table, so it can name the raw
                    ' Tb69 columns Col744 and Col746. Everything after the closing parenthesis
                    ' must use the names the select list gives those columns.
                    _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb69"
                    ' Only a non-zero id adds a condition. With no filter at all, the subquery has
                    ' no WHERE and reads every Tb69 row.
                    If ._ID_TbH580 <> 0 Then
                        ' Col744 is compared directly, while Col746 on the next filter goes
                        ' through the decrypt helper. The id 0 means "not filled in".
                        _Condition &= "Col744=@ID_TbH580"
                        _Class._lstParameterName.Add("@ID_TbH580")
                        ' The value is added right after its name, so both lists stay the same
                        ' length. If one Add were dropped, every later name would pair with the
                        ' wrong value.
                        _Class._lstParameterValue.Add(._ID_TbH580)
                    End If
                    ' A person id of 0 is read as "not filled in", so person 0 cannot be searched
                    ' for. Any other value limits Tb69 to that person.
                    If ._ID_TbPrs <> 0 Then
                        ' This joining rule keeps the text valid in every combination. With both
                        ' ids set, _Condition reads "Col744=@ID_TbH580 and " followed by the
                        ' helper's Col746 condition. With only the person id set, it starts
                        ' directly with the helper's text.
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The helper builds the condition for Col746 against @ID_TbPrs. The name
                        ' passed to it must equal the parameter added below, minus the "@".
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' In this branch @ID_TbPrs is added to the lists only here, yet the Tb22
                        ' subquery below uses it too. One entry serves every place the placeholder
                        ' appears in the command text.
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' A Nothing or empty list adds no condition. The Count test also stops an
                    ' empty "in ()", which SQL Server rejects.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        ' With no id filter before it, the list condition is the whole WHERE of
                        ' the Tb69 subquery and gets no leading " and ".
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The ids are written into the SQL as literals, first item then comma and
                        ' item. {5, 9, 12} gives "Col744 in (5,9,12)".
                        _Condition &= "Col744 in (" & _lst.Item(0)
                        ' The loop starts at 1 because item 0 was written without a comma. A
                        ' one-item list {7} skips the loop and gives "Col744 in (7)".
                        For i As Integer = 1 To _lst.Count - 1
                            ' Each item is a Long, so what is written is a number, not free text.
                            _Condition &= "," & _lst.Item(i)
                        Next
                        ' The list is closed after the loop, so the parenthesis is balanced
                        ' whether the loop ran or not.
                        _Condition &= ")"
                    End If
                    ' A Nothing or empty person list adds no condition here or in the Tb22
                    ' subquery below.
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        ' When the id list and the person list are both given, both conditions
                        ' must hold. A Tb69 row must then be in the id list and also belong to a
                        ' listed person.
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' Col746 is encrypted, so it is decrypted to text before the IN test. The
                        ' list holds numbers, so SQL Server converts the decrypted text to a
                        ' number for the comparison.
                        _Condition &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) in (" & _lst_Prs.Item(0)
                        ' As with the id list, the first person id is written before the loop and
                        ' each later one after a comma, so {3, 8} gives "in (3,8)".
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        ' A row for which DecryptByPassPhrase returns NULL makes the IN test
                        ' unknown, so SQL Server drops it. A decrypted text that is not a number
                        ' makes the conversion fail, and the query raises an error.
                        _Condition &= ")"
                    End If
                    ' The word " where " is written once, after all Tb69 pieces have been
                    ' collected. That is why each piece adds only " and " and never " where ".
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " & _Condition
                    ' _Condition is shared scratch space for every WHERE. It must be emptied after
                    ' each derived table, or its text would land in the next subquery.
                    _Condition = String.Empty
                    ' The derived table keeps the alias Tb69, so the outer ON clauses refer to the
                    ' column names produced by the select list, not to raw ColNNN names.
                    _Class._StrSql &= ") as Tb69"


                    ''''''''''''''''''' inner join Tb22''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql &= " inner join ("
                    ' An inner join drops Tb69 rows that have no Tb22 row passing the person
                    ' filters. A person with several matching Tb22 rows multiplies the Tb69 row.
                    _Class._StrSql &= " Select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                    ' This reuses @ID_TbPrs, which was added to the parameter lists under the same
                    ' test above. The Tb22 subquery adds no parameter of its own.
                    If ._ID_TbPrs <> 0 Then
                        ' Col170 is compared as stored, even though the Tb22 select list is built
                        ' in decrypt mode. _Condition was just cleared, so this piece needs no
                        ' leading " and ".
                        _Condition &= "Col170=@ID_TbPrs"
                    End If
                    ' The person list limits both sides of the join: Tb69 through Col746 and Tb22
                    ' through Col170. Each subquery therefore reads only the listed persons before
                    ' SQL Server matches them.
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col170 in (" & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    ' Tb22 gets a WHERE only when a person id or a person list was given.
                    ' Otherwise every Tb22 row is offered to the join.
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " & _Condition
                    ' This clears the Tb22 conditions before the hokm view builds its own.
                    _Condition = String.Empty
                    ' The ON clause needs both select lists to expose a column named ID_TbPrs.
                    _Class._StrSql &= ") as Tb22 on "
                    _Class._StrSql &= "Tb69.ID_TbPrs="
                    _Class._StrSql &= "Tb22.ID_TbPrs"

                    ''''''''''''''''''' Create _Temp_Tb85''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql = ClsTbDetailHokm580Access._Create_Temp_View_Hokm(_Class, _lst, "ID_TbH580", Nothing, "") & _Class._StrSql

                    ''''''''''''''''''' left outer join TbDetailHokm580_MatchBy_ClsHokmView''''''''''''''''''''''''''''''
                    Dim _strHokmView As String = " Select " & ClsTbDetailHokm580_MatchBy_ClsHokmView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
                    ' This derived table reads @Temp_Tb85, which exists only because of the text
                    ' prepended above. Moving or dropping that call leaves this FROM without a
                    ' source.
                    _strHokmView &= " From  @Temp_Tb85"
                    ' This compares against the type's default value, so a default
                    ' _Type_For_Form_Hokm means "not filled in" and adds no condition.
                    If ._Type_For_Form_Hokm <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The view filters Col2180 of @Temp_Tb85 through the decrypt helper. The
                        ' name passed here is the one the parameter list gets two steps below,
                        ' with "@" in front.
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2180", "Type_For_Form_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' The placeholder is specific to the header column Col2180 and is kept
                        ' apart from @Type_For_Form_Hokm, which the Tb21 filter uses.
                        _Class._lstParameterName.Add("@Type_For_Form_TbHeaderHokm580")
                        ' The Tb21 shape binds the same _Type_For_Form_Hokm value under
                        ' @Type_For_Form_Hokm, but the two shapes never run in the same call, so
                        ' the names cannot clash.
                        _Class._lstParameterValue.Add(._Type_For_Form_Hokm)
                    End If

                    ' When _Type_For_Form_Hokm is left at its default, the view has no WHERE and
                    ' every @Temp_Tb85 row can join.
                    If _Condition <> String.Empty Then _strHokmView &= " where " & _Condition
                    ' This clears the view condition so nothing carries over into the region text
                    ' below.
                    _Condition = String.Empty

                    ' A left outer join keeps every Tb69 row even when no header view row matches.
                    ' The header columns then come back empty.
                    _Class._StrSql &= " left outer join (" & _strHokmView & ") as TbDetailHokm580View on "
                    ' The view is matched on the Tb69 record id. A Tb69 row that matches several
                    ' view rows therefore appears once for each match.
                    _Class._StrSql &= "Tb69.ID_TbH580="
                    _Class._StrSql &= "TbDetailHokm580View.ID_TbH580"

                    ''''''''''''''''''' For Mantaghe''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Class._StrSql &= " And Tb85.Show >= 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then
                        ' For this region only view rows whose Show is above 1000 may attach to a
                        ' Tb69 row. A Show of exactly 1000 does not attach.
                        _Class._StrSql &= " And TbDetailHokm580View.Show > 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Class._StrSql &= " And TbDetailHokm580View.Show >= " & 1100
                        _Class._StrSql &= " And TbDetailHokm580View.Show <= " & 1199
                    Else
                        ' This text is appended to the ON clause of the left outer join above, not
                        ' to a WHERE. It decides which view rows attach to each Tb69 row, and Tb69
                        ' rows with no match still come back with empty view columns. The "1" is
                        ' text, not a number added to the region: a region value of 5 gives "Show
                        ' = 15", and 23 gives "Show = 123".
                        _Class._StrSql &= " And TbDetailHokm580View.Show = 1" & ClsGlobal._CurrentMantaghe
                    End If
                Else
                    ''''''''''''''''''' Select From Tb69''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql = " Select " & ClstbH580HokmView._GetSqlCommand(0) & " From ( "
                    ' This reads the columns as stored, so every filter in this branch compares
                    ' the raw column with its parameter.
                    _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb69"
                    If ._ID_TbH580 <> 0 Then
                        ' _Condition has not been written yet in this branch, so the first piece
                        ' goes in without " and ".
                        _Condition &= "Col744=@ID_TbH580"
                        _Class._lstParameterName.Add("@ID_TbH580")
                        _Class._lstParameterValue.Add(._ID_TbH580)
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' Col746 is matched directly here. The decrypt branch passes the same
                        ' column through the helper instead.
                        _Condition &= "Col746=@ID_TbPrs"
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If
                    ' AndAlso stops the Count call when the list is Nothing, so a missing list and
                    ' an empty list both add nothing.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col744 in (" & _lst.Item(0)
                        ' A list {5, 9, 12} yields "Col744 in (5,9,12)", the same text the decrypt
                        ' branch writes for Tb69.
                        For i As Integer = 1 To _lst.Count - 1
                            _Condition &= "," & _lst.Item(i)
                        Next
                        _Condition &= ")"
                    End If

                    ' No conversion is needed here, because Col746 is compared as stored against
                    ' the literal person ids.
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col746 in (" & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    ' As in the decrypt branch, with no filter there is no WHERE, and every Tb69
                    ' row goes on to the joins.
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " & _Condition
                    ' Clearing _Condition here lets the Tb22 subquery start its own condition from
                    ' empty.
                    _Condition = String.Empty
                    ' The alias Tb69 is what the ON clauses and the final hokm join of this branch
                    ' refer to.
                    _Class._StrSql &= ") as Tb69"


                    ''''''''''''''''''' inner join Tb22''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql &= " inner join ("
                    ' The Tb22 select list is requested in decrypt mode, with the same call as in
                    ' the other branch, while the Tb69 list above uses the caption form.
                    _Class._StrSql &= " Select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                    ' This reuses @ID_TbPrs, added under the same test in the Tb69 part.
                    If ._ID_TbPrs <> 0 Then
                        ' _Condition is empty after the Tb69 part, so this first Tb22 piece has no
                        ' " and ".
                        _Condition &= "Col170=@ID_TbPrs"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The ids are written as literals, so {3} gives "Col170 in (3)" and the
                        ' loop is skipped.
                        _Condition &= "Col170 in (" & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    ' Tb22 has a WHERE only if a person id or a person list was given.
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " & _Condition
                    _Condition = String.Empty
                    _Class._StrSql &= ") as Tb22 on "
                    ' Matching on ID_TbPrs makes each Tb69 row appear once per Tb22 row that has
                    ' the same person id.
                    _Class._StrSql &= "Tb69.ID_TbPrs="
                    _Class._StrSql &= "Tb22.ID_TbPrs"


                    ''''''''''''''''''' left outer join TbDetailHokm580_MatchBy_ClsHokmView''''''''''''''''''''''''''''''
                    Dim _strHokmView As String = String.Empty
                    ' _Cond is a second scratch string used only for the hokm view. The header and
                    ' per-position conditions therefore never mix with the outer _Condition.
                    Dim _Cond As String = String.Empty
                    ' This opens a parenthesised derived table over Tb85. The closing ") as Tb85"
                    ' comes after the filters, and the per-position joins hang off that alias.
                    _strHokmView &= " ( Select " & ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ' Tb85 is read through the caption select list. Its alias ID_TbHeaderHokm580
                    ' is what each per-position join below matches on.
                    _strHokmView &= " From Tb85"
                    ' A header id of 0 is read as "not filled in" and adds no condition to Tb85.
                    If ._Id_TbHokm <> 0 Then
                        ' With only the header id set, _Cond becomes "Col1454=@ID_TbHeaderHokm580"
                        ' and the Tb85 subquery ends with " where " followed by it.
                        _Cond &= "Col1454=@ID_TbHeaderHokm580"
                        ' The Tb85 filter binds the header id as @ID_TbHeaderHokm580. The
                        ' per-position joins instead write the same id into the text as a number.
                        _Class._lstParameterName.Add("@ID_TbHeaderHokm580")
                        _Class._lstParameterValue.Add(._Id_TbHokm)
                    End If
                    If ._ID_TbH580 <> 0 Then
                        ' This reuses @ID_TbH580, which was added to the parameter lists under the
                        ' same test in the Tb69 part, so no second entry is added.
                        _Cond &= Iif(_Cond <> String.Empty, " and ", "") & "Col1456" & "=@ID_TbH580"
                    End If
                    If ._ID_TbPrs <> 0 Then
                        ' This reuses @ID_TbPrs, which was added under the same test in the Tb69
                        ' part.
                        _Cond &= Iif(_Cond <> String.Empty, " and ", "") & "Col1455" & "=@ID_TbPrs"
                    End If
                    ' A default _Type_For_Form_Hokm adds nothing. Any other value limits Tb85 on
                    ' Col2180 and adds its own parameter.
                    If ._Type_For_Form_Hokm <> Nothing Then
                        _Cond &= Iif(_Cond <> String.Empty, " and ", "") & "Col2180" & "=@Type_For_Form_TbHeaderHokm580"
                        _Class._lstParameterName.Add("@Type_For_Form_TbHeaderHokm580")
                        _Class._lstParameterValue.Add(._Type_For_Form_Hokm)
                    End If
                    ' The Tb69 id list also limits Tb85 through Col1456, so headers that belong to
                    ' other Tb69 rows are not read.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        ' Iif adds " and " only when a header condition came before. With no
                        ' earlier filter, the list starts the WHERE.
                        _Cond &= Iif(_Cond <> String.Empty, " and ", "")
                        ' The table name Tb85 here refers to the real table inside the derived
                        ' table, not to the alias given after the closing parenthesis.
                        _Cond &= "Tb85.Col1456 in (" & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Cond &= "," & _lst.Item(i)
                        Next
                        _Cond &= ")"
                    End If
                    ' " where " is written only when at least one header filter was collected.
                    _strHokmView &= Iif(_Cond <> String.Empty, " where ", "") & _Cond
                    ' The alias Tb85 closes the header subquery, and every left outer join added
                    ' in the loop hangs off it.
                    _strHokmView &= ") as Tb85"

                    ' The loop builds each join's condition from an empty _Cond. Leftover header
                    ' filters would otherwise leak into the first join.
                    _Cond = String.Empty
                    'With left outer join(Ej Mobarez,Ta..) Codepardakht
                    For i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(Nothing) - 1
                        ' Positions run from 1 to one less than the count returned. A count of 5
                        ' gives positions 1 to 4, and a count of 1 or less gives no join at all.
                        Dim _Table_Name As String = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
                        ' The Fi name decides whether this position is joined at all, as the test
                        ' below shows.
                        Dim _Fi As String = ClsGlobal._GetNamesItem_For_Position(i, "Fi", False)
                        Dim _Score As String = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
                        ' A position whose Fi name comes back as Nothing gets no join at all.
                        If IsNothing(_Fi) = True Then

                        Else

                            ''Without Aloviot
                            _strHokmView &= " left outer join "

                            ' Each position gets its own derived table over Tb05. It is opened
                            ' here and closed later with the position's table name as its alias.
                            _strHokmView &= "( "
                            ' Every column is aliased with this position's own names, so joins for
                            ' different positions do not clash in the combined row.
                            _strHokmView &= " Select Col1497 as " & _Fi
                            ' Together with the Fi column just written, a Fi name F and a Score
                            ' name S give this position the columns F, S, F_Hokm and S_Hokm.
                            _strHokmView &= ",Col1499 as " & _Score
                            _strHokmView &= ",Col1498 as " & _Fi & "_Hokm"
                            _strHokmView &= ",Col1500 as " & _Score & "_Hokm"
                            ' The position number is part of the alias, so each join exposes its
                            ' own id column. Position 2 gives ID_TbDetailHokm580_2.
                            _strHokmView &= ",Col1502 as ID_TbDetailHokm580_" & i
                            ' Every position's derived table exposes the header id under the same
                            ' name, ID_TbHeaderHokm580, and its own ON clause uses that name.
                            _strHokmView &= ",Col1501 as ID_TbHeaderHokm580"
                            _strHokmView &= " From Tb05"
                            ' The header id is a number, so it is written into the text as digits.
                            ' A header id of 0 leaves Col1501 unfiltered in this position's
                            ' subquery.
                            If ._Id_TbHokm <> 0 Then
                                ' _Cond is always empty here, because it is cleared before the
                                ' loop and at the end of each pass, so the first part needs no "
                                ' and ". The header id is written as a literal number, so no
                                ' parameter is added for it.
                                _Cond &= "Col1501" & "=" & ._Id_TbHokm & ""
                            End If
                            If ._ID_TbPrs <> 0 Then
                                ' This reuses @ID_TbPrs, which was added to the parameter lists
                                ' under the same test when the Tb69 part was built. Both tests
                                ' must stay the same, or the placeholder has no value.
                                _Cond &= Iif(_Cond <> String.Empty, " and ", "") & "Col1505" & "=@ID_TbPrs"
                            End If
                            ' The pay-code condition for this position is always added, so each
                            ' per-position subquery always has a WHERE.
                            _Cond &= Iif(_Cond <> String.Empty, " and ", "") & ClsGlobal._GetCondition_ValueCodePardakht_For_Position(i, "Col1504", "Col1496", False, False, False)
                            _strHokmView &= Iif(_Cond <> String.Empty, " where ", "") & _Cond
                            ' A left outer join keeps Tb85 rows that have no detail row for this
                            ' position; their columns for that position come back empty.
                            _strHokmView &= ") as " & _Table_Name & " on "
                            ' The position's table name is used as the alias on the left side of
                            ' "=", so it has to be a valid SQL alias.
                            _strHokmView &= _Table_Name & ".ID_TbHeaderHokm580="
                            _strHokmView &= "Tb85.ID_TbHeaderHokm580"
                            ' This clears the condition so the next position starts from empty.
                            _Cond = String.Empty

                        End If
                    Next
                    ' The outer SELECT is put in front only now, after the Tb85 subquery and every
                    ' per-position join have been appended. The final shape is "Select ... from (
                    ' Select ... From Tb85 ... ) as Tb85 left outer join (...) as X on ...".
                    _strHokmView = " Select " & ClsTbDetailHokm580_MatchBy_ClsHokmView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) & " from " & _strHokmView
                    ' A left outer join keeps Tb69 rows that have no hokm view row.
                    _Class._StrSql &= " left outer join (" & _strHokmView & ") as TbDetailHokm580View on "
                    _Class._StrSql &= "Tb69.Col744="
                    _Class._StrSql &= "TbDetailHokm580View.ID_TbH580"

                    ''''''''''''''''''' For Mantaghe''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Class._StrSql &= " And Tb85.Show >= 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then
                        ' As in the other pay-code branch, Show must be above 1000 for a view row
                        ' to attach in this region. The test belongs to the ON clause, not to a
                        ' filter on the result.
                        _Class._StrSql &= " And TbDetailHokm580View.Show > 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Class._StrSql &= " And TbDetailHokm580View.Show >= " & 1100
                        _Class._StrSql &= " And TbDetailHokm580View.Show <= " & 1199
                    Else
                        ' As in the other branch, this goes into the ON clause of the left outer
                        ' join. Region value 5 gives "Show = 15", not 1005.
                        _Class._StrSql &= " And TbDetailHokm580View.Show = 1" & ClsGlobal._CurrentMantaghe
                    End If
                End If
            End With
        Else
            ' Here every filter of _info can take part. Each field whose value differs from its
            ' "not filled in" value adds one condition to the matching derived table and one named
            ' parameter.
            With _info


                ' Both database branches share this outer SELECT. Each branch only appends the
                ' inner derived tables and their joins.
                _Class._StrSql = " Select " & ClstbH580HokmView._GetSqlCommand(0) & " From  ( "

                '''''''''''''''''''  ClstbH580_Select_By_DecryptByPassPhrase''''''''''''
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' The Tb69 select list is the decrypt form, while the WHERE conditions below
                    ' still name the raw ColNNN columns of Tb69.
                    _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb69"

                    ' _Condition is empty on entry to this block, so the first filter needs no "
                    ' and ". Each later one adds " and " only when text is already there. A new
                    ' filter must keep that pattern.
                    If ._Adress <> "" Then
                        ' The helper gets the placeholder name Address without "@", and the name
                        ' added next carries the "@". The two must differ only by that sign.
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col776", "Address", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Address")
                        ' The field is spelled _Adress, but its value is bound under @Address.
                        ' Only the helper argument and the list entry have to agree.
                        _Class._lstParameterValue.Add(._Adress)
                    End If
                    ' Text filters are skipped only on an empty string. A value made only of
                    ' spaces is not empty and is searched for as it is.
                    If ._Calculated_Parameter_TbH580 <> "" Then
                        ' If _Adress and this field are both set, _Condition holds the Col776
                        ' condition, then " and ", then the Col936 condition. If only this field
                        ' is set, its condition starts the text.
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col936", "Calculated_Parameter_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Calculated_Parameter_TbH580")
                        _Class._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                    End If
                    ' Each text filter follows the same three steps: join with " and " if needed,
                    ' add the helper's condition, then add the name and the value in that order.
                    If ._Current_Parameter_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col937", "Current_Parameter_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Current_Parameter_TbH580")
                        _Class._lstParameterValue.Add(._Current_Parameter_TbH580)
                    End If
                    If ._Bimeh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col767", "Bimeh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Bimeh")
                        _Class._lstParameterValue.Add(._Bimeh)
                    End If
                    ' A region id of 0 means "not filled in". Any other id limits Tb69 by Col795.
                    If ._ID_Mantaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col795", "ID_Mantaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ID_Mantaghe")
                        _Class._lstParameterValue.Add(._ID_Mantaghe)
                    End If
                    ' Numeric filters treat 0 as "not filled in". A search for ChildNo 0 therefore
                    ' returns every row, not only rows whose ChildNo is 0.
                    If ._ChildNo <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col967", "ChildNo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ChildNo")
                        _Class._lstParameterValue.Add(._ChildNo)
                    End If
                    If ._ID_Mantaghe_Sodor <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2157", "ID_Mantaghe_Sodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ID_Mantaghe_Sodor")
                        _Class._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                    End If
                    If ._CMeli <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col751", "CMeli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CMeli")
                        _Class._lstParameterValue.Add(._CMeli)
                    End If
                    If ._Cshobe <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col775", "Cshobe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Cshobe")
                        _Class._lstParameterValue.Add(._Cshobe)
                    End If
                    ' Date filters are text in _info and go to the helper like any other text. No
                    ' date parsing happens here.
                    If ._DtBargharari <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col770", "DtBargharari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@DtBargharari")
                        _Class._lstParameterValue.Add(._DtBargharari)
                    End If
                    If ._dtEjra <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col769", "dtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@dtEjra")
                        _Class._lstParameterValue.Add(._dtEjra)
                    End If
                    If ._DtBorn <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col754", "DtBorn", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@DtBorn")
                        _Class._lstParameterValue.Add(._DtBorn)
                    End If
                    If ._dtEstekhdam <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col762", "dtEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@dtEstekhdam")
                        _Class._lstParameterValue.Add(._dtEstekhdam)
                    End If
                    If ._DtMadrak <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col758", "DtMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@DtMadrak")
                        _Class._lstParameterValue.Add(._DtMadrak)
                    End If
                    If ._TypeSandoughBazneshastegi <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col761", "TypeSandoughBazneshastegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                        _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                    End If
                    If ._Family <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col749", "Family", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Family")
                        ' Only this value and Name go through ClsGlobal._FixFarsi before binding.
                        ' The other text filters are bound as entered.
                        _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                    End If
                    ' _Isar follows the numeric rule: 0 adds nothing, and any other value adds the
                    ' Col760 condition.
                    If ._Isar <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col760", "Isar", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Isar")
                        _Class._lstParameterValue.Add(._Isar)
                    End If

                    If ._Rank <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1044", "Rank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Rank")
                        _Class._lstParameterValue.Add(._Rank)
                    End If
                    If ._Jensiat <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col756", "Jensiat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Jensiat")
                        _Class._lstParameterValue.Add(._Jensiat)
                    End If
                    If ._kPosti <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col779", "kPosti", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@kPosti")
                        _Class._lstParameterValue.Add(._kPosti)
                    End If
                    ' _madrak is numeric and is tested against 0, while DtMadrak and ReshteMadrak
                    ' beside it are text and are tested against "".
                    If ._madrak <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col757", "madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@madrak")
                        _Class._lstParameterValue.Add(._madrak)
                    End If
                    If ._mBargharariHoghogh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col771", "mBargharariHoghogh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@mBargharariHoghogh")
                        _Class._lstParameterValue.Add(._mBargharariHoghogh)
                    End If
                    If ._Mob <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col778", "Mob", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Mob")
                        _Class._lstParameterValue.Add(._Mob)
                    End If
                    If ._MsBargharari <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col768", "MsBargharari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@MsBargharari")
                        _Class._lstParameterValue.Add(._MsBargharari)
                    End If
                    If ._MSodor <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col755", "MSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@MSodor")
                        _Class._lstParameterValue.Add(._MSodor)
                    End If
                    If ._Name <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col748", "Name", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Name")
                        _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                    End If
                    If ._Nbank <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col772", "Nbank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Nbank")
                        _Class._lstParameterValue.Add(._Nbank)
                    End If
                    If ._NFather <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col750", "NFather", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@NFather")
                        _Class._lstParameterValue.Add(._NFather)
                    End If
                    If ._Nshobe <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col774", "Nshobe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Nshobe")
                        _Class._lstParameterValue.Add(._Nshobe)
                    End If
                    If ._ID_TbPost <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Co2128", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ID_TbPost")
                        _Class._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._Post <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col764", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Post")
                        _Class._lstParameterValue.Add(._Post)
                    End If
                    ' The _Calrorio code fields use -1 for "not filled in", so 0 is a searchable value
                    ' here, unlike most other numeric filters.
                    If ._CodeMSodor_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                    End If
                    ' The -1 rule holds for this code too, so a value of 0 is still searched for.
                    If ._CodeDastgah_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2116", "CodeDastgah_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeDastgah_Calrorio")
                        _Class._lstParameterValue.Add(._CodeDastgah_Calrorio)
                    End If
                    ' A value of -1 leaves Col2117 unfiltered. Any other value, 0 included, adds
                    ' the condition and its parameter.
                    If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2117", "CodeShahresatanMahalKhedmat_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                        _Class._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                    End If
                    If ._CodeMSodor_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                    End If
                    ' As with the other -1 codes, 0 here is a real search value.
                    If ._CodeMadrak_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2119", "CodeMadrak_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeMadrak_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMadrak_Calrorio)
                    End If
                    If ._CodeReshtehMadrak_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2120", "CodeReshtehMadrak_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                        _Class._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                    End If
                    ' Unlike the other _Calrorio fields, Registered_Calrorio uses 0 for "not filled in".
                    If ._Registered_Calrorio <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2306", "Registered_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Registered_Calrorio")
                        _Class._lstParameterValue.Add(._Registered_Calrorio)
                    End If
                    If ._Raste <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col763", "Raste", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Raste")
                        _Class._lstParameterValue.Add(._Raste)
                    End If
                    If ._ReshteMadrak <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col759", "ReshteMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ReshteMadrak")
                        _Class._lstParameterValue.Add(._ReshteMadrak)
                    End If
                    If ._Rotbe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The placeholder name differs from the field name. The name passed to the
                        ' helper must match the parameter added below, with "@" in front.
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col765", "RotbeShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@RotbeShoghli")
                        _Class._lstParameterValue.Add(._Rotbe)
                    End If
                    If ._PerfectTalent <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2131", "PerfectTalent", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@PerfectTalent")
                        _Class._lstParameterValue.Add(._PerfectTalent)
                    End If
                    If ._Sabghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col781", "Sabghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Sabghe")
                        _Class._lstParameterValue.Add(._Sabghe)
                    End If
                    If ._serialSh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col753", "serialSh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@serialSh")
                        _Class._lstParameterValue.Add(._serialSh)
                    End If

                    If ._ShHesab <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col773", "ShHesab", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ShHesab")
                        _Class._lstParameterValue.Add(._ShHesab)
                    End If
                    If ._ShMostakhdem <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col780", "ShMostakhdem", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ShMostakhdem")
                        _Class._lstParameterValue.Add(._ShMostakhdem)
                    End If
                    If ._ShSh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col752", "ShSh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ShSh")
                        _Class._lstParameterValue.Add(._ShSh)
                    End If
                    If ._Tabaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col766", "Tabaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Tabaghe")
                        _Class._lstParameterValue.Add(._Tabaghe)
                    End If
                    If ._Tel <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col777", "Tel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Tel")
                        _Class._lstParameterValue.Add(._Tel)
                    End If
                    ' The field is _tedad, but the placeholder is @Tedad. The helper argument and
                    ' the added name use the same spelling, and that is the pair that has to
                    ' match.
                    If ._tedad <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col782", "Tedad", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Tedad")
                        _Class._lstParameterValue.Add(._tedad)
                    End If
                    ' Month and day are numbers, so 0 in either means "not filled in". A month of
                    ' 3 adds the Col783 condition with 3 bound to @Month.
                    If ._Month <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col783", "Month", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Month")
                        _Class._lstParameterValue.Add(._Month)
                    End If
                    If ._Day <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col784", "Day", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Day")
                        _Class._lstParameterValue.Add(._Day)
                    End If
                    ' The placeholder is @Mborn while the field is _MBorn. The helper argument and
                    ' the list entry both use Mborn.
                    If ._MBorn <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col788", "Mborn", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Mborn")
                        _Class._lstParameterValue.Add(._MBorn)
                    End If
                    If ._TypeEstekhdam <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col789", "TypeEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TypeEstekhdam")
                        _Class._lstParameterValue.Add(._TypeEstekhdam)
                    End If
                    If ._SeriHarf <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col785", "SeriHarf", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@SeriHarf")
                        _Class._lstParameterValue.Add(._SeriHarf)
                    End If
                    If ._SeriNumber <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col786", "SeriNumber", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@SeriNumber")
                        _Class._lstParameterValue.Add(._SeriNumber)
                    End If
                    If ._SnDaftarKol <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col796", "SnDaftarKol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@SnDaftarKol")
                        _Class._lstParameterValue.Add(._SnDaftarKol)
                    End If
                    ' _SnForm is bound as @Sn_Form, and _DtForm below is bound as @Dt_Form. Each
                    ' helper argument carries the same underscored name as its list entry.
                    If ._SnForm <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col790", "Sn_Form", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Sn_Form")
                        _Class._lstParameterValue.Add(._SnForm)
                    End If
                    If ._DtForm <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col791", "Dt_Form", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Dt_Form")
                        _Class._lstParameterValue.Add(._DtForm)
                    End If

                    If ._GorohErfaghi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col793", "GorohErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@GorohErfaghi")
                        _Class._lstParameterValue.Add(._GorohErfaghi)
                    End If
                    If ._GorohTashvighi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col792", "GorohTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@GorohTashvighi")
                        _Class._lstParameterValue.Add(._GorohTashvighi)
                    End If
                    If ._TabagheTashvighi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col794", "TabagheTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TabagheTashvighi")
                        _Class._lstParameterValue.Add(._TabagheTashvighi)
                    End If
                    ' VB compares a value with Nothing as a comparison with the type's default: 0
                    ' for numbers, an empty string for text. Only a non-default _Type_TbH580 adds
                    ' the Col799 condition.
                    If ._Type_TbH580 <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col799", "Type_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Type_TbH580")
                        _Class._lstParameterValue.Add(._Type_TbH580)
                    End If
                    ' A log id of 0 means "not filled in".
                    If ._ID_Log_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col745", "ID_Log_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ID_Log_TbH580")
                        _Class._lstParameterValue.Add(._ID_Log_TbH580)
                    End If
                    ' The status filter also applies when the update flag is _Yes. In that case a
                    ' _None status is searched for as a value instead of being skipped.
                    If ._Status_TbH580 <> ClsGlobal._StateHokm._None Or ._Update_Status_TbH580 = ClsGlobal._Updated._Yes Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col798", "Status_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Status_TbH580")
                        _Class._lstParameterValue.Add(._Status_TbH580)
                    End If
                    If ._DtRegister_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col747", "DtRegister_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@DtRegister_TbH580")
                        _Class._lstParameterValue.Add(._DtRegister_TbH580)
                    End If
                    If ._User_Modified <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col797", "User_Modified", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@User_Modified")
                        _Class._lstParameterValue.Add(._User_Modified)
                    End If
                    If ._TimeRegister_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col812", "TimeRegister_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TimeRegister_TbH580")
                        _Class._lstParameterValue.Add(._TimeRegister_TbH580)
                    End If
                    ' The three _Tajil_ parts are separate filters. Giving only _Sal_Tajil_TbH580
                    ' leaves the month and day parts unfiltered.
                    If ._Sal_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col819", "Sal_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Sal_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Sal_Tajil_TbH580)
                    End If
                    If ._Mah_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col820", "Mah_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Mah_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Mah_Tajil_TbH580)
                    End If
                    If ._Roz_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col821", "Roz_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Roz_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Roz_Tajil_TbH580)
                    End If
                    If ._SabegheModiriat_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        ' The placeholder is @Modiriat_TbH580 while the field is
                        ' _SabegheModiriat_TbH580. The helper argument and the added name must
                        ' stay the same.
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col822", "Modiriat_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Modiriat_TbH580")
                        _Class._lstParameterValue.Add(._SabegheModiriat_TbH580)
                    End If
                    If ._Ave_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col823", "Ave_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Ave_TbH580")
                        _Class._lstParameterValue.Add(._Ave_TbH580)
                    End If
                    If ._Hogh_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col824", "Hogh_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Hogh_TbH580")
                        _Class._lstParameterValue.Add(._Hogh_TbH580)
                    End If

                    ' This is where @ID_TbPrs enters the parameter list in this shape. The Tb22
                    ' subquery later uses the same placeholder without adding it again.
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    ' Col744 is compared directly, as in pay-code mode, while Col746 above goes
                    ' through the helper. The @ID_TbH580 added here is used again by the Tb21
                    ' subquery.
                    If ._ID_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col744=@ID_TbH580"
                        _Class._lstParameterName.Add("@ID_TbH580")
                        _Class._lstParameterValue.Add(._ID_TbH580)
                    End If
                    ' " And " is spelled differently from the " and " used above. SQL keywords
                    ' ignore case, so both join conditions the same way.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' For {5, 9} this writes "Col744 in ( 5,9)". The space after the
                        ' parenthesis does not change the result.
                        _Condition &= "Col744 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Condition &= "," & _lst.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' This decrypts Col746 for the IN test. The numeric list makes SQL Server
                        ' compare the decrypted text as a number.
                        _Condition &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    ' "+" joins the two strings here just as "&" does, because both operands are
                    ' String.
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition
                    _Condition = String.Empty
                    ' Closing the Tb69 derived table ends its WHERE. The person conditions that
                    ' follow belong to Tb22.
                    _Class._StrSql &= ") as Tb69"
                    ' An inner join drops Tb69 rows whose person has no Tb22 row passing the
                    ' person filters.
                    _Class._StrSql &= " inner join (  "
                    ' The Tb22 select list is built in decrypt mode, matching the Tb69 list of
                    ' this branch.
                    _Class._StrSql &= " Select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                    ' This reuses @ID_TbPrs, added under the same test in the Tb69 filters.
                    If ._ID_TbPrs <> 0 Then
                        ' _Condition was cleared after the Tb69 part, so this " and " check does
                        ' not fire for the first Tb22 piece.
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col170=@ID_TbPrs"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' Col170 is compared as stored against the literal ids, while the Tb69
                        ' side decrypted Col746 for the same list.
                        _Condition &= "Col170 in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition
                    _Condition = String.Empty
                    _Class._StrSql &= ") as Tb22 on "
                    _Class._StrSql &= "Tb69.ID_TbPrs="
                    _Class._StrSql &= "Tb22.ID_TbPrs"
                    ' From here the statement reads "Tb69 inner join Tb22 on ... inner join (Tb21
                    ' subquery) as Tb21 on ...". The second ON is written at the end of this
                    ' branch.
                    _Class._StrSql &= " inner join ("
                    ' Tb21 is read through the decrypt select list. Most of its conditions go
                    ' through the helper, while Col131 is compared directly.
                    _Class._StrSql &= " Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb21"
                    If ._Barjestegi <> 0 Then
                        If _Condition <> String.Empty Then _Class._StrSql &= ","
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col123", "Barjestegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Barjestegi")
                        _Class._lstParameterValue.Add(._Barjestegi)
                    End If

                    ' _Sal is numeric, so a value of 0 leaves Col133 unfiltered.
                    If ._Sal <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col133", "Sal", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Sal")
                        _Class._lstParameterValue.Add(._Sal)
                    End If
                    If ._DtEnd <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col112", "DtEnd", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@DtEnd")
                        _Class._lstParameterValue.Add(._DtEnd)
                    End If
                    ' Dtstart is also the column the outer query sorts by. This filter limits the
                    ' Tb21 rows, while the sort orders the joined result.
                    If ._DtStart <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col111", "Dtstart", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Dtstart")
                        _Class._lstParameterValue.Add(._DtStart)
                    End If
                    ' Each of the Fogholade fields here is numeric and is skipped at 0.
                    If ._FogholadeSakhtiKar <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col125", "FogholadeSakhtiKar", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@FogholadeSakhtiKar")
                        _Class._lstParameterValue.Add(._FogholadeSakhtiKar)
                    End If
                    If ._FogholadeShoghl <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col124", "FogholadeShoghl", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@FogholadeShoghl")
                        _Class._lstParameterValue.Add(._FogholadeShoghl)
                    End If
                    ' _FogholadeIsargari is bound as @FogholadeIsarGari with a capital G. The
                    ' helper argument uses the same spelling as the list entry.
                    If ._FogholadeIsargari <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col121", "FogholadeIsarGari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@FogholadeIsarGari")
                        _Class._lstParameterValue.Add(._FogholadeIsargari)
                    End If
                    If ._KhGang <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col122", "KhGang", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@KhGang")
                        _Class._lstParameterValue.Add(._KhGang)
                    End If
                    If ._FogholadeModiriat <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col118", "FogholadeModiriat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@FogholadeModiriat")
                        _Class._lstParameterValue.Add(._FogholadeModiriat)
                    End If
                    ' An _MSum of 0 cannot be searched for, because 0 marks the field as not
                    ' filled in.
                    If ._MSum <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col130", "MSum", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@MSum")
                        _Class._lstParameterValue.Add(._MSum)
                    End If
                    If ._Per <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col113", "Per", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Per")
                        _Class._lstParameterValue.Add(._Per)
                    End If
                    If ._Post <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col116", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Post")
                        _Class._lstParameterValue.Add(._Post)
                    End If
                    If ._Rotbe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col115", "RotbeShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@RotbeShoghli")
                        _Class._lstParameterValue.Add(._Rotbe)
                    End If
                    If ._PerfectTalent <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2135", "PerfectTalent", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@PerfectTalent")
                        _Class._lstParameterValue.Add(._PerfectTalent)
                    End If
                    If ._Status <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col134", "Raste", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Raste")
                        _Class._lstParameterValue.Add(._Status)
                    End If
                    ' The 51 variant has its own field and placeholder, separate from
                    ' _FogholadeIsargari above, so both can be set at once.
                    If ._FogholadeIsargari51 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col127", "FogholadeIsarGari51", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@FogholadeIsarGari51")
                        _Class._lstParameterValue.Add(._FogholadeIsargari51)
                    End If

                    If ._MabeoTefavoteT2BandZM87Isaragran <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col128", "MabeoTefavoteT2BandZM87Isaragran", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@MabeoTefavoteT2BandZM87Isaragran")
                        _Class._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
                    End If

                    ' _Shaghel is compared with Nothing, that is with its type's default, rather
                    ' than with a fixed 0 or empty string.
                    If ._Shaghel <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col119", "Shaghel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Shaghel")
                        _Class._lstParameterValue.Add(._Shaghel)
                    End If
                    If ._Shoghl <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col117", "Shoghl", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Shoghl")
                        _Class._lstParameterValue.Add(._Shoghl)
                    End If
                    If ._Tadil <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col126", "Tadil", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Tadil")
                        _Class._lstParameterValue.Add(._Tadil)
                    End If
                    If ._TafavotTatbigh <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col120", "TafavotTatbigh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TafavotTatbigh")
                        _Class._lstParameterValue.Add(._TafavotTatbigh)
                    End If
                    If ._Tabaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col114", "Tabaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Tabaghe")
                        _Class._lstParameterValue.Add(._Tabaghe)
                    End If
                    If ._Vige <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col129", "Vige", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Vige")
                        _Class._lstParameterValue.Add(._Vige)
                    End If
                    If ._Type <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col723", "Type", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Type")
                        _Class._lstParameterValue.Add(._Type)
                    End If
                    ' Col131 is compared with "=" directly instead of through the helper, like
                    ' Col744 on Tb69.
                    If ._Id_TbHokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col131=@Id_TbHokm"
                        _Class._lstParameterName.Add("@Id_TbHokm")
                        _Class._lstParameterValue.Add(._Id_TbHokm)
                    End If
                    If ._TypeEstekhdam_Hokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col801", "TypeEstekhdam_Hokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TypeEstekhdam_Hokm")
                        _Class._lstParameterValue.Add(._TypeEstekhdam_Hokm)
                    End If
                    If ._TypeIsar_Hokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col802", "TypeIsar_Hokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@TypeIsar_Hokm")
                        _Class._lstParameterValue.Add(._TypeIsar_Hokm)
                    End If
                    ' This filter uses @Type_For_Form_Hokm on Col2172, a different placeholder and
                    ' column from the header filter of pay-code mode.
                    If ._Type_For_Form_Hokm <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2172", "Type_For_Form_Hokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _Class._lstParameterName.Add("@Type_For_Form_Hokm")
                        _Class._lstParameterValue.Add(._Type_For_Form_Hokm)
                    End If
                    ' This reuses @ID_TbH580, added to the lists under the same test for the Tb69
                    ' part, so no value is added here.
                    If ._ID_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col813", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    End If
                    ' This reuses @ID_TbPrs, added under the same test for the Tb69 part.
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col132", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    End If
                    ' The Tb69 id list is applied a second time here, on Tb21, so Tb21 rows for
                    ' other Tb69 rows are dropped before the join.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' Tb21 keeps its Tb69 id in Col813, which is decrypted here before
                        ' matching against the id list.
                        _Condition &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) in ( " & _lst.Item(0)
                        ' As on Tb69, {5, 9} makes the text end in "in ( 5,9)".
                        For i As Integer = 1 To _lst.Count - 1
                            _Condition &= "," & _lst.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' Tb21 keeps its person id in Col132, which is decrypted before matching
                        ' against the person list.
                        _Condition &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col132)) in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If


                    ' The region condition is always added in this branch, so the Tb21 subquery
                    ' always gets a WHERE. The " And " goes in front only when earlier Tb21
                    ' filters were written.
                    If _Condition <> String.Empty Then _Condition &= " And "
                    ' The region decides the last piece of the Tb21 WHERE. The branches are tested
                    ' in order, and the first match wins.
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        ' Col878 is decrypted to nvarchar and compared with a numeric literal, so
                        ' SQL Server compares numbers, not text. For example, a decrypted '1005'
                        ' passes >= 1000.
                        _Condition &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) >= 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test Then
                        ' For the _Test region the bound is strict: a decrypted 1000 fails and
                        ' 1001 passes.
                        _Condition &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) > 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Condition &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) >= " & 1100
                        _Condition &= " And convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) <= " & 1199
                    Else
                        ' String concatenation, not addition: a region value of 5 gives "= 15",
                        ' and 23 gives "= 123". The decrypted text is compared with that number,
                        ' so SQL Server converts the text to a number first.
                        _Condition &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col878)) = 1" & ClsGlobal._CurrentMantaghe
                    End If
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition

                    ' Clearing _Condition now leaves it empty while the ON clause is written.
                    _Condition = String.Empty
                    ' An inner join means only Tb69 rows with at least one Tb21 row passing the
                    ' filters and the region condition come back. There is one output row per
                    ' matching Tb21 row.
                    _Class._StrSql &= ") as Tb21 on "
                    ' Tb21 is matched on ID_TbH580. A Tb69 row with three matching Tb21 rows
                    ' therefore appears three times in the result.
                    _Class._StrSql &= "Tb69.ID_TbH580="
                    _Class._StrSql &= "Tb21.ID_TbH580"

                Else

                    ''''''''''''''''''' Select From Tb69''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb69"
                    If ._Adress <> "" Then
                        _Condition &= "Tb69.Col776=@Address"
                        _Class._lstParameterName.Add("@Address")
                        _Class._lstParameterValueType.Add("varbinary")
                    End If
                    ' In this branch each condition names the column with its table, as
                    ' Tb69.ColNNN. Inside the derived table that prefix refers to the Tb69 table
                    ' itself.
                    If ._Calculated_Parameter_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col936=@Calculated_Parameter_TbH580"
                        _Class._lstParameterName.Add("@Calculated_Parameter_TbH580")
                        _Class._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                    End If
                    If ._Current_Parameter_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col937=@Current_Parameter_TbH580"
                        _Class._lstParameterName.Add("@Current_Parameter_TbH580")
                        _Class._lstParameterValue.Add(._Current_Parameter_TbH580)
                    End If
                    If ._Bimeh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col767=@Bimeh"
                        _Class._lstParameterName.Add("@Bimeh")
                        _Class._lstParameterValue.Add(._Bimeh)
                    End If
                    If ._ID_Mantaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col795=@ID_Mantaghe"
                        _Class._lstParameterName.Add("@ID_Mantaghe")
                        _Class._lstParameterValue.Add(._ID_Mantaghe)
                    End If
                    If ._ChildNo <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col967=@ChildNo"
                        _Class._lstParameterName.Add("@ChildNo")
                        _Class._lstParameterValue.Add(._ChildNo)
                    End If
                    ' Testing against Nothing compares with the field's default value. For a
                    ' numeric field this behaves like the "<> 0" test the decrypt branch uses.
                    If ._ID_Mantaghe_Sodor <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2157=@ID_Mantaghe_Sodor"
                        _Class._lstParameterName.Add("@ID_Mantaghe_Sodor")
                        _Class._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                    End If
                    ' Each filter here is a plain equality, so the stored value must equal the
                    ' bound value exactly, spaces included.
                    If ._CMeli <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col751=@CMeli"
                        _Class._lstParameterName.Add("@CMeli")
                        _Class._lstParameterValue.Add(._CMeli)
                    End If
                    If ._Cshobe <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col775=@Cshobe"
                        _Class._lstParameterName.Add("@Cshobe")
                        _Class._lstParameterValue.Add(._Cshobe)
                    End If
                    ' The date is bound from the text in _info and compared with "=", so only an
                    ' equal stored value passes.
                    If ._DtBargharari <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col770=@DtBargharari"
                        _Class._lstParameterName.Add("@DtBargharari")
                        _Class._lstParameterValue.Add(._DtBargharari)
                    End If
                    If ._dtEjra <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col769=@dtEjra"
                        _Class._lstParameterName.Add("@dtEjra")
                        _Class._lstParameterValue.Add(._dtEjra)
                    End If
                    If ._DtBorn <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col754=@DtBorn"
                        _Class._lstParameterName.Add("@DtBorn")
                        _Class._lstParameterValue.Add(._DtBorn)
                    End If
                    If ._dtEstekhdam <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col762=@dtEstekhdam"
                        _Class._lstParameterName.Add("@dtEstekhdam")
                        _Class._lstParameterValue.Add(._dtEstekhdam)
                    End If
                    If ._DtMadrak <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col758=@DtMadrak"
                        _Class._lstParameterName.Add("@DtMadrak")
                        _Class._lstParameterValue.Add(._DtMadrak)
                    End If
                    If ._TypeSandoughBazneshastegi <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col761=@TypeSandoughBazneshastegi"
                        _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                        _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                    End If
                    ' Family is bound as entered here, while the decrypt branch passes it through
                    ' ClsGlobal._FixFarsi first.
                    If ._Family <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col749=@Family"
                        _Class._lstParameterName.Add("@Family")
                        _Class._lstParameterValue.Add(._Family)
                    End If
                    If ._Isar <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col760=@Isar"
                        _Class._lstParameterName.Add("@Isar")
                        _Class._lstParameterValue.Add(._Isar)
                    End If
                    If ._Rank <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col1044=@Rank"
                        _Class._lstParameterName.Add("@Rank")
                        _Class._lstParameterValue.Add(._Rank)
                    End If
                    If ._Jensiat <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col756=@Jensiat"
                        _Class._lstParameterName.Add("@Jensiat")
                        _Class._lstParameterValue.Add(._Jensiat)
                    End If
                    If ._kPosti <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col779=@kPosti"
                        _Class._lstParameterName.Add("@kPosti")
                        _Class._lstParameterValue.Add(._kPosti)
                    End If
                    If ._madrak <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col757=@madrak"
                        _Class._lstParameterName.Add("@madrak")
                        _Class._lstParameterValue.Add(._madrak)
                    End If
                    If ._mBargharariHoghogh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col771=@mBargharariHoghogh"
                        _Class._lstParameterName.Add("@mBargharariHoghogh")
                        _Class._lstParameterValue.Add(._mBargharariHoghogh)
                    End If
                    If ._Mob <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col778=@Mob"
                        _Class._lstParameterName.Add("@Mob")
                        _Class._lstParameterValue.Add(._Mob)
                    End If
                    If ._MsBargharari <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col768=@MsBargharari"
                        _Class._lstParameterName.Add("@MsBargharari")
                        _Class._lstParameterValue.Add(._MsBargharari)
                    End If
                    If ._MSodor <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col755=@MSodor"
                        _Class._lstParameterName.Add("@MSodor")
                        _Class._lstParameterValue.Add(._MSodor)
                    End If
                    ' Name is bound as entered, like Family in this branch.
                    If ._Name <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col748=@Name"
                        _Class._lstParameterName.Add("@Name")
                        _Class._lstParameterValue.Add(._Name)
                    End If
                    If ._Nbank <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col772=@Nbank"
                        _Class._lstParameterName.Add("@Nbank")
                        _Class._lstParameterValue.Add(._Nbank)
                    End If
                    If ._NFather <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col750=@NFather"
                        _Class._lstParameterName.Add("@NFather")
                        _Class._lstParameterValue.Add(._NFather)
                    End If
                    If ._Nshobe <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col774=@Nshobe"
                        _Class._lstParameterName.Add("@Nshobe")
                        _Class._lstParameterValue.Add(._Nshobe)
                    End If
                    If ._ID_TbPost <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Co2128=@ID_TbPost"
                        _Class._lstParameterName.Add("@ID_TbPost")
                        _Class._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._Post <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col764=@Post"
                        _Class._lstParameterName.Add("@Post")
                        _Class._lstParameterValue.Add(._Post)
                    End If
                    ' The _Calrorio codes keep the -1 rule here too, so 0 is a searchable code.
                    If ._CodeMSodor_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2118=@CodeMSodor_Calrorio"
                        _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                    End If
                    If ._CodeDastgah_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2116=@CodeDastgah_Calrorio"
                        _Class._lstParameterName.Add("@CodeDastgah_Calrorio")
                        _Class._lstParameterValue.Add(._CodeDastgah_Calrorio)
                    End If
                    If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2117=@CodeShahresatanMahalKhedmat_Calrorio"
                        _Class._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                        _Class._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                    End If
                    If ._CodeMSodor_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2118=@CodeMSodor_Calrorio"
                        _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                    End If
                    If ._CodeMadrak_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2119=@CodeMadrak_Calrorio"
                        _Class._lstParameterName.Add("@CodeMadrak_Calrorio")
                        _Class._lstParameterValue.Add(._CodeMadrak_Calrorio)
                    End If
                    If ._CodeReshtehMadrak_Calrorio <> -1 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2120=@CodeReshtehMadrak_Calrorio"
                        _Class._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                        _Class._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                    End If
                    ' Registered_Calrorio keeps its 0 rule here, as in the decrypt branch.
                    If ._Registered_Calrorio <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2306=@Registered_Calrorio"
                        _Class._lstParameterName.Add("@Registered_Calrorio")
                        _Class._lstParameterValue.Add(._Registered_Calrorio)
                    End If
                    If ._Raste <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col763=@Raste"
                        _Class._lstParameterName.Add("@Raste")
                        _Class._lstParameterValue.Add(._Raste)
                    End If
                    If ._ReshteMadrak <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col759=@ReshteMadrak"
                        _Class._lstParameterName.Add("@ReshteMadrak")
                        _Class._lstParameterValue.Add(._ReshteMadrak)
                    End If
                    If ._Rotbe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col765=@RotbeShoghli"
                        _Class._lstParameterName.Add("@RotbeShoghli")
                        _Class._lstParameterValue.Add(._Rotbe)
                    End If
                    If ._PerfectTalent <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col2131=@PerfectTalent"
                        _Class._lstParameterName.Add("@PerfectTalent")
                        _Class._lstParameterValue.Add(._PerfectTalent)
                    End If
                    If ._Sabghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col781=@Sabghe"
                        _Class._lstParameterName.Add("@Sabghe")
                        _Class._lstParameterValue.Add(._Sabghe)
                    End If
                    If ._serialSh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col753=@serialSh"
                        _Class._lstParameterName.Add("@serialSh")
                        _Class._lstParameterValue.Add(._serialSh)
                    End If

                    If ._ShHesab <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col773=@ShHesab"
                        _Class._lstParameterName.Add("@ShHesab")
                        _Class._lstParameterValue.Add(._ShHesab)
                    End If
                    If ._ShMostakhdem <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col780=@ShMostakhdem"
                        _Class._lstParameterName.Add("@ShMostakhdem")
                        _Class._lstParameterValue.Add(._ShMostakhdem)
                    End If
                    If ._ShSh <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col752=@ShSh"
                        _Class._lstParameterName.Add("@ShSh")
                        _Class._lstParameterValue.Add(._ShSh)
                    End If
                    If ._Tabaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col766=@Tabaghe"
                        _Class._lstParameterName.Add("@Tabaghe")
                        _Class._lstParameterValue.Add(._Tabaghe)
                    End If
                    If ._Tel <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col777=@Tel"
                        _Class._lstParameterName.Add("@Tel")
                        _Class._lstParameterValue.Add(._Tel)
                    End If
                    ' _tedad is bound as @Tedad in this branch as well.
                    If ._tedad <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col782=@Tedad"
                        _Class._lstParameterName.Add("@Tedad")
                        _Class._lstParameterValue.Add(._tedad)
                    End If
                    If ._Month <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col783=@Month"
                        _Class._lstParameterName.Add("@Month")
                        _Class._lstParameterValue.Add(._Month)
                    End If
                    If ._Day <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col784=@Day"
                        _Class._lstParameterName.Add("@Day")
                        _Class._lstParameterValue.Add(._Day)
                    End If
                    If ._MBorn <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col788=@Mborn"
                        _Class._lstParameterName.Add("@Mborn")
                        _Class._lstParameterValue.Add(._MBorn)
                    End If
                    If ._TypeEstekhdam <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col789=@TypeEstekhdam"
                        _Class._lstParameterName.Add("@TypeEstekhdam")
                        _Class._lstParameterValue.Add(._TypeEstekhdam)
                    End If
                    If ._SeriHarf <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col785=@SeriHarf"
                        _Class._lstParameterName.Add("@SeriHarf")
                        _Class._lstParameterValue.Add(._SeriHarf)
                    End If
                    If ._SeriNumber <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col786=@SeriNumber"
                        _Class._lstParameterName.Add("@SeriNumber")
                        _Class._lstParameterValue.Add(._SeriNumber)
                    End If
                    If ._SnDaftarKol <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col796=@SnDaftarKol"
                        _Class._lstParameterName.Add("@SnDaftarKol")
                        _Class._lstParameterValue.Add(._SnDaftarKol)
                    End If
                    If ._SnForm <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col790=@Sn_Form"
                        _Class._lstParameterName.Add("@Sn_Form")
                        _Class._lstParameterValue.Add(._SnForm)
                    End If
                    If ._DtForm <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col791=@Dt_Form"
                        _Class._lstParameterName.Add("@Dt_Form")
                        _Class._lstParameterValue.Add(._DtForm)
                    End If

                    If ._GorohErfaghi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col793=@GorohErfaghi"
                        _Class._lstParameterName.Add("@GorohErfaghi")
                        _Class._lstParameterValue.Add(._GorohErfaghi)
                    End If
                    If ._GorohTashvighi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col792=@GorohTashvighi"
                        _Class._lstParameterName.Add("@GorohTashvighi")
                        _Class._lstParameterValue.Add(._GorohTashvighi)
                    End If
                    If ._TabagheTashvighi <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col794=@TabagheTashvighi"
                        _Class._lstParameterName.Add("@TabagheTashvighi")
                        _Class._lstParameterValue.Add(._TabagheTashvighi)
                    End If
                    If ._Type_TbH580 <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col799=@Type_TbH580"
                        _Class._lstParameterName.Add("@Type_TbH580")
                        _Class._lstParameterValue.Add(._Type_TbH580)
                    End If
                    If ._ID_Log_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col745=@ID_Log_TbH580"
                        _Class._lstParameterName.Add("@ID_Log_TbH580")
                        _Class._lstParameterValue.Add(._ID_Log_TbH580)
                    End If
                    ' Here the status filter applies only when the status is not _None.
                    ' _Update_Status_TbH580 plays no part in this branch.
                    If ._Status_TbH580 <> ClsGlobal._StateHokm._None Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col798=@Status_TbH580"
                        _Class._lstParameterName.Add("@Status_TbH580")
                        _Class._lstParameterValue.Add(._Status_TbH580)
                    End If
                    If ._DtRegister_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col747=@DtRegister_TbH580"
                        _Class._lstParameterName.Add("@DtRegister_TbH580")
                        _Class._lstParameterValue.Add(._DtRegister_TbH580)
                    End If
                    If ._User_Modified <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col797=@User_Modified"
                        _Class._lstParameterName.Add("@User_Modified")
                        _Class._lstParameterValue.Add(._User_Modified)
                    End If
                    If ._TimeRegister_TbH580 <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col812=@TimeRegister_TbH580"
                        _Class._lstParameterName.Add("@TimeRegister_TbH580")
                        _Class._lstParameterValue.Add(._TimeRegister_TbH580)
                    End If
                    If ._Sal_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col819=@Sal_Tajil_TbH580"
                        _Class._lstParameterName.Add("@Sal_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Sal_Tajil_TbH580)
                    End If
                    If ._Mah_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col820=@Mah_Tajil_TbH580"
                        _Class._lstParameterName.Add("@Mah_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Mah_Tajil_TbH580)
                    End If
                    If ._Roz_Tajil_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col821=@Roz_Tajil_TbH580"
                        _Class._lstParameterName.Add("@Roz_Tajil_TbH580")
                        _Class._lstParameterValue.Add(._Roz_Tajil_TbH580)
                    End If
                    ' The placeholder @Modiriat_TbH580 keeps the decrypt branch's name, and the
                    ' condition text and the list entry agree.
                    If ._SabegheModiriat_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col822=@Modiriat_TbH580"
                        _Class._lstParameterName.Add("@Modiriat_TbH580")
                        _Class._lstParameterValue.Add(._SabegheModiriat_TbH580)
                    End If
                    If ._Ave_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col823=@Ave_TbH580"
                        _Class._lstParameterName.Add("@Ave_TbH580")
                        _Class._lstParameterValue.Add(._Ave_TbH580)
                    End If
                    If ._Hogh_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col824=@Hogh_TbH580"
                        _Class._lstParameterName.Add("@Hogh_TbH580")
                        _Class._lstParameterValue.Add(._Hogh_TbH580)
                    End If

                    ' This adds @ID_TbPrs for the whole statement. The Tb22 subquery of this
                    ' branch uses it again without adding it.
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col746=@ID_TbPrs"
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    ' Likewise @ID_TbH580 is added once here and reused on Tb21 through Col813.
                    If ._ID_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb69.Col744=@ID_TbH580"
                        _Class._lstParameterName.Add("@ID_TbH580")
                        _Class._lstParameterValue.Add(._ID_TbH580)
                    End If
                    ' The list conditions use bare column names. They resolve to Tb69 because it
                    ' is the only table in this subquery.
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        _Condition &= "Col744 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Condition &= "," & _lst.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' Col746 is compared as stored, so no conversion wraps it, unlike in the
                        ' decrypt branch.
                        _Condition &= "Col746 in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition
                    _Condition = String.Empty
                    _Class._StrSql &= ") as Tb69"
                    _Class._StrSql &= " inner join ( "
                    ' Here the Tb22 select list is the caption form. Every other Tb22 subquery in
                    ' this function asks for the decrypt form.
                    _Class._StrSql &= " Select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
                    ' This reuses @ID_TbPrs, added under the same test in the Tb69 filters.
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Tb22.Col170=@ID_TbPrs"
                    End If
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        ' The person list limits Tb22 with the same literal ids that limited Tb69.
                        _Condition &= "Col170 in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition
                    _Condition = String.Empty
                    _Class._StrSql &= ") as Tb22 on "
                    _Class._StrSql &= "Tb69.ID_TbPrs="
                    _Class._StrSql &= "Tb22.ID_TbPrs"

                    ''''''''''''''''''' inner join Tb21''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    _Class._StrSql &= " inner join ( "
                    ' This reads Tb21 columns as stored. _Condition was cleared above, so the
                    ' first Tb21 filter needs no " and ".
                    _Class._StrSql &= " Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb21"
                    If ._Barjestegi <> 0 Then
                        ' _Condition is empty here after the Tb22 part, so no " and " goes in
                        ' front.
                        _Condition &= "Col123=@Barjestegi"
                        _Class._lstParameterName.Add("@Barjestegi")
                        _Class._lstParameterValue.Add(._Barjestegi)
                    End If

                    ' From the second Tb21 filter on, the " and " check is needed, because an
                    ' earlier filter may or may not have been written.
                    If ._Sal <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col133=@Sal"
                        _Class._lstParameterName.Add("@Sal")
                        _Class._lstParameterValue.Add(._Sal)
                    End If
                    If ._DtEnd <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col112=@DtEnd"
                        _Class._lstParameterName.Add("@DtEnd")
                        _Class._lstParameterValue.Add(._DtEnd)
                    End If
                    If ._DtStart <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col111=@Dtstart"
                        _Class._lstParameterName.Add("@Dtstart")
                        _Class._lstParameterValue.Add(._DtStart)
                    End If
                    If ._FogholadeSakhtiKar <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col125=@FogholadeSakhtiKar"
                        _Class._lstParameterName.Add("@FogholadeSakhtiKar")
                        _Class._lstParameterValue.Add(._FogholadeSakhtiKar)
                    End If
                    If ._FogholadeShoghl <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col124=@FogholadeShoghl"
                        _Class._lstParameterName.Add("@FogholadeShoghl")
                        _Class._lstParameterValue.Add(._FogholadeShoghl)
                    End If
                    If ._FogholadeIsargari <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col121=@FogholadeIsarGari"
                        _Class._lstParameterName.Add("@FogholadeIsarGari")
                        _Class._lstParameterValue.Add(._FogholadeIsargari)
                    End If
                    If ._KhGang <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col122=@KhGang"
                        _Class._lstParameterName.Add("@KhGang")
                        _Class._lstParameterValue.Add(._KhGang)
                    End If
                    If ._FogholadeModiriat <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col118=@FogholadeModiriat"
                        _Class._lstParameterName.Add("@FogholadeModiriat")
                        _Class._lstParameterValue.Add(._FogholadeModiriat)
                    End If
                    If ._MSum <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col130=@MSum"
                        _Class._lstParameterName.Add("@MSum")
                        _Class._lstParameterValue.Add(._MSum)
                    End If
                    If ._Per <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col113=@Per"
                        _Class._lstParameterName.Add("@Per")
                        _Class._lstParameterValue.Add(._Per)
                    End If
                    If ._Post <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col116=@Post"
                        _Class._lstParameterName.Add("@Post")
                        _Class._lstParameterValue.Add(._Post)
                    End If
                    If ._Rotbe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col115=@RotbeShoghli"
                        _Class._lstParameterName.Add("@RotbeShoghli")
                        _Class._lstParameterValue.Add(._Rotbe)
                    End If
                    If ._PerfectTalent <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col2135=@PerfectTalent"
                        _Class._lstParameterName.Add("@PerfectTalent")
                        _Class._lstParameterValue.Add(._PerfectTalent)
                    End If
                    If ._Rank <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col1048=@Rank"
                        _Class._lstParameterName.Add("@Rank")
                        _Class._lstParameterValue.Add(._Rank)
                    End If
                    If ._Raste <> "" Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col134=@Raste"
                        _Class._lstParameterName.Add("@Raste")
                        _Class._lstParameterValue.Add(._Raste)
                    End If

                    If ._FogholadeIsargari51 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col127=@FogholadeIsarGari51"
                        _Class._lstParameterName.Add("@FogholadeIsarGari51")
                        _Class._lstParameterValue.Add(._FogholadeIsargari51)
                    End If

                    If ._MabeoTefavoteT2BandZM87Isaragran <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col128=@MabeoTefavoteT2BandZM87Isaragran"
                        _Class._lstParameterName.Add("@MabeoTefavoteT2BandZM87Isaragran")
                        _Class._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
                    End If

                    ' _Shaghel is tested against its default value, as in the decrypt branch.
                    If ._Shaghel <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col119=@Shaghel"
                        _Class._lstParameterName.Add("@Shaghel")
                        _Class._lstParameterValue.Add(._Shaghel)
                    End If
                    If ._Shoghl <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col117=@Shoghl"
                        _Class._lstParameterName.Add("@Shoghl")
                        _Class._lstParameterValue.Add(._Shoghl)
                    End If
                    If ._Tadil <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col126=@Tadil"
                        _Class._lstParameterName.Add("@Tadil")
                        _Class._lstParameterValue.Add(._Tadil)
                    End If
                    If ._TafavotTatbigh <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col120=@TafavotTatbigh"
                        _Class._lstParameterName.Add("@TafavotTatbigh")
                        _Class._lstParameterValue.Add(._TafavotTatbigh)
                    End If
                    If ._Tabaghe <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col114=@Tabaghe"
                        _Class._lstParameterName.Add("@Tabaghe")
                        _Class._lstParameterValue.Add(._Tabaghe)
                    End If
                    If ._Vige <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col129=@Vige"
                        _Class._lstParameterName.Add("@Vige")
                        _Class._lstParameterValue.Add(._Vige)
                    End If
                    If ._Type <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col723=@Type"
                        _Class._lstParameterName.Add("@Type")
                        _Class._lstParameterValue.Add(._Type)
                    End If
                    ' Col131 is compared with @Id_TbHokm, a parameter that only this subquery
                    ' uses.
                    If ._Id_TbHokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col131=@Id_TbHokm"
                        _Class._lstParameterName.Add("@Id_TbHokm")
                        _Class._lstParameterValue.Add(._Id_TbHokm)
                    End If
                    If ._ChildNo <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col877=@ChildNo"
                        _Class._lstParameterName.Add("@ChildNo")
                        _Class._lstParameterValue.Add(._ChildNo)
                    End If
                    If ._TypeEstekhdam_Hokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col801=@TypeEstekhdam_Hokm"
                        _Class._lstParameterName.Add("@TypeEstekhdam_Hokm")
                        _Class._lstParameterValue.Add(._TypeEstekhdam_Hokm)
                    End If
                    If ._TypeIsar_Hokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col802=@TypeIsar_Hokm"
                        _Class._lstParameterName.Add("@TypeIsar_Hokm")
                        _Class._lstParameterValue.Add(._TypeIsar_Hokm)
                    End If
                    ' Col2172 is the Tb21 column for _Type_For_Form_Hokm in both non-pay-code
                    ' branches.
                    If ._Type_For_Form_Hokm <> Nothing Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col2172=@Type_For_Form_Hokm"
                        _Class._lstParameterName.Add("@Type_For_Form_Hokm")
                        _Class._lstParameterValue.Add(._Type_For_Form_Hokm)
                    End If

                    ' A _Raste_Hokm of 0 adds nothing. Any other value limits Col923.
                    If ._Raste_Hokm <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col923=@Raste_Hokm"
                        _Class._lstParameterName.Add("@Raste_Hokm")
                        _Class._lstParameterValue.Add(._Raste_Hokm)
                    End If
                    ' This reuses @ID_TbPrs, added under the same test for the Tb69 part.
                    If ._ID_TbPrs <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col132=@Id_TbPrs"
                    End If
                    ' This reuses @ID_TbH580, added under the same test for the Tb69 part.
                    If ._ID_TbH580 <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " and "
                        _Condition &= "Col813=@ID_TbH580"
                    End If
                    ' The Tb69 id list also limits Tb21 through Col813, compared as stored. For
                    ' example, {5, 9} gives "Col813 in ( 5,9)".
                    If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        _Condition &= "Col813 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Condition &= "," & _lst.Item(i)
                        Next
                        _Condition &= ")"
                    End If
                    ' The person list limits Tb21 through Col132 in the same way.
                    If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                        If _Condition <> String.Empty Then _Condition &= " And "
                        _Condition &= "Col132 in ( " & _lst_Prs.Item(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Condition &= "," & _lst_Prs.Item(i)
                        Next
                        _Condition &= ")"
                    End If

                    ' The region condition below is always written, so this Tb21 subquery always
                    ' has a WHERE.
                    If _Condition <> String.Empty Then _Condition &= " And "
                    ' The region condition works on Col878 as stored. The branches are tested in
                    ' order, and the first match is used.
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Condition &= "Col878 >= 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test Then
                        ' For the _Test region, 1000 itself is excluded and 1001 passes.
                        _Condition &= "Col878 > 1000 "
                    ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        _Condition &= "Col878 >= " & 1100
                        _Condition &= " And Col878 <= " & 1199
                    Else
                        ' Concatenation, not addition: a region value of 5 gives "Col878 = 15",
                        ' and 23 gives "Col878 = 123".
                        _Condition &= "Col878 = 1" & ClsGlobal._CurrentMantaghe
                    End If
                    If _Condition <> String.Empty Then _Class._StrSql &= " where " + _Condition

                    _Condition = String.Empty
                    ' An inner join keeps only Tb69 rows with at least one Tb21 row in the current
                    ' region that passes the filters. There is one output row per such Tb21 row.
                    _Class._StrSql &= ") as Tb21 on "
                    ' As in the decrypt branch, Tb21 joins on ID_TbH580, so a Tb69 row repeats
                    ' once for each matching Tb21 row.
                    _Class._StrSql &= "Tb69.ID_TbH580="
                    _Class._StrSql &= "Tb21.ID_TbH580"
                End If

                If _Condition <> String.Empty Then _Class._StrSql &= " Where " & _Condition
                ' Dtstart must be a column name in the outer select list. Pay-code mode adds no
                ' ORDER BY, so its row order is left to SQL Server.
                _Class._StrSql &= " order by Dtstart"
            End With
        End If
        ' This runs the built statement with the collected parameters and returns the rows as a
        ' ClstbH580HokmView for the grid.
        Return _Class._ReadData(New ClstbH580HokmView, ClsGlobal._TypeDataBase.None, "", False)


    End Function




#End Region
End Class
