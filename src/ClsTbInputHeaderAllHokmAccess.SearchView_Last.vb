' Builds one large SQL statement and runs it to fill a ClsTbItemHokmBazneshastegiView with one row
' per (ID_TbPrs, Serial) pair. An inner query compares the largest time on the Tb37/Tb77 side
' (Col1067, Col1192) with the largest Col1168 in Tb78 and tags each pair 'Tb37' or 'Tb78'. It
' takes one of two SQL shapes depending on the database type: scalar subqueries over a full outer
' join, or a union of four selects. The outer query then left-joins Tb37_main, many Tb77 aliases
' each fixed to one Col377 code, and Tb78_main, with every join gated on that tag. The _ID_TbPrs
' filter goes in as literal text inside the subqueries and joins and as a parameter in the final
' WHERE, and the _update_DateEnd selection turns the statement into a Top(1) lookup.
Partial Public Class ClsTbInputHeaderAllHokmAccess


    ''' <summary>
    ''' Returns whatever _ReadData produces for the SQL assembled in _ClsDataBase._StrSql together
    ''' with its parameter lists. _Var_TypeDataBase only chooses which inner query shape is built:
    ''' any value other than None forces the union form, even on a Network or SQL Express database.
    ''' _StrPath is passed through unchanged to _ReadData. From _info the method reads _ID_TbPrs (0
    ''' means no restriction to one key), _selection and, for the _update_DateEnd case, _DtEnd.
    ''' </summary>
    Public Function _SearchView_Last(ByVal _info As ClsTbItemHokmBazneshastegiView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                      , Optional ByVal _StrPath As String = "") As ClsTbItemHokmBazneshastegiView
        '------------------------------------
        Dim _ClsDataBase As New ClsDataBase
        ' Collects the inner query, which is later wrapped as the derived table Tab. Its output
        ' names ID_TbPrs, Serial and Type are referenced by every outer join, so both branches
        ' must keep producing columns with exactly those names.
        Dim _StrSqfFind As String
        _StrSqfFind = String.Empty
        '-------------------------------------------
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Each of the three output columns is a scalar subquery made of four single-row
            ' SELECTs with no FROM, joined by union. Their WHERE conditions exclude one another,
            ' so for a joined row at most one arm yields a value. If both times are NULL, no arm
            ' fires and the column is NULL. The arms read the Tb37 and Tb78 derived tables defined
            ' later in the FROM clause as outer references.
            _StrSqfFind = " Select ("
            ' Arm 1 fires when both maxima exist and the header-side time is less than or equal to
            ' the Tb78 time, so Tb78 supplies the value. Ties therefore go to Tb78: with both
            ' sides at t=5 this arm matches and arm 2 does not.
            _StrSqfFind += " select Tb78.ID_TbPrs"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += "<=DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Arm 2 fires when the header side is strictly later, so the value comes from Tb37.
            ' For a header time of t=7 against a Tb78 time of t=5, only this arm matches.
            _StrSqfFind += " select Tb37.ID_TbPrs"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ">DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Arm 3 covers a pair that reached the full outer join only from Tb78, or one whose
            ' header time is NULL. In that case Tb37's key may be NULL, so Tb78's key is taken.
            _StrSqfFind += " select Tb78.ID_TbPrs"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm is  NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Arm 4 is the mirror case: the pair has a header time but no Tb78 time, usually
            ' because Tb78 has no row for it, so the Tb37 key is used.
            _StrSqfFind += " select Tb37.ID_TbPrs"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is  NULL "
            '-------------------------------------------------------
            _StrSqfFind += ") as ID_TbPrs"


            '-------------------------------------------------------
            _StrSqfFind += ",("
            ' The Serial column repeats the same four conditions as ID_TbPrs, so both values
            ' always come from the same side. Changing the conditions in only one of the three
            ' column blocks would pair an ID from one table with a Serial from the other.
            _StrSqfFind += " select Tb78.Serial"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += "<=DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' The mirror of arm 2 for Serial: the header side is strictly later, so Tb37.Serial is
            ' used.
            _StrSqfFind += " select Tb37.Serial"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ">DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Tb78-only pair, or header time NULL: the Serial is taken from Tb78.
            _StrSqfFind += " select Tb78.Serial"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm is  NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Header time present but no Tb78 time: the Serial is taken from Tb37.
            _StrSqfFind += " select Tb37.Serial"
            _StrSqfFind += " where	DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is  NULL "
            '-------------------------------------------------------
            _StrSqfFind += ") as Serial"


            '-------------------------------------------------------
            _StrSqfFind += ",("
            ' Type carries the literal name of the winning side. The quote opens in this fragment
            ' and closes at the start of the next one, giving 'Tb78'. The outer query gates every
            ' join on Tab.Type, so these literals must stay exactly 'Tb37' and 'Tb78'.
            _StrSqfFind += " select 'Tb78"
            _StrSqfFind += "' where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += "<=DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Same conditions as arm 2 of the other columns, so a pair whose ID and Serial came
            ' from Tb37 is tagged 'Tb37'.
            _StrSqfFind += " select 'Tb37"
            _StrSqfFind += "' where	DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ">DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " and DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Tb78-only pairs are tagged 'Tb78', which later lets Tb78_main join and leaves every
            ' Tb37 and Tb77 alias NULL.
            _StrSqfFind += " select 'Tb78"
            _StrSqfFind += "' where	DtTimeModified_TbInputHeaderAllHokm is  NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is not NULL"
            '-------------------------------------------------------
            _StrSqfFind += " union "
            ' Header-only pairs are tagged 'Tb37', so Tb37_main and the item joins are filled for
            ' them.
            _StrSqfFind += " select 'Tb37"
            _StrSqfFind += "' where	DtTimeModified_TbInputHeaderAllHokm is not NULL "
            _StrSqfFind += " and DtTimeModified_TbInputRowHokm_ForForm580 is  NULL "
            '-------------------------------------------------------
            _StrSqfFind += ") as Type"


            ' The FROM clause starts with a derived table aliased Tb37 that reduces the Tb37/Tb77
            ' side to one row per (Col381, Col606) pair with its latest time.
            _StrSqfFind += " from "
            _StrSqfFind += "(Select tab_Header.Col381 as ID_TbPrs"

            _StrSqfFind += ",tab_Header.Col606 as Serial"
            ' The maximum is taken over the union joined below, so it is the later of the pair's
            ' largest Tb37.Col1067 and largest Tb77.Col1192. Example: a Tb37 maximum of t=3 and a
            ' Tb77 maximum of t=8 give 8. A pair with no time in either table gets NULL through
            ' the left join.
            _StrSqfFind += ",Max(tab.Col1067) as DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += " From "
            ' tab_Header lists each distinct (Col381, Col606) pair found in Tb37. It decides which
            ' pairs exist on the header side, while tab only contributes times.
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            ' With a nonzero _ID_TbPrs, each grouped subquery is narrowed by a HAVING on its
            ' grouping column, with the number concatenated into the SQL text. With 0, no HAVING
            ' is emitted and every key is processed. The same test repeats for every subquery
            ' below.
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab_Header "
            '--------------------------------------------------
            _StrSqfFind += " left outer join "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += ",Max(Col1067)"
            _StrSqfFind += " as Col1067"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            ' UNION takes its column names from the first SELECT, so the Tb77 aggregate is exposed
            ' as Col381, Col606 and Col1067 and is joined under those names. UNION also removes
            ' identical rows, which cannot change the later Max.
            _StrSqfFind += " union "
            _StrSqfFind += "Select Col1059"
            _StrSqfFind += ",Col1061"
            _StrSqfFind += ",Max(Col1192) as Col1192"
            _StrSqfFind += " From Tb77"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1059"
            _StrSqfFind += ",Col1061"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1059=" & _info._ID_TbPrs
            End If
            ' Times are matched on both key columns. Tb77 rows whose Col1059 and Col1061 match no
            ' header pair are discarded here.
            _StrSqfFind += " ) as tab on "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += "=tab.Col381"
            _StrSqfFind += " and "
            _StrSqfFind += "tab_Header.Col606"
            _StrSqfFind += "=tab.Col606"
            ' Regrouping by the header key collapses the up to two rows from tab (one per source
            ' table) into a single maximum.
            _StrSqfFind += " Group by "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += ",tab_Header.Col606"
            '--------------------------------------------------------
            _StrSqfFind += ") as Tb37"
            ' A full outer join keeps pairs that exist on only one side, with the missing side's
            ' columns NULL. The four arms above resolve those cases.
            _StrSqfFind += " Full outer Join "
            _StrSqfFind += " (select Col1106 as ID_TbPrs"
            _StrSqfFind += ",Col1107 as Serial"
            ' Gives the latest Col1168 per (Col1106, Col1107) pair of Tb78, exposed under the same
            ' ID_TbPrs and Serial names as the header side so the ON clause and the arms can
            ' compare them directly.
            _StrSqfFind += ",max(Col1168) as DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " from Tb78"
            _StrSqfFind += " group by Col1106"
            _StrSqfFind += ",Col1107"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1106=" & _info._ID_TbPrs
            End If
            _StrSqfFind += ") as Tb78"

            _StrSqfFind += " on "
            _StrSqfFind += "Tb78.ID_TbPrs"
            _StrSqfFind += "=Tb37.ID_TbPrs"
            _StrSqfFind += " and "
            _StrSqfFind += "Tb78.Serial"
            _StrSqfFind += "=Tb37.Serial"
        Else
            ' In the Else branch the inner query is a UNION of four plain SELECTs. Each returns
            ' rows directly with a third, time column and the Type literal. Arms 1 and 2 cover
            ' pairs present on both sides, arm 3 header-only pairs and arm 4 Tb78-only pairs.
            _StrSqfFind = " Select Tb37.ID_TbPrs"
            _StrSqfFind += ",Tb37.Serial"
            _StrSqfFind += ",DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ",'Tb37' as Type"
            _StrSqfFind += " from "
            _StrSqfFind += "(Select tab_Header.Col381 as ID_TbPrs"
            _StrSqfFind += ",tab_Header.Col606 as Serial"
            _StrSqfFind += ",Max(tab.Col1067) as DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += " From "
            _StrSqfFind += "("
            _StrSqfFind += "Select Col381"
            ' Unlike the first branch, this header side groups Tb37 by Col381 and Col378 and keeps
            ' only the largest Col606 per group. Example: rows (5, a, 1), (5, a, 3) and (5, b, 2),
            ' given as (Col381, Col378, Col606), yield serials 3 and 2 for key 5, so serial 1 is
            ' never considered.
            _StrSqfFind += ",max(Col606)as Col606"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col378"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab_Header "
            '--------------------------------------------------
            _StrSqfFind += " left outer join "
            ' The times subquery is built as in the first branch and joined on both keys, so only
            ' the kept serials receive a time.
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += ",Max(Col1067)"
            _StrSqfFind += " as Col1067"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " union "
            _StrSqfFind += "Select Col1059"
            _StrSqfFind += ",Col1061"
            ' This alias has no effect: UNION uses the first SELECT's name Col1067, which the
            ' outer Max reads.
            _StrSqfFind += ",Max(Col1192) as DtTimeModified"
            _StrSqfFind += " From Tb77"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1059"
            _StrSqfFind += ",Col1061"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1059=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab on "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += "=tab.Col381"
            _StrSqfFind += " and "
            _StrSqfFind += "tab_Header.Col606"
            _StrSqfFind += "=tab.Col606"
            _StrSqfFind += " Group by "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += ",tab_Header.Col606"
            '--------------------------------------------------------
            _StrSqfFind += ") as Tb37"
            ' Arm 1 uses an inner join, so it only sees pairs whose serial appears on both sides.
            ' Pairs missing a side are left to arms 3 and 4.
            _StrSqfFind += " inner Join "
            _StrSqfFind += " (select Col1106 as ID_TbPrs"
            _StrSqfFind += ",Col1107 as Serial"
            _StrSqfFind += ",max(Col1168) as DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " from Tb78"
            _StrSqfFind += " group by Col1106"
            _StrSqfFind += ",Col1107"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1106=" & _info._ID_TbPrs
            End If
            _StrSqfFind += ") as Tb78"

            _StrSqfFind += " on "
            _StrSqfFind += "Tb78.ID_TbPrs"
            _StrSqfFind += "=Tb37.ID_TbPrs"
            _StrSqfFind += " and "
            _StrSqfFind += "Tb78.Serial"
            _StrSqfFind += "=Tb37.Serial"
            '-----------------------
            _StrSqfFind += " and "
            ' Arm 1 keeps the pair as 'Tb37' when the Tb78 time is less than or equal to the
            ' header time. Equal times therefore give 'Tb37' in this branch, whereas the first
            ' branch gives 'Tb78'. A NULL on either side makes the comparison unknown and drops
            ' the pair from both arm 1 and arm 2.
            _StrSqfFind += "Tb78.DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += "<=Tb37.DtTimeModified_TbInputHeaderAllHokm"
            '---------------------------
            _StrSqfFind += " union "

            ' Arm 2 uses the same join with the opposite comparison and is tagged 'Tb78'. The keys
            ' are read from the Tb37 derived table, which gives the same values because the ON
            ' clause makes them equal.
            _StrSqfFind += " Select Tb37.ID_TbPrs"
            _StrSqfFind += ",Tb37.Serial"
            ' In the union result this column takes the first arm's name,
            ' DtTimeModified_TbInputHeaderAllHokm, even though here it carries the Tb78 time.
            _StrSqfFind += ",DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += ",'Tb78' as Type"
            _StrSqfFind += " from "
            _StrSqfFind += "(Select tab_Header.Col381 as ID_TbPrs"
            _StrSqfFind += ",tab_Header.Col606 as Serial"
            _StrSqfFind += ",Max(tab.Col1067) as DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += " From "
            ' The header side is rebuilt identically for each arm, so a change to the grouping in
            ' one arm has to be repeated in the others to keep the arms consistent.
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",max(Col606 ) as Col606"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col378"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab_Header "
            '--------------------------------------------------
            _StrSqfFind += " left outer join "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += ",Max(Col1067)"
            _StrSqfFind += " as Col1067"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " union "
            _StrSqfFind += "Select Col1059"
            _StrSqfFind += ",Col1061"
            _StrSqfFind += ",Max(Col1192) as Col1192"
            _StrSqfFind += " From Tb77"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1059"
            _StrSqfFind += ",Col1061"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1059=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab on "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += "=tab.Col381"
            _StrSqfFind += " and "
            _StrSqfFind += "tab_Header.Col606"
            _StrSqfFind += "=tab.Col606"
            _StrSqfFind += " Group by "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += ",tab_Header.Col606"
            '--------------------------------------------------------
            _StrSqfFind += ") as Tb37"
            _StrSqfFind += " inner Join "
            _StrSqfFind += " (select Col1106 as ID_TbPrs"
            _StrSqfFind += ",Col1107 as Serial"
            _StrSqfFind += ",max(Col1168) as DtTimeModified_TbInputRowHokm_ForForm580"
            _StrSqfFind += " from Tb78"
            _StrSqfFind += " group by Col1106"
            _StrSqfFind += ",Col1107"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1106=" & _info._ID_TbPrs
            End If
            _StrSqfFind += ") as Tb78"

            _StrSqfFind += " on "
            _StrSqfFind += "Tb78.ID_TbPrs"
            _StrSqfFind += "=Tb37.ID_TbPrs"
            _StrSqfFind += " and "
            _StrSqfFind += "Tb78.Serial"
            _StrSqfFind += "=Tb37.Serial"
            '-----------------------
            _StrSqfFind += " and "
            _StrSqfFind += "Tb78.DtTimeModified_TbInputRowHokm_ForForm580"
            ' Strictly greater, so together with arm 1's <= every pair with two non-NULL times
            ' lands in exactly one arm.
            _StrSqfFind += ">Tb37.DtTimeModified_TbInputHeaderAllHokm"

            _StrSqfFind += " union "

            ' Arm 3 keeps header pairs whose serial has no Tb78 row at all for the same key. They
            ' are tagged 'Tb37' and carry the header time.
            _StrSqfFind += " Select ID_TbPrs"
            _StrSqfFind += ",Serial"
            _StrSqfFind += ",DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ",'Tb37' as Type"

            _StrSqfFind += " From "
            ' This derived table is the same header-side aggregate as in arms 1 and 2, aliased tab
            ' so the NOT IN below can correlate on tab.ID_TbPrs.
            _StrSqfFind += "(Select tab_Header.Col381 as ID_TbPrs"
            _StrSqfFind += ",tab_Header.Col606 as Serial"
            _StrSqfFind += ",Max(tab.Col1067) as DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += " From "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",max(Col606)as Col606"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col378"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab_Header "
            '--------------------------------------------------
            _StrSqfFind += " left outer join "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += ",Max(Col1067)"
            _StrSqfFind += " as Col1067"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " union "
            _StrSqfFind += "Select Col1059"
            _StrSqfFind += ",Col1061"
            _StrSqfFind += ",Max(Col1192) as Col1192"
            _StrSqfFind += " From Tb77"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1059"
            _StrSqfFind += ",Col1061"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1059=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab on "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += "=tab.Col381"
            _StrSqfFind += " and "
            _StrSqfFind += "tab_Header.Col606"
            _StrSqfFind += "=tab.Col606"
            _StrSqfFind += " Group by "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += ",tab_Header.Col606"
            '--------------------------------------------------------
            _StrSqfFind += ") as tab "
            ' A correlated NOT IN against every Tb78.Col1107 for tab.ID_TbPrs. Under SQL's rules,
            ' if any of those Col1107 values is NULL the NOT IN is never true and the pair is
            ' excluded.
            _StrSqfFind += " where Serial"
            _StrSqfFind += "  not in(Select Tb78.Col1107"
            _StrSqfFind += " from Tb78"
            _StrSqfFind += " where Tb78.Col1106"
            _StrSqfFind += "= tab.ID_TbPrs)"
            '------------------------------------------
            '-------------------------------------------
            _StrSqfFind += " union "
            ' Arm 4 takes Tb78 pairs (Col1106, Col1107) with their latest Col1168, aliased under
            ' the header-time name and tagged 'Tb78'. The union names the columns after arm 1, so
            ' they appear as ID_TbPrs and Serial.
            _StrSqfFind += "Select Col1106"
            _StrSqfFind += ",Col1107"
            _StrSqfFind += ",Max(Col1168) as DtTimeModified_TbInputHeaderAllHokm"
            _StrSqfFind += ",'Tb78' as Type"
            _StrSqfFind += " From Tb78"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1106"
            _StrSqfFind += ",Col1107"
            ' The HAVING prefix is built so that the NOT IN condition below is either joined with
            ' and after the key test or stands alone. Either way, HAVING is emitted exactly once.
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " having Col1106=" & _info._ID_TbPrs
                _StrSqfFind += " and "
            Else
                _StrSqfFind += " having "
            End If
            _StrSqfFind += "Col1107"
            ' The subquery lists the header serials belonging to the outer Tb78 group's Col1106,
            ' built like the header side above (largest Col606 per Col381 and Col378). A Tb78 pair
            ' is kept only when its serial is not one of those.
            _StrSqfFind += " not in (Select tab_Header.Col606 as Serial"


            _StrSqfFind += " From "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",max(Col606) as Col606"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col378"
            ' This HAVING compares against Tb78.Col1106 from the enclosing grouped query, which
            ' ties the subquery to the current Tb78 group. Col1106 is a grouping column there, so
            ' it may be referenced.
            _StrSqfFind += " having Tb37.Col381"
            _StrSqfFind += "=Tb78.Col1106"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " and Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab_Header "
            '--------------------------------------------------
            _StrSqfFind += " left outer join "
            _StrSqfFind += "(Select Col381"
            _StrSqfFind += ",Col606"
            _StrSqfFind += ",Max(Col1067)"
            _StrSqfFind += " as Col1067"
            _StrSqfFind += " From Tb37"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col381"
            _StrSqfFind += ",Col606"
            ' The times union is correlated the same way in both of its parts, so only the current
            ' Col1106's rows are aggregated.
            _StrSqfFind += " having Tb37.Col381"
            _StrSqfFind += "=Tb78.Col1106"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " and Col381=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " union "
            _StrSqfFind += "Select Col1059"
            _StrSqfFind += ",Col1061"
            _StrSqfFind += ",Max(Col1192) as Col1192"
            _StrSqfFind += " From Tb77"
            _StrSqfFind += " Group by "
            _StrSqfFind += "Col1059"
            _StrSqfFind += ",Col1061"
            _StrSqfFind += " having Tb77.Col1059"
            _StrSqfFind += "=Tb78.Col1106"
            If _info._ID_TbPrs <> 0 Then
                _StrSqfFind += " and Col1059=" & _info._ID_TbPrs
            End If
            _StrSqfFind += " ) as tab on "
            _StrSqfFind += "tab_Header.Col381"
            _StrSqfFind += "=tab.Col381"
            _StrSqfFind += " and "
            _StrSqfFind += "tab_Header.Col606"
            ' The trailing parenthesis closes the NOT IN opened above. This subquery needs no
            ' GROUP BY because only serial membership is tested.
            _StrSqfFind += "=tab.Col606)"
            '--------------------------------------------------------
        End If
        '-----------------------------------
        _ClsDataBase._StrSql = " Select " + ClsTbItemHokmBazneshastegiView._GetSqlCommand() + " From "
        ' The inner query of either branch becomes Tab. Only ID_TbPrs, Serial and Type are
        ' referenced from it here, and both shapes provide them.
        _ClsDataBase._StrSql += "( " & _StrSqfFind & " ) as " + "Tab "
        _ClsDataBase._StrSql += " left outer join "
        ' Tb37_main is the full Tb37 row for the pair. Because the ON clause requires Type 'Tb37',
        ' rows tagged 'Tb78' keep their Tab row but get NULL in every Tb37_main column. If Tb37
        ' holds several rows with the same Col381 and Col606, each produces its own output row.
        _ClsDataBase._StrSql += "Tb37 as Tb37_main"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tb37_main.Col381"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb37_main.Col606"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        '-----------------------
        If _info._ID_TbPrs <> 0 Then
            ' With a nonzero key, the ON clause also pins both sides to that literal value. In a
            ' left join this cannot remove Tab rows; it only blanks Tb37_main for other keys, and
            ' the WHERE below already limits Tab to the key.
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tab.ID_TbPrs"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
            '----------------------------
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb37_main.Col381"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' This is the first of the Tb77 item joins, which all share one shape: same key and serial
        ' as Tab, a fixed Col377 code (86 here), only 'Tb37' rows, and Col2129 equal to
        ' Tb37_main.Col2130. Since Tb37_main is NULL on 'Tb78' rows, every item alias is NULL
        ' there too. A second Tb77 row meeting all the conditions would duplicate the output row.
        _ClsDataBase._StrSql += "Tb77 as Tb_Shoghl"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tb_Shoghl.Col1059"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_Shoghl.Col377=" & 86
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_Shoghl.Col1061"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.Serial"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        ' Matching Col2129 to Tb37_main.Col2130 ties the item to the specific Tb37 row chosen as
        ' Tb37_main, not merely to the key and serial. An item stored under another Col2130 of the
        ' same pair is not picked up.
        _ClsDataBase._StrSql += "Tb_Shoghl.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            ' These literal key conditions repeat the pattern of the Tb37_main join. They add
            ' nothing that Tab.ID_TbPrs = Col1059 plus the WHERE filter on Tab.ID_TbPrs does not
            ' already give.
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tab.ID_TbPrs"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
            '----------------------------
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_Shoghl.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_Shaghel uses code 88. The key equalities are written with their operands in the
        ' opposite order, which does not change the SQL meaning.
        _ClsDataBase._StrSql += "Tb77 as Tb_Shaghel"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_Shaghel.Col1059"

        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_Shaghel.Col377=" & 88
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_Shaghel.Col1061"

        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_Shaghel.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"
        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_Shaghel.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------


        _ClsDataBase._StrSql += " left outer join "
        ' Tb_FogholadeModiriat uses code 87, written inside the string literal rather than
        ' concatenated, which produces the same form of SQL text.
        _ClsDataBase._StrSql += "Tb77 as Tb_FogholadeModiriat"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeModiriat.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeModiriat.Col377 = 87 "
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeModiriat.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeModiriat.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"
        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_FogholadeModiriat.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '---------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_FogholadeSakhtiKar uses code 4. Every alias in the statement has to be distinct, so
        ' adding a code means adding a block with a new alias name, and its columns reach the
        ' result only if the _GetSqlCommand list references that alias.
        _ClsDataBase._StrSql += "Tb77 as Tb_FogholadeSakhtiKar"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeSakhtiKar.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeSakhtiKar.Col377 = 4 "
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeSakhtiKar.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeSakhtiKar.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"
        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_FogholadeSakhtiKar.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_TafavotTatbigh uses code 90. An item missing for a pair leaves this alias NULL; the
        ' Tab row is not removed.
        _ClsDataBase._StrSql += "Tb77 as Tb_TafavotTatbigh"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbigh.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbigh.Col377 = 90 "
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbigh.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbigh.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_TafavotTatbigh.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_FogholadeShoghl uses code 2. No two literal codes in these blocks are equal, so one
        ' Tb77 row can satisfy at most one of the literally coded aliases.
        _ClsDataBase._StrSql += "Tb77 as Tb_FogholadeShoghl"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeShoghl.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeShoghl.Col377 = 2 "
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeShoghl.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeShoghl.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_FogholadeShoghl.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_FogholadeIsargari uses code 91. As with the others, the key-literal block after it is
        ' emitted only for a nonzero _ID_TbPrs.
        _ClsDataBase._StrSql += "Tb77 as Tb_FogholadeIsargari"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari.Col377 = 91 "
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_FogholadeIsargari.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' The code 23 is an Integer joined with &, which VB turns into the unquoted text 23, so it
        ' reaches the SQL as a numeric literal.
        _ClsDataBase._StrSql += "Tb77 as Tb_TafavotTatbighHedeaghlAfzayesh"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col377 = " & 23
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_TafavotTatbighIsargaran matches Tb77 rows with code 32 under the same gating on Type
        ' 'Tb37' and the Col2129 tie to Tb37_main.
        _ClsDataBase._StrSql += "Tb77 as Tb_TafavotTatbighIsargaran"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighIsargaran.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighIsargaran.Col377 = " & 32
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighIsargaran.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighIsargaran.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_TafavotTatbighIsargaran.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_TafavotTatbighModiriat matches code 52. Like every item join, it depends only on Tab
        ' and Tb37_main, so its position in the chain does not affect the result.
        _ClsDataBase._StrSql += "Tb77 as Tb_TafavotTatbighModiriat"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighModiriat.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighModiriat.Col377 = " & 52
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighModiriat.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighModiriat.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_TafavotTatbighModiriat.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_AfzayeshJezeBBand11 matches code 22. Only the code differs from the blocks around it,
        ' so a copy-and-edit of a neighbour must change both the alias in every condition and the
        ' code.
        _ClsDataBase._StrSql += "Tb77 as Tb_AfzayeshJezeBBand11"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_AfzayeshJezeBBand11.Col377 = " & 22
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_AfzayeshJezeBBand11.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_AfzayeshJezeBBand11.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_ShoghlHerfei matches code 48 for the same key and serial.
        _ClsDataBase._StrSql += "Tb77 as Tb_ShoghlHerfei"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_ShoghlHerfei.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_ShoghlHerfei.Col377 = " & 48
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_ShoghlHerfei.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_ShoghlHerfei.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_ShoghlHerfei.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbVige matches code 66. Its five conditions are identical in form to those of the other
        ' item aliases.
        _ClsDataBase._StrSql += "Tb77 as TbVige"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbVige.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbVige.Col377 = " & 66
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbVige.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbVige.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbVige.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' The code matched here is 27, whatever digits appear in the alias name
        ' Tb_FogholadeIsargari51.
        _ClsDataBase._StrSql += "Tb77 as Tb_FogholadeIsargari51"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari51.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari51.Col377 = " & 27
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari51.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_FogholadeIsargari51.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_FogholadeIsargari51.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbTadil matches code 116, one of the codes above 100 used for the later aliases.
        _ClsDataBase._StrSql += "Tb77 as TbTadil"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTadil.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTadil.Col377 = " & 116
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTadil.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTadil.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTadil.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbBandYe matches code 115. A pair with two code-115 rows under the same Col2130 yields
        ' two output rows.
        _ClsDataBase._StrSql += "Tb77 as TbBandYe"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbBandYe.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbBandYe.Col377 = " & 115
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbBandYe.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbBandYe.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbBandYe.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbKhGang matches code 24.
        _ClsDataBase._StrSql += "Tb77 as TbKhGang"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbKhGang.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbKhGang.Col377 = " & 24
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbKhGang.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbKhGang.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbKhGang.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbFogholAdeNeshanhaiDolai matches code 77, written with a differently capitalised name
        ' than the Tb_Foghol… aliases. That name is the one any reference in the column list must
        ' use.
        _ClsDataBase._StrSql += "Tb77 as TbFogholAdeNeshanhaiDolai"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbFogholAdeNeshanhaiDolai.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbFogholAdeNeshanhaiDolai.Col377 = " & 77
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbFogholAdeNeshanhaiDolai.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbFogholAdeNeshanhaiDolai.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbFogholAdeNeshanhaiDolai.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' This alias matches code 123. The letters and digits in its name play no part in any
        ' condition.
        _ClsDataBase._StrSql += "Tb77 as TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col377 = " & 123
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbHadeaghlDaryafti matches code 13, joined like the rest only for 'Tb37' rows.
        _ClsDataBase._StrSql += "Tb77 as TbHadeaghlDaryafti"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbHadeaghlDaryafti.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbHadeaghlDaryafti.Col377 = " & 13
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbHadeaghlDaryafti.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbHadeaghlDaryafti.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbHadeaghlDaryafti.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb_TafavotTatbighMaghamat matches code 93.
        _ClsDataBase._StrSql += "Tb77 as Tb_TafavotTatbighMaghamat"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighMaghamat.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighMaghamat.Col377 = " & 93
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighMaghamat.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb_TafavotTatbighMaghamat.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "Tb_TafavotTatbighMaghamat.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbAelemandi matches code 11.
        _ClsDataBase._StrSql += "Tb77 as TbAelemandi"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbAelemandi.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbAelemandi.Col377 = " & 11
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbAelemandi.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbAelemandi.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbAelemandi.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbOlad matches code 12. As with its neighbours, it gets the literal key block only for a
        ' nonzero _ID_TbPrs.
        _ClsDataBase._StrSql += "Tb77 as TbOlad"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbOlad.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbOlad.Col377 = " & 12
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbOlad.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbOlad.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbOlad.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbToseaYafteh matches code 51 in Col377. This differs from the alias named with 51
        ' above, which matches 27.
        _ClsDataBase._StrSql += "Tb77 as TbToseaYafteh"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbToseaYafteh.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbToseaYafteh.Col377 = " & 51
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbToseaYafteh.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbToseaYafteh.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbToseaYafteh.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbBadiAbohava matches code 7.
        _ClsDataBase._StrSql += "Tb77 as TbBadiAbohava"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbBadiAbohava.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbBadiAbohava.Col377 = " & 7
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbBadiAbohava.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbBadiAbohava.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbBadiAbohava.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbRotbeBandi matches code 125.
        _ClsDataBase._StrSql += "Tb77 as TbRotbeBandi"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbRotbeBandi.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbRotbeBandi.Col377 = " & 125
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbRotbeBandi.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbRotbeBandi.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbRotbeBandi.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbTarmim matches code 126. The generated joins that follow come after it.
        _ClsDataBase._StrSql += "Tb77 as TbTarmim"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTarmim.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTarmim.Col377 = " & 126
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTarmim.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTarmim.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTarmim.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        ' The view's specialist, special and service-job items, joined as TbTarmim above.
        For Each _Item As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {{ClsTbItemHokmBazneshastegiView._TablesName_FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeTakhassosi}, {ClsTbItemHokmBazneshastegiView._TablesName_FogholadeKhas, ClsGlobal.CodePardakht.FogholadeKhas}, {ClsTbItemHokmBazneshastegiView._TablesName_FogholadeMashaghelKhadamati, ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati}}
            ' Three further Tb77 aliases are generated from a dictionary pairing alias names from
            ' ClsTbItemHokmBazneshastegiView with codes from ClsGlobal.CodePardakht. If two of
            ' those names were equal, building the dictionary would throw ArgumentException before
            ' any SQL is added. These joins use the same five conditions but no literal key block,
            ' which the WHERE on Tab.ID_TbPrs already covers when a key is given.
            _ClsDataBase._StrSql += " left outer join Tb77 as " & _Item.Key & " on Tab.ID_TbPrs = " & _Item.Key & ".Col1059 and " & _Item.Key & ".Col377 = " & _Item.Value
            _ClsDataBase._StrSql += " and Tab.Serial = " & _Item.Key & ".Col1061 and Tab.Type='Tb37' and " & _Item.Key & ".Col2129 = Tb37_main.Col2130"
        Next
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbTafavotTatbighKalanshahr matches code 92, returning to the hand-written block form.
        _ClsDataBase._StrSql += "Tb77 as TbTafavotTatbighKalanshahr"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbighKalanshahr.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbighKalanshahr.Col377 = " & 92
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbighKalanshahr.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbighKalanshahr.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTafavotTatbighKalanshahr.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbMabeoTefavoteT2BandZM87Isaragran matches code 114. The digits in its name are not used
        ' in any condition.
        _ClsDataBase._StrSql += "Tb77 as TbMabeoTefavoteT2BandZM87Isaragran"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbMabeoTefavoteT2BandZM87Isaragran.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbMabeoTefavoteT2BandZM87Isaragran.Col377 = " & 114
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbMabeoTefavoteT2BandZM87Isaragran.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbMabeoTefavoteT2BandZM87Isaragran.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbMabeoTefavoteT2BandZM87Isaragran.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' This alias matches code 124. Its name is repeated in each of its four conditions and
        ' must match the alias exactly.
        _ClsDataBase._StrSql += "Tb77 as TbTafavotTatbigh_J_1_BandAlef_T_12_1401"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col377 = " & 124
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1401.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' This alias matches code 120. Only the name and code differ from the alias above.
        _ClsDataBase._StrSql += "Tb77 as TbTafavotTatbigh_J_1_BandAlef_T_12_1399"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col377 = " & 120
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTafavotTatbigh_J_1_BandAlef_T_12_1399.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbTafavotTatbighSal90 matches code 111.
        _ClsDataBase._StrSql += "Tb77 as TbTafavotTatbighSal90"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbighSal90.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbighSal90.Col377 = " & 111
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbTafavotTatbighSal90.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbTafavotTatbighSal90.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbTafavotTatbighSal90.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' TbFogholadeHemayatGhazai matches code 121. It is the last item join gated on 'Tb37'.
        _ClsDataBase._StrSql += "Tb77 as TbFogholadeHemayatGhazai"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbFogholadeHemayatGhazai.Col1059"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbFogholadeHemayatGhazai.Col377 = " & 121
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "TbFogholadeHemayatGhazai.Col1061"
        '--------------------
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb37'"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "TbFogholadeHemayatGhazai.Col2129"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tb37_main.Col2130"

        '-----------------------------
        If _info._ID_TbPrs <> 0 Then
            _ClsDataBase._StrSql += " and "
            _ClsDataBase._StrSql += "TbFogholadeHemayatGhazai.Col1059"
            _ClsDataBase._StrSql += " = " & _info._ID_TbPrs
        End If
        '-----------------------------
        _ClsDataBase._StrSql += " left outer join "
        ' Tb78_main supplies Tb78 rows only for pairs tagged 'Tb78'. It joins the raw table rather
        ' than a grouped row and has no literal key block, so a pair with several Tb78 rows yields
        ' one output row per Tb78 row.
        _ClsDataBase._StrSql += "Tb78 as Tb78_main"
        _ClsDataBase._StrSql += " on "
        _ClsDataBase._StrSql += "Tb78_Main.Col1106"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.ID_TbPrs"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tb78_Main.Col1107"
        _ClsDataBase._StrSql += " = "
        _ClsDataBase._StrSql += "Tab.Serial"
        _ClsDataBase._StrSql += " and "
        _ClsDataBase._StrSql += "Tab.Type='Tb78'"
        '-----------------------------
        Dim _StrWhere As String
        ' _StrWhere collects conditions, and Is_where records whether any exist, so " and " goes
        ' only between conditions and " Where " is appended once.
        Dim Is_where As Boolean
        _StrWhere = String.Empty
        Is_where = False
        '-----------------------------------
        With _info
            '------------------------------------------
            If ._ID_TbPrs <> 0 Then
                ' Is_where is still False here because this is the first possible condition. The
                ' check keeps the pattern uniform for any condition added before it.
                If Is_where = True Then
                    _StrWhere += " and "
                End If
                Is_where = True
                ' Unlike the literal key values spliced into the joins, the WHERE uses a named
                ' parameter. Its name and value are added as a pair in the same order, which keeps
                ' the two lists aligned by index.
                _StrWhere += "TAB.ID_TbPrs=@Col381"
                _ClsDataBase._lstParameterName.Add("@Col381")
                _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
            End If
            '-----------------------------------------
            Select Case ._selection
                ' _update_DateEnd keeps only rows whose Tb_Shoghl.Col378 is later than _DtEnd and
                ' returns the first of them by that column.
                Case ClsTbItemHokmBazneshastegiView.Selection._update_DateEnd
                    If Is_where = True Then
                        _StrWhere += " and "
                    End If
                    Is_where = True
                    ' Tb_Shoghl is NULL on 'Tb78' rows and on pairs with no code-86 item, and a
                    ' NULL comparison is never true. So this case returns only 'Tb37' rows that
                    ' have such an item.
                    _StrWhere += "Tb_Shoghl.Col378"
                    _StrWhere += " > @Col378"
                    _ClsDataBase._lstParameterName.Add("Col378")
                    _ClsDataBase._lstParameterValue.Add(._DtEnd)
                    '----------------------------------------
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql.Remove(_ClsDataBase._StrSql.IndexOf("Select ", StringComparison.Ordinal), "Select ".Length)
                    _ClsDataBase._StrSql = "Select Top(1) " & _ClsDataBase._StrSql
                    _ClsDataBase._StrSql += " Where " + _StrWhere
                    ' ORDER BY defaults to ascending, so Top(1) picks the smallest Col378 still
                    ' later than _DtEnd. Example: values 3, 7 and 9 with _DtEnd 5 return the row
                    ' with 7. Is_where is then cleared so the generic WHERE below is not appended
                    ' a second time.
                    _ClsDataBase._StrSql += " order by Tb_Shoghl.Col378"
                    '----------------
                    Is_where = False
            End Select
            '-----------------------------------------
            If Is_where = True Then
                ' For every other _selection, only the key condition, if any, forms the WHERE.
                ' With key 0 and no special selection, the statement has no WHERE and returns all
                ' pairs.
                _ClsDataBase._StrSql += " Where " + _StrWhere
            End If
            '---------------------------
        End With
        ' _StrSqfFind is overwritten with the final statement text. The return then calls
        ' _ReadData with a new ClsTbItemHokmBazneshastegiView, passing None for a Network or SQL
        ' Express current database and FromTemp otherwise, regardless of the _Var_TypeDataBase
        ' argument, followed by _StrPath and False.
        _StrSqfFind = _ClsDataBase._StrSql
        '------------------------------------------------------------------------------
        Return (_ClsDataBase._ReadData(New ClsTbItemHokmBazneshastegiView, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False))
    End Function
    '------------------------------

End Class
