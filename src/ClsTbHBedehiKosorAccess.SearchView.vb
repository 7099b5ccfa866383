' Builds one SQL statement for searching debt records and reads its rows into a
' ClsTbHBedehiKosorView. Four subqueries, over Tb32, Tb22, Tb58 and Tb34, each get their own WHERE
' from the fields of the search info and the id lists. They are then joined on the debt record id
' and the person id. The database type chooses between two parallel branches: one compares through
' DecryptByPassPhrase and the other compares plain columns. Inside each branch, a single local
' where string is reused by every subquery and cleared after each one. The parameter lists are
' shared by the whole statement. Later subqueries reuse placeholders that the Tb32 filters
' register, so the Tb32 part must always be built first.
Partial Public Class ClsTbHBedehiKosorAccess

    ''' <summary>
    ''' Builds and runs one query. Tb32 debt records are left-joined to Tb22 persons, and joined to
    ''' Tb58 installment lines and Tb34 decrees. A zero number, empty text or a _None status in
    ''' _info skips that filter. _lst limits the result to debt record ids and _lst_prs to person
    ''' ids; Nothing or an empty list means no limit.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbHBedehiKosorView.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _lst_prs As List(Of Long) = Nothing, Optional ByVal _IS_Exsit_Relation_Hokm As Boolean = False) As ClsTbHBedehiKosorView
        ' Holds the statement text in _StrSql and two lists for placeholder names and their
        ' values. Every filter below adds a name and then its value in the same step, so both
        ' lists stay the same length and index n of one belongs to index n of the other.
        Dim _ClsDataBase As New ClsDataBase
        ' The outer column list comes from the view and refers to the subquery aliases Tb32, Tb22,
        ' Tb58 and Tb34, so those alias names must stay as they are.
        _ClsDataBase._StrSql = " Select " & ClsTbHBedehiKosorView._GetSqlCommand() & " From "
        ' Collects the conditions of whichever subquery is being built. A filter adds " and " only
        ' when where already has text. For example, with _Mabna 3 and _mah 5 set, where reads the
        ' Mabna condition, then " and ", then the mah condition, with nothing in front of the
        ' first.
        Dim where As String = String.Empty
        ' Inside this block a leading dot reads a field of _info, so ._mah and _info._mah are the
        ' same value; the code uses both forms side by side.
        With _info
            ' This branch reads and compares columns through DecryptByPassPhrase. The Else branch
            ' applies the same filters to the plain columns, so a change to one filter belongs in
            ' both branches.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' Opens the Tb32 subquery with the column list requested in its
                ' DecryptByPassPhrase form; its WHERE is appended only after every Tb32 filter has
                ' been tested.
                _ClsDataBase._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb32"

                ' Col304 is compared directly here and in the id list below, without decryption,
                ' unlike the other Tb32 columns in this branch.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col304=@ID_TbHBedehiKosor"
                    ' Adding the name and its value back to back keeps the two lists aligned; a
                    ' condition whose placeholder is never added would reach the database unbound.
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    ' Trim turns the Long into its text, e.g. 42 becomes "42", so every numeric
                    ' filter in this method is passed as a string parameter.
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_TbHBedehiKosor))
                End If

                ' The second argument matches the parameter name added just below without the @,
                ' e.g. "ID_TBPrs" and "@ID_TBPrs". The pair has to change together.
                If ._ID_TBPrs <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col305", "ID_TBPrs", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_TBPrs))
                End If

                ' Every Tb32 numeric filter from here on follows one pattern: zero skips it,
                ' otherwise the condition, the name and the Trim text are added. With _Mabna 3 and
                ' _mah 5, the value list gets "3" and then "5", in the same order as the names.
                If ._Mabna <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col310", "Mabna", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Mabna")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Mabna))
                End If

                ' mah, roz and sal are three independent equality tests, not a range; setting only
                ' _mah leaves Col315 and Col313 unconstrained, so records with any value there
                ' still match.
                If ._mah <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col314", "mah", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@mah")
                    _ClsDataBase._lstParameterValue.Add(Trim(._mah))
                End If

                If ._roz <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col315", "roz", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@roz")
                    _ClsDataBase._lstParameterValue.Add(Trim(._roz))
                End If

                If ._sal <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col313", "sal", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@sal")
                    _ClsDataBase._lstParameterValue.Add(Trim(._sal))
                End If

                ' This matches one exact value of Col311. The _Selection test further down looks
                ' at the same column only for null or not null, and both tests can apply together.
                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col311", "ID_Log_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_Log_TbHBedehiKosor))
                End If

                If ._Sahm_Mostakhdem <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col312", "Sahm_Mostakhdem", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Sahm_Mostakhdem))
                End If


                ' The Type_Bedhi filter also applies when the value is 0 if _Update_Type_Bedhi is
                ' _Yes, so type 0 can be searched for explicitly. Otherwise 0 means no filter.
                If ._Type_Bedhi <> 0 Or ._Update_Type_Bedhi = _Updated._Yes Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col316", "Type_Bedhi", _TypeItem._Select_Condition, False, "", False)
                    ' Because of the _Update_Type_Bedhi case, the value added here can be "0", and
                    ' then only records whose Col316 compares equal to 0 are kept.
                    _ClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Type_Bedhi))
                End If

                ' The field is _ID_Mantaghe but the placeholder is ID_Mantaghe_TbHBedhiKosor; the
                ' name passed above and the Add below must carry the same spelling, or the
                ' placeholder goes unbound.
                If ._ID_Mantaghe <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col2287", "ID_Mantaghe_TbHBedhiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_Mantaghe))
                End If

                ' Col610 and Col611 belong to Tb32 itself, so TedadGhest and FiGhest narrow the
                ' debt records directly, not the Tb58 lines joined later.
                If ._TedadGhest <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col610", "TedadGhest", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ClsDataBase._lstParameterValue.Add(Trim(._TedadGhest))
                End If

                If ._FiGhest <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col611", "FiGhest", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@FiGhest")
                    _ClsDataBase._lstParameterValue.Add(Trim(._FiGhest))
                End If

                ' In VB a Nothing string compares equal to String.Empty, so both mean no filter
                ' for the text fields.
                If ._Sn_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col306", "Sn_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    ' Text and date fields are passed as given, without Trim, so any surrounding
                    ' spaces take part in the match.
                    _ClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                If ._Dt_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col307", "Dt_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col308", "DtSodor_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col941", "DtEjra_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                ' _StateHokm._None means no status filter. The enum value itself is added as the
                ' parameter, not trimmed text.
                If ._Status <> _StateHokm._None Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb32.Col612", "Status", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Status")
                    _ClsDataBase._lstParameterValue.Add(._Status)
                End If

                ' _Selected_Type adds a second, independent test on Col316, using the enum's
                ' numeric value written into the SQL text. If _Type_Bedhi is also set, both must
                ' hold. Any type not listed adds nothing.
                Select Case _info._Selected_Type
                    ' Each case builds the same decrypted Col316 comparison and differs only in
                    ' the enum member appended. A type with no Case here adds no condition, so
                    ' making a new type filterable needs a Case in this list and in the plain
                    ' branch.
                    Case _TypeBedehiKosor.GhirRasmi_TamamVaght
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & _TypeBedehiKosor.GhirRasmi_TamamVaght
                    Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                    Case _TypeBedehiKosor.Erfaghi_Estesnaii
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316))= " & _TypeBedehiKosor.Erfaghi_Estesnaii
                    Case _TypeBedehiKosor.Erfaghi_Razmande
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & _TypeBedehiKosor.Erfaghi_Razmande
                    Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                    Case _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)) = " & _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                End Select

                ' The ids are written into the SQL as literals, not as parameters. Being Long,
                ' they render as plain digits, e.g. a list of 5 and 9 gives "Tb32.Col304 in (
                ' 5,9)". Duplicates in the list do not change the result.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col304 in ( " & _lst(0)
                    ' The first id is written together with the opening parenthesis, so the loop
                    ' starts at index 1. A one-element list skips the loop and gives "Tb32.Col304
                    ' in ( 7)".
                    For i = 1 To _lst.Count - 1
                        where &= "," & _lst(i)
                    Next
                    where &= ")"
                End If

                ' _lst_prs narrows Tb32 here, and also Tb22 and Tb34 below, each against its own
                ' person column.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col305)) in ( " & _lst_prs(0)
                    ' Col305 is decrypted to text before the in test here, while the plain branch
                    ' tests Col305 directly; in both branches the list values are the same bare
                    ' digits.
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Logged keeps records whose decrypted Col311 is not null, and NotLogged those
                ' where it is null. Any other Selection adds no condition.
                Select Case ._Selection
                    Case ClsTbHBedehiKosorView.Selection.Logged
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is Not NULL "
                    ' NotLogged combined with a nonzero _ID_Log_TbHBedehiKosor returns no rows,
                    ' because a Col311 that is null cannot also equal the requested value.
                    Case ClsTbHBedehiKosorView.Selection.NotLogged
                        where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)) Is NULL "
                End Select
                ' Closes the Tb32 WHERE and clears where, so the next subquery starts its own
                ' clause. The colon-joined statements must stay together.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where  " & where, "") : where = String.Empty
                ' With only _mah set, the text so far reads "( Select <columns> From Tb32 where
                ' <mah condition>) as Tb32"; with no filter set, the subquery has no WHERE at all.
                _ClsDataBase._StrSql &= ") as Tb32"

                ' This join is always left outer, so the person filters below never remove a debt
                ' record. A record whose person fails them keeps its row, with empty person
                ' columns.
                _ClsDataBase._StrSql &= " Left Outer Join ("
                ' Opens the person subquery over Tb22. where is empty at this point, so the person
                ' filters build a separate clause that does not mix with the Tb32 one.
                _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' No " and " prefix is needed, because where was cleared after the Tb32 subquery,
                ' so this is always the first condition. The value comes from the @ID_TBPrs
                ' registered for Tb32; no new parameter is added here.
                If _info._ID_TBPrs <> 0 Then
                    where &= "Tb22.Col170=@ID_TbPrs"
                End If
                ' The person filters are joined with and, so Name and Family given together must
                ' both match the same Tb22 row for that person's columns to be filled.
                If ._Name <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col136", "Name", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Name") : _ClsDataBase._lstParameterValue.Add(._Name)
                End If
                If ._Family <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col137", "Family", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Family") : _ClsDataBase._lstParameterValue.Add(._Family)
                End If
                If ._NFather <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@NFather") : _ClsDataBase._lstParameterValue.Add(._NFather)
                End If
                If ._Code <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col135", "Code", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Code") : _ClsDataBase._lstParameterValue.Add(._Code)
                End If
                If ._CMeli <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@CMeli") : _ClsDataBase._lstParameterValue.Add(._CMeli)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col168", "ShMostakhdem", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ShMostakhdem") : _ClsDataBase._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ShSh") : _ClsDataBase._lstParameterValue.Add(._ShSh)
                End If
                If ._MSodor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col143", "MSodor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@MSodor") : _ClsDataBase._lstParameterValue.Add(._MSodor)
                End If
                ' Here the placeholder is named after the column, "Col142", not after the field,
                ' and the Add below uses the same name.
                If ._DtBorn <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb22.Col142", "Col142", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Col142") : _ClsDataBase._lstParameterValue.Add(._DtBorn)
                End If


                ' Tb22.Col170 is compared without decryption, like the @ID_TbPrs condition above.
                ' Tb32 and Tb34 decrypt their person columns for the same list.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col170 in ( " & _lst_prs(0)
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Closes the person WHERE and clears where before the Tb58 subquery builds its
                ' own.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty
                ' Tb22 is the alias that the outer column list and the on clause below refer to.
                _ClsDataBase._StrSql &= ") as Tb22"
                _ClsDataBase._StrSql &= " on "
                ' The join uses ID_TbPrs and ID_TBPrs, the column names produced by the two
                ' _GetSqlCommand lists, not the stored Col numbers.
                _ClsDataBase._StrSql &= "Tb22.ID_TbPrs = "
                _ClsDataBase._StrSql &= "Tb32.ID_TBPrs"


                ' With the flag set, Tb58 and Tb34 are inner-joined. Only debt records that have
                ' installment lines and a decree are returned, and the filters inside those
                ' subqueries then drop records. Without the flag these are left outer joins, and
                ' those filters only blank the joined columns.
                If _IS_Exsit_Relation_Hokm Then
                    ' An inner join here drops any debt record that has no matching Tb58 line, so
                    ' the result can hold fewer records than the Tb32 filters alone would give.
                    _ClsDataBase._StrSql &= " inner join "
                Else
                    _ClsDataBase._StrSql &= " left outer join "
                End If
                ' Opens the installment subquery. Its where starts empty because the person clause
                ' was closed and cleared just before.
                _ClsDataBase._StrSql &= " ( select " & ClsTbFiBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb58"

                ' No parameter is registered here. The condition reuses @ID_TbHBedehiKosor, which
                ' the Tb32 filter above added under the same test. Dropping that earlier Add would
                ' leave this placeholder unbound.
                If ._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb58.Col618", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                End If

                ' The id list narrows the installment lines on their decrypted Col618 before the
                ' join, so the subquery carries only lines that belong to the requested records.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col618)) " & "  in ( " & _lst(0)
                    For i = 1 To _lst.Count - 1
                        where &= "," & _lst(i)
                    Next
                    where &= ")"
                End If

                ' Closes the Tb58 WHERE and clears where before the Tb34 subquery.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty
                ' Each debt record appears once per matching Tb58 line and again per matching Tb34
                ' row. A record with three lines and one decree yields three rows.
                _ClsDataBase._StrSql &= " ) as Tb58 on "
                ' A Tb58 line joins the debt record whose ID_TbHBedehiKosor equals its own. Both
                ' sides use the alias names from the column lists, not the stored Col numbers.
                _ClsDataBase._StrSql &= "Tb58.ID_TbHBedehiKosor = "
                _ClsDataBase._StrSql &= "Tb32.ID_TbHBedehiKosor"

                ' The same flag controls both joins, so requiring installment lines without also
                ' requiring a decree, or the reverse, is not possible.
                If _IS_Exsit_Relation_Hokm Then
                    _ClsDataBase._StrSql &= " inner join "
                Else
                    _ClsDataBase._StrSql &= " left outer join "
                End If

                ' Opens the decree subquery. where is empty here, so the first condition below
                ' needs no and prefix.
                _ClsDataBase._StrSql &= " ( select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb34"

                ' In this branch @Id_TbHokms is registered only here, and its value is added
                ' without Trim. Col364 is compared directly, not through decryption.
                If ._ID_TbHokms <> 0 Then
                    where &= "Tb34.Col364=@Id_TbHokms"
                    _ClsDataBase._lstParameterName.Add("@Id_TbHokms") : _ClsDataBase._lstParameterValue.Add(._ID_TbHokms)
                End If

                ' Like the Tb58 filter, these two conditions register nothing. They depend on
                ' @ID_TbHBedehiKosor and @ID_TBPrs, added for Tb32 earlier in this branch.
                If ._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col845", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                End If
                ' When _ID_TBPrs is zero, all three person conditions in this branch are skipped
                ' together: Tb32, Tb22 and this one on Col365.
                If ._ID_TBPrs <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col365", "ID_TBPrs", _TypeItem._Select_Condition, False, "", False)
                End If
                If ._SnHokm <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col349", "SnHokm", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SnHokm") : _ClsDataBase._lstParameterValue.Add(._SnHokm)
                End If
                If ._DtSodor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col333", "DtSodor", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtSodor") : _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                If ._DtEjra <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col332", "DtEjra", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtEjra") : _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' Goroh and the other decree numbers are added without Trim, unlike the Tb32
                ' numbers, so each value goes in as the field holds it rather than as text.
                If ._Goroh <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col334", "Goroh", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Goroh") : _ClsDataBase._lstParameterValue.Add(._Goroh)
                End If
                ' The field _Rotbe maps to the placeholder name RotbeShoghli, so the Add must use
                ' @RotbeShoghli; renaming one side alone leaves the placeholder unbound.
                If ._Rotbe <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col335", "RotbeShoghli", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@RotbeShoghli") : _ClsDataBase._lstParameterValue.Add(._Rotbe)
                End If

                If ._RASTEH <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col340", "RASTEH", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@RASTEH") : _ClsDataBase._lstParameterValue.Add(._RASTEH)
                End If
                ' Reshte_Madrak is text and is skipped when empty, while Reshteh_Shoghli just
                ' below is a number and is skipped when zero.
                If ._Reshte_Madrak <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col338", "Reshte_Madrak", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Reshte_Madrak") : _ClsDataBase._lstParameterValue.Add(._Reshte_Madrak)
                End If
                If ._Reshteh_Shoghli <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col341", "Reshteh_Shoghli", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Reshteh_Shoghli") : _ClsDataBase._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                If ._Madrak <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col337", "Madrak", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Madrak") : _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                If ._Post <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col336", "Post", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Post") : _ClsDataBase._lstParameterValue.Add(._Post)
                End If

                ' _paye maps to the placeholder Paye, with a different case from the field; the
                ' name given to _GetString_DecryptByPassPhrase and the Add must stay the same.
                If ._paye <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & _GetString_DecryptByPassPhrase("Tb34.Col827", "Paye", _TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Paye") : _ClsDataBase._lstParameterValue.Add(._paye)
                End If

                ' The decree subquery is limited to the listed persons through its decrypted
                ' Col365, so a left join gives empty decree columns for records outside the list.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col365)) in ( " & _lst_prs(0)
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Closes the Tb34 WHERE. where is left empty once this step has run.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty

                ' Decrees join to the debt record, not to the installment lines, so each decree
                ' row pairs with every line of the same record. For example, two lines and two
                ' decrees give four rows.
                _ClsDataBase._StrSql &= " ) as Tb34 on "
                _ClsDataBase._StrSql &= "Tb34.ID_TbHBedehiKosor = "
                _ClsDataBase._StrSql &= "Tb32.ID_TbHBedehiKosor"

            Else
                ' Same filters against the unencrypted columns. Only this branch can filter Tb32
                ' by ID_TbHokms, through Col309.
                _ClsDataBase._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb32"

                ' The @ID_TbHokms registered here is reused by the Tb34 filter further down, which
                ' adds no parameter of its own.
                If ._ID_TbHokms <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col309=@ID_TbHokms"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHokms")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_TbHokms))
                End If

                ' Every condition in this branch is a plain column = placeholder test, so the SQL
                ' text shows exactly which column is compared with which value.
                If ._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col304=@ID_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_TbHBedehiKosor))
                End If

                If ._ID_TBPrs <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col305=@ID_TBPrs"
                    ' The value registered here is the one that the Tb22 and Tb34 person
                    ' conditions of this branch read; neither of them adds a value of its own.
                    _ClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_TBPrs))
                End If

                If ._Mabna <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col310=@Mabna"
                    _ClsDataBase._lstParameterName.Add("@Mabna")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Mabna))
                End If

                If ._mah <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col314=@mah"
                    _ClsDataBase._lstParameterName.Add("@mah")
                    _ClsDataBase._lstParameterValue.Add(Trim(._mah))
                End If

                If ._roz <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col315=@roz"
                    _ClsDataBase._lstParameterName.Add("@roz")
                    _ClsDataBase._lstParameterValue.Add(Trim(._roz))
                End If

                If ._sal <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col313=@sal"
                    _ClsDataBase._lstParameterName.Add("@sal")
                    _ClsDataBase._lstParameterValue.Add(Trim(._sal))
                End If

                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col311=@ID_Log_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_Log_TbHBedehiKosor))
                End If

                If ._Sahm_Mostakhdem <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col312=@Sahm_Mostakhdem"
                    _ClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Sahm_Mostakhdem))
                End If


                ' With _Type_Bedhi 0 and _Update_Type_Bedhi _Yes, the condition
                ' Tb32.Col316=@Type_Bedhi is added with the value "0".
                If ._Type_Bedhi <> 0 Or ._Update_Type_Bedhi = _Updated._Yes Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316=@Type_Bedhi"
                    _ClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    _ClsDataBase._lstParameterValue.Add(Trim(._Type_Bedhi))
                End If

                ' Same placeholder name as the encrypted branch, ID_Mantaghe_TbHBedhiKosor, even
                ' though the field is _ID_Mantaghe.
                If ._ID_Mantaghe <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col2287=@ID_Mantaghe_TbHBedhiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ClsDataBase._lstParameterValue.Add(Trim(._ID_Mantaghe))
                End If

                If ._TedadGhest <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col610=@TedadGhest"
                    _ClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ClsDataBase._lstParameterValue.Add(Trim(._TedadGhest))
                End If

                If ._FiGhest <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col611=@FiGhest"
                    _ClsDataBase._lstParameterName.Add("@FiGhest")
                    _ClsDataBase._lstParameterValue.Add(Trim(._FiGhest))
                End If

                If ._Sn_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col306=@Sn_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                ' The date fields are compared with =, so a stored value matches only when its
                ' text is exactly the same, surrounding spaces included; there is no range search
                ' on them.
                If ._Dt_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col307=@Dt_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col308=@DtSodor_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col941=@DtEjra_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If

                ' The enum is added as the value itself, so whatever the data layer does with it
                ' decides how Col612 is compared.
                If ._Status <> _StateHokm._None Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col612=@Status"
                    _ClsDataBase._lstParameterName.Add("@Status")
                    _ClsDataBase._lstParameterValue.Add(._Status)
                End If
                ' The ids are written as literals here as well. Ids 5 and 9 give "Tb32.Col304 in (
                ' 5,9)", with no spaces between the items.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col304 in ( " & _lst(0)
                    For i = 1 To _lst.Count - 1
                        where &= "," & _lst(i)
                    Next
                    where &= ")"
                End If

                ' Unlike the encrypted branch, Col305 is tested directly against the digit list.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col305 in ( " & _lst_prs(0)
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Logged and NotLogged test Col311 for null directly here, with the same meaning
                ' as in the encrypted branch.
                Select Case ._Selection
                    Case ClsTbHBedehiKosorView.Selection.Logged
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col311 Is Not NULL "
                    Case ClsTbHBedehiKosorView.Selection.NotLogged
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col311 Is NULL "
                End Select

                ' Placed after the Selection filter here, unlike the encrypted branch. All parts
                ' are joined with " and ", so the order does not change the result.
                Select Case _info._Selected_Type
                    ' This gives "Tb32.Col316 = " followed by the enum number. If _Type_Bedhi is
                    ' also set to a different type, both tests must hold and no record can match.
                    Case _TypeBedehiKosor.GhirRasmi_TamamVaght
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.GhirRasmi_TamamVaght
                    Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                    Case _TypeBedehiKosor.Erfaghi_Estesnaii
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Estesnaii
                    Case _TypeBedehiKosor.Erfaghi_Razmande
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Razmande
                    Case _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                    Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                        where &= IIf(where = String.Empty, "", " and ") & "Tb32.Col316 = " & _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                End Select
                ' Closes the Tb32 subquery and clears where for the person subquery.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty : _ClsDataBase._StrSql &= ") as Tb32"

                _ClsDataBase._StrSql &= " Left Outer Join ("
                _ClsDataBase._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' This is the first condition of the person clause, so it has no and prefix; its
                ' value is the one registered with the Tb32 person filter above.
                If _info._ID_TBPrs <> 0 Then
                    where &= "Tb22.Col170=@ID_TbPrs"
                End If
                If ._Name <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col136=@Name"
                    _ClsDataBase._lstParameterName.Add("@Name") : _ClsDataBase._lstParameterValue.Add(._Name)
                End If
                If ._Family <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col137=@Family"
                    _ClsDataBase._lstParameterName.Add("@Family") : _ClsDataBase._lstParameterValue.Add(._Family)
                End If
                If ._NFather <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col138=@NFather"
                    _ClsDataBase._lstParameterName.Add("@NFather") : _ClsDataBase._lstParameterValue.Add(._NFather)
                End If
                If ._Code <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col135=@Code"
                    _ClsDataBase._lstParameterName.Add("@Code") : _ClsDataBase._lstParameterValue.Add(._Code)
                End If
                If ._CMeli <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col139=@CMeli"
                    _ClsDataBase._lstParameterName.Add("@CMeli") : _ClsDataBase._lstParameterValue.Add(._CMeli)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col168=@ShMostakhdem"
                    _ClsDataBase._lstParameterName.Add("@ShMostakhdem") : _ClsDataBase._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col140=@ShSh"
                    _ClsDataBase._lstParameterName.Add("@ShSh") : _ClsDataBase._lstParameterValue.Add(._ShSh)
                End If
                If ._MSodor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col143=@MSodor"
                    _ClsDataBase._lstParameterName.Add("@MSodor") : _ClsDataBase._lstParameterValue.Add(._MSodor)
                End If
                ' _DtBorn maps to @Col142 in this branch too, so both branches register the same
                ' name for it.
                If ._DtBorn <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col142=@Col142"
                    _ClsDataBase._lstParameterName.Add("@Col142") : _ClsDataBase._lstParameterValue.Add(._DtBorn)
                End If

                ' Narrows Tb22 to the listed persons. Because the person join is left outer,
                ' records of other persons are already removed by the Tb32 list, not by this one.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb22.Col170 in ( " & _lst_prs(0)
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Closes the person WHERE and clears where, so the Tb58 subquery starts its own
                ' clause.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty
                _ClsDataBase._StrSql &= ") as Tb22"
                _ClsDataBase._StrSql &= " on "
                ' Joins persons to debt records through the aliased ids from the two column lists.
                _ClsDataBase._StrSql &= "Tb22.ID_TbPrs = "
                _ClsDataBase._StrSql &= "Tb32.ID_TBPrs"


                ' Without the flag, Tb58 rows that fail their filters only blank the joined line
                ' columns; with it, those records are dropped.
                If _IS_Exsit_Relation_Hokm Then
                    _ClsDataBase._StrSql &= " inner join "
                Else
                    _ClsDataBase._StrSql &= " left outer join "
                End If
                ' Opens the installment subquery in caption form; where is empty at this point.
                _ClsDataBase._StrSql &= " ( select " & ClsTbFiBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb58"

                ' Reuses @ID_TbHBedehiKosor from the Tb32 filter above; no parameter is added
                ' here.
                If ._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb58.Col618=@ID_TbHBedehiKosor"
                End If


                ' The same literal id list as Tb32, here on Tb58.Col618, so the subquery carries
                ' only lines of the requested records.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb58.Col618 " & " in ( " & _lst(0)
                    For i = 1 To _lst.Count - 1
                        where &= "," & _lst(i)
                    Next
                    where &= ")"
                End If

                ' Closes the Tb58 WHERE and clears where before the decree subquery is opened.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty
                _ClsDataBase._StrSql &= " ) as Tb58 on "
                _ClsDataBase._StrSql &= "Tb58.ID_TbHBedehiKosor = "
                _ClsDataBase._StrSql &= "Tb32.ID_TbHBedehiKosor"

                ' Here the opening parenthesis is written with the join keyword, while the select
                ' text that follows starts without one. Either way, the subquery text must open
                ' with ( and close at the ") as Tb34" below.
                If _IS_Exsit_Relation_Hokm Then
                    _ClsDataBase._StrSql &= " inner join( "
                Else
                    _ClsDataBase._StrSql &= " left outer join ("
                End If
                ' Opens the decree subquery in caption form; every condition below applies to it
                ' alone.
                _ClsDataBase._StrSql &= " Select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb34"

                ' Relies on @ID_TbHokms from the Tb32 filter in this branch. Unlike the encrypted
                ' branch, it keeps the " and " guard.
                If ._ID_TbHokms <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col364=@Id_TbHokms"
                End If
                ' Reuses @ID_TbHBedehiKosor from the Tb32 filter of this branch against the
                ' decree's record column Col845.
                If ._ID_TbHBedehiKosor <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col845=@ID_TbHBedehiKosor"
                End If
                ' Reuses the @ID_TBPrs value registered for Tb32 in this branch.
                If ._ID_TBPrs <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col365=@Id_TbPrs"
                End If


                ' This branch names the decree parameters after their columns (@Col349 and so on),
                ' not after the fields as the encrypted branch does. Only the names within this
                ' branch must match.
                If ._SnHokm <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col349=@Col349"
                    ' The column-named placeholders here do not collide with the Tb32 names, so
                    ' each filter adds a new entry to both parameter lists.
                    _ClsDataBase._lstParameterName.Add("@Col349") : _ClsDataBase._lstParameterValue.Add(._SnHokm)
                End If
                If ._DtSodor <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col333=@Col333"
                    _ClsDataBase._lstParameterName.Add("@Col333") : _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                If ._DtEjra <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col332=@Col332"
                    _ClsDataBase._lstParameterName.Add("@Col332") : _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' As in the encrypted branch, these numeric decree values are added without Trim.
                If ._Goroh <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col334=@Col334"
                    _ClsDataBase._lstParameterName.Add("@Col334") : _ClsDataBase._lstParameterValue.Add(._Goroh)
                End If
                If ._Rotbe <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col335=@Col335"
                    _ClsDataBase._lstParameterName.Add("@Col335") : _ClsDataBase._lstParameterValue.Add(._Rotbe)
                End If

                If ._RASTEH <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col340=@Col340"
                    _ClsDataBase._lstParameterName.Add("@Col340") : _ClsDataBase._lstParameterValue.Add(._RASTEH)
                End If
                If ._Reshte_Madrak <> String.Empty Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col338=@Col338"
                    _ClsDataBase._lstParameterName.Add("@Col338") : _ClsDataBase._lstParameterValue.Add(._Reshte_Madrak)
                End If
                If ._Reshteh_Shoghli <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col341=@Col341"
                    _ClsDataBase._lstParameterName.Add("@Col341") : _ClsDataBase._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                If ._Madrak <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col337=@Col337"
                    _ClsDataBase._lstParameterName.Add("@Col337") : _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                If ._Post <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col336=@Col336"
                    _ClsDataBase._lstParameterName.Add("@Col336") : _ClsDataBase._lstParameterValue.Add(._Post)
                End If
                ' _paye becomes @Col827 here but @Paye in the encrypted branch; only the two sides
                ' within one branch need to match.
                If ._paye <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col827=@Col827"
                    _ClsDataBase._lstParameterName.Add("@Col827") : _ClsDataBase._lstParameterValue.Add(._paye)
                End If


                ' Limits decrees to the listed persons on their plain Col365.
                If Not IsNothing(_lst_prs) AndAlso _lst_prs.Count <> 0 Then
                    where &= IIf(where = String.Empty, "", " and ") & "Tb34.Col365 in ( " & _lst_prs(0)
                    For i = 1 To _lst_prs.Count - 1
                        where &= "," & _lst_prs(i)
                    Next
                    where &= ")"
                End If

                ' Closes the decree WHERE and leaves where empty.
                _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "") : where = String.Empty

                ' Decrees attach to the debt record id, so the row multiplication with installment
                ' lines applies in this branch as well.
                _ClsDataBase._StrSql &= " ) as Tb34 on "
                _ClsDataBase._StrSql &= "Tb34.ID_TbHBedehiKosor = "
                _ClsDataBase._StrSql &= "Tb32.ID_TbHBedehiKosor"
            End If
        End With
        ' Both branches clear where after the decree clause, so nothing is added here and all
        ' filtering takes place inside the four subqueries.
        _ClsDataBase._StrSql &= IIf(where <> String.Empty, " where " & where, "")

        ' DirectCast throws if _ReadData returns anything other than a ClsTbHBedehiKosorView.
        Return DirectCast(_ClsDataBase._ReadData(New ClsTbHBedehiKosorView(), _TypeDataBase.None, "", False), ClsTbHBedehiKosorView)
    End Function

End Class
