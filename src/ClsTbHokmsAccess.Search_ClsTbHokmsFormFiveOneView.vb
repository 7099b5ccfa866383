' Builds and runs one SQL query that returns Tb34 rows picked by serial number for each person
' (Col365, exposed as Id_TbPrs). _Search_ClsTbHokmsFormFiveOneView turns each filled field of an
' InfoTable into a filter condition and a grouping column, and adds a named parameter alongside
' each filter. On network or local SQL Express databases the columns are compared after
' DecryptByPassPhrase with ClsDataBase._Keys; otherwise they are compared directly. Both branches
' wrap the filtered base select as a derived Tb34 and inner-join it to a union of maximum serials,
' one half per person and date inside the date window, the other per person before the window,
' then pass the SQL to _ReadData.
Partial Public Class ClsTbHokmsAccess


    ''' <summary>
    ''' Unset InfoTable fields add no filter. When _lst is given, Col364 is restricted to its
    ''' values, or to values outside it when _Select_In_Lst is False. _DtStart and _DtEnd, when set,
    ''' must be yyyy/mm/dd text of at least 10 characters with digits at the year, month and day
    ''' positions, or Substring or CDbl throws.
    ''' </summary>
    Public Function _Search_ClsTbHokmsFormFiveOneView(ByVal _info As ClsTbHokmsFormFiveOneView.InfoTable _
                                                      , Optional ByVal _lst As List(Of Long) = Nothing _
                                                     , Optional ByVal _Select_In_Lst As Boolean = True) As ClsTbHokmsFormFiveOneView

        ' This base select is later wrapped as a derived table named Tb34, so the outer joins rely
        ' on the select list from _GetSqlCommand exposing Serial and Id_TbPrs columns.
        Dim _ClsDataBase = New ClsDataBase With {._StrSql = " Select " & ClsTbHokmsFormFiveOneView._GetSqlCommand _
                                                 & " From Tb34"}

        ' Conditions collected here are joined with " and " and reused both as the derived table's
        ' where clause and as the having clause of the grouped subqueries.
        Dim StrWhere As String = String.Empty
        ' Comma-separated column names that become the Group by list of the grouped subqueries.
        ' Every filtered column must appear here so the having clause can refer to it.
        Dim StrSelect As String = String.Empty




        With _info

            ' Encrypted path: each column is compared through DecryptByPassPhrase, and date and
            ' type tests decrypt inline.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' A field equal to Nothing, which is the default value for a value type, means no
                ' filter on that column.
                If ._Id_TbPrs <> Nothing Then
                    ' The condition text for Col365 comes from the helper in _Select_Condition
                    ' mode, paired with the @ID_TbPrs parameter added just below.
                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    StrSelect &= "Col365"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbPrs)

                End If

                If ._Id_TbHokms <> Nothing Then
                    ' Each later filter first adds " and " and "," only when something is already
                    ' collected, so neither string starts with a separator.
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= "Col364=@Id_TbHokms"
                    _ClsDataBase._lstParameterName.Add("@Id_TbHokms")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbHokms)
                    StrSelect &= "Col364"
                End If

                If ._DtSodor <> String.Empty Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col333", "DtSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtSodor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor)
                    StrSelect &= "Col333"
                End If

                If ._SnHokm <> String.Empty Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col349", "SnHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SnHokm")
                    _ClsDataBase._lstParameterValue.Add(._SnHokm)
                    StrSelect &= "Col349"
                End If

                If ._Serial <> Nothing Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col346", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                    StrSelect &= "Col346"
                End If

                If ._TypeHokm <> Nothing Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col345", "TypeHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TypeHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeHokm)
                    StrSelect &= "Col345"
                End If

                ' _StateHokm._None is the "no filter" value for the state.
                If ._State <> ClsGlobal._StateHokm._None Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col347", "State", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@State")
                    _ClsDataBase._lstParameterValue.Add(._State)
                    StrSelect &= "Col347"
                End If


                ' The list values are written into the SQL as literals, not as parameters.
                If Not IsNothing(_lst) Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "")

                    StrWhere &= "Col364"
                    ' The leading 0 keeps the list valid when _lst is empty, e.g. an empty list
                    ' gives "Col364 in (0)"; 0 is therefore always inside the in-list and always
                    ' excluded by not in.
                    StrWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                    For i = 0 To _lst.Count - 1
                        StrWhere &= "," & _lst(i)
                    Next
                    StrWhere &= ")"
                    StrSelect &= "Col364"
                End If
                If ._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")

                    ' Col345 is added to the grouping list only if the TypeHokm filter has not
                    ' already put it there, so the Group by never names it twice.
                    StrSelect &= IIf(StrSelect.Contains("Col345"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col345")
                    ' The decrypted Col345 text is compared with 999 as a number.
                    StrWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys _
                        & "',Col345))<999"
                End If
                ' Wrapping happens here, before the date conditions are added to StrWhere, so the
                ' derived Tb34 is filtered without any date window.
                _ClsDataBase._StrSql = " Select Tb34.* from (" _
                    & _ClsDataBase._StrSql
                _ClsDataBase._StrSql &= IIf(StrWhere <> String.Empty, " where ", "") & StrWhere
                _ClsDataBase._StrSql &= ") as Tb34"


                ' StrWhereForDtStart collects the window used by the first union half;
                ' StrWhereForDtEnd collects the "before start" test used by the second half.
                Dim StrWhereForDtStart, StrWhereForDtEnd As String


                StrWhereForDtStart = String.Empty
                StrWhereForDtEnd = String.Empty

                ' These extra conditions go into StrWhere after it was written into the derived
                ' table, so they only affect the grouped subqueries built from StrHeder.
                If ._DtStart <> String.Empty Or ._DtEnd <> String.Empty Then

                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")

                    ' The decrypted Col332 must be exactly 10 characters; a null value is replaced
                    ' by '0000/00/00' before the length test.
                    StrWhere &= " len(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),'0000/00/00') )=10 "

                    StrWhere &= " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)) is Not Null"
                    StrWhere &= " and Col332 is Not Null "

                    If ._DtStart <> String.Empty Then

                        StrSelect &= IIf(StrSelect.Contains("Col332"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col332")

                        ' Each date becomes an integer yyyymmdd so dates compare numerically, e.g.
                        ' "1399/05/12" gives 1399*10000+5*100+12 = 13990512, compared here as >=
                        ' the same value built from @DtStart.
                        StrWhereForDtStart &= "SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),1,4)*10000+ " & "SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),6,2)*100+ " & "SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),9,2) >=SUBSTRING(@DtStart,1,4)*10000+SUBSTRING(@DtStart,6,2)*100+SUBSTRING(@DtStart,9,2)"

                        ' The opposite test, Col332 strictly before @DtStart, selects the rows
                        ' from which the second union half takes each person's last serial.
                        StrWhereForDtEnd &= "SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),1,4)*10000+SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),6,2)*100+SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col332)),'0000/00/00'),9,2)<SUBSTRING(@DtStart,1,4)*10000+SUBSTRING(@DtStart,6,2)*100+SUBSTRING(@DtStart,9,2)"

                        _ClsDataBase._lstParameterName.Add("@DtStart")
                        _ClsDataBase._lstParameterValue.Add(._DtStart)

                    End If

                    If ._DtEnd <> String.Empty Then

                        StrSelect &= IIf(StrSelect.Contains("Col332"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col332")
                        ' The end bound is joined to the start bound, so the first half covers
                        ' start through end inclusive. Its number is computed here in VB, e.g.
                        ' "1400/12/29" gives 14001229, and written into the SQL as a literal.
                        StrWhereForDtStart &= IIf(StrWhereForDtStart <> String.Empty, " and ", String.Empty) & "SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                           ClsDataBase._Keys & "',Col332)),'0000/00/00'),1,4)*10000+SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                           ClsDataBase._Keys & "',Col332)),'0000/00/00'),6,2)*100+SUBSTRING(coalesce(convert(nvarchar(max),DecryptByPassPhrase('" &
                           ClsDataBase._Keys & "',Col332)),'0000/00/00'),9,2)<=" & CDbl(._DtEnd.Substring(0, 4)) * 10000 + CDbl(._DtEnd.Substring(5, 2)) * 100 + CDbl(._DtEnd.Substring(8, 2))
                        _ClsDataBase._lstParameterName.Add("@DtEnd")
                        _ClsDataBase._lstParameterValue.Add(._DtEnd)
                    End If

                End If


                ' Col365 and Col332 are always grouped, so the header can project Id_TbPrs and
                ' DtEjra for each group. From here StrSelect is never empty.
                StrSelect &= IIf(StrSelect.Contains("Col365"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col365")
                StrSelect &= IIf(StrSelect.Contains("Col332"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col332")
                ' Each group yields the highest decrypted Col346 converted to numeric(18,0), named
                ' Serial, which the outer joins match against Tb34.Serial.
                Dim StrHeder As String = " select " & "max(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" &
                            ClsDataBase._Keys & "',Col346)))) as  Serial"

                StrHeder &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' DtEjra is the decrypted Col332, or '0000/00/00' when it is null.
                StrHeder &= ",coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),'0000/00/00') as  DtEjra"

                ' Each grouped column is also projected through the helper in _Select_Hedear mode
                ' under the name from ClsTbHokms._ColumnName.
                For i = 0 To StrSelect.Split(",").Length - 1

                    ' Col365 and Col332 are already projected above, and Col346 is aggregated as
                    ' Serial, so these three are skipped here.
                    If StrSelect.Split(",")(i) <> "Col365" And StrSelect.Split(",")(i) <> "Col332" And
                           StrSelect.Split(",")(i) <> "Col346" Then
                        StrHeder &= "," & ClsGlobal._GetString_DecryptByPassPhrase(StrSelect.Split(",")(i), ClsTbHokms._ColumnName(StrSelect.Split(",")(i)), ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    End If
                Next i



                StrHeder &= " from Tb34"

                StrHeder &= IIf(StrSelect <> String.Empty, " Group by ", "") & StrSelect


                ' Because StrSelect is never empty at this point, the conditions always follow "
                ' having ", and the " where " choice never applies.
                StrHeder &= IIf(StrWhere <> String.Empty, IIf(StrSelect <> String.Empty, " having ", " where "), String.Empty) & StrWhere



                _ClsDataBase._StrSql &= " inner join ("

                ' The first half takes the highest serial for each person and DtEjra among groups
                ' inside the date window.
                _ClsDataBase._StrSql &= " Select Max(Serial) as  Serial,Id_TbPrs From ("


                _ClsDataBase._StrSql &= StrHeder

                ' Opens a having clause for the window when the base conditions are empty, and
                ' otherwise extends the existing one with " and ".
                _ClsDataBase._StrSql &= IIf(StrWhereForDtStart <> String.Empty, IIf(StrWhere <> String.Empty, " and ", " having "), "") & StrWhereForDtStart

                _ClsDataBase._StrSql &= ") as  tab "

                _ClsDataBase._StrSql &= " group by Id_TbPrs , DtEjra"

                ' Union also removes pairs of Serial and Id_TbPrs returned by both halves.
                _ClsDataBase._StrSql &= " union "

                _ClsDataBase._StrSql &= " Select Max(Serial) as  Serial,Id_TbPrs From ("
                _ClsDataBase._StrSql &= StrHeder

                ' Without a start date this adds nothing, so the second half yields each person's
                ' highest serial over all filtered rows.
                _ClsDataBase._StrSql &= IIf(StrWhereForDtEnd <> String.Empty, IIf(StrWhere <> String.Empty, " and ", " having "), "") & StrWhereForDtEnd

                _ClsDataBase._StrSql &= ") as  tab "

                ' Grouping only by person keeps one row: the last serial before the window.
                _ClsDataBase._StrSql &= " group by Id_TbPrs"

                ' The inner join keeps only the Tb34 rows whose person and serial match one of the
                ' selected maxima.
                _ClsDataBase._StrSql &= " ) as tab  on "

                _ClsDataBase._StrSql &= "Tb34.Serial="

                _ClsDataBase._StrSql &= "Tab.Serial"

                _ClsDataBase._StrSql &= " and "

                _ClsDataBase._StrSql &= "Tb34.Id_TbPrs="

                _ClsDataBase._StrSql &= "Tab.Id_TbPrs"

            Else


                ' Plain path: columns are compared directly with the named parameters, with no
                ' decryption.
                _ClsDataBase._StrSql = "  Select Tb34.* from ( " _
                                    & _ClsDataBase._StrSql
                If ._Id_TbPrs <> Nothing Then
                    StrWhere &= "Col365=@Id_TbPrs"

                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbPrs)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col365"
                End If

                If ._Id_TbHokms <> Nothing Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col364=@Id_TbHokms"

                    _ClsDataBase._lstParameterName.Add("@Id_TbHokms")
                    _ClsDataBase._lstParameterValue.Add(._Id_TbHokms)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col364"
                End If

                If ._DtSodor <> String.Empty Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col333=@DtSodor"

                    _ClsDataBase._lstParameterName.Add("@DtSodor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col333"
                End If

                If ._SnHokm <> String.Empty Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col349=@SnHokm"

                    _ClsDataBase._lstParameterName.Add("@SnHokm")
                    _ClsDataBase._lstParameterValue.Add(._SnHokm)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col349"
                End If

                If ._Serial <> Nothing Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col346=@Serial"

                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col346"
                End If

                If ._TypeHokm <> Nothing Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col345=@TypeHokm"

                    _ClsDataBase._lstParameterName.Add("@TypeHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeHokm)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col345"
                End If

                If ._State <> ClsGlobal._StateHokm._None Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "") & "Col347=@State"

                    _ClsDataBase._lstParameterName.Add("@State")
                    _ClsDataBase._lstParameterValue.Add(._State)
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col347"
                End If


                ' As in the encrypted path, the leading 0 keeps an empty list valid, and Col364
                ' joins the grouping list.
                If Not IsNothing(_lst) Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " And ", "")
                    StrWhere &= "Col364"
                    StrWhere &= IIf(_Select_In_Lst, " in (0", " not in (0")
                    For i = 0 To _lst.Count - 1
                        StrWhere &= "," & _lst(i)
                    Next
                    StrWhere &= ")"
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col364"
                End If

                If ._Selection = ClsTbHokmsFormFiveOneView.Selection._For_Current_Vaghfe_Holm Then
                    StrWhere &= IIf(StrWhere <> String.Empty, " and ", "")

                    StrSelect &= IIf(StrSelect.Contains("Col345"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col345")
                    ' Col345 is compared directly with 999.
                    StrWhere &= "Col345<999"
                End If

                ' Here the base filters are written into the derived Tb34 before any date test is
                ' added.
                If StrWhere <> String.Empty Then
                    _ClsDataBase._StrSql &= " Where " & StrWhere
                End If

                _ClsDataBase._StrSql &= " ) as Tb34"

                _ClsDataBase._StrSql &= " inner join "


                ' A copy of the base filters with the date window added. The first union half uses
                ' this copy, while the second half uses StrWhere without the window.
                Dim StrWhere_ForeEachRecord As String

                StrWhere_ForeEachRecord = StrWhere


                If ._DtStart <> String.Empty Then
                    If StrWhere_ForeEachRecord <> String.Empty Then
                        StrWhere_ForeEachRecord &= " and "
                    End If

                    ' Col332 must be grouped so the having clause can test it. The Contains check
                    ' below then keeps it from being added again.
                    StrSelect &= IIf(StrSelect <> String.Empty, ",", "") & "Col332"

                    ' The start date is turned into an integer yyyymmdd and written as a literal,
                    ' e.g. "1399/05/12" gives >= 13990512; a null Col332 becomes '0000/00/00',
                    ' i.e. 0.
                    StrWhere_ForeEachRecord &= " SUBSTRING( coalesce(Col332,'0000/00/00'),1,4) * 10000 + " & _
                        " SUBSTRING( coalesce(Col332,'0000/00/00'),6,2) * 100 + " & _
                        " SUBSTRING( coalesce(Col332,'0000/00/00'),9,2) " & _
                        " >= " & CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2))

                    _ClsDataBase._lstParameterName.Add("@DtStart")
                    _ClsDataBase._lstParameterValue.Add(._DtStart)

                End If

                If ._DtEnd <> String.Empty Then
                    If StrWhere_ForeEachRecord <> String.Empty Then
                        StrWhere_ForeEachRecord &= " and "
                    End If

                    ' The end bound is inclusive, e.g. "1400/12/29" gives <= 14001229.
                    StrWhere_ForeEachRecord &= " SUBSTRING( coalesce(Col332,'0000/00/00'),1,4) * 10000 + " & _
                        " SUBSTRING( coalesce(Col332,'0000/00/00'),6,2) * 100 + " & _
                        " SUBSTRING( coalesce(Col332,'0000/00/00'),9,2) " & _
                        " <= " & CDbl(._DtEnd.Substring(0, 4)) * 10000 + CDbl(._DtEnd.Substring(5, 2)) * 100 + CDbl(._DtEnd.Substring(8, 2))

                    _ClsDataBase._lstParameterName.Add("@DtEnd")
                    _ClsDataBase._lstParameterValue.Add(._DtEnd)
                End If


                ' Grouping always includes Col365 and Col332, so each first-half row is the
                ' highest Col346 for one person and date, further split by the other filtered
                ' columns.
                StrSelect &= IIf(StrSelect.Contains("Col365"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col365")
                StrSelect &= IIf(StrSelect.Contains("Col332"), String.Empty, IIf(StrSelect <> String.Empty, ",", "") & "Col332")

                _ClsDataBase._StrSql &= " ( Select Col365 as Id_TbPrs"
                _ClsDataBase._StrSql &= " , max(Col346) as Serial"
                _ClsDataBase._StrSql &= " From Tb34"
                _ClsDataBase._StrSql &= IIf(StrSelect <> String.Empty, " Group by ", "") & StrSelect
                _ClsDataBase._StrSql &= IIf(StrWhere_ForeEachRecord <> String.Empty, " having ", "") & StrWhere_ForeEachRecord
                _ClsDataBase._StrSql &= " union "
                ' The second half takes the highest serial per person among rows dated before the
                ' start date, or among all filtered rows when no start date is set.
                _ClsDataBase._StrSql &= " Select Id_TbPrs"
                _ClsDataBase._StrSql &= " , max(Serial) as Serial"
                _ClsDataBase._StrSql &= " From "
                _ClsDataBase._StrSql &= " ( Select Col365 as Id_TbPrs"
                _ClsDataBase._StrSql &= " , max(Col346) as Serial"
                ' Col332 stays in the inner select and its grouping so that the "before start"
                ' test below can refer to it.
                _ClsDataBase._StrSql &= ",Col332"
                _ClsDataBase._StrSql &= " From Tb34"
                _ClsDataBase._StrSql &= IIf(StrSelect <> String.Empty, " Group by ", "") & StrSelect
                ' The having clause opens either for the base filters or for the start-date test;
                ' when StrWhere is empty, the test below is preceded by a space instead of " and
                ' ".
                _ClsDataBase._StrSql &= IIf(StrWhere <> String.Empty Or ._DtStart <> String.Empty, " having ", "") & StrWhere
                If ._DtStart <> String.Empty Then
                    _ClsDataBase._StrSql &= IIf(StrWhere <> String.Empty, " and ", " ") & "SUBSTRING(coalesce( Col332,'0000/00/00'),1,4) * 10000 + "
                    _ClsDataBase._StrSql &= " SUBSTRING(coalesce( Col332,'0000/00/00'),6,2) * 100 + "
                    _ClsDataBase._StrSql &= " SUBSTRING( coalesce(Col332,'0000/00/00'),9,2) "
                    ' Rows dated strictly before the start date, e.g. < 13990512 for "1399/05/12".
                    _ClsDataBase._StrSql &= " < " & CDbl(._DtStart.Substring(0, 4)) * 10000 + CDbl(._DtStart.Substring(5, 2)) * 100 + CDbl(._DtStart.Substring(8, 2))
                End If
                _ClsDataBase._StrSql &= " ) as tab "
                _ClsDataBase._StrSql &= " group by Id_TbPrs"
                _ClsDataBase._StrSql &= " ) as tab  on "

                ' The join keeps only the Tb34 rows whose person and serial match one of the
                ' selected maxima.
                _ClsDataBase._StrSql &= "tab.Id_TbPrs=Tb34.Id_TbPrs"

                _ClsDataBase._StrSql &= " and tab.Serial=Tb34.Serial"
            End If
        End With

        ' Parameter names and values were always added in pairs, so the two lists stay aligned by
        ' index when passed to _ReadData with a new ClsTbHokmsFormFiveOneView.
        Return _ClsDataBase._ReadData(New ClsTbHokmsFormFiveOneView, ClsGlobal._TypeDataBase.None, "", False)
    End Function


End Class
