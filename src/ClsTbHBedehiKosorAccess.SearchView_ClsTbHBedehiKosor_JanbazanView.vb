' Builds and runs one SQL query that selects rows of Tb32 and left-joins person columns from Tb22
' and two year/month/day totals computed from Tb23. The filters come from whichever fields of the
' search info are set. The single method has two parallel forms of that query. On Network or
' Local_SqlExperss databases, encrypted columns are read and compared through SQL Server's
' DecryptByPassPhrase with ClsDataBase._Keys; otherwise plain columns are compared directly. Each
' condition goes into a shared _where string, and each parameter's name and value are added in
' step to _db's two lists, which later clauses reuse by name. The finished text and parameters go
' to _db._ReadData, which fills a new ClsTbHBedehiKosor_JanbazanView.
Imports misarel.ClsGlobal
Partial Public Class ClsTbHBedehiKosorAccess


#Region "Search"


#End Region

#Region "SearchView"

    ''' <summary>
    ''' Returns the view filled from the query. In _info, a zero number, an empty string or
    ''' _StateHokm._None means "no filter". A Nothing string also counts as empty, because VB's
    ''' string comparison treats Nothing like String.Empty. _lst and _lst_Prs, when non-empty,
    ''' restrict Tb32.Col304 and the person id columns to the listed ids; Nothing or Count 0 adds no
    ''' restriction. The SQL shape is: Select &lt;view columns&gt; From (filtered Tb32) as Tb32 Left
    ''' Outer Join (filtered Tb22) as Tb22 Left Outer Join Tb_Erfaghi Left Outer Join
    ''' Tb_Ghir_Erfaghi.
    ''' </summary>
    Public Function _SearchView_ClsTbHBedehiKosor_JanbazanView(ByVal _info As ClsTbHBedehiKosor_JanbazanView.infoTable _
                                                                , Optional ByVal _lst As List(Of Long) = Nothing _
                                                                , Optional ByVal _lst_Prs As List(Of Long) = Nothing) As ClsTbHBedehiKosor_JanbazanView
        ' _db accumulates the SQL text in _StrSql plus two parallel lists, _lstParameterName and
        ' _lstParameterValue. Entries must be added pairwise, in the same order, so each name
        ' lines up with its value.
        Dim _db As New ClsDataBase

        ' The outer column list comes from ClsTbHBedehiKosor_JanbazanView._GetSqlCommand and is
        ' selected from the joined derived tables built below.
        _db._StrSql = " Select " & ClsTbHBedehiKosor_JanbazanView._GetSqlCommand() & " From "
        ' _where is reused for each derived table in turn. Conditions are collected, written into
        ' _StrSql as a where clause, then cleared before the next subquery starts.
        Dim _where As String = String.Empty

        With _info
            ' Picks the encrypted form of the whole query for the Network and Local_SqlExperss
            ' database types, and the plain form for every other type.
            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' Tb32 becomes a derived table whose select list is produced in its
                ' DecryptByPassPhrase form and which is aliased back to Tb32 for the outer query
                ' and the joins.
                _db._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb32"

                ' Every optional filter here follows one pattern. It is skipped when the field is
                ' 0; otherwise " and " is prefixed if a condition already exists, the helper
                ' builds the condition for the encrypted column and named parameter, and that
                ' parameter is registered. Example: with only _ID_TbHokms and _Mabna set, _where
                ' becomes "<Col309 condition> and <Col310 condition>" and two parameters are
                ' added.
                If ._ID_TbHokms <> 0 Then
                    ' IIf adds the separator only after the first condition, so _where never
                    ' starts with " and ".
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col309", "ID_TbHokms", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TbHokms")
                    _db._lstParameterValue.Add(._ID_TbHokms)
                End If


                ' Col304 is compared directly, without the decrypt helper, even in this branch.
                ' The @ID_TbHBedehiKosor registered here is also referenced by the Tb23 subqueries
                ' further down, which add no parameter of their own.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col304=@ID_TbHBedehiKosor"
                    _db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                ' This is the only place the ID_TBPrs parameter is registered. The Tb22 and Tb23
                ' clauses guarded by the same _ID_TBPrs <> 0 test reference it without adding it
                ' again, so those guards must stay identical to this one.
                If ._ID_TBPrs <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col305", "ID_TBPrs", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_TBPrs")
                    _db._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._Mabna <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col310", "Mabna", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Mabna")
                    _db._lstParameterValue.Add(._Mabna)
                End If

                If ._mah <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col314", "mah", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@mah")
                    _db._lstParameterValue.Add(._mah)
                End If

                If ._roz <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col315", "roz", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@roz")
                    _db._lstParameterValue.Add(._roz)
                End If

                If ._sal <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col313", "sal", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@sal")
                    _db._lstParameterValue.Add(._sal)
                End If

                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col311", "ID_Log_TbHBedehiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If

                If ._Sahm_Mostakhdem <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col312", "Sahm_Mostakhdem", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Sahm_Mostakhdem")
                    _db._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If

                ' Unlike the other numeric filters, zero can be searched here. When
                ' _Update_Type_Bedhi is _Yes, the condition is added even if _Type_Bedhi is 0, so
                ' rows whose type value is 0 can be requested.
                If _info._Type_Bedhi <> 0 Or _info._Update_Type_Bedhi = ClsGlobal._Updated._Yes Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col316", "Type_Bedhi" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Type_Bedhi")
                    _db._lstParameterValue.Add(_info._Type_Bedhi)
                End If

                ' The parameter name differs from the field name: _ID_Mantaghe is bound as
                ' @ID_Mantaghe_TbHBedhiKosor, and the helper argument and the Add must use that
                ' same name.
                If _info._ID_Mantaghe <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col2287", "ID_Mantaghe_TbHBedhiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _db._lstParameterValue.Add(._ID_Mantaghe)
                End If

                If ._TedadGhest <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col610", "TedadGhest", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@TedadGhest")
                    _db._lstParameterValue.Add(._TedadGhest)
                End If

                If ._FiGhest <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col611", "FiGhest", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@FiGhest")
                    _db._lstParameterValue.Add(._FiGhest)
                End If

                ' String filters are skipped when empty. Because VB's <> on strings treats Nothing
                ' as String.Empty, a field left as Nothing is skipped too.
                If ._Sn_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col306", "Sn_HBedehiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Sn_HBedehiKosor")
                    _db._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If


                If ._Dt_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col307", "Dt_HBedehiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Dt_HBedehiKosor")
                    _db._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col308", "DtSodor_HBedehiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _db._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col941", "DtEjra_TbHBedehiKosor", _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                ' Status uses _StateHokm._None as its "not set" value instead of zero.
                If ._Status <> ClsGlobal._StateHokm._None Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb32.Col612", "Status" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Status")
                    _db._lstParameterValue.Add(._Status)
                End If


                ' The separator is added only if earlier filters produced a condition.
                _where += IIf(_where <> String.Empty, " and ", "")

                ' In this branch, Col316 is always restricted to 7, whatever _info holds; that is
                ' the value the plain branch emits for
                ' _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid. Since this condition is
                ' unconditional, _where is never empty afterwards, and the Tb32 subquery always
                ' gets a where clause. The key is placed into the SQL text, not passed as a
                ' parameter.
                _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & 7


                ' The ids are written into the SQL as literal numbers. The first item is written
                ' before the loop, so no leading comma appears. Example: {10, 20, 30} gives
                ' "Tb32.Col304 in ( 10,20,30)". The Count check keeps an empty "in ()" from being
                ' produced.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb32.Col304 in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                ' Person ids are matched against the decrypted Col305 converted to nvarchar(MAX),
                ' with the ids written as literal numbers as above.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col305)) in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If


                ' Col311 holds the ID_Log_TbHBedehiKosor value filtered above. Logged keeps rows
                ' where its decrypted value is not NULL, and NotLogged keeps rows where it is
                ' NULL. Any other Selection value adds nothing.
                Select Case ._Selection
                    Case ClsTbHBedehiKosor_JanbazanView.Selection.Logged
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is Not NULL "
                    Case ClsTbHBedehiKosor_JanbazanView.Selection.NotLogged
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is NULL "
                End Select

                ' Writes the Tb32 conditions, then clears _where so they do not carry into the
                ' Tb22 subquery.
                _db._StrSql &= IIf(_where <> String.Empty, " where  " & _where, "")
                _where = String.Empty

                _db._StrSql &= ") as Tb32"

                ' Tb22 is left-joined, so Tb32 rows are kept even with no matching Tb22 row.
                ' Filters inside this subquery narrow which Tb22 rows can match; they do not
                ' remove Tb32 rows, which then show NULL Tb22 columns.
                _db._StrSql &= " Left Outer Join ("

                ' The person select list is requested in its DecryptByPassPhrase form, with
                ' _AllTypeHokm._Test and _StateHokm._None as the other arguments.
                _db._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' _where was just cleared, so this first condition needs no " and " prefix. It
                ' reuses the ID_TbPrs parameter registered in the Tb32 block rather than adding a
                ' new one.
                If ._ID_TBPrs <> 0 Then _where &= "Tb22.Col170=@ID_TbPrs"

                ' Person filters follow the same pattern as the Tb32 ones: each non-empty string
                ' adds a helper-built condition on a Tb22 column plus its parameter.
                If ._Name <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col136", "Name" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Name")
                    _db._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col137", "Family" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Family")
                    _db._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col138", "NFather" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@NFather")
                    _db._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col135", "Code" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Code")
                    _db._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@CMeli")
                    _db._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col168", "ShMostakhdem" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ShMostakhdem")
                    _db._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@ShSh")
                    _db._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col143", "MSodor" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@MSodor")
                    _db._lstParameterValue.Add(._MSodor)
                End If

                ' _DtBorn is bound under the parameter name @Col142 in both branches; the helper
                ' argument and the Add must keep that exact name.
                If ._DtBorn <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += _GetString_DecryptByPassPhrase("Tb22.Col142", "Col142" _
                                                 , _TypeItem._Select_Condition)
                    _db._lstParameterName.Add("@Col142")
                    _db._lstParameterValue.Add(._DtBorn)
                End If

                ' In this branch, the person-id list also filters Tb22.Col170 directly, without
                ' decryption, using the same literal-list format.
                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then

                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb22.Col170 in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"

                End If

                ' Writes the Tb22 conditions and clears _where before the totals subqueries.
                _db._StrSql &= IIf(_where <> String.Empty, " where " & _where, "")
                _where = String.Empty

                _db._StrSql &= ") as Tb22"

                ' The join uses ID_TbPrs and ID_TBPrs as output columns of the two derived tables'
                ' select lists, not the raw ColNNN columns.
                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb32.ID_TBPrs"


                'Sarfasl_Erfaghi

                _db._StrSql &= " Left Outer Join ("
                ' Tb_Erfaghi has three levels. The innermost reads Tb23 rows whose Col179 is one
                ' of the two Erfaghi labels. The middle level sums them into one day count per
                ' Tb32 key and person. This outer level splits that count back into years, months
                ' and days.
                _db._StrSql &= "  select ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs"
                ' The split uses 360-day years and 30-day months. Example: totals of 2 years, 14
                ' months and 45 days give roz_Erfaghi = 720 + 420 + 45 = 1185. Then sal_Erfaghi =
                ' floor(1185/360) = 3, mah_Erfaghi = floor((1185 % 360)/30) = floor(105/30) = 3,
                ' and roz_Erfaghi = 1185 % 30 = 15.
                _db._StrSql &= " , floor(roz_Erfaghi/360 ) as sal_Erfaghi"
                _db._StrSql &= " , floor((roz_Erfaghi % 360)/30) as mah_Erfaghi"
                _db._StrSql &= " , roz_Erfaghi % 30 as roz_Erfaghi"
                _db._StrSql &= " From ("

                ' ID_TbH580 is exposed as ID_TbHBedehiKosor so the join below can match it to
                ' Tb32.
                _db._StrSql &= "  select ID_TbH580 as ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs as Id_TbPrs"
                ' Each year, month and day value is converted to numeric(18,0) and coalesced to 0
                ' before summing, so one missing value does not make the whole total NULL.
                _db._StrSql &= ",sum(coalesce(convert(numeric(18,0),YearsBime_TbOne),0)) * 360 "
                _db._StrSql &= "+sum(coalesce(convert(numeric(18,0),MonthsBime_TbOne),0)) * 30 "
                _db._StrSql &= "+sum(coalesce(convert(numeric(18,0),DaysBime_TbOne),0)) as roz_Erfaghi"
                _db._StrSql &= " From ("

                ' The innermost level reads Tb23 through its DecryptByPassPhrase select list.
                _db._StrSql &= "  select " & ClsTbOne._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb23"
                _db._StrSql &= "  where "
                ' The where clause opens with a Col2173 condition against the literal 2, typed
                ' "Long", with no parameter registered. Because this always comes first, every
                ' later condition in this subquery is appended with " and ".
                _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col2173", 2, _TypeItem._Select_Condition, True, "Long", True)

                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col817)) in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col189)) in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If

                ' These conditions are appended straight to _StrSql. They reuse the
                ' ID_TbHBedehiKosor and ID_TBPrs parameters registered in the Tb32 block, guarded
                ' by the same non-zero tests, so the totals are computed only for the requested
                ' key and person.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col817", "ID_TbHBedehiKosor" _
                                                             , _TypeItem._Select_Condition)
                End If

                If ._ID_TBPrs <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col189", "Id_TbPrs" _
                                                             , _TypeItem._Select_Condition)
                End If

                ' The two Col179 alternatives are wrapped in parentheses so the OR does not split
                ' the preceding AND conditions. Each label comes from GetString_Type_Savabegh_One
                ' passed through _FixFarsi_Hokm and is given to the helper with the "String" type
                ' argument.
                _db._StrSql &= " and "
                _db._StrSql &= " ( "
                _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col179" _
                                      , _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Janbaz)) _
                                      , _TypeItem._Select_Condition _
                                      , True, "String", True)
                _db._StrSql &= " or "
                _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col179" _
                                                             , _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Farzand_Shahid)) _
                                                             , _TypeItem._Select_Condition _
                                                             , True, "String", True)
                ' " )) as tab " closes the parenthesised OR and then the innermost Tb23 subquery.
                _db._StrSql &= " )) as tab "

                ' Grouping by Id_TbPrs and ID_TbH580 yields one total per Tb32 key and person,
                ' which keeps the join below one-to-one on those columns.
                _db._StrSql &= " Group by "
                _db._StrSql &= "Id_TbPrs"
                _db._StrSql &= ",ID_TbH580"
                ' Closes the grouped level and then the splitting level. The repeated alias tab
                ' sits in separate nested scopes, so the names do not clash.
                _db._StrSql &= ")as tab ) as  Tb_Erfaghi "

                ' The join needs both the person and the Tb32 key to match. It compares against
                ' Tb22.ID_TbPrs, so a Tb32 row with no matching Tb22 row also gets NULL Erfaghi
                ' columns.
                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb_Erfaghi.ID_TBPrs"
                _db._StrSql &= " and "
                _db._StrSql &= "Tb32.ID_TbHBedehiKosor = "
                _db._StrSql &= "Tb_Erfaghi.ID_TbHBedehiKosor"

                'sarfasl_Ghir_Erfaghi

                _where = String.Empty
                ' Tb_Ghir_Erfaghi repeats the same three-level total over the other Tb23 rows and
                ' names its outputs sal, mah and roz. A row with NULL Col179 satisfies neither "="
                ' nor "<>", so it lands in neither total.
                _db._StrSql &= " Left Outer Join ("
                _db._StrSql &= "  select ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs"
                _db._StrSql &= " , floor(roz_Erfaghi/360 ) as sal"
                _db._StrSql &= " , floor((roz_Erfaghi % 360)/30) as mah"
                _db._StrSql &= " , roz_Erfaghi % 30 as roz"
                _db._StrSql &= " From ("

                _db._StrSql &= "  select ID_TbH580 as ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs as Id_TbPrs"
                _db._StrSql &= ",sum(coalesce(convert(numeric(18,0),YearsBime_TbOne),0)) * 360 "
                _db._StrSql &= "+sum(coalesce(convert(numeric(18,0),MonthsBime_TbOne),0)) * 30 "
                _db._StrSql &= "+sum(coalesce(convert(numeric(18,0),DaysBime_TbOne),0)) as roz_Erfaghi"
                _db._StrSql &= " From ("

                ' Same innermost Tb23 read and leading Col2173 = 2 condition as in Tb_Erfaghi.
                _db._StrSql &= "  select " & ClsTbOne._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb23"
                _db._StrSql &= "  where "
                _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col2173", 2, _TypeItem._Select_Condition, True, "Long", True)

                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col817)) in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col189)) in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If

                ' Same reuse of the Tb32-block parameters as in Tb_Erfaghi, under the same guards.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col817", "ID_TbHBedehiKosor" _
                                                             , _TypeItem._Select_Condition)
                End If

                If ._ID_TBPrs <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= _GetString_DecryptByPassPhrase("Tb23.Col189", "Id_TbPrs" _
                                                             , _TypeItem._Select_Condition)
                End If

                _db._StrSql &= " and "
                ' Both exclusions are ANDed, so no parentheses are needed. The decrypted Col179 is
                ' compared with each label written as an N'' Unicode literal, with the key placed
                ' in the text.
                _db._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col179))<>N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Janbaz)) & "'"
                _db._StrSql &= " and "
                _db._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col179))<>N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Farzand_Shahid)) & "'"
                ' Closes only the innermost subquery, since no parenthesised group was opened
                ' here.
                _db._StrSql &= " ) as tab "

                _db._StrSql &= " Group by "
                _db._StrSql &= "Id_TbPrs"
                _db._StrSql &= ",ID_TbH580"
                _db._StrSql &= ")as tab ) as  Tb_Ghir_Erfaghi "

                ' Joined on the same person and Tb32 key pair as Tb_Erfaghi.
                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb_Ghir_Erfaghi.ID_TBPrs"
                _db._StrSql &= " and "
                _db._StrSql &= "Tb32.ID_TbHBedehiKosor = "
                _db._StrSql &= "Tb_Ghir_Erfaghi.ID_TbHBedehiKosor"


                ' Leaves _where empty at the end of this branch.
                _where = String.Empty

            Else

                ' This branch builds the same query shape without encryption. Columns come from
                ' their caption-form select lists, and conditions are plain "ColNNN=@name"
                ' comparisons, using the same parameter names and guards as the other branch.
                _db._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb32"

                ' Same filter pattern as the encrypted branch, with a direct equality in place of
                ' the decrypt helper.
                If ._ID_TbHokms <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col309=@ID_TbHokms"
                    _db._lstParameterName.Add("@ID_TbHokms")
                    _db._lstParameterValue.Add(._ID_TbHokms)
                End If

                If _info._ID_TbHBedehiKosor <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col304=@ID_TbHBedehiKosor"
                    _db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col305=@ID_TBPrs"
                    _db._lstParameterName.Add("@ID_TBPrs")
                    _db._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._Mabna <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col310=@Mabna"
                    _db._lstParameterName.Add("@Mabna")
                    _db._lstParameterValue.Add(._Mabna)
                End If

                If ._mah <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col314=@mah"
                    _db._lstParameterName.Add("@mah")
                    _db._lstParameterValue.Add(._mah)
                End If

                If ._roz <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col315=@roz"
                    _db._lstParameterName.Add("@roz")
                    _db._lstParameterValue.Add(._roz)
                End If

                If ._sal <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col313=@sal"
                    _db._lstParameterName.Add("@sal")
                    _db._lstParameterValue.Add(._sal)
                End If

                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col311=@ID_Log_TbHBedehiKosor"
                    _db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If

                If ._Sahm_Mostakhdem <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col312=@Sahm_Mostakhdem"
                    _db._lstParameterName.Add("@Sahm_Mostakhdem")
                    _db._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If

                ' Same rule as in the other branch: _Update_Type_Bedhi = _Yes lets a zero
                ' _Type_Bedhi be searched.
                If _info._Type_Bedhi <> 0 Or _info._Update_Type_Bedhi = ClsGlobal._Updated._Yes Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col316=@Type_Bedhi"
                    _db._lstParameterName.Add("@Type_Bedhi")
                    _db._lstParameterValue.Add(_info._Type_Bedhi)
                End If

                If _info._ID_Mantaghe <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col2287=@ID_Mantaghe_TbHBedhiKosor"
                    _db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _db._lstParameterValue.Add(._ID_Mantaghe)
                End If

                If ._TedadGhest <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col610=@TedadGhest"
                    _db._lstParameterName.Add("@TedadGhest")
                    _db._lstParameterValue.Add(._TedadGhest)
                End If

                If ._FiGhest <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col611=@FiGhest"
                    _db._lstParameterName.Add("@FiGhest")
                    _db._lstParameterValue.Add(._FiGhest)
                End If

                ' Empty or Nothing strings skip the filter, as in the other branch.
                If ._Sn_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col306=@Sn_HBedehiKosor"
                    _db._lstParameterName.Add("@Sn_HBedehiKosor")
                    _db._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If


                If ._Dt_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col307=@Dt_HBedehiKosor"
                    _db._lstParameterName.Add("@Dt_HBedehiKosor")
                    _db._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col308=@DtSodor_HBedehiKosor"
                    _db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _db._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col941=@DtEjra_TbHBedehiKosor"
                    _db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                If ._Status <> ClsGlobal._StateHokm._None Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb32.Col612=@Status"
                    _db._lstParameterName.Add("@Status")
                    _db._lstParameterValue.Add(._Status)
                End If



                ' Id lists use the same literal format, here against the plain Col304 and Col305
                ' columns.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb32.Col304 in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb32.Col305 in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If

                ' Logged and NotLogged test the plain Col311 for NULL; other values add nothing.
                Select Case ._Selection
                    Case ClsTbHBedehiKosor_JanbazanView.Selection.Logged
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col311 Is Not NULL "
                    Case ClsTbHBedehiKosor_JanbazanView.Selection.NotLogged
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col311 Is NULL "
                End Select

                ' Instead of the fixed 7, this branch maps _Selected_Type to a Col316 literal.
                ' GhirRasmi_TamamVaght and Hagh_Tadris_ParehVaght both give 4, Erfaghi_Estesnaii
                ' 5, Erfaghi_Razmande 6, Erfaghi_Janbazan_FarzandShahid 7 and
                ' GhirRasmi_Sarbazi_After_14030501 8. Any other value adds no type filter. The
                ' result is ANDed with the @Type_Bedhi condition, so two different values return
                ' no rows.
                Select Case _info._Selected_Type
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 4
                    Case ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 4
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 5
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 6
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 7
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        _where += IIf(_where <> String.Empty, " and ", "")
                        _where &= "Tb32.Col316 = " & 8

                End Select

                ' Writes the Tb32 conditions and clears _where for the Tb22 subquery.
                _db._StrSql &= IIf(_where <> String.Empty, " where " & _where, "")
                _where = String.Empty

                _db._StrSql &= ") as Tb32"

                _db._StrSql &= " Left Outer Join ("

                ' Same person select as the other branch, in caption form.
                _db._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' First condition after the reset, so no prefix; it reuses the ID_TbPrs parameter
                ' from the Tb32 block.
                If _info._ID_TBPrs <> 0 Then _where &= "Tb22.Col170=@ID_TbPrs"

                If ._Name <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col136=@Name"
                    _db._lstParameterName.Add("@Name")
                    _db._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col137=@Family"
                    _db._lstParameterName.Add("@Family")
                    _db._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col138=@NFather"
                    _db._lstParameterName.Add("@NFather")
                    _db._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col135=@Code"
                    _db._lstParameterName.Add("@Code")
                    _db._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col139=@CMeli"
                    _db._lstParameterName.Add("@CMeli")
                    _db._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col168=@ShMostakhdem"
                    _db._lstParameterName.Add("@ShMostakhdem")
                    _db._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col140=@ShSh"
                    _db._lstParameterName.Add("@ShSh")
                    _db._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col143=@MSodor"
                    _db._lstParameterName.Add("@MSodor")
                    _db._lstParameterValue.Add(._MSodor)
                End If

                ' Bound as @Col142, matching the encrypted branch.
                If ._DtBorn <> String.Empty Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where += "Tb22.Col142=@Col142"
                    _db._lstParameterName.Add("@Col142")
                    _db._lstParameterValue.Add(._DtBorn)
                End If

                ' Writes the Tb22 conditions and clears _where.
                _db._StrSql &= IIf(_where <> String.Empty, " where " & _where, "")
                _where = String.Empty

                _db._StrSql &= ") as Tb22"

                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb32.ID_TBPrs"

                ' Tb_Erfaghi in plain form. Its outer level wraps roz_Erfaghi in coalesce, so a
                ' NULL total splits as 0 years, 0 months and 0 days.
                _db._StrSql &= " Left Outer Join ("

                _db._StrSql &= "  select ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs"
                _db._StrSql &= " , floor(coalesce(roz_Erfaghi,0)/360 ) as sal_Erfaghi"
                _db._StrSql &= " , floor((coalesce(roz_Erfaghi,0) % 360)/30) as mah_Erfaghi"
                _db._StrSql &= " , coalesce(roz_Erfaghi,0) % 30 as roz_Erfaghi"
                _db._StrSql &= " From ("

                _db._StrSql &= "  select ID_TbH580 as ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs as Id_TbPrs"
                ' Values are coalesced to 0 first and summed as bigint, so the day count is an
                ' integer. The 360/30/1 weights match the split above.
                _db._StrSql &= ",sum(convert(bigint,coalesce(YearsBime_TbOne,0))) * 360 "
                _db._StrSql &= "+sum(convert(bigint,coalesce(MonthsBime_TbOne,0))) * 30 "
                _db._StrSql &= "+sum(convert(bigint,coalesce(DaysBime_TbOne,0))) as roz_Erfaghi"
                _db._StrSql &= " From ("

                _db._StrSql &= "  select " & ClsTbOne._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb23"
                _db._StrSql &= "  where "
                ' Col2173 = 2 opens the where clause, so later conditions here are appended with "
                ' and ".
                _db._StrSql &= "Col2173=" & 2

                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Col817 in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Col189 in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If


                ' Appended straight to _StrSql, reusing the parameters from the Tb32 block under
                ' the same guards.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= "Tb23.Col817=@ID_TbHBedehiKosor"
                End If

                If ._ID_TBPrs <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= "Tb23.Col189=@Id_TbPrs"
                End If

                ' The OR is parenthesised so it does not split the ANDs, and the labels are
                ' written as N'' literals.
                _db._StrSql &= " and "
                _db._StrSql &= " ( "
                _db._StrSql &= "Tb23.Col179=N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Janbaz)) & "'"
                _db._StrSql &= " or "
                _db._StrSql &= "Tb23.Col179=N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Farzand_Shahid)) & "'"
                ' Closes the OR group and then the innermost subquery.
                _db._StrSql &= ")) as tab "

                _db._StrSql &= " Group by "
                _db._StrSql &= "Id_TbPrs"
                _db._StrSql &= ",ID_TbH580"
                _db._StrSql &= ")as tab ) as  Tb_Erfaghi "

                ' Same two-column join as the encrypted branch.
                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb_Erfaghi.ID_TBPrs"
                _db._StrSql &= " and "
                _db._StrSql &= "Tb32.ID_TbHBedehiKosor = "
                _db._StrSql &= "Tb_Erfaghi.ID_TbHBedehiKosor"

                _where = String.Empty
                ' Tb_Ghir_Erfaghi in plain form: same totals over Tb23 rows whose Col179 matches
                ' neither label, output as sal, mah and roz.
                _db._StrSql &= " Left Outer Join ("
                _db._StrSql &= "  select ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs"
                _db._StrSql &= " , floor(coalesce(roz_Erfaghi,0)/360 ) as sal"
                _db._StrSql &= " , floor((coalesce(roz_Erfaghi,0) % 360)/30) as mah"
                _db._StrSql &= " , coalesce(roz_Erfaghi,0) % 30 as roz"
                _db._StrSql &= " From ("

                _db._StrSql &= "  select ID_TbH580 as ID_TbHBedehiKosor"
                _db._StrSql &= ",Id_TbPrs as Id_TbPrs"
                _db._StrSql &= ",sum(convert(bigint,coalesce(YearsBime_TbOne,0))) * 360 "
                _db._StrSql &= "+sum(convert(bigint,coalesce(MonthsBime_TbOne,0))) * 30 "
                _db._StrSql &= "+sum(convert(bigint,coalesce(DaysBime_TbOne,0))) as roz_Erfaghi"
                _db._StrSql &= " From ("

                _db._StrSql &= "  select " & ClsTbOne._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb23"
                _db._StrSql &= "  where "
                ' Same Col2173 = 2 opening condition as Tb_Erfaghi.
                _db._StrSql &= "Tb23.Col2173=" & 2


                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb23.Col817 in ( " & _lst.Item(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst.Item(i)
                    Next
                    _where &= ")"
                End If

                If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then
                    _where += IIf(_where <> String.Empty, " and ", "")
                    _where &= "Tb23.Col189 in ( " & _lst_Prs.Item(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _where &= "," & _lst_Prs.Item(i)
                    Next
                    _where &= ")"
                End If

                ' Same parameter reuse as Tb_Erfaghi.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= "Tb23.Col817=@ID_TbHBedehiKosor"
                End If

                If ._ID_TBPrs <> 0 Then
                    _db._StrSql &= " and "
                    _db._StrSql &= "Tb23.Col189=@Id_TbPrs"
                End If

                ' Excludes both labels; a NULL Col179 is excluded here as well as from Tb_Erfaghi.
                _db._StrSql &= " and "
                _db._StrSql &= "Tb23.Col179<>N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Janbaz)) & "'"
                _db._StrSql &= " and "
                _db._StrSql &= "Tb23.Col179<>N'" & _FixFarsi_Hokm(GetString_Type_Savabegh_One(_Type_Savabegh_One._Erfaghi_Farzand_Shahid)) & "'"
                _db._StrSql &= " ) as tab "

                _db._StrSql &= " Group by "
                _db._StrSql &= "Id_TbPrs"
                _db._StrSql &= ",ID_TbH580"
                _db._StrSql &= ")as tab ) as  Tb_Ghir_Erfaghi "

                ' Joined on the same person and Tb32 key pair.
                _db._StrSql &= " on "
                _db._StrSql &= "Tb22.ID_TbPrs = "
                _db._StrSql &= "Tb_Ghir_Erfaghi.ID_TBPrs"
                _db._StrSql &= " and "
                _db._StrSql &= "Tb32.ID_TbHBedehiKosor = "
                _db._StrSql &= "Tb_Ghir_Erfaghi.ID_TbHBedehiKosor"

                _where = String.Empty

            End If

        End With

        _db._StrSql &= IIf(_where <> String.Empty, " where " & _where, "")

        ' Passes the composed _StrSql and the parallel parameter lists held by _db to _ReadData
        ' with a new view instance, and returns its result.
        Return _db._ReadData(New ClsTbHBedehiKosor_JanbazanView)

    End Function


#End Region

End Class
