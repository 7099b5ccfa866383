' Assembles one parameterized search over debt records for printing and runs it through a single
' ClsDataBase instance. Both paths build the same query shape: a filtered Tb32 derived table,
' left-joined to a tagged union over Tb31, to Tb34 result rows when the selected type is one of
' four, and to a filtered Tb22 person table. Only the column text differs: columns are decrypted
' with DecryptByPassPhrase on Network and Local_SqlExperss databases and are used as stored
' otherwise. Scalar filters from _info become conditions with named parameters, while ID lists and
' type codes are written into the SQL as number literals. One local string, _Where, gathers the
' conditions of each subquery in turn and is emptied after each, and every parameter name added is
' followed at once by its value.
Partial Public Class ClsTbHBedehiKosorAccess
    ''' <summary>
    ''' Builds one SELECT over Tb32 left-joined to Tb31, Tb34 and Tb22, and returns the rows read
    ''' into a ClsTbHDBedehiKosor_For_Print_All. _lst restricts the debt IDs in Tb32, Tb31 and Tb34.
    ''' _lst_prs restricts the person IDs in Tb32 and Tb22. A list that is Nothing or empty adds no
    ''' restriction.
    ''' </summary>
    Public Function _SearchView_ClsTbHDBedehiKosor_For_Print_All(ByVal _info As ClsTbHDBedehiKosor_For_Print_All.infoTable _
                                                              , Optional ByVal _lst As List(Of Long) = Nothing _
                                                              , Optional ByVal _lst_prs As List(Of Long) = Nothing) As ClsTbHDBedehiKosor_For_Print_All
        ' Holds the conditions of one subquery at a time and is reused for the next.
        Dim _Where As String

        ' Each call builds its SQL on its own ClsDataBase instance. The select text grows in
        ' _StrSql, and every parameter name added to _lstParameterName is followed at once by its
        ' value in _lstParameterValue, so the two lists stay aligned index by index. Adding a name
        ' without its value, or the reverse, would shift every later pair.
        Dim _Db As New ClsDataBase
        '====================================================================
        '==========================سورس
        '====================================================================
        _Db._StrSql = " Select " & ClsTbHDBedehiKosor_For_Print_All._GetSqlCommand()
        ' Inside this block a leading dot reads from _info. A few lines write _info. in full, and
        ' that names the same object.
        With _info
            ' _Where must be empty before the first Tb32 condition, because each condition decides
            ' whether to prepend " and " by testing whether _Where already holds text.
            _Where = String.Empty

            ' The Tb34 columns are selected only for these four types, and Tb34 is joined further
            ' down only under the same test. Both tests must change together, or the select names
            ' Tb34 columns with no Tb34 in the FROM clause.
            If ._Selected_Type = ClsGlobal._TypeBedehiKosor.None Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande Then
                ' Each Tb34 column is written with a leading comma, so it attaches to the end of
                ' the list from _GetSqlCommand. For any other _Selected_Type, such as
                ' Hagh_Tadris_ParehVaght, none of these columns is added and the result carries no
                ' Tb34 data.
                _Db._StrSql += ",Tb34.ID_TbHBedehiKosor"
                _Db._StrSql += ",Tb34.Id_TbHokms"
                _Db._StrSql += ",Tb34.SnHokm"
                _Db._StrSql += ",Tb34.DtEjra"
                _Db._StrSql += ",Tb34.DtSodor"
                _Db._StrSql += ",Tb34.Madrak"
                _Db._StrSql += ",Tb34.Reshte_Madrak"
                _Db._StrSql += ",Tb34.Goroh"
                _Db._StrSql += ",Tb34.Paye"
                _Db._StrSql += ",Tb34.TypeEstekhdam"
            End If
            ' The FROM clause is a chain of parenthesized derived tables, each aliased with the
            ' name of its base table. Tb32, Tb31, Tb34 and Tb22 in the outer select and in the
            ' join conditions therefore refer to these subqueries and not to the stored tables.
            _Db._StrSql += " From "

            ' On these two database types the columns are read and compared through
            ' DecryptByPassPhrase. The Else branch uses the plain columns. A new filter or column
            ' must be added to both branches.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The Tb32 subquery takes its select list from
                ' ClsTbHBedehiKosorData._GetSqlCommand in the decrypting mode. The joins further
                ' down read Tb32.ID_TbHBedehiKosor and Tb32.ID_TBPrs, so that list has to expose
                ' those two names.
                _Db._StrSql += " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & _
                " From Tb32"

                ' Only this check is written as <> 0. The others use <> Nothing, which on a
                ' numeric field also means non-zero, so a zero value never filters.
                If ._ID_TbHBedehiKosor <> 0 Then
                    ' " and " is added only when a condition is already present, so the first
                    ' condition has no leading connector.
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    ' Col304 is compared directly here, not through decryption, unlike the other
                    ' Tb32 columns in this branch.
                    _Where += "Tb32.Col304=@ID_TbHBedehiKosor"
                    ' The parameter name carries its @ prefix and must be the same text as the
                    ' placeholder in the condition just written. Values are stored as strings, so
                    ' CStr turns the number into its decimal digits: an ID of 1234 is sent as
                    ' "1234".
                    _Db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_TbHBedehiKosor))
                End If

                ' A person ID of zero adds nothing here. When the ID is non-zero, this block
                ' registers @ID_TBPrs, and the Tb22 subquery further down refers to that parameter
                ' without adding it again. The Tb22 test is <> Nothing, which on a number gives
                ' the same result as <> 0, so the parameter exists whenever the Tb22 condition is
                ' written.
                If ._ID_TBPrs <> 0 Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    ' The column is decrypted inside the condition. The name given as the second
                    ' argument and the parameter added just after share one name, and the two must
                    ' stay in step.
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col305", "ID_TBPrs", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@ID_TBPrs")
                    _Db._lstParameterValue.Add(CStr(._ID_TBPrs))
                End If

                ' Mabna, mah, roz and sal each add an equality on their own Tb32 column only when
                ' non-zero, so a value of 0 cannot be searched for through these fields. For
                ' example, _mah = 7 with _sal = 0 and _roz = 0 filters on the month alone and adds
                ' only @mah.
                If ._Mabna <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col310", "Mabna", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Mabna")
                    _Db._lstParameterValue.Add(CStr(._Mabna))
                End If

                If ._mah <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col314", "mah", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@mah")
                    _Db._lstParameterValue.Add(CStr(._mah))
                End If

                If ._roz <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col315", "roz", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@roz")
                    _Db._lstParameterValue.Add(CStr(._roz))
                End If

                If ._sal <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col313", "sal", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@sal")
                    _Db._lstParameterValue.Add(CStr(._sal))
                End If

                ' This filter matches one specific log ID. It is separate from the
                ' Logged/NotLogged selection further down, and when both apply their conditions
                ' are joined with and.
                If ._ID_Log_TbHBedehiKosor <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col311", "ID_Log_TbHBedehiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_Log_TbHBedehiKosor))
                End If

                If ._Sahm_Mostakhdem <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col312", "Sahm_Mostakhdem", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Sahm_Mostakhdem")
                    _Db._lstParameterValue.Add(CStr(._Sahm_Mostakhdem))
                End If

                ' With _Update_Type_Bedhi at _Yes this condition is added even when _Type_Bedhi is
                ' zero, and then "0" is sent as @Type_Bedhi.
                If (._Type_Bedhi <> Nothing) Or (._Update_Type_Bedhi = ClsGlobal._Updated._Yes) Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col316", "Type_Bedhi", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Type_Bedhi")
                    _Db._lstParameterValue.Add(CStr(._Type_Bedhi))
                End If

                ' The property is _ID_Mantaghe, but the parameter is named
                ' @ID_Mantaghe_TbHBedhiKosor. The helper receives that longer name without the @,
                ' and the registered name is the same text with @ in front.
                If ._ID_Mantaghe <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col2287", "ID_Mantaghe_TbHBedhiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_Mantaghe))
                End If

                ' TedadGhest and FiGhest follow the same rule as the other numeric fields: zero
                ' means no filter, and any other value becomes one equality with its own
                ' parameter.
                If ._TedadGhest <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col610", "TedadGhest", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@TedadGhest")
                    _Db._lstParameterValue.Add(CStr(._TedadGhest))
                End If

                If ._FiGhest <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col611", "FiGhest", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@FiGhest")
                    _Db._lstParameterValue.Add(CStr(._FiGhest))
                End If

                ' In VB a Nothing string compares equal to String.Empty, so both Nothing and ""
                ' skip this filter.
                If ._Sn_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col306", "Sn_HBedehiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Sn_HBedehiKosor")
                    ' String filters are passed to the parameter list unchanged, without CStr,
                    ' unlike the numeric ones above.
                    _Db._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                If ._Dt_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col307", "Dt_HBedehiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Dt_HBedehiKosor")
                    _Db._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col308", "DtSodor_HBedehiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _Db._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col941", "DtEjra_TbHBedehiKosor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    ' The serial number and the three date fields are all treated as text. The
                    ' caller's value is compared with the decrypted column as the helper builds
                    ' it, so a date has to be given in the same text form the column holds.
                    _Db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                ' _None means the status is not filtered.
                If ._Status <> ClsGlobal._StateHokm._None Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb32.Col612", "Status", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Status")
                    ' Status is filtered for every value except _None. Like the other enum and
                    ' numeric values, it is sent as the text of its number.
                    _Db._lstParameterValue.Add(CStr(._Status))
                End If


                ' VB checks the Case values from top to bottom and takes the first one that
                ' matches. A _Selected_Type not listed below adds no type condition. This test and
                ' the _Type_Bedhi filter above both read Col316, and when both apply they are
                ' joined with and.
                Select Case _info._Selected_Type
                    ' The case value is computed. It is None only when _Update_Type_Bedhi is _Yes,
                    ' and -1 otherwise. So a None selection adds the "no type" filter only while
                    ' that flag is set, and without the flag it adds no type condition at all.
                    Case IIf(._Update_Type_Bedhi = ClsGlobal._Updated._Yes, ClsGlobal._TypeBedehiKosor.None, -1)
                        ' The parentheses keep this or apart from the surrounding and conditions.
                        ' In SQL, and binds tighter than or, so without them the "is NULL"
                        ' alternative would pass rows that fail the earlier filters.
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "("
                        ' A NULL decryption result is turned into '0', so rows whose type decrypts
                        ' to NULL count as untyped along with those holding 0. The passphrase goes
                        ' into a quoted literal, so it must not contain a single quote.
                        _Where += "coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)),'0') = '0'"
                        _Where += " or Tb32.Col316 is NULL "
                        _Where += ")"
                    ' Each remaining Case compares the decrypted text of Col316 with the type's
                    ' number written straight into the SQL rather than sent as a parameter. The
                    ' literal is unquoted, so SQL Server converts the text to a number before
                    ' comparing.
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' CStr on an enum gives its numeric value, so the literal compared with
                        ' the decrypted text is the type's number. ToString would give the member
                        ' name instead.
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght)
                    ' Hagh_Tadris_ParehVaght, Erfaghi_Estesnaii, GhirRasmi_Sarbazi_After_14030501
                    ' and Erfaghi_Janbazan_FarzandShahid are filtered here but are not among the
                    ' four types that bring in Tb34, so their results carry no Tb34 columns.
                    Case ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316))= " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande)
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat)
                End Select

                ' Nothing is tested before Count, in a separate If, because reading Count on
                ' Nothing would throw. The same two-level test guards every use of _lst and
                ' _lst_prs below.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' The IDs are written into the SQL as literals, not as parameters. They
                        ' are Long, so CStr yields plain digits. For example, _lst = {5, 9, 12}
                        ' gives "Tb32.Col304 in ( 5,9,12)". The Count check keeps an empty list
                        ' from producing "in ( )", and a list that is Nothing or empty adds no
                        ' restriction.
                        _Where += "Tb32.Col304 in ( " & CStr(_lst(0))
                        ' The first ID is written before the loop without a comma, and the loop
                        ' starts at index 1 so that each later ID gets a comma in front. A
                        ' one-element list such as {5} never enters the loop and gives
                        ' "Tb32.Col304 in ( 5)".
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' _lst_prs narrows Tb32 by its person column here, and further down it narrows
                ' Tb22 by Col170, so the same IDs apply on both sides of the person join.
                If Not IsNothing(_lst_prs) Then
                    If _lst_prs.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' The decrypted person ID is text, compared here with numeric literals,
                        ' which relies on SQL Server converting the text to a number.
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col305)) in ( " & CStr(_lst_prs(0))
                        ' This loop follows the same first-element-then-comma pattern as the debt
                        ' list above. For example, {3, 8} gives "in ( 3,8)".
                        For i As Integer = 1 To _lst_prs.Count - 1
                            _Where += "," & CStr(_lst_prs(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' Logged keeps rows that have a log ID and NotLogged keeps those without one. Any
                ' other selection adds no log condition.
                Select Case _info._Selection
                    ' Both selections decrypt Col311 and test the result for NULL.
                    ' DecryptByPassPhrase returns NULL when its input is NULL or cannot be
                    ' decrypted with the given phrase, and such rows fall under NotLogged.
                    Case ClsTbHDBedehiKosor_For_Print_All.Selection.Logged
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is Not NULL "
                    Case ClsTbHDBedehiKosor_For_Print_All.Selection.NotLogged
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is NULL "
                End Select


                ' Each subquery uses _Where and then clears it. Every later block assumes it
                ' starts empty, so the reset must follow each use.
                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                ' This closes the filtered debt rows under the alias Tb32. Every join that follows
                ' is attached to this derived table.
                _Db._StrSql += ") as Tb32"

                ' Tb31 becomes a union tagged by Type_For_Print. Every ordinary record type is
                ' tagged 1. Obahhah, TadilQaraTrTabdilNahadTarh, Pensioner and Qazaii rows are
                ' each tagged with their own type code. Shahid rows are left out of the first
                ' branch and have no branch of their own, so they never join. A debt with Tb31
                ' rows under two tags yields two result rows: for example, debt 7 with one
                ' ordinary row and one Pensioner row comes back once tagged 1 and once tagged with
                ' the Pensioner code.
                _Db._StrSql += " Left Outer Join ("
                ' The outer select distinct keeps only the debt ID and the tag and drops the
                ' record type. For example, debt 7 with two ordinary Tb31 rows of different types
                ' gives (7, typeA, 1) and (7, typeB, 1) inside the union, and these collapse to a
                ' single (7, 1) here.
                _Db._StrSql += " select distinct ID_TbHBedehiKosor"
                _Db._StrSql += ",Type_For_Print"
                _Db._StrSql += " from "
                _Db._StrSql += " ( "
                ' The outer select reads ID_TbHBedehiKosor from the union, and a union takes its
                ' column names from its first branch. This helper call in header mode must
                ' therefore produce that name. Every branch returns the same three columns in the
                ' same order: ID, Type and Type_For_Print.
                _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _
                                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col302", "Type", _
                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Every ordinary record gets the literal tag 1, whatever its own Col302 value.
                _Db._StrSql += ", 1 as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                ' The exclusion list always starts this branch's condition, so the list filter
                ' below always joins with " and ". The excluded codes must be exactly the types
                ' that get their own branch below, plus Shahid.
                _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner)
                _Where += " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii) 'Condition
                _Where += " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & CStr(ClsGlobal._TypeRecord._HHokm_Shahid)
                _Where += " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah)
                _Where += " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh)

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' Tb31.Col295 is qualified here, while the exclusion list uses bare
                        ' Col302. Both resolve to the single Tb31 in this branch's FROM clause.
                        _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' Because the exclusion list is always present, this branch always gets a where
                ' clause. Each special-type branch below likewise always has its equality test.
                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                ' union, unlike union all, removes duplicate rows across branches. Each branch
                ' carries a different tag, so a row can only repeat within one branch, and select
                ' distinct already removes those repeats.
                _Db._StrSql += " union "
                _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _
                                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col302", "Type", _
                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' In this branch the tag equals the record type, so Type and Type_For_Print hold
                ' the same code in every row it returns.
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"


                ' Each union branch keeps one special type and tags its rows with that same code.
                _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty


                _Db._StrSql += " union "
                _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _
                                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col302", "Type", _
                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Each special type has a branch shaped like this one, with its own code as the
                ' tag and as the filter. A new special type needs such a branch and a matching
                ' exclusion in the first branch, in both the decrypting and the plain paths.
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"


                _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty


                _Db._StrSql += " union "
                _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _
                                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col302", "Type", _
                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"


                _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty


                _Db._StrSql += " union "
                _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _
                                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col302", "Type", _
                                                                        ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' Qazaii is the last branch. Its where clause ends the inner union, and the next
                ' lines close both levels of the subquery.
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"


                _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                ' The inner union is aliased Tab and the distinct wrapper around it is aliased
                ' Tb31, which is the name the join condition and the outer select use.
                _Db._StrSql += " ) as Tab "
                ' Each Tb32 row is matched with its tagged IDs. Because this is a left join, a
                ' debt with no row in any branch, such as one whose only Tb31 rows are Shahid,
                ' still appears once with a NULL tag.
                _Db._StrSql += " ) as Tb31 on "
                _Db._StrSql += "Tb32.ID_TbHBedehiKosor="
                _Db._StrSql += "Tb31.ID_TbHBedehiKosor"

                ' This must stay identical to the type test at the top that adds the Tb34 columns
                ' to the select list.
                If _info._Selected_Type = ClsGlobal._TypeBedehiKosor.None _
                 Or _info._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat _
                    Or _info._Selected_Type = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght _
                    Or _info._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande Then

                    ' Tb34 is joined as a further derived table. A debt with several distinct
                    ' _HHokm_Result rows returns once per row, multiplied by its Tb31 tags: a debt
                    ' with two tags and two Tb34 rows gives four result rows.
                    _Db._StrSql += " Left Outer Join ("
                    _Db._StrSql += " select distinct " & ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", _
                                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    ' Col364 is taken as stored, while the other Tb34 columns here pass through
                    ' the decryption helper.
                    _Db._StrSql += ",Col364 as Id_TbHokms"
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col349", "SnHokm", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col332", "DtEjra", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col333", "DtSodor", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col337", "Madrak", _
                                                                       ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col338", "Reshte_Madrak", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col334", "Goroh", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col827", "Paye", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col351", "TypeEstekhdam", _
                                                                            ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    _Db._StrSql += " from Tb34"

                    ' Only Tb34 rows of record type _HHokm_Result are joined, and _lst narrows
                    ' them by the debt ID held in Col845.
                    _Where += " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col345))=" & CStr(ClsGlobal._TypeRecord._HHokm_Result)
                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            _Where += IIf(_Where <> String.Empty, " and ", "")
                            ' _lst is matched against Col845, the same column this subquery
                            ' exposes as ID_TbHBedehiKosor for the join condition.
                            _Where += "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col845)) in ( " & CStr(_lst(0))
                            For i As Integer = 1 To _lst.Count - 1
                                _Where += "," & CStr(_lst(i))
                            Next
                            _Where += ")"
                        End If
                    End If

                    _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                    _Where = String.Empty

                    ' Left join: debts with no _HHokm_Result row keep empty Tb34 columns.
                    _Db._StrSql += " ) as Tb34 on "
                    _Db._StrSql += "Tb32.ID_TbHBedehiKosor="
                    _Db._StrSql += "Tb34.ID_TbHBedehiKosor"

                End If

                ' Tb22 is left-joined, so the name, code and other person filters below only
                ' decide which Tb22 rows can match. A Tb32 row whose person fails them still comes
                ' back, with empty person columns. Only _ID_TBPrs and _lst_prs also narrow Tb32
                ' itself, further up.
                _Db._StrSql += " Left Outer Join ("
                ' The Tb22 select list comes from ClsPrs._GetSqlCommand in decrypting mode. The
                ' join at the end reads Tb22.ID_TbPrs, so that list has to yield that name.
                _Db._StrSql += "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _
                                                                    ClsGlobal._AllTypeHokm._Test, _
                                                                    ClsGlobal._StateHokm._None) & _
                " from Tb22"

                ' This reuses the @ID_TBPrs parameter registered for the Tb32 filter and adds none
                ' of its own. It is always the first condition here because _Where was emptied
                ' after the previous subquery, so no " and " is put in front of it.
                If _info._ID_TBPrs <> Nothing Then
                    _Where += "Tb22.Col170=@ID_TbPrs"
                End If

                ' Each person filter below is skipped when its text is Nothing or empty. When set,
                ' it adds one condition on a Tb22 column and registers one parameter. For example,
                ' Name and Family both set give two conditions joined with and, with @Name and
                ' @Family added in that order.
                If ._Name <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col136", "Name", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Name")
                    _Db._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col137", "Family", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Family")
                    _Db._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@NFather")
                    _Db._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col135", "Code", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(._Code)
                End If
                If ._CMeli <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@CMeli")
                    _Db._lstParameterValue.Add(._CMeli)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col168", "ShMostakhdem", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@ShMostakhdem")
                    _Db._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@ShSh")
                    _Db._lstParameterValue.Add(._ShSh)
                End If
                If ._MSodor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col143", "MSodor", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@MSodor")
                    _Db._lstParameterValue.Add(._MSodor)
                End If
                If ._DtBorn <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col142", "Col142", _
                                                                        ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Db._lstParameterName.Add("@Col142")
                    ' The birth date is sent as @Col142, the same name passed to the helper above.
                    _Db._lstParameterValue.Add(._DtBorn)
                End If

                If Not IsNothing(_lst_prs) Then
                    If _lst_prs.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' On this side Col170 is compared as stored with the ID literals, while
                        ' the Tb32 side decrypts Col305 before comparing.
                        _Where += "Tb22.Col170 in ( " & CStr(_lst_prs(0))
                        For i As Integer = 1 To _lst_prs.Count - 1
                            _Where += "," & CStr(_lst_prs(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' Only Tb22 rows that pass these filters are offered to the join. With no person
                ' filter set, the whole of Tb22 is offered.
                _Db._StrSql += IIf(_Where <> String.Empty, " where " & _Where, "")
                _Where = String.Empty

                ' This closes the person subquery under the alias Tb22. The on clause that follows
                ' ties it to the person ID from Tb32.
                _Db._StrSql += ") as Tb22"
                _Db._StrSql += " on "

                ' Left join: a debt row with no matching person is still returned.
                _Db._StrSql += "Tb22.ID_TbPrs = "
                _Db._StrSql += "Tb32.ID_TBPrs"
            Else
                ' Plain columns with no decryption, and every condition compares a column directly
                ' with its parameter.
                _Db._StrSql += " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & _
                " From Tb32"


                ' Only this branch filters on _ID_TbHokms. The decrypting branch does not use it.
                If ._ID_TbHokms <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col309=@ID_TbHokms"
                    _Db._lstParameterName.Add("@ID_TbHokms")
                    _Db._lstParameterValue.Add(CStr(._ID_TbHokms))
                End If

                If ._ID_TbHBedehiKosor <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col304=@ID_TbHBedehiKosor"
                    _Db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_TbHBedehiKosor))
                End If

                If ._ID_TBPrs <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    ' Every Tb32 filter in this branch is a plain equality between a column and
                    ' its @ parameter. The filters are registered in the same order as in the
                    ' decrypting branch, so the parameter lists line up the same way for both
                    ' database types.
                    _Where += "Tb32.Col305=@ID_TBPrs"
                    _Db._lstParameterName.Add("@ID_TBPrs")
                    _Db._lstParameterValue.Add(CStr(._ID_TBPrs))
                End If

                If ._Mabna <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col310=@Mabna"
                    _Db._lstParameterName.Add("@Mabna")
                    _Db._lstParameterValue.Add(CStr(._Mabna))
                End If

                If ._mah <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col314=@mah"
                    _Db._lstParameterName.Add("@mah")
                    _Db._lstParameterValue.Add(CStr(._mah))
                End If

                If ._roz <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col315=@roz"
                    _Db._lstParameterName.Add("@roz")
                    _Db._lstParameterValue.Add(CStr(._roz))
                End If

                If ._sal <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col313=@sal"
                    _Db._lstParameterName.Add("@sal")
                    _Db._lstParameterValue.Add(CStr(._sal))
                End If

                If ._ID_Log_TbHBedehiKosor <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col311=@ID_Log_TbHBedehiKosor"
                    _Db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_Log_TbHBedehiKosor))
                End If

                If ._Sahm_Mostakhdem <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col312=@Sahm_Mostakhdem"
                    _Db._lstParameterName.Add("@Sahm_Mostakhdem")
                    _Db._lstParameterValue.Add(CStr(._Sahm_Mostakhdem))
                End If

                If (._Type_Bedhi <> Nothing) Or (._Update_Type_Bedhi = ClsGlobal._Updated._Yes) Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col316=@Type_Bedhi"
                    _Db._lstParameterName.Add("@Type_Bedhi")
                    _Db._lstParameterValue.Add(CStr(._Type_Bedhi))
                End If

                If ._ID_Mantaghe <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col2287=@ID_Mantaghe_TbHBedhiKosor"
                    _Db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _Db._lstParameterValue.Add(CStr(._ID_Mantaghe))
                End If

                If ._TedadGhest <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col610=@TedadGhest"
                    _Db._lstParameterName.Add("@TedadGhest")
                    _Db._lstParameterValue.Add(CStr(._TedadGhest))
                End If

                If ._FiGhest <> Nothing Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col611=@FiGhest"
                    _Db._lstParameterName.Add("@FiGhest")
                    _Db._lstParameterValue.Add(CStr(._FiGhest))
                End If

                If ._Sn_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col306=@Sn_HBedehiKosor"
                    _Db._lstParameterName.Add("@Sn_HBedehiKosor")
                    ' Matching is by whole-value equality, so partial or padded text finds
                    ' nothing. For example, "12" does not match a stored "123".
                    _Db._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                If ._Dt_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col307=@Dt_HBedehiKosor"
                    _Db._lstParameterName.Add("@Dt_HBedehiKosor")
                    _Db._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col308=@DtSodor_HBedehiKosor"
                    _Db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _Db._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col941=@DtEjra_TbHBedehiKosor"
                    _Db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    ' Dates are compared as text with =, so the caller's string must match the
                    ' stored text exactly.
                    _Db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                If ._Status <> ClsGlobal._StateHokm._None Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb32.Col612=@Status"
                    _Db._lstParameterName.Add("@Status")
                    _Db._lstParameterValue.Add(CStr(._Status))
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' Here the debt IDs are compared directly with Col304, with no conversion,
                        ' unlike the decrypted text in the other branch.
                        _Where += "Tb32.Col304 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                If Not IsNothing(_lst_prs) Then
                    If _lst_prs.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' Person IDs are compared directly with Col305 here. The same list is
                        ' applied to Tb22.Col170 further down.
                        _Where += "Tb32.Col305 in ( " & CStr(_lst_prs(0))
                        For i As Integer = 1 To _lst_prs.Count - 1
                            _Where += "," & CStr(_lst_prs(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' Logged keeps rows with a log ID in Col311 and NotLogged keeps those without one.
                ' Other selections add nothing.
                Select Case _info._Selection
                    Case ClsTbHDBedehiKosor_For_Print_All.Selection.Logged
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' A NULL in Col311 means no log ID, so Logged keeps only rows where the
                        ' column holds a value.
                        _Where += "Tb32.Col311 Is Not NULL "
                    Case ClsTbHDBedehiKosor_For_Print_All.Selection.NotLogged
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col311 Is NULL "
                End Select

                ' Unlike the decrypting branch, this branch applies the Logged/NotLogged test
                ' before the type test. The order changes only the text of the where clause, since
                ' all the parts are joined with and.
                Select Case ._Selected_Type
                    ' The case value is None only when _Update_Type_Bedhi is _Yes, and -1
                    ' otherwise. So the "no type" filter applies only while that flag is set.
                    Case IIf(._Update_Type_Bedhi = ClsGlobal._Updated._Yes, ClsGlobal._TypeBedehiKosor.None, -1)
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "("
                        ' coalesce turns a NULL Col316 into 0, so untyped rows and rows holding 0
                        ' both pass. For example, values 0, NULL and 5 give true, true and false.
                        _Where += "coalesce(Tb32.Col316,0) = 0 "
                        _Where += " or Tb32.Col316 is NULL "
                        _Where += ")"
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' The type number is written into the SQL as a literal. For a type whose
                        ' value is, say, 4, the text becomes "Tb32.Col316 = 4".
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght)
                    Case ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid)
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb32.Col316 = " & CStr(ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat)
                End Select

                _Db._StrSql += IIf(_Where <> String.Empty, " where " & _Where, "")
                _Where = String.Empty

                ' The filtered plain rows are exposed under the same alias, Tb32, as in the
                ' decrypting branch, so the joins below read the same names.
                _Db._StrSql += ") as Tb32"

                ' This is the same tagged union as in the decrypting branch, built on plain
                ' columns. Keep the excluded types and the per-type branches the same in both.
                _Db._StrSql += " Left Outer Join ("
                ' As in the decrypting branch, the outer distinct keeps only ID and tag, so
                ' several ordinary Tb31 rows of one debt collapse to a single tag-1 row.
                _Db._StrSql += " select distinct ID_TbHBedehiKosor"
                _Db._StrSql += ",Type_For_Print"
                _Db._StrSql += " from "
                _Db._StrSql += " ( "
                ' Col295 and Col302 are aliased directly. Since the first branch sets the union's
                ' column names, ID_TbHBedehiKosor here is the name the join condition reads.
                _Db._StrSql += " select distinct Col295 as  ID_TbHBedehiKosor"
                _Db._StrSql += ",Col302 as  Type"
                _Db._StrSql += ", 1 as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                ' A row counts as ordinary only if its Col302 differs from all five codes. For
                ' example, a Pensioner row fails the first test and is left to its own branch
                ' below.
                _Where += "Col302<>" & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner)
                _Where += " and Col302<>" & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii) 'Condition
                _Where += " and Col302<>" & CStr(ClsGlobal._TypeRecord._HHokm_Shahid)
                _Where += " and Col302<>" & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah)
                _Where += " and Col302<>" & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh)

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb31.Col295 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                _Db._StrSql += " union "
                _Db._StrSql += " select distinct Col295 as  ID_TbHBedehiKosor"
                _Db._StrSql += ",Col302 as  Type"
                ' The tag is the Obahhah code itself, so Type and Type_For_Print are equal in
                ' every row from this branch.
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                _Where += "Col302=" & CStr(ClsGlobal._TypeRecord._HHokm_Obahhah)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb31.Col295 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                _Db._StrSql += " union "
                _Db._StrSql += " select distinct Col295 as  ID_TbHBedehiKosor"
                _Db._StrSql += ",Col302 as  Type"
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                _Where += "Col302=" & CStr(ClsGlobal._TypeRecord._HHokm_TadilQaraTrTabdilNahadTarh)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb31.Col295 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                _Db._StrSql += " union "
                _Db._StrSql += " select distinct Col295 as  ID_TbHBedehiKosor"
                _Db._StrSql += ",Col302 as  Type"
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                _Where += "Col302=" & CStr(ClsGlobal._TypeRecord._HHokm_Pensioner)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb31.Col295 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty


                _Db._StrSql += " union "
                _Db._StrSql += " select distinct Col295 as  ID_TbHBedehiKosor"
                _Db._StrSql += ",Col302 as  Type"
                _Db._StrSql += ", " & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii) & " as  Type_For_Print"
                _Db._StrSql += " from Tb31"

                _Where += "Col302=" & CStr(ClsGlobal._TypeRecord._HHokm_Qazaii)
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        _Where += "Tb31.Col295 in ( " & CStr(_lst(0))
                        For i As Integer = 1 To _lst.Count - 1
                            _Where += "," & CStr(_lst(i))
                        Next
                        _Where += ")"
                    End If
                End If

                _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                _Where = String.Empty

                ' As in the decrypting branch, the inner union is aliased Tab and its distinct
                ' wrapper is aliased Tb31 for the join.
                _Db._StrSql += " ) as Tab "
                _Db._StrSql += " ) as Tb31 on "
                _Db._StrSql += "Tb32.ID_TbHBedehiKosor="
                _Db._StrSql += "Tb31.ID_TbHBedehiKosor"

                ' This must stay identical to the type test at the top that adds the Tb34 columns
                ' to the select list.
                If (._Selected_Type = ClsGlobal._TypeBedehiKosor.None _
              Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat _
              Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght _
              Or ._Selected_Type = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande) Then

                    _Db._StrSql += " Left Outer Join ("
                    ' In this branch every Tb34 column, Col364 included, is selected as stored
                    ' under the name the outer select uses.
                    _Db._StrSql += " select distinct Col845 as ID_TbHBedehiKosor"
                    _Db._StrSql += ",Col364 as Id_TbHokms"
                    _Db._StrSql += ",Col349 as SnHokm"
                    _Db._StrSql += ",Col332 as DtEjra"
                    _Db._StrSql += ",Col333 as DtSodor"
                    _Db._StrSql += ",Col337 as Madrak"
                    _Db._StrSql += ",Col338 as Reshte_Madrak"
                    _Db._StrSql += ",Col334 as Goroh"
                    _Db._StrSql += ",Col827 as Paye"
                    _Db._StrSql += ",Col351 as TypeEstekhdam"
                    _Db._StrSql += " from Tb34"

                    ' Only Tb34 rows of record type _HHokm_Result are joined.
                    _Where += "Col345=" & CStr(ClsGlobal._TypeRecord._HHokm_Result)
                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            _Where += IIf(_Where <> String.Empty, " and ", "")
                            ' _lst is matched against Col845, the column exposed as
                            ' ID_TbHBedehiKosor for the join below.
                            _Where += "Tb34.Col845 in ( " & CStr(_lst(0))
                            For i As Integer = 1 To _lst.Count - 1
                                _Where += "," & CStr(_lst(i))
                            Next
                            _Where += ")"
                        End If
                    End If

                    _Db._StrSql += IIf(_Where <> String.Empty, " where  " & _Where, "")
                    _Where = String.Empty

                    ' Because this is a left join, a debt with no _HHokm_Result row still appears,
                    ' with NULL in the Tb34 columns.
                    _Db._StrSql += " ) as Tb34 on "
                    _Db._StrSql += "Tb32.ID_TbHBedehiKosor="
                    _Db._StrSql += "Tb34.ID_TbHBedehiKosor"
                End If

                ' Tb22 is left-joined, so the person filters below only decide which Tb22 rows
                ' match. Tb32 rows whose person fails them are still returned, with empty person
                ' columns.
                _Db._StrSql += " Left Outer Join ("
                ' The person columns come from ClsPrs._GetSqlCommand in caption mode. The join at
                ' the end reads Tb22.ID_TbPrs, so that list has to expose that name.
                _Db._StrSql += "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, _
                                                                    ClsGlobal._AllTypeHokm._Test, _
                                                                    ClsGlobal._StateHokm._None) & _
                " from Tb22"

                ' This reuses the @ID_TBPrs parameter registered for the Tb32 filter and adds none
                ' of its own. It is always the first condition because _Where was emptied just
                ' before.
                If ._ID_TBPrs <> Nothing Then
                    _Where += "Tb22.Col170=@ID_TbPrs"
                End If

                ' Each person filter here is a plain equality with its own parameter, and is
                ' skipped when the text is Nothing or empty.
                If ._Name <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col136=@Name"
                    _Db._lstParameterName.Add("@Name")
                    _Db._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col137=@Family"
                    _Db._lstParameterName.Add("@Family")
                    _Db._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col138=@NFather"
                    _Db._lstParameterName.Add("@NFather")
                    _Db._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col135=@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(._Code)
                End If
                If ._CMeli <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col139=@CMeli"
                    _Db._lstParameterName.Add("@CMeli")
                    _Db._lstParameterValue.Add(._CMeli)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col168=@ShMostakhdem"
                    _Db._lstParameterName.Add("@ShMostakhdem")
                    _Db._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col140=@ShSh"
                    _Db._lstParameterName.Add("@ShSh")
                    _Db._lstParameterValue.Add(._ShSh)
                End If
                If ._MSodor <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    _Where += "Tb22.Col143=@MSodor"
                    _Db._lstParameterName.Add("@MSodor")
                    _Db._lstParameterValue.Add(._MSodor)
                End If
                If ._DtBorn <> String.Empty Then
                    _Where += IIf(_Where <> String.Empty, " and ", "")
                    ' The birth date is compared with Col142 under the parameter @Col142, the same
                    ' name used in the decrypting branch.
                    _Where += "Tb22.Col142=@Col142"
                    _Db._lstParameterName.Add("@Col142")
                    _Db._lstParameterValue.Add(._DtBorn)
                End If


                If Not IsNothing(_lst_prs) Then
                    If _lst_prs.Count <> 0 Then
                        _Where += IIf(_Where <> String.Empty, " and ", "")
                        ' This restricts the Tb22 rows offered to the join to the listed person
                        ' IDs. The same list already narrowed Tb32.Col305 above.
                        _Where += "Tb22.Col170 in ( " & CStr(_lst_prs(0))
                        For i As Integer = 1 To _lst_prs.Count - 1
                            _Where += "," & CStr(_lst_prs(i))
                        Next
                        _Where += ")"
                    End If
                End If

                ' With no person filter set, the subquery has no where clause and offers all of
                ' Tb22 to the join.
                _Db._StrSql += IIf(_Where <> String.Empty, " where " & _Where, "")
                _Where = String.Empty

                _Db._StrSql += ") as Tb22"
                _Db._StrSql += " on "

                ' The person join matches Tb22.ID_TbPrs with the person ID exposed by the Tb32
                ' subquery. A debt whose person is filtered out of Tb22 keeps its row, with NULL
                ' person fields.
                _Db._StrSql += "Tb22.ID_TbPrs = "
                _Db._StrSql += "Tb32.ID_TBPrs"
            End If


        End With

        _Db._StrSql += IIf(_Where <> String.Empty, " where " & _Where, "")
        ' The finished SQL text and the collected parameter lists on _Db are handed to _ReadData
        ' together with a new ClsTbHDBedehiKosor_For_Print_All, and whatever _ReadData returns is
        ' passed straight back to the caller.
        Return _Db._ReadData(New ClsTbHDBedehiKosor_For_Print_All, ClsGlobal._TypeDataBase.None, "", False)

    End Function

End Class
