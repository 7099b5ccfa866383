' Builds one SQL query string in a ClsDataBase object for a single person's records and reads the
' resulting rows into a new HokmRowKeshvarisView. Three inputs choose the shape of the query. The
' first is the _selection on the info argument. The second is the global ClsGlobal._InputDataTwo,
' which picks table Tb83 with the FullItem column helper or table Tb62 with the ForForm580 helper.
' The third is the database type, which picks correlated scalar subqueries or grouped derived
' tables joined back to the table. For _Form580, a union of date-filtered rows and several rows
' tagged through a _Calc column is wrapped in an outer select, left-joined to two per-person
' summary subqueries and sorted by serial descending, while for _ThreeTypeHokm up to three Tb62
' rows are tagged through Selected_Hokm_For_Bedehi. Parameter names and values go into the
' parallel lists on the same ClsDataBase object before the read, and the globals are only read
' here, never written.
Imports System.Data.SqlClient
Partial Public Class ClsTbHokmBazneshastegiConfirmedAccess
#Region "StaticData"
    ''' <summary>
    ''' Returns the HokmRowKeshvarisView filled by _ReadData. _Var_TypeDataBase only affects the
    ''' form of the SQL. When it is None and the current database is Network or Local_SqlExperss,
    ''' scalar subqueries compare each row's serial against a MIN or MAX. Any other value switches
    ''' to the join form, even on those databases. The read at the end looks only at the global
    ''' database type, not at this argument.
    ''' </summary>
    Public Function _SearchView_HokmRowKeshvarisView(ByVal _info As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable, _
                                    Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                          Optional ByVal _StrPath As String = "") As HokmRowKeshvarisView
        ' A new instance per call keeps this query's text and parameter lists apart from those of
        ' any other search.
        Dim _Db As New ClsDataBase
        ' _StrWhere holds the person filter once, so it can be pasted into every union member and
        ' later, renamed, into the outer Where. _blnWhere records whether that filter exists, and
        ' _strfrom holds the " Select <columns>" prefix that the union members share.
        Dim _StrWhere, _strfrom As String
        Dim _blnWhere As Boolean
        _strfrom = String.Empty
        _StrWhere = String.Empty
        _blnWhere = False
        With _info

            ' Only the two Selection values handled below add SQL; for any other value this method
            ' puts no text into _Db._StrSql before _ReadData runs.
            Select Case ._selection
                Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Form580

                    ' The column list must come from the helper that matches the table used later:
                    ' FullItem for Tb83 and ForForm580 for Tb62. If _InputDataTwo is neither
                    ' value, _strfrom stays empty and the later branches for both tables are
                    ' skipped as well.
                    If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                        _strfrom = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_FullItem_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Form580, False)
                    ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                        ' Both helpers receive Selection._Form580 and False here; the True variant
                        ' is requested later, only for the second top-level member of the join
                        ' form.
                        _strfrom = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Form580, False)
                    End If

                    ' A zero ID adds neither a filter nor a parameter. The parameter name differs
                    ' by table, @ID_TbPrs for Tb83 and @Col674 for Tb62. It must match the names
                    ' written into the subqueries below, which reference the parameter whether or
                    ' not this block ran. The value is stored as text through CStr.
                    If ._ID_TbPrs <> 0 Then
                        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                            _blnWhere = True
                            ' The filter is qualified with the table name so it fits inside each
                            ' union member; before the outer Where it is rewritten to point at the
                            ' ID_TbPrs column of the wrapped result.
                            _StrWhere = _StrWhere & "Tb83.Col1195=@ID_TbPrs"
                            _Db._lstParameterName.Add("@ID_TbPrs")
                            _Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                        ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                            _blnWhere = True
                            _StrWhere = _StrWhere & "Tb62.Col674=@Col674"
                            _Db._lstParameterName.Add("@Col674")
                            ' Same ID value, but the Tb62 filter compares Col674 and binds the
                            ' value to @Col674.
                            _Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                        End If
                    End If

                    ' VB's And binds tighter than Or, so these parentheses matter: without them a
                    ' Local_SqlExperss database would take this branch whatever _Var_TypeDataBase
                    ' holds. This branch compares serials with correlated scalar subqueries, while
                    ' the ElseIf branches below build grouped derived tables and join them back.
                    If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                            ' First union member, tagged _Calc 0, holds the person's rows inside
                            ' the requested date range. The " and " written next continues the
                            ' Where, so this text is well formed only when _ID_TbPrs is nonzero
                            ' and _StrWhere was set.
                            _Db._StrSql &= _strfrom & " , 0 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            ' Rows whose Col1198 equals 1 are left out of every member; "<>" & 1
                            ' concatenates to the text "<>1".
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            ' CDbl needs numeric text here. A value of 0 means no lower bound and
                            ' skips both the filter and the extra parameter pair.
                            If CDbl(._DtStart) <> 0 Then
                                _Db._StrSql &= " and  (("
                                _Db._StrSql &= "Tb83.Col1197"
                                ' IIf evaluates both arguments before choosing, so Substring
                                ' runs even when the value has six characters or fewer. _DtStart
                                ' therefore needs at least six characters. Rows whose Col1197 has
                                ' at most six digits (yymmdd) are compared with the last six
                                ' characters, and longer rows with the full value. For "13970515",
                                ' short rows must exceed 970515 and long rows must exceed 13970515.
                                _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                                _Db._StrSql &= " and "
                                ' Converting to numeric(18,0) before len counts only integer
                                ' digits. A length below 7 picks values written with at most six
                                ' digits, and a length above 6 picks longer ones, so each row
                                ' meets exactly one of the two alternatives.
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                                _Db._StrSql &= " or ( "
                                _Db._StrSql &= "Tb83.Col1197"
                                _Db._StrSql &= " > " & ._DtStart
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                                ' The start bound is also added as a name/value pair; the name and
                                ' the value enter their separate lists together, which keeps
                                ' positions in the two lists aligned.
                                _Db._lstParameterName.Add("DtEjra")
                                _Db._lstParameterValue.Add(._DtStart)
                            End If
                            ' The upper bound is inclusive while the lower one is exclusive. With
                            ' _DtStart "500" and _DtEnd "900", a row holding 500 fails "> 500" and
                            ' is dropped, while a row holding 900 passes "<= 900" and is kept.
                            If CDbl(._DtEnd) <> 0 Then
                                _Db._StrSql &= " and  (("
                                _Db._StrSql &= "Tb83.Col1197"
                                _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                                _Db._StrSql &= " or ( "
                                _Db._StrSql &= "Tb83.Col1197"
                                _Db._StrSql &= " <= " & ._DtEnd
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                            End If

                            ' UNION, not UNION ALL, merges identical rows. The differing _Calc
                            ' constant still lets one table row appear once for each tag it
                            ' qualifies for, and it can also appear with tag 0.
                            _Db._StrSql &= " union "
                            ' Tag 971 takes the row whose Col1196 equals the lowest Col1196 among
                            ' the person's rows with Col1197 in [970101, 980101) or [13970101,
                            ' 13980101), covering both the six-digit and the eight-digit forms.
                            ' The _DtStart/_DtEnd range does not apply to the tagged members. If
                            ' no row falls in the range, MIN returns NULL, the equality is never
                            ' true and the member adds nothing.
                            _Db._StrSql &= _strfrom & " , 971 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb83.Col1196 ="
                            _Db._StrSql &= "(Select MIN( "
                            ' The subquery is tied to the person only through the parameter, not
                            ' through the outer row, so it produces a single value for the whole
                            ' query.
                            _Db._StrSql &= "Col1196) from Tb83 where Col1195"
                            _Db._StrSql &= "=@ID_TbPrs"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col1197<980101 and Col1197>=970101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197<13980101 and Col1197>=13970101))))"

                            _Db._StrSql &= " union "
                            ' Tag 972 takes the highest Col1196 among rows whose Col1197 is
                            ' exactly 970102 or 13970102, so it matches one value rather than a
                            ' range.
                            _Db._StrSql &= _strfrom & " , 972 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb83.Col1196 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col1196) from Tb83 where Col1195"
                            _Db._StrSql &= "=@ID_TbPrs"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col1197=970102 )"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197=13970102 ))))"

                            _Db._StrSql &= " union "
                            ' Tag 973 uses the same range as 971 but MAX instead of MIN, so the
                            ' two tags mark the lowest and highest serial of that range. When only
                            ' one row lies in it, that row comes back twice, once as 971 and once
                            ' as 973.
                            _Db._StrSql &= _strfrom & " , 973 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb83.Col1196 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col1196) from Tb83 where Col1195"
                            _Db._StrSql &= "=@ID_TbPrs"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col1197<980101 and Col1197>=970101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197<13980101 and Col1197>=13970101))))"

                            _Db._StrSql &= " union "
                            ' Tag 981 is the lowest Col1196 with Col1197 in [980101, 990101) or
                            ' [13980101, 13990101).
                            _Db._StrSql &= _strfrom & " , 981 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb83.Col1196 ="
                            _Db._StrSql &= "(Select MIN( "
                            _Db._StrSql &= "Col1196) from Tb83 where Col1195"
                            _Db._StrSql &= "=@ID_TbPrs"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col1197<990101 and Col1197>=980101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197<13990101 and Col1197>=13980101))))"

                            _Db._StrSql &= " union "
                            ' Tag 992 is the highest Col1196 in [13990101, 14000101). Unlike the
                            ' other tags it has no six-digit alternative, so rows stored in the
                            ' short form never match it.
                            _Db._StrSql &= _strfrom & " , 992 as _Calc From Tb83"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb83.Col1196 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col1196) from Tb83 where Col1195"
                            _Db._StrSql &= "=@ID_TbPrs"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col1197<14000101 and Col1197>=13990101))))"
                        ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                            ' Same five-tag layout over Tb62. Here Col674 is the person, Col695
                            ' the serial, Col675 the compared value and Col1062 the column
                            ' excluded when it equals 1, and the person parameter is @Col674.
                            _Db._StrSql &= _strfrom & " , 0 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            If CDbl(._DtStart) <> 0 Then
                                _Db._StrSql &= " and  (("
                                _Db._StrSql &= "Tb62.Col675"
                                _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                                _Db._StrSql &= " or ( "
                                _Db._StrSql &= "Tb62.Col675"
                                _Db._StrSql &= " > " & ._DtStart
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                                ' The "Dtstart" pair is the Tb62 counterpart of the DtEjra pair
                                ' added for Tb83.
                                _Db._lstParameterName.Add("Dtstart")
                                _Db._lstParameterValue.Add(._DtStart)
                            End If
                            ' Same inclusive upper bound as for Tb83, compared against Col675.
                            If CDbl(._DtEnd) <> 0 Then
                                _Db._StrSql &= " and  (("
                                _Db._StrSql &= "Tb62.Col675"
                                _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                                _Db._StrSql &= " or ( "
                                _Db._StrSql &= "Tb62.Col675"
                                _Db._StrSql &= " <= " & ._DtEnd
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                            End If

                            _Db._StrSql &= " union "
                            ' Tags 971, 972, 973, 981 and 992 follow with the same ranges and
                            ' MIN/MAX choices as in the Tb83 branch, applied to Col675 and Col695.
                            _Db._StrSql &= _strfrom & " , 971 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb62.Col695 ="
                            _Db._StrSql &= "(Select MIN( "
                            _Db._StrSql &= "Col695) from Tb62 where Col674"
                            _Db._StrSql &= "=@Col674"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col675<980101 and Col675>=970101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675<13980101 and Col675>=13970101))))"

                            _Db._StrSql &= " union "
                            _Db._StrSql &= _strfrom & " , 972 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb62.Col695 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col695) from Tb62 where Col674"
                            _Db._StrSql &= "=@Col674"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col675=970102 )"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675=13970102 ))))"

                            _Db._StrSql &= " union "
                            _Db._StrSql &= _strfrom & " , 973 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb62.Col695 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col695) from Tb62 where Col674"
                            _Db._StrSql &= "=@Col674"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col675<980101 and Col675>=970101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675<13980101 and Col675>=13970101))))"

                            _Db._StrSql &= " union "
                            _Db._StrSql &= _strfrom & " , 981 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb62.Col695 ="
                            _Db._StrSql &= "(Select MIN( "
                            _Db._StrSql &= "Col695) from Tb62 where Col674"
                            _Db._StrSql &= "=@Col674"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col675<990101 and Col675>=980101)"
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675<13990101 and Col675>=13980101))))"

                            _Db._StrSql &= " union "
                            _Db._StrSql &= _strfrom & " , 992 as _Calc From Tb62"
                            If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= " ( Tb62.Col695 ="
                            _Db._StrSql &= "(Select max( "
                            _Db._StrSql &= "Col695) from Tb62 where Col674"
                            _Db._StrSql &= "=@Col674"
                            _Db._StrSql &= " and ("
                            _Db._StrSql &= "(Col675<14000101 and Col675>=13990101))))"
                        End If
                    ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                        ' Join form for Tb83. The outer rows come from Tb83 joined to a derived
                        ' table Tab that lists (ID_TbPrs, Serial, _Calc) triples. _Calc is read
                        ' from Tab, so each table row is emitted once per triple that points at
                        ' it. The join itself carries no person filter; the filter comes from
                        ' @ID_TbPrs inside each subquery and from the outer Where added at the
                        ' end.
                        _Db._StrSql &= _strfrom & " , Tab._Calc as _Calc From Tb83"
                        _Db._StrSql &= " inner join "
                        _Db._StrSql &= "( Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",Col1196 as Serial"
                        ' The tag-0 member lists every qualifying serial without grouping, so all
                        ' of the person's rows in the date range join back with _Calc 0.
                        _Db._StrSql &= ", 0 as _Calc From "
                        _Db._StrSql &= "Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        If CDbl(._DtStart) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql &= " > " & ._DtStart
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                            ' The join form adds the DtEjra pair just as the scalar form does, so
                            ' the parameter lists hold the same entries in either form.
                            _Db._lstParameterName.Add("DtEjra")
                            _Db._lstParameterValue.Add(._DtStart)
                        End If
                        If CDbl(._DtEnd) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql &= " <= " & ._DtEnd
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                        End If
                        ' Every member in this form also needs a nonzero value in the column that
                        ' _AddColumns returns for the HaghShoghl position. That column name is
                        ' built at run time from "Fi_" plus the position given by
                        ' _GetPosition_For_CodePardakht_All.
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"

                        ' Each tagged member selects from an inner filtered set and groups by
                        ' Col1195. The inner set holds only @ID_TbPrs rows, so each member yields
                        ' at most one row, and none when the range is empty, because grouping an
                        ' empty set produces no groups.
                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",min(Col1196) as Serial"
                        _Db._StrSql &= ", 971 as _Calc From "
                        _Db._StrSql &= "( Select Col1195"
                        _Db._StrSql &= ",Col1196"
                        _Db._StrSql &= " from Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col1197<980101 and Col1197>=970101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col1197<13980101 and Col1197>=13970101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        ' Each tagged inner set repeats the Col1198 and HaghShoghl tests, so a tag
                        ' can only point at a row that those same tests keep.
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col1195"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col1196) as Serial"
                        _Db._StrSql &= ", 972 as _Calc From "
                        _Db._StrSql &= "( Select Col1195"
                        _Db._StrSql &= ",Col1196"
                        _Db._StrSql &= " from Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and ("
                        ' Tag 972 keeps the exact-match test on Col1197 that the scalar form uses.
                        _Db._StrSql &= "(Col1197=970102)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col1197=13970102))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col1195"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col1196) as Serial"
                        _Db._StrSql &= ", 973 as _Calc From "
                        _Db._StrSql &= "( Select Col1195"
                        _Db._StrSql &= ",Col1196"
                        _Db._StrSql &= " from Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col1197<980101 and Col1197>=970101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col1197<13980101 and Col1197>=13970101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col1195"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",min(Col1196) as Serial"
                        _Db._StrSql &= ", 981 as _Calc From "
                        _Db._StrSql &= "( Select Col1195"
                        _Db._StrSql &= ",Col1196"
                        _Db._StrSql &= " from Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col1197<990101 and Col1197>=980101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col1197<13990101 and Col1197>=13980101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col1195"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col1196) as Serial"
                        _Db._StrSql &= ", 992 as _Calc From "
                        _Db._StrSql &= "( Select Col1195"
                        _Db._StrSql &= ",Col1196"
                        _Db._StrSql &= " from Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and ("
                        ' As in the scalar form, tag 992 checks only the eight-digit range.
                        _Db._StrSql &= "(Col1197<14000101 and Col1197>=13990101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col1195"
                        ' Tab closes here. The join needs both the person and the serial to match,
                        ' so a serial picked by several tags joins once per tag.
                        _Db._StrSql &= ") as Tab "
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb83.Col1195"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1196"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.Serial"

                        ' The second top-level member uses the column list returned for a True
                        ' second argument. UNION requires both lists to yield the same number of
                        ' columns in compatible types, so the two _GetSqlCommand outputs have to
                        ' stay in step. Its derived table also carries Zarib_Vige and Zarib_Year
                        ' as constant 0 columns.
                        _Db._StrSql &= " union "
                        _Db._StrSql &= "Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_FullItem_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Form580, True) & " , Tab._Calc as _Calc From Tb83"
                        _Db._StrSql &= " inner join "
                        _Db._StrSql &= " ( Select Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",Col1196 as Serial"
                        _Db._StrSql &= " , 0 as Zarib_Vige"
                        _Db._StrSql &= " , 0 as Zarib_Year"
                        _Db._StrSql &= ", 0 as _Calc From "
                        _Db._StrSql &= "Tb83 where Col1195"
                        _Db._StrSql &= "=@ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1198"
                        _Db._StrSql &= "<>" & 1
                        If CDbl(._DtStart) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql &= " > " & ._DtStart
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                        End If
                        If CDbl(._DtEnd) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb83.Col1197"
                            _Db._StrSql &= " <= " & ._DtEnd
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb83.Col1197))>6))"
                        End If
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                        ' This derived table carries tag 0 only, so rows from the second member
                        ' never bear the other tags.
                        _Db._StrSql &= ") as Tab "
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb83.Col1195"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb83.Col1196"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.Serial"
                    ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                        ' Join form for Tb62, mirroring the Tb83 one; the tag-0 member here keeps
                        ' only rows with nonzero Col681.
                        _Db._StrSql &= _strfrom & " , Tab._Calc as _Calc From Tb62"
                        _Db._StrSql &= " inner join "
                        _Db._StrSql &= "( Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",Col695 as Serial"
                        _Db._StrSql &= ", 0 as _Calc From "
                        _Db._StrSql &= "Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        If CDbl(._DtStart) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql &= " > " & ._DtStart
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                            ' Same "Dtstart" pair as in the Tb62 scalar form.
                            _Db._lstParameterName.Add("Dtstart")
                            _Db._lstParameterValue.Add(._DtStart)
                        End If
                        If CDbl(._DtEnd) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql &= " <= " & ._DtEnd
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                        End If
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",min(Col695) as Serial"
                        _Db._StrSql &= ", 971 as _Calc From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col675<980101 and Col675>=970101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col675<13980101 and Col675>=13970101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col695) as Serial"
                        _Db._StrSql &= ", 972 as _Calc From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col675=970102)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col675=13970102))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col695) as Serial"
                        _Db._StrSql &= ", 973 as _Calc From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col675<980101 and Col675>=970101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col675<13980101 and Col675>=13970101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",min(Col695) as Serial"
                        _Db._StrSql &= ", 981 as _Calc From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col675<990101 and Col675>=980101)"
                        _Db._StrSql &= " or "
                        _Db._StrSql &= "(Col675<13990101 and Col675>=13980101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col695) as Serial"
                        _Db._StrSql &= ", 992 as _Calc From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and ("
                        _Db._StrSql &= "(Col675<14000101 and Col675>=13990101))"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"
                        _Db._StrSql &= ") as Tab "
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb62.Col674"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col695"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.Serial"

                        ' The second member takes in-range rows that the first one leaves out of
                        ' tag 0: its derived table requires Col681 equal to 0. In-range Tb62 rows
                        ' are therefore split by Col681 between the False column list and the True
                        ' column list.
                        _Db._StrSql &= " union "
                        _Db._StrSql &= "Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Form580, True) & " , Tab._Calc as _Calc From Tb62"
                        _Db._StrSql &= " inner join "
                        _Db._StrSql &= " ( Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",Col695 as Serial"
                        _Db._StrSql &= " , 0 as Zarib_Vige"
                        _Db._StrSql &= " , 0 as Zarib_Year"
                        _Db._StrSql &= ", 0 as _Calc From "
                        _Db._StrSql &= "Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "<>" & 1
                        If CDbl(._DtStart) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql += " > " + IIf(._DtStart.Length > 6, ._DtStart.Substring(._DtStart.Length - 6), ._DtStart)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql &= " > " & ._DtStart
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                        End If
                        If CDbl(._DtEnd) <> 0 Then
                            _Db._StrSql &= " and  (("
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql += " <= " + IIf(._DtEnd.Length > 6, ._DtEnd.Substring(._DtEnd.Length - 6), ._DtEnd)
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))<7)"
                            _Db._StrSql &= " or ( "
                            _Db._StrSql &= "Tb62.Col675"
                            _Db._StrSql &= " <= " & ._DtEnd
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "len(convert(numeric(18,0),Tb62.Col675))>6))"
                        End If
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681=0"
                        _Db._StrSql &= ") as Tab "
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb62.Col674"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col695"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.Serial"
                    End If

                    If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                        ' Wraps everything built so far as a derived table and reuses the alias
                        ' Tb83. From here on, Tb83.ID_TbPrs, Tb83.Serial and Tb83.Course name
                        ' columns of that wrapped result, not of the base table. The
                        ' _Header_Form580 column list plus _Calc form the final output.
                        _Db._StrSql = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_FullItem_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Header_Form580, False) & " , _Calc From (" & _Db._StrSql
                        _Db._StrSql &= " ) as Tb83"
                    ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                        ' Same wrapping for Tb62, again reusing the table name as the alias of the
                        ' wrapped result.
                        _Db._StrSql = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Header_Form580, False) & " , _Calc From (" & _Db._StrSql
                        _Db._StrSql &= " ) as Tb62"
                    End If

                    If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
                        ' A left join keeps a person with no matching row in the output, with
                        ' NULLs in these three columns; the coalesce to 0 inside the subquery only
                        ' covers NULLs stored in rows that do match.
                        _Db._StrSql &= " Left Outer join "
                        _Db._StrSql &= " ( Select "
                        _Db._StrSql &= "Col1195 as ID_TbPrs"
                        _Db._StrSql &= ",Col1196 as Serial"
                        ' The three columns are resolved at run time through _AddColumns from the
                        ' TafavotTatbigh, TafavotTatbighHedeaghlAfzayesh and AfzayeshJezeBBand11
                        ' positions.
                        _Db._StrSql &= " ,coalesce( " & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotTatbigh)) & "   , 0 ) as  Fi_TafavotTatbigh_88"
                        _Db._StrSql &= " ,coalesce( " & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh)) & "  , 0 ) as Fi_TafavotTatbighHedeaghlAfzayesh_88"
                        _Db._StrSql &= " ,coalesce( " & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.AfzayeshJezeBBand11)) & "  , 0 ) as Fi_AfzayeshJezeBBand11_88"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "Tb83"
                        ' Same database test as in the union section. It decides whether the row
                        ' is picked by a correlated MAX or by a grouped join.
                        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                            ' The scalar form keeps rows whose Col1196 equals the person's highest
                            ' serial among rows that meet four conditions: Col1197 in [880101,
                            ' 901201) or [13880101, 13901201), Col1198 not equal to 1, a nonzero
                            ' HaghShoghl column and a nonzero serial.
                            _Db._StrSql &= " where "
                            _Db._StrSql &= "Tb83.Col1198"
                            _Db._StrSql &= "<>" & 1
                            If _info._ID_TbPrs <> 0 Then
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "Tb83.Col1195"
                                ' Here the ID is concatenated as a number literal, while the
                                ' subquery uses the @ID_TbPrs parameter; both carry the same value
                                ' when a person is given.
                                _Db._StrSql &= " = " & _info._ID_TbPrs
                            End If
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83.Col1196"
                            _Db._StrSql &= "=(Select max( Col1196"
                            _Db._StrSql &= ") from Tb83 where "
                            _Db._StrSql &= "Col1195=@ID_TbPrs and "
                            _Db._StrSql &= "((Col1197>=880101 and "
                            _Db._StrSql &= "Col1197< 901201 ) "
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197>=13880101 and "
                            _Db._StrSql &= "Col1197< 13901201 )) "
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb83." & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0"
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1196 <> 0 )"
                        Else
                            ' The join form groups the person's qualifying rows, keeps the largest
                            ' serial and joins back on person and serial. Unlike the scalar form,
                            ' it does not test the HaghShoghl column.
                            _Db._StrSql &= " inner Join "
                            _Db._StrSql &= "(Select ID_TbPrs"
                            _Db._StrSql &= ",max(Serial) as Serial From "
                            _Db._StrSql &= "(Select Col1195 as ID_TbPrs"
                            _Db._StrSql &= ",Col1196 as Serial"
                            _Db._StrSql &= " from Tb83 where "
                            _Db._StrSql &= "Col1195=@ID_TbPrs and "
                            _Db._StrSql &= "((Col1197>=880101 and "
                            _Db._StrSql &= "Col1197< 901201 ) "
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col1197>=13880101 and "
                            _Db._StrSql &= "Col1197< 13901201 )) "
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1198"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1196 <> 0 ) as tab "
                            _Db._StrSql &= " group by ID_TbPrs"
                            _Db._StrSql &= " ) as tab on "
                            _Db._StrSql &= "Tab.ID_TbPrs="
                            _Db._StrSql &= "Tb83.Col1195"
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tab.Serial="
                            _Db._StrSql &= "Tb83.Col1196"
                        End If
                        ' The join is on the person only, so each output row of a person receives
                        ' the values from the row chosen above.
                        _Db._StrSql &= ") as Tb_TafavotTatbigh"
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb83.ID_TbPrs"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tb_TafavotTatbigh.ID_TbPrs"
                        ' Per-person summary over all of that person's Tb83 rows, with no Col1198
                        ' or date filter. Despite the Last_ prefix, Last_Fi_Tadil and
                        ' Last_Fi_TafavotBandYe98 are MAX values, not values taken from the
                        ' highest serial. Coalesce turns a group holding only NULLs into 0.
                        _Db._StrSql &= " left outer join "
                        _Db._StrSql &= " ( Select "
                        _Db._StrSql &= "Col1195 AS ID_TbPrs"
                        ' The Score and Fi columns for Tadil and TafavotBandYe98 are also resolved
                        ' through _AddColumns, with "Score_" or "Fi_" placed before the position.
                        _Db._StrSql &= " ,coalesce(max(" & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Score_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & "),0) as Max_Score_Tadil"
                        _Db._StrSql &= " ,coalesce(max(" & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & "),0) as Last_Fi_Tadil"
                        _Db._StrSql &= " ,coalesce(max(" & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Score_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & "),0) as Max_Score_TafavotBandYe98"
                        _Db._StrSql &= " ,coalesce(max(" & ClsTbHokmBazneshastegiConfirmed_FullItemData._AddColumns("Fi_" & ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & "),0) as Last_Fi_TafavotBandYe98"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "Tb83"
                        _Db._StrSql &= " group by Col1195"
                        _Db._StrSql &= " having "
                        ' With a nonzero ID, the having clause keeps only that person's group.
                        If _info._ID_TbPrs <> 0 Then
                            _Db._StrSql &= "Tb83.Col1195"
                            _Db._StrSql &= " = " & _info._ID_TbPrs
                        End If
                        _Db._StrSql &= " )  as Tb_Last_TafavotBandYe98"
                        _Db._StrSql &= " on Tb83.ID_TbPrs"
                        _Db._StrSql &= " = Tb_Last_TafavotBandYe98.ID_TbPrs"
                        ' Only on a Local database, this builds an inline table that maps every
                        ' value of the _All_Course enum to a group number and joins it by course.
                        ' Each value becomes one constant select; for example, a value of 15
                        ' produces " Select 15 as Col1209,2 as Course union ".
                        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                            Dim _StrCourse As String = String.Empty
                            For Each _Course As Integer In [Enum].GetValues(GetType(ClsGlobal._All_Course))
                                _StrCourse = _StrCourse & " Select " & _Course & " as Col1209"
                                ' Values in this list map to group 2, values in the next list to
                                ' group 3, and every other value to group 1. An enum value added
                                ' without being listed therefore lands in group 1.
                                If _Course = 3 Or _Course = 15 Or _Course = 46 Or _Course = 16 Or _Course = 47 Or _Course = 31 Or _Course = 31 Then
                                    _StrCourse = _StrCourse & "," & 2 & " as Course"
                                ElseIf _Course = 12 Or _Course = 7 Or _Course = 34 Or _Course = 6 Or _Course = 25 Or _Course = 37 Or _Course = 30 Or _Course = 5 Or _Course = 19 Or _Course = 48 Or _Course = 49 Or _Course = 35 Or _Course = 33 Or _Course = 26 Or _Course = 36 Or _Course = 4 Or _Course = 32 Or _Course = 45 Then
                                    _StrCourse = _StrCourse & "," & 3 & " as Course"
                                Else
                                    _StrCourse = _StrCourse & "," & 1 & " as Course"
                                End If
                                _StrCourse &= " union "
                            Next
                            ' Strips the trailing " union " left by the last loop pass. This needs
                            ' the enum to have at least one value, since an empty string would
                            ' give Remove a negative start index.
                            _StrCourse = _StrCourse.Remove(_StrCourse.Length - " union ".Length, " union ".Length)
                            ' A left join, so an outer row whose Course has no entry in the enum
                            ' keeps NULL group columns instead of being dropped.
                            _Db._StrSql &= " left outer join "
                            _Db._StrSql &= "(" & _StrCourse & ") as tab_Course on "
                            _Db._StrSql &= "Tb83.Course"
                            _Db._StrSql &= " = "
                            _Db._StrSql &= "tab_Course.Col1209"
                        End If
                        ' The outer query sees the wrapped result, whose person column is
                        ' ID_TbPrs, so the qualifier is renamed: "Tb83.Col1195=@ID_TbPrs" becomes
                        ' "Tb83.ID_TbPrs=@ID_TbPrs". The parameter name contains no ".Col1195" and
                        ' is left as it is.
                        _StrWhere = _StrWhere.Replace(".Col1195", ".ID_TbPrs")
                        If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                        ' Newest serial first. Rows that share a serial, such as one row carrying
                        ' several tags, have no defined order among themselves.
                        _Db._StrSql &= " order by Tb83.Serial Desc "
                    ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
                        ' Tb62 counterpart of the same join; the three values come from the fixed
                        ' columns Col684, Col707 and Col710 rather than through _AddColumns.
                        _Db._StrSql &= " Left Outer join "
                        _Db._StrSql &= " ( Select "
                        _Db._StrSql &= "Col674 as ID_TbPrs"
                        _Db._StrSql &= ",Col695 as Serial"
                        _Db._StrSql &= " ,coalesce( Col684   , 0 ) as  Fi_TafavotTatbigh_88"
                        _Db._StrSql &= " ,coalesce( Col707  , 0 ) as Fi_TafavotTatbighHedeaghlAfzayesh_88"
                        _Db._StrSql &= " ,coalesce( Col710  , 0 ) as Fi_AfzayeshJezeBBand11_88"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "Tb62"
                        ' The scalar form here tests Col681<>0 in the subquery, where the Tb83
                        ' version tests the HaghShoghl column.
                        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                            _Db._StrSql &= " where "
                            _Db._StrSql &= "Tb62.Col1062"
                            _Db._StrSql &= "<>" & 1
                            If _info._ID_TbPrs <> 0 Then
                                _Db._StrSql &= " and "
                                _Db._StrSql &= "Tb62.Col674"
                                _Db._StrSql &= " = " & _info._ID_TbPrs
                            End If
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col695"
                            _Db._StrSql &= "=(Select max( Col695"
                            _Db._StrSql &= ") from Tb62 where "
                            _Db._StrSql &= "Col674=@Col674 and "
                            _Db._StrSql &= "((Col675>=880101 and "
                            _Db._StrSql &= "Col675< 901201 ) "
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675>=13880101 and "
                            _Db._StrSql &= "Col675< 13901201 )) "
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tb62.Col681<>0"
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col695 <> 0 )"
                        Else
                            _Db._StrSql &= " inner Join "
                            _Db._StrSql &= "(Select ID_TbPrs"
                            _Db._StrSql &= ",max(Serial) as Serial From "
                            _Db._StrSql &= "(Select Col674 as ID_TbPrs"
                            _Db._StrSql &= ",Col695 as Serial"
                            _Db._StrSql &= " from Tb62 where "
                            _Db._StrSql &= "Col674=@Col674 and "
                            _Db._StrSql &= "((Col675>=880101 and "
                            _Db._StrSql &= "Col675< 901201 ) "
                            _Db._StrSql &= " or "
                            _Db._StrSql &= "(Col675>=13880101 and "
                            _Db._StrSql &= "Col675< 13901201 )) "
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col1062"
                            _Db._StrSql &= "<>" & 1
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Col695 <> 0 ) as tab "
                            _Db._StrSql &= " group by ID_TbPrs"
                            _Db._StrSql &= " ) as tab on "
                            _Db._StrSql &= "Tab.ID_TbPrs="
                            _Db._StrSql &= "Tb62.Col674"
                            _Db._StrSql &= " and "
                            _Db._StrSql &= "Tab.Serial="
                            _Db._StrSql &= "Tb62.Col695"
                        End If
                        _Db._StrSql &= ") as Tb_TafavotTatbigh"
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb62.ID_TbPrs"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tb_TafavotTatbigh.ID_TbPrs"
                        ' Per-person summary over all Tb62 rows using the fixed columns Col942,
                        ' Col690, Col901 and Col899; as in the Tb83 case, these are MAX values.
                        _Db._StrSql &= " left outer join "
                        _Db._StrSql &= " ( Select "
                        _Db._StrSql &= "Col674 AS ID_TbPrs"
                        _Db._StrSql &= " ,coalesce(max(Col942),0) as Max_Score_Tadil"
                        _Db._StrSql &= " ,coalesce(max(Col690),0) as Last_Fi_Tadil"
                        _Db._StrSql &= " ,coalesce(max(Col901),0) as Max_Score_TafavotBandYe98"
                        _Db._StrSql &= " ,coalesce(max(Col899),0) as Last_Fi_TafavotBandYe98"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "Tb62"
                        _Db._StrSql &= " group by Col674"
                        _Db._StrSql &= " having "
                        If _info._ID_TbPrs <> 0 Then
                            _Db._StrSql &= "Tb62.Col674"
                            _Db._StrSql &= " = " & _info._ID_TbPrs
                        End If
                        _Db._StrSql &= " )  as Tb_Last_TafavotBandYe98"
                        _Db._StrSql &= " on Tb62.ID_TbPrs"
                        _Db._StrSql &= " = Tb_Last_TafavotBandYe98.ID_TbPrs"
                        ' Same course table for Local databases, with the enum value exposed as
                        ' Col960 to match Tb62.Course.
                        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                            Dim _StrCourse As String = String.Empty
                            For Each _Course As Integer In [Enum].GetValues(GetType(ClsGlobal._All_Course))
                                _StrCourse = _StrCourse & " Select " & _Course & " as Col960"
                                If _Course = 3 Or _Course = 15 Or _Course = 46 Or _Course = 16 Or _Course = 47 Or _Course = 31 Or _Course = 31 Then
                                    _StrCourse = _StrCourse & "," & 2 & " as Course"
                                ElseIf _Course = 12 Or _Course = 7 Or _Course = 34 Or _Course = 6 Or _Course = 25 Or _Course = 37 Or _Course = 30 Or _Course = 5 Or _Course = 19 Or _Course = 48 Or _Course = 49 Or _Course = 35 Or _Course = 33 Or _Course = 26 Or _Course = 36 Or _Course = 4 Or _Course = 32 Or _Course = 45 Then
                                    _StrCourse = _StrCourse & "," & 3 & " as Course"
                                Else
                                    _StrCourse = _StrCourse & "," & 1 & " as Course"
                                End If
                                _StrCourse &= " union "
                            Next
                            _StrCourse = _StrCourse.Remove(_StrCourse.Length - " union ".Length, " union ".Length)
                            _Db._StrSql &= " left outer join "
                            _Db._StrSql &= "(" & _StrCourse & ") as tab_Course on "
                            _Db._StrSql &= "Tb62.Course"
                            _Db._StrSql &= " = "
                            _Db._StrSql &= "tab_Course.Col960"
                        End If
                        ' "Tb62.Col674=@Col674" becomes "Tb62.ID_TbPrs=@Col674". ".Col674" occurs
                        ' only after "Tb62", because the parameter name is preceded by "@", not
                        ' ".".
                        _StrWhere = _StrWhere.Replace(".Col674", ".ID_TbPrs")
                        If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                        _Db._StrSql &= " order by Tb62.Serial Desc "
                    End If

                ' This selection always reads Tb62, whatever _InputDataTwo says. It tags up to
                ' three rows per person through Selected_Hokm_For_Bedehi values 3, 1 and 2, and it
                ' does not use the date bounds on _info.
                Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._ThreeTypeHokm

                    If ._ID_TbPrs <> 0 Then
                        _blnWhere = True
                        _blnWhere = True
                        ' The filter uses the alias Tb62_Main so the correlated subqueries below
                        ' can tell the outer row apart from their own Tb62 rows.
                        _StrWhere = _StrWhere & "Tb62_Main.Col674=@Col674"
                        _Db._lstParameterName.Add("@Col674")
                        _Db._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                        _strfrom = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._ThreeTypeHokm, False)
                        ' Tag 3 is the row holding the person's highest Col695 over all Tb62 rows.
                        ' The subquery does not exclude Col1062 = 1 while the outer filter does,
                        ' so when the highest serial has Col1062 equal to 1, no tag-3 row is
                        ' returned.
                        _Db._StrSql &= _strfrom
                        _Db._StrSql &= "," & 3 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From Tb62 as Tb62_Main"
                        ' As in the Form580 members, the following " and " expects the person
                        ' filter to have been written.
                        If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col695="
                        _Db._StrSql &= "(Select max(Col695) as Serial"
                        _Db._StrSql &= " From Tb62"
                        _Db._StrSql &= " Where Col674="
                        _Db._StrSql &= "Tb62_Main.Col674)"

                        ' Tag 1: the inner union yields the highest serial among rows with Col1062
                        ' equal to 74 and the highest among rows equal to 75, each grouped by
                        ' person and code. UNION merges the two when they are equal, and top(1)
                        ' reduces the result to one serial so that "=" compares against a single
                        ' value.
                        _Db._StrSql &= " Union "
                        _Db._StrSql &= _strfrom
                        _Db._StrSql &= "," & 1 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From Tb62 as Tb62_Main"
                        If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col695="
                        _Db._StrSql &= "(Select top(1) Serial From "
                        _Db._StrSql &= "(Select max(Col695) as Serial"
                        _Db._StrSql &= " From Tb62"
                        _Db._StrSql &= " Group by Col674"
                        _Db._StrSql &= ",Col1062"
                        _Db._StrSql &= " having Col674="
                        _Db._StrSql &= "Tb62_Main.Col674"
                        _Db._StrSql &= " and Col1062=" & 74
                        _Db._StrSql &= " Union "
                        _Db._StrSql &= " Select max(Col695) as Serial"
                        _Db._StrSql &= " From Tb62"
                        _Db._StrSql &= " Group by Col674"
                        _Db._StrSql &= ",Col1062"
                        _Db._StrSql &= " having Col674="
                        _Db._StrSql &= "Tb62_Main.Col674"
                        _Db._StrSql &= " and Col1062=" & 75
                        _Db._StrSql &= ") as Tab )"

                        ' Tag 2 is the highest serial among the person's rows with Col1062 equal
                        ' to 211; if no such row exists, the subquery returns NULL and there is no
                        ' tag-2 row.
                        _Db._StrSql &= " Union "
                        _Db._StrSql &= _strfrom
                        _Db._StrSql &= "," & 2 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From Tb62 as Tb62_Main"
                        If _blnWhere = True Then _Db._StrSql &= " Where " & _StrWhere
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col1062"
                        _Db._StrSql &= "<>" & 1
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62_Main.Col695="
                        _Db._StrSql &= "(Select max(Col695) as Serial"
                        _Db._StrSql &= " From Tb62"
                        _Db._StrSql &= " Where Col674="
                        _Db._StrSql &= "Tb62_Main.Col674"
                        _Db._StrSql &= " and Col1062=" & 211
                        _Db._StrSql &= ")"
                    Else
                        ' In the join form, Tab lists (ID_TbPrs, Serial, Selected_Hokm_For_Bedehi)
                        ' triples, and the unqualified Selected_Hokm_For_Bedehi in the select list
                        ' comes from Tab. Every inner set here requires nonzero Col681 and none
                        ' excludes Col1062 = 1, which differs from the scalar form above.
                        _strfrom = " Select " & ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView._GetSqlCommand(ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._ThreeTypeHokm, False)
                        _Db._StrSql &= _strfrom & ",Selected_Hokm_For_Bedehi From Tb62"
                        _Db._StrSql &= " inner join "
                        _Db._StrSql &= "(  Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col695) as Serial"
                        ' Tag 3 in this form is the highest serial among rows with nonzero Col681,
                        ' with no code filter.
                        _Db._StrSql &= "," & 3 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        ' Tag 1 here takes the lowest serial across codes 74 and 75 together,
                        ' whereas the scalar form takes the highest serial of each code and keeps
                        ' one of them.
                        _Db._StrSql &= " union "
                        _Db._StrSql &= " Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",min(Col695) as Serial"
                        _Db._StrSql &= "," & 1 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "(Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " From Tb62"
                        _Db._StrSql &= " where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= " ( Col1062=" & 74
                        _Db._StrSql &= " or Col1062=" & 75
                        _Db._StrSql &= " ) "
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"

                        ' Tag 2 is the highest serial with Col1062 equal to 211 and nonzero
                        ' Col681.
                        _Db._StrSql &= "  union "
                        _Db._StrSql &= "  Select Col674 as ID_TbPrs"
                        _Db._StrSql &= ",max(Col695) as Serial"
                        _Db._StrSql &= "," & 2 & " as Selected_Hokm_For_Bedehi"
                        _Db._StrSql &= " From "
                        _Db._StrSql &= "( Select Col674"
                        _Db._StrSql &= ",Col695"
                        _Db._StrSql &= " from Tb62 where Col674"
                        _Db._StrSql &= "=@Col674"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col1062"
                        _Db._StrSql &= "=" & 211
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col681<>0"
                        _Db._StrSql &= ")as tab "
                        _Db._StrSql &= " Group by Col674"
                        ' The join is on person and serial, so a serial chosen by two tags returns
                        ' the row twice, with different Selected_Hokm_For_Bedehi values.
                        _Db._StrSql &= ") as Tab "
                        _Db._StrSql &= " on "
                        _Db._StrSql &= "Tb62.Col674"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.ID_TbPrs"
                        _Db._StrSql &= " and "
                        _Db._StrSql &= "Tb62.Col695"
                        _Db._StrSql &= " = "
                        _Db._StrSql &= "Tab.Serial"
                    End If

            End Select

        End With

        ' The read mode depends only on the global database type: Network and Local_SqlExperss
        ' read with None, and every other type reads with FromTemp. IIf returns Object, and the
        ' result of _ReadData is cast to HokmRowKeshvarisView with CType.
        Return CType(_Db._ReadData(New HokmRowKeshvarisView, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "", False), HokmRowKeshvarisView)
    End Function


#End Region


End Class
