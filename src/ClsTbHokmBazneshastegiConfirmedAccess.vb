' Builds parameterized SQL queries over table Tb62, alone or inner-joined with Tb37, from the
' filled fields of an InfoTable filter object. It hands each query to ClsDataBase._ReadData, which
' fills and returns a result object of the matching data class. Each filled field adds one
' "Column=@Column" test, joined to the others with " and ", and pushes its parameter name and
' value onto the _DB lists in the same order so the two lists stay aligned. _Search also lets a
' selection mode extend or replace the filter, while _SearchView limits the join to one item code
' chosen by a type enum.
Partial Public Class ClsTbHokmBazneshastegiConfirmedAccess


    ''' <summary>
    ''' Returns the Tb62 rows that match every filled field of _info, combined with AND. Value
    ''' fields left at their default (zero) and empty strings add no test, so a zero value cannot be
    ''' searched for. The _selection value can add a descending sort on Col675, or, for
    ''' _update_DateEnd, drop all filters and fetch one following record. On any exception the
    ''' message is shown in a message box and an empty result object is returned.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable,
                            Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                            Optional ByVal _StrPath As String = "") _
           As ClsTbHokmBazneshastegiConfirmed_ForForm580Data


        Try

            ' A new ClsDataBase per call holds the SQL text and the two parallel parameter lists,
            ' so nothing from an earlier search carries over.
            Dim _DB As New ClsDataBase
            ' The column list comes from the data class with Selection._None. The text begins with
            ' " Select " so that the _update_DateEnd branch can strip that keyword and put Top(1)
            ' in front.
            _DB._StrSql = " Select " & misarel.ClsTbHokmBazneshastegiConfirmed_ForForm580Data._GetSqlCommand(misarel.ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._None) & _
                          " From Tb62"


            ' _Where collects the conditions without the WHERE keyword. _Write_Where records
            ' whether any condition exists yet, which decides both when a " and " separator is
            ' needed and whether " Where " is added at the end.
            Dim _Where As String = String.Empty
            Dim _Write_Where As Boolean = False
            ' Every test below reads _info through this With block. A new filter must add its
            ' condition text, parameter name and parameter value together, or the name and value
            ' lists fall out of step.
            With _info


                ' The first test needs no separator because nothing can come before it; every
                ' later block checks _Write_Where first. In VB, "<> Nothing" on a value type
                ' compares against that type's default, so a value of 0 means "not filtered".
                If ._Barjestegi <> Nothing Then
                    _Write_Where = True
                    _Where += "Col687=@Col687"
                    _DB._lstParameterName.Add("@Col687")
                    _DB._lstParameterValue.Add(._Barjestegi)
                End If

                ' Worked example: with _Barjestegi = 3 and _ID_TbPrs = 10, _Where becomes
                ' "Col687=@Col687 and Col674=@Col674", and the lists hold ("@Col687", "@Col674")
                ' and (3, 10) in that order.
                If ._ID_TbPrs <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col674=@Col674"
                    _DB._lstParameterName.Add("@Col674")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' String fields are compared with String.Empty. VB string comparison treats
                ' Nothing as equal to "", so a Nothing date is skipped just like an empty one and
                ' never reaches the parameter list.
                If ._DtEnd <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col676=@Col676"
                    _DB._lstParameterName.Add("@Col676")
                    _DB._lstParameterValue.Add(._DtEnd)
                End If

                ' Col675 is the column that the sort modes and the _update_DateEnd branch order
                ' by; here it is only an exact-equality filter.
                If ._DtStart <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col675=@Col675"
                    _DB._lstParameterName.Add("@Col675")
                    _DB._lstParameterValue.Add(._DtStart)
                End If

                If ._FogholadeSakhtiKar <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col689=@Col689"
                    _DB._lstParameterName.Add("@Col689")
                    _DB._lstParameterValue.Add(._FogholadeSakhtiKar)
                End If

                If ._FogholadeShoghl <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col688=@Col688"
                    _DB._lstParameterName.Add("@Col688")
                    _DB._lstParameterValue.Add(._FogholadeShoghl)
                End If

                If ._FogholadeIsargari <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col685=@Col685"
                    _DB._lstParameterName.Add("@Col685")
                    _DB._lstParameterValue.Add(._FogholadeIsargari)
                End If

                If ._KhGang <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col686=@Col686"
                    _DB._lstParameterName.Add("@Col686")
                    _DB._lstParameterValue.Add(._KhGang)
                End If

                If ._FogholadeModiriat <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col682=@Col682"
                    _DB._lstParameterName.Add("@Col682")
                    _DB._lstParameterValue.Add(._FogholadeModiriat)
                End If

                If ._Per <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col677=@Col677"
                    _DB._lstParameterName.Add("@Col677")
                    _DB._lstParameterValue.Add(._Per)
                End If

                ' _Post, _NoSodor, _DtSodor, _Madrak and _ReshteMadrak use the empty-string test,
                ' while the fields around them use the default-value test. A new field needs the
                ' test that matches its type.
                If ._Post <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col680=@Col680"
                    _DB._lstParameterName.Add("@Col680")
                    _DB._lstParameterValue.Add(._Post)
                End If

                If ._NoSodor <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1072=@Col1072"
                    _DB._lstParameterName.Add("@Col1072")
                    _DB._lstParameterValue.Add(._NoSodor)
                End If

                If ._DtSodor <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1071=@Col1071"
                    _DB._lstParameterName.Add("@Col1071")
                    _DB._lstParameterValue.Add(._DtSodor)
                End If

                If ._Madrak <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1075=@Col1075"
                    _DB._lstParameterName.Add("@Col1075")
                    _DB._lstParameterValue.Add(._Madrak)
                End If

                If ._ReshteMadrak <> String.Empty Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1076=@Col1076"
                    _DB._lstParameterName.Add("@Col1076")
                    _DB._lstParameterValue.Add(._ReshteMadrak)
                End If

                If ._RotbehShoghli <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col679=@Col679"
                    _DB._lstParameterName.Add("@Col679")
                    _DB._lstParameterValue.Add(._RotbehShoghli)
                End If

                If ._FogholadeIsargari51 <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col691=@Col691"
                    _DB._lstParameterName.Add("@Col691")
                    _DB._lstParameterValue.Add(._FogholadeIsargari51)
                End If

                If ._MabeoTefavoteT2BandZM87Isaragran <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col692=@Col692"
                    _DB._lstParameterName.Add("@Col692")
                    _DB._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
                End If

                If ._Shaghel <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col683=@Col683"
                    _DB._lstParameterName.Add("@Col683")
                    _DB._lstParameterValue.Add(._Shaghel)
                End If

                If ._Shoghl <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col681=@Col681"
                    _DB._lstParameterName.Add("@Col681")
                    _DB._lstParameterValue.Add(._Shoghl)
                End If


                ' Clauses appear in the order these checks run, not in column-number order.
                ' Because every test is joined with AND, that order changes only the SQL text, not
                ' which rows match.
                If ._Tadil <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col690=@Col690"
                    _DB._lstParameterName.Add("@Col690")
                    _DB._lstParameterValue.Add(._Tadil)
                End If

                If ._TafavotTatbigh <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col684=@Col684"
                    _DB._lstParameterName.Add("@Col684")
                    _DB._lstParameterValue.Add(._TafavotTatbigh)
                End If

                If ._TafavotTatbigh_J_1_B_Alef_T_12_1402 <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1077=@Col1077"
                    _DB._lstParameterName.Add("@Col1077")
                    _DB._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1402)
                End If

                If ._Tabaghe <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col678=@Col678"
                    _DB._lstParameterName.Add("@Col678")
                    _DB._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Vige <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col693=@Col693"
                    _DB._lstParameterName.Add("@Col693")
                    _DB._lstParameterValue.Add(._Vige)
                End If

                ' Col694 is compared by exact equality like the other fields, so when it is
                ' filled, the rest of the filled fields must still match on the same row.
                If ._ID_TbHokmBazneshastegiConfirmed_ForForm580 <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col694=@Col694"
                    _DB._lstParameterName.Add("@Col694")
                    _DB._lstParameterValue.Add(._ID_TbHokmBazneshastegiConfirmed_ForForm580)
                End If

                ' Col695 is also the column that _SearchView joins against Tb37.Col606.
                If ._Serial <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col695=@Col695"
                    _DB._lstParameterName.Add("@Col695")
                    _DB._lstParameterValue.Add(._Serial)
                End If

                If ._TafavotTatbighHedeaghlAfzayesh <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col707=@Col707"
                    _DB._lstParameterName.Add("@Col707")
                    _DB._lstParameterValue.Add(._TafavotTatbighHedeaghlAfzayesh)
                End If

                If ._TafavotTatbighIsargaran <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col708=@Col708"
                    _DB._lstParameterName.Add("@Col708")
                    _DB._lstParameterValue.Add(._TafavotTatbighIsargaran)
                End If

                If ._TafavotTatbighModiriat <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col709=@Col709"
                    _DB._lstParameterName.Add("@Col709")
                    _DB._lstParameterValue.Add(._TafavotTatbighModiriat)
                End If


                If ._AfzayeshJezeBBand11 <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col710=@Col710"
                    _DB._lstParameterName.Add("@Col710")
                    _DB._lstParameterValue.Add(._AfzayeshJezeBBand11)
                End If

                ' These three fields carry the item table's name, but they are still tested
                ' against Tb62 columns Col809 to Col811.
                If ._Raste_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col809=@Col809"
                    _DB._lstParameterName.Add("@Col809")
                    _DB._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiConfirmed)
                End If

                If ._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col810=@Col810"
                    _DB._lstParameterName.Add("@Col810")
                    _DB._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed)
                End If

                If ._TypeIsar_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col811=@Col811"
                    _DB._lstParameterName.Add("@Col811")
                    _DB._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiConfirmed)
                End If


                If ._RotbeHerfei <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col831=@Col831"
                    _DB._lstParameterName.Add("@Col831")
                    _DB._lstParameterValue.Add(._RotbeHerfei)
                End If

                If ._FogholAdeNeshanhaiDolai <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col896=@Col896"
                    _DB._lstParameterName.Add("@Col896")
                    _DB._lstParameterValue.Add(._FogholAdeNeshanhaiDolai)
                End If

                If ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col897=@Col897"
                    _DB._lstParameterName.Add("@Col897")
                    _DB._lstParameterValue.Add(._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                End If

                If ._HadeaghlDaryafti <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col898=@Col898"
                    _DB._lstParameterName.Add("@Col898")
                    _DB._lstParameterValue.Add(._HadeaghlDaryafti)
                End If

                If ._EventCode <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1062=@Col1062"
                    _DB._lstParameterName.Add("@Col1062")
                    _DB._lstParameterValue.Add(._EventCode)
                End If

                If ._Rank <> Nothing Then
                    If _Write_Where Then
                        _Where += " and "
                    End If
                    _Write_Where = True
                    _Where += "Col1052=@Col1052"
                    _DB._lstParameterName.Add("@Col1052")
                    _DB._lstParameterValue.Add(._Rank)
                End If

                ' This runs after every filter has been collected, so a sort mode can append to
                ' the finished condition text and _update_DateEnd can throw it away.
                Select Case ._selection

                    ' Every filter collected above is discarded here. Clearing both lists and
                    ' resetting _Write_Where keeps the final block from appending a second WHERE,
                    ' because this branch completes the SQL itself.
                    Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._update_DateEnd
                        _Write_Where = False
                        _DB._lstParameterValue.Clear()
                        _DB._lstParameterName.Clear()

                        ' Only _ID_TbPrs and _DtStart are used. The query returns the Tb62 row
                        ' with the same Col674 whose Col675 is the smallest value greater than
                        ' _DtStart. Example: if that person's rows have start values A, B and C
                        ' and _DtStart is A, then B and C qualify, and the ascending order with
                        ' Top(1) keeps only the B row.
                        _Where = "Col674=@Col674"
                        _DB._lstParameterName.Add("Col674")
                        _DB._lstParameterValue.Add(._ID_TbPrs)
                        _Where += " and "
                        _Where += "Col675"
                        _Where += " > @Col675"
                        _DB._lstParameterName.Add("Col675")
                        _DB._lstParameterValue.Add(._DtStart)
                        ' Removing "Select " and putting "Select Top(1) " in front turns " Select
                        ' cols From Tb62" into "Select Top(1)  cols From Tb62". Replace acts on
                        ' every occurrence of "Select " in the text, not only the first.
                        _DB._StrSql = _DB._StrSql.Replace("Select ", String.Empty)
                        _DB._StrSql = "Select Top(1) " & _DB._StrSql
                        _DB._StrSql += " Where " & _Where
                        _DB._StrSql += " order by Col675"
                    ' Both sort modes add the same ORDER BY, newest Col675 first. Because it is
                    ' appended to _Where, it lands after the conditions when a WHERE is written,
                    ' and it is appended alone when no filter was set.
                    Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._SortedByDtStart
                        _Where += " order By Col675 Desc "
                    Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._LastYears
                        _Where += " order By Col675 Desc "
                End Select

                ' Example: with no filled fields and _SortedByDtStart, _Where is " order By Col675
                ' Desc " and _Write_Where is False, so the ElseIf branch appends the text
                ' directly. For _update_DateEnd neither branch runs, because the SQL is already
                ' complete. With no filters and no sort mode, _Where is empty and every row of
                ' Tb62 is returned.
                If _Write_Where Then
                    _DB._StrSql += " Where " & _Where
                ElseIf ._selection <> ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._update_DateEnd Then
                    _DB._StrSql += _Where
                End If

                ' The read mode passed to _ReadData comes from the global current database:
                ' Network or Local_SqlExperss map to None, and any other value maps to FromTemp.
                ' _StrPath is passed through unchanged. Because this Return sits inside the Try,
                ' the Return after End Try is reached only after an exception.
                Return _DB._ReadData(Of misarel.ClsTbHokmBazneshastegiConfirmed_ForForm580Data)(New misarel.ClsTbHokmBazneshastegiConfirmed_ForForm580Data, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)

            End With
        Catch ex As Exception
            ' The error is shown to the user and not rethrown. Execution then falls through to the
            ' empty result object below.
            MsgBox(ex.Message)
        End Try
        Return New misarel.ClsTbHokmBazneshastegiConfirmed_ForForm580Data
    End Function
    ''' <summary>
    ''' Returns Tb37 rows inner-joined to Tb62 on the column pair that _Search tests for _ID_TbPrs
    ''' and _Serial (Col381 = Col674, Col606 = Col695). The result can be limited to one item code
    ''' through info._Type and narrowed by the filled fields of info. Unlike _Search it has no Try
    ''' block, so database errors reach the caller.
    ''' </summary>
    Public Function _SearchView(ByVal info As ClsTbItemHokmBazneshastegiConfirmedView.InfoTable,
                                Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                                Optional ByVal _StrPath As String = "") _
                               As ClsTbItemHokmBazneshastegiConfirmedView

        Dim _DB As New ClsDataBase
        Dim _Where As String = String.Empty
        Dim _Write_Where As Boolean = False


        ' The join is built as fixed text. The _Type cases below append to this ON clause with "
        ' and ", so the item-code test becomes part of the join condition, which for an inner join
        ' removes rows the same way a WHERE test would.
        _DB._StrSql = "Select " & ClsTbItemHokmBazneshastegiConfirmedView._GetSqlCommand()
        _DB._StrSql += " From "
        _DB._StrSql += "Tb37 inner join Tb62"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb37.Col381 = Tb62.Col674"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb37.Col606 = Tb62.Col695"

        With info
            ' Each case sets Tb37.Col377 to one literal code written directly into the SQL rather
            ' than passed as a parameter. A _Type with no matching case leaves the join
            ' unrestricted, so items of every code are returned.
            Select Case ._Type
                ' The _shoghl case adds a second test. It turns Col381 and Col606 into text joined
                ' by '|' (for example, 10 and 3 give "10|3") and requires that pair to appear
                ' among the Tb62 rows built the same way. The separator keeps pairs such as 1|23
                ' and 12|3 distinct.
                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._shoghl
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(86)
                    _DB._StrSql += " and "
                    _DB._StrSql += " convert(nvarchar(100),Tb37.Col381)+ '|' + "
                    _DB._StrSql += " convert(nvarchar(100),Tb37.Col606) "
                    _DB._StrSql += "  in ( "
                    _DB._StrSql += " Select "
                    _DB._StrSql += " convert(nvarchar(100),Tb62.Col674)+ '|' + "
                    _DB._StrSql += " convert(nvarchar(100),Tb62.Col695) From Tb62)"

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._shaghel
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(88)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeModiriat
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(87)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeSakhtiKar
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(4)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._foghadeShoghl
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(2)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(90)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeIsargari
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(91)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbighHedeaghlAfzayesh
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(23)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbighIsargaran
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(32)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbighModiriat
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(52)

                Case ClsTbItemHokmBazneshastegiConfirmedView.Type._AfzayeshJezeBBand11
                    _DB._StrSql += " and "
                    _DB._StrSql += "Tb37.Col377 = "
                    _DB._StrSql += CStr(22)

            End Select
            ' These filters go into a separate WHERE clause after the join. They follow the same
            ' pattern as _Search: " and " between tests, parallel parameter lists, and no test for
            ' zero values or empty strings.
            If ._ID_TbPrs <> Nothing Then
                If _Write_Where Then
                    _Where += " and "
                End If
                _Write_Where = True
                _Where += "Tb37.Col381=@Col381"

                _DB._lstParameterName.Add("@Col381")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            ' _DtEjra is a string, so it uses the empty-string test, while the other fields here
            ' use the default-value test.
            If ._DtEjra <> String.Empty Then
                If _Write_Where Then
                    _Where += " and "
                End If
                _Write_Where = True
                _Where += "Tb37.Col378=@Col378"

                _DB._lstParameterName.Add("@Col378")
                _DB._lstParameterValue.Add(._DtEjra)
            End If
            If ._Fi <> Nothing Then
                If _Write_Where Then
                    _Where += " and "
                End If
                _Write_Where = True
                _Where += "Tb37.Col379=@Col379"

                _DB._lstParameterName.Add("@Col379")
                _DB._lstParameterValue.Add(._Fi)
            End If
            ' This is the only filter on a Tb62 column; the others test Tb37 columns.
            If ._id_TbHokmBazneshastegiConfirmed_ForForm580 <> Nothing Then
                If _Write_Where Then
                    _Where += " and "
                End If
                _Write_Where = True
                _Where += "Tb62.Col694=@Col694"

                _DB._lstParameterName.Add("@Col694")
                _DB._lstParameterValue.Add(._id_TbHokmBazneshastegiConfirmed_ForForm580)
            End If
            ' The property is named _Serials, but it is compared as a single value with "=", so it
            ' must equal Tb37.Col606 exactly.
            If ._Serials <> Nothing Then
                If _Write_Where Then
                    _Where += " and "
                End If
                _Write_Where = True
                _Where += "Tb37.Col606=@Col606"

                _DB._lstParameterName.Add("@Col606")
                _DB._lstParameterValue.Add(._Serials)
            End If
        End With
        ' With no filled filter no WHERE is written, so the result holds every joined row that
        ' satisfies the ON conditions.
        If _Write_Where Then
            _DB._StrSql += " Where " & _Where
        End If

        ' The read mode is chosen the same way as in _Search: Network or Local_SqlExperss give
        ' None, and any other current database gives FromTemp.
        Return _DB._ReadData(Of misarel.ClsTbItemHokmBazneshastegiConfirmedView)(New misarel.ClsTbItemHokmBazneshastegiConfirmedView, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
    End Function

End Class
