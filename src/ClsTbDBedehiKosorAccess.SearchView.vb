' Builds one SELECT and runs it: a filtered Tb32 derived table, left-joined to derived tables over
' Tb22, Tb34 (left out for the _For_Bedehi_Form580 selection), Tb31, a grouped Tb58 and Tb17, with
' the SQL passed to ClsDataBase._ReadData. Each derived table gets its own WHERE, built from the
' non-zero or non-empty fields of the info object and the optional ID lists. All of these WHEREs
' share one _Where buffer, which is emptied after each subquery closes. The database type chooses
' between two parallel builds: for Network and Local_SqlExperss, columns are compared through
' DecryptByPassPhrase, and for every other type they are compared directly. Parameter names and
' values go in pairs into objdata's lists, and several later conditions reuse a parameter added by
' an earlier block instead of adding it again.
Imports System.Data.SqlClient

Partial Public Class ClsTbDBedehiKosorAccess

    ''' <summary>
    ''' Returns a ClsTbDBedehiKosorView filled from one query. A numeric field of _info that is 0,
    ''' or a string field that is empty, adds no condition, so zero and the empty string cannot
    ''' themselves be searched for. VB's string &lt;&gt; treats Nothing like String.Empty, so an
    ''' unset string is skipped too. _lst narrows by IDs matched against Col304 in Tb32 and against
    ''' Col845, Col295 and Col618 in the joined tables. _lst_Prs narrows by IDs matched against the
    ''' person columns. Nothing and an empty list both leave these filters out.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbDBedehiKosorView.infoTable, Optional _lst As List(Of Long) = Nothing, Optional _lst_Prs As List(Of Long) = Nothing) As ClsTbDBedehiKosorView

        ' objdata holds the SQL text in _StrSql and two parallel lists of parameter names and
        ' values. Every block below adds a name and then its value, so index i of one list belongs
        ' to index i of the other. A name must never be added without its value, or every later
        ' pair would shift.
        Dim objdata As New ClsDataBase
        ' _Where collects the conditions of whichever subquery is open. A condition gets a leading
        ' " and " only when _Where already holds text, so the first one has no connector. Once a
        ' subquery's WHERE is written, the buffer is cleared, so conditions never carry over into
        ' the next subquery.
        Dim _Where As String = String.Empty

        ' Inside this block, every member written with a leading dot is read from _info.
        With _info


            ' The parenthesis opened after this outer FROM is closed by ") as Tb32". The first
            ' derived table is therefore the filtered Tb32 subquery, and every join that follows
            ' attaches to it.
            objdata._StrSql = " Select " & ClsTbDBedehiKosorView._GetSqlCommand(0) & " From ( "
            ' For these two database kinds the filters compare columns after DecryptByPassPhrase,
            ' using the key in ClsDataBase._Keys. Every other kind takes the Else branch, which
            ' builds the same query shape, with the same aliases and parameter names, but compares
            ' plain columns.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' The Tb32 select list is requested in its _Select_Source_By_DecryptByPassPhrase
                ' form. The ON clauses further down refer to Tb32 by the names this list exposes
                ' (ID_TbHokms, ID_TBPrs, ID_TbHBedehiKosor, ID_TbUser). The WHERE clauses inside
                ' the subquery use the table's raw Col### names.
                objdata._StrSql &= "  Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb32"

                If ._ID_TbHokms <> 0 Then
                    ' When present, this is the first condition, so it is appended without a
                    ' leading " and ". The text comes from _GetString_DecryptByPassPhrase, given
                    ' the column and the parameter name. The name passed here matches the
                    ' @ID_TbHokms parameter added next, and the same helper is used this way for
                    ' the other decrypted columns below.
                    _Where &= _GetString_DecryptByPassPhrase("Col309", "ID_TbHokms", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ID_TbHokms")
                    objdata._lstParameterValue.Add(._ID_TbHokms)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    ' Col304 is compared directly, without decryption, even in this branch. The
                    ' @ID_TbHBedehiKosor parameter added here is the only one for this field. The
                    ' Tb34, Tb31 and Tb58 conditions on the same field add none of their own and
                    ' rely on this one, which is present whenever they are.
                    _Where &= "Col304=@ID_TbHBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbHBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    ' This is the only parameter added for ._ID_TBPrs. The later conditions that
                    ' test the same field, in Tb22, Tb34 and the Form580 nested query, add nothing
                    ' and depend on it being here.
                    _Where &= _GetString_DecryptByPassPhrase("Col305", "ID_TBPrs", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ID_TBPrs")
                    objdata._lstParameterValue.Add(._ID_TBPrs)
                End If

                ' Each numeric field from here on follows one pattern. Zero skips it; otherwise a
                ' decrypted comparison on its column is appended, and one parameter named after
                ' the field is added.
                If ._Mabna <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col310", "Mabna", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Mabna")
                    objdata._lstParameterValue.Add(._Mabna)
                End If

                ' ._mah, ._roz and ._sal are tested separately against Col314, Col315 and Col313,
                ' so any subset can be set. For example, setting only ._sal keeps rows for that
                ' Col313 value whatever Col314 and Col315 hold.
                If ._mah <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col314", "mah", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@mah")
                    objdata._lstParameterValue.Add(._mah)
                End If

                If ._roz <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col315", "roz", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@roz")
                    objdata._lstParameterValue.Add(._roz)
                End If

                If ._sal <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col313", "sal", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@sal")
                    objdata._lstParameterValue.Add(._sal)
                End If

                ' This field filters Col311, the same column the Logged/NotLogged selection below
                ' tests for NULL.
                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col311", "ID_Log_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If

                ' This filters Tb32's own Col312. It is separate from the summed Sahm_Mostakhdem
                ' that the Tb58 join computes further down.
                If ._Sahm_Mostakhdem <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col312", "Sahm_Mostakhdem", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Sahm_Mostakhdem")
                    objdata._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If

                If ._Type_Bedhi <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col316", "Type_Bedhi", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Type_Bedhi")
                    objdata._lstParameterValue.Add(._Type_Bedhi)
                End If

                ' ._TedadGhest, ._FiGhest and ._Status map to Col610, Col611 and Col612. ._Status
                ' is also reused in the Form580 nested query inside the Tb31 subquery, without a
                ' second parameter.
                If ._TedadGhest <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col610", "TedadGhest", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@TedadGhest")
                    objdata._lstParameterValue.Add(._TedadGhest)
                End If

                If ._FiGhest <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col611", "FiGhest", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@FiGhest")
                    objdata._lstParameterValue.Add(._FiGhest)
                End If

                If ._Status <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col612", "Status", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Status")
                    objdata._lstParameterValue.Add(._Status)
                End If

                If ._Sn_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col306", "Sn_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Sn_HBedehiKosor")
                    objdata._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                If ._Dt_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col307", "Dt_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Dt_HBedehiKosor")
                    objdata._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col308", "DtSodor_HBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    objdata._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                ' The ID list is written into the SQL as literal numbers, not parameters, and each
                ' Long prints as plain digits. For _lst = {5, 9, 12} this appends "Col304 in (
                ' 5,9,12)". The first item is written before the loop so that commas fall only
                ' between items. That is why the Count check has to come first: reading _lst(0)
                ' from an empty list would throw.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col304" & " in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' The person list is ignored unless it holds at least one item. When set, it is
                ' applied in Tb32 here and again in Tb22, in Tb34 and, for Form580, in the nested
                ' Tb31 query.
                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        ' The person list is matched against Col305 after decrypting it and
                        ' converting it to nvarchar(MAX), so the numeric literals are compared
                        ' with the decrypted value. The pass phrase is written into the SQL text
                        ' as a quoted literal, not passed as a parameter.
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Where &= "," & _lst_Prs(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' Logged keeps only rows whose Col311 is non-NULL both raw and after decryption.
                ' NotLogged keeps rows where either is NULL, and its two tests are wrapped in
                ' parentheses so the " or " stays inside the " and " chain. Any other _Selection
                ' value adds no condition.
                Select Case ._Selection
                    Case ClsTbDBedehiKosorView.Selection.Logged
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col311)) Is Not NULL"
                        _Where &= " and Col311 Is Not NULL "
                    Case ClsTbDBedehiKosorView.Selection.NotLogged
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= " (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col311)) Is null "
                        _Where &= " or Col311 Is null )"
                End Select
                ' If no filter was set, the Tb32 subquery has no WHERE and returns every row of
                ' Tb32, and each of those rows drives at least one row of the result.
                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If

                _Where = String.Empty
                ' This closes the parenthesis opened after the outer FROM. The alias Tb32 is the
                ' name every later ON clause refers to.
                objdata._StrSql &= ")  as Tb32"

                objdata._StrSql &= " Left Outer Join ( "
                ' The Tb22 select list comes from ClsPrs._GetSqlCommand with _AllTypeHokm._Test
                ' and _StateHokm._None. It must expose ID_TbPrs, because the join below matches on
                ' that name.
                objdata._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' _Where was just emptied, so plain assignment is enough here. No parameter is
                ' added: the condition names @ID_TbPrs and relies on the parameter added for
                ' ._ID_TBPrs in the Tb32 block under the same test, a name that differs only in
                ' letter case. Col170 is compared without decryption.
                If _info._ID_TBPrs <> 0 Then
                    _Where = "" & "Tb22" & ".Col170=@ID_TbPrs"
                End If
                ' The person filters apply only inside the Tb22 subquery. Because Tb22 is
                ' left-joined, a person who fails them does not remove the Tb32 row; that row
                ' stays in the result with NULL Tb22 columns.
                If ._Name <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col136", "Name", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Name")
                    objdata._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col137", "Family", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Family")
                    objdata._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col138", "NFather", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@NFather")
                    objdata._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col135", "Code", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Code")
                    objdata._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col139", "CMeli", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@CMeli")
                    objdata._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col168", "ShMostakhdem", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ShMostakhdem")
                    objdata._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col140", "ShSh", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ShSh")
                    objdata._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col143", "MSodor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@MSodor")
                    objdata._lstParameterValue.Add(._MSodor)
                End If

                If ._DtBorn <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col142", "DtBorn", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@DtBorn")
                    objdata._lstParameterValue.Add(._DtBorn)
                End If

                ' The person list is applied again on Col170, without decryption, so the Tb22
                ' subquery reads only the listed persons as well.
                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col170" & " in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Where &= "," & _lst_Prs(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                objdata._StrSql &= " ) as Tb22"
                ' The ON clause pairs the ID_TbPrs column exposed by the Tb22 select list with the
                ' ID_TBPrs column exposed by the Tb32 select list.
                objdata._StrSql &= " on "
                objdata._StrSql &= "Tb22" & "." & "ID_TbPrs" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TBPrs"

                ' For the _For_Bedehi_Form580 selection, Tb34 is not joined at all. Its filters
                ' (._SnHokm, ._DtSodor, ._Goroh and the rest) then have no effect and add no
                ' parameters. In that mode the Tb31 subquery gets an extra nested IN filter
                ' instead.
                If ._Selected <> ClsTbDBedehiKosorView._Selected._For_Bedehi_Form580 Then
                    objdata._StrSql &= " Left Outer join "
                    objdata._StrSql &= " ( Select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb34"

                    If _info._ID_TBPrs <> 0 Then
                        ' Like the two ID conditions after it, this adds no parameter and depends
                        ' on the one added for the same field in the Tb32 block. It appends
                        ' straight after a reset, so it is the first condition whenever it is
                        ' present.
                        _Where &= _GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", _TypeItem._Select_Condition, False, "", False)
                    End If
                    If ._ID_TbHokms <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        ' Col364 is compared directly. @Id_TbHokms names the parameter added for
                        ' ._ID_TbHokms in the Tb32 block, spelled with different letter case.
                        _Where &= "Col364=@Id_TbHokms"
                    End If
                    If ._ID_TbHBedehiKosor <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    End If

                    ' The Tb34 string and numeric filters from here on each add their own
                    ' parameter, because none of these fields was used in an earlier block.
                    If ._SnHokm <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col349", "SnHokm", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@SnHokm")
                        objdata._lstParameterValue.Add(._SnHokm)
                    End If

                    If ._DtSodor <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col333", "DtSodor", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@DtSodor")
                        objdata._lstParameterValue.Add(._DtSodor)
                    End If

                    If ._DtEjra <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col332", "DtEjra", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@DtEjra")
                        objdata._lstParameterValue.Add(._DtEjra)
                    End If

                    If ._Goroh <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col334", "Goroh", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Goroh")
                        objdata._lstParameterValue.Add(._Goroh)
                    End If

                    If ._Rotbe <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        ' The parameter is named @RotbeShoghli, while its value comes from
                        ' ._Rotbe. The name passed to the helper and the name added to the list
                        ' must stay identical.
                        _Where &= _GetString_DecryptByPassPhrase("Col335", "RotbeShoghli", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@RotbeShoghli")
                        objdata._lstParameterValue.Add(._Rotbe)
                    End If

                    If ._Paye <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col827", "Paye", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Paye")
                        objdata._lstParameterValue.Add(._Paye)
                    End If

                    If ._RASTEH <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col340", "RASTEH", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@RASTEH")
                        objdata._lstParameterValue.Add(._RASTEH)
                    End If

                    If ._Reshte_Madrak <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col338", "Reshte_Madrak", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Reshte_Madrak")
                        objdata._lstParameterValue.Add(._Reshte_Madrak)
                    End If

                    If ._Reshteh_Shoghli <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col341", "Reshteh_Shoghli", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Reshteh_Shoghli")
                        objdata._lstParameterValue.Add(._Reshteh_Shoghli)
                    End If

                    If ._Madrak <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col337", "Madrak", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Madrak")
                        objdata._lstParameterValue.Add(._Madrak)
                    End If

                    If ._Post <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= _GetString_DecryptByPassPhrase("Col336", "Post", _TypeItem._Select_Condition, False, "", False)
                        objdata._lstParameterName.Add("@Post")
                        objdata._lstParameterValue.Add(._Post)
                    End If

                    ' _lst is matched against the decrypted Col845 here. Tb34 rows are then
                    ' limited to those tied to the listed IDs, on top of the ON match by
                    ' ID_TbHokms.
                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            If _Where <> String.Empty Then _Where &= " and "
                            _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845)) in ( " & _lst(0)
                            For i As Integer = 1 To _lst.Count - 1
                                _Where &= "," & _lst(i)
                            Next
                            _Where &= ")"
                        End If
                    End If

                    ' The person list limits Tb34 through the decrypted Col365.
                    If Not IsNothing(_lst_Prs) Then
                        If _lst_Prs.Count <> 0 Then
                            If _Where <> String.Empty Then _Where &= " and "
                            _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365)) in ( " & _lst_Prs(0)
                            For i As Integer = 1 To _lst_Prs.Count - 1
                                _Where &= "," & _lst_Prs(i)
                            Next
                            _Where &= ")"
                        End If
                    End If

                    If _Where <> String.Empty Then
                        objdata._StrSql &= " where " & _Where
                    End If
                    _Where = String.Empty
                    ' Tb34 rows attach through the ID_TbHokms column of Tb32. A Tb32 row with no
                    ' matching Tb34 row keeps NULLs in the Tb34 columns.
                    objdata._StrSql &= ")  as Tb34 on "
                    objdata._StrSql &= "Tb34" & "." & "Id_TbHokms" & " = "
                    objdata._StrSql &= "Tb32" & "." & "ID_TbHokms"

                End If

                objdata._StrSql &= " Left Outer join ("
                ' The Tb31 select list is requested in its decrypted form. Its filters below
                ' narrow which Tb31 rows join, and because this is a left join they never remove
                ' Tb32 rows.
                objdata._StrSql &= "Select " & ClsTbDBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb31"

                If ._ID_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    ' Col294 is compared directly and gets its own parameter. The Col295 condition
                    ' that follows reuses @ID_TbHBedehiKosor from the Tb32 block.
                    _Where &= "Col294=@ID_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbDBedehiKosor)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                End If

                If ._DtStart <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col296", "DtStart", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@DtStart")
                    objdata._lstParameterValue.Add(._DtStart)
                End If

                If ._DtEnd <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col297", "DtEnd", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@DtEnd")
                    objdata._lstParameterValue.Add(._DtEnd)
                End If

                If ._Sharhe <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col298", "Sharhe", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Sharhe")
                    objdata._lstParameterValue.Add(._Sharhe)
                End If

                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col2287", "For_TypeBedehi_TbDBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If

                ' These Tb31 date-part fields are separate from ._sal, ._mah and ._roz, so Tb32
                ' and Tb31 can be filtered on different values in the same search.
                If ._sal_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col299", "sal_TbDBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@sal_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If

                If ._mah_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col300", "mah_TbDBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@mah_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If

                If ._roz_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col301", "roz_TbDBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@roz_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If

                If ._Type <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col302", "Type", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Type")
                    objdata._lstParameterValue.Add(._Type)
                End If

                If ._Dt_Register <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col627", "Dt_Register", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Dt_Register")
                    objdata._lstParameterValue.Add(._Dt_Register)
                End If

                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col303", "ID_Log_TbDBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If

                If ._Sn_Govahi <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col530", "Sn_Govahi", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Sn_Govahi")
                    objdata._lstParameterValue.Add(._Sn_Govahi)
                End If

                If ._Dt_Sodor_Govahi <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col531", "Dt_Sodor_Govahi", _TypeItem._Select_Condition, False, "", False)
                    objdata._lstParameterName.Add("@Dt_Sodor_Govahi")
                    objdata._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If
                ' _lst narrows Tb31 to rows whose decrypted Col295 is in the list, the same IDs
                ' that were matched against Col304 in Tb32.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col295)) in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' For _For_Bedehi_Form580, Tb31 rows are further limited to those whose decrypted
                ' Col295 appears in a nested SELECT of Col304 from Tb32. That nested query repeats
                ' only the ._ID_TBPrs, ._Status and ID-list filters of the Tb32 block. The text
                ' opens with "in ( Select", and the final ")" appended below closes it, so every
                ' path through this block reaches that append.
                If ._Selected = ClsTbDBedehiKosorView._Selected._For_Bedehi_Form580 Then

                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col295)) in ( Select "
                    _Where &= "Col304" & " From "
                    _Where &= "Tb32"

                    ' AddWhere records whether the nested SELECT already has its WHERE keyword.
                    ' The first optional condition gets " where " and the rest get " and ". For
                    ' example, ._ID_TBPrs = 0, ._Status non-zero and _lst = {7} give "... From
                    ' Tb32 where <Status condition> and Col304 in ( 7))".
                    Dim AddWhere As Boolean = False
                    If ._ID_TBPrs <> 0 Then
                        AddWhere = True
                        ' These conditions add no parameters. They use the @ID_TBPrs and @Status
                        ' parameters already added under the same tests in the Tb32 block.
                        _Where &= " where " & _GetString_DecryptByPassPhrase("Col305", "ID_TBPrs", _TypeItem._Select_Condition, False, "", False)
                    End If
                    If ._Status <> 0 Then
                        _Where += IIf(AddWhere = True, " and ", " where ")
                        AddWhere = True
                        _Where &= _GetString_DecryptByPassPhrase("Col612", "Status", _TypeItem._Select_Condition, False, "", False)
                    End If
                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            _Where += IIf(AddWhere = True, " and ", " where ")
                            AddWhere = True
                            _Where &= "Col304" & " in ( " & _lst(0)
                            For i As Integer = 1 To _lst.Count - 1
                                _Where &= "," & _lst(i)
                            Next
                            _Where &= ")"
                        End If
                    End If
                    If Not IsNothing(_lst_Prs) Then
                        If _lst_Prs.Count <> 0 Then
                            _Where += IIf(AddWhere = True, " and ", " where ")
                            AddWhere = True
                            _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) in ( " & _lst_Prs(0)
                            For i As Integer = 1 To _lst_Prs.Count - 1
                                _Where &= "," & _lst_Prs(i)
                            Next
                            _Where &= ")"
                        End If
                    End If
                    ' This closes the "in ( Select" opened above. Without it, the Tb31 WHERE would
                    ' be left with an unbalanced parenthesis.
                    _Where &= ")"
                End If
                ' The Form580 text was appended to the same _Where buffer, so it joins the other
                ' Tb31 conditions with " and " inside one WHERE.
                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                ' Tb31 attaches to Tb32 on ID_TbHBedehiKosor, so one Tb32 row appears once for
                ' each matching Tb31 row, or once with NULLs if none match.
                objdata._StrSql &= ") as Tb31 on "
                objdata._StrSql &= "Tb31" & "." & "ID_TbHBedehiKosor" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TbHBedehiKosor"

                ' The Tb58 join is an aggregate. Tb58 rows are grouped per (ID_TbHBedehiKosor,
                ' ID_TbDBedehiKosor) pair, giving one row per pair, so Tb58 does not multiply the
                ' Tb31 rows. For two rows of one pair with Mabna 900 and 1000, Sahm_Karfarma 100
                ' and 250, and Sahm_Mostakhdem 40 and 60, the joined row carries Mabna 1000,
                ' Sahm_Karfarma 350 and Sahm_Mostakhdem 100.
                objdata._StrSql &= " Left Outer join ("
                objdata._StrSql &= "Select ID_TbHBedehiKosor"
                objdata._StrSql &= ",ID_TbDBedehiKosor"
                ' Values are converted to numeric(18,0) before MAX and SUM, so the aggregates work
                ' on numbers rather than text. A value that does not convert makes SQL Server fail
                ' the whole query.
                objdata._StrSql &= ",Max(convert(numeric(18,0),Mabna)) as Mabna"
                objdata._StrSql &= ",Sum(convert(numeric(18,0),Sahm_Karfarma)) as Sahm_Karfarma"
                objdata._StrSql &= ",Sum(convert(numeric(18,0),Sahm_Mostakhdem)) as Sahm_Mostakhdem"

                objdata._StrSql &= " from "
                ' The inner Tab derived table must expose ID_TbHBedehiKosor, ID_TbDBedehiKosor,
                ' Mabna, Sahm_Karfarma and Sahm_Mostakhdem under exactly those names, because the
                ' grouping and aggregates above read them.
                objdata._StrSql &= "( Select " & ClsTbFiBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb58"

                If ._ID_TbFiBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    ' Col619 gets its own parameter. The Col618 condition after it reuses
                    ' @ID_TbHBedehiKosor.
                    _Where &= "Col619=@ID_TbFiBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbFiBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbFiBedehiKosor)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= _GetString_DecryptByPassPhrase("Col618", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        ' The ID list is applied to the decrypted Col618 before grouping, so sums
                        ' are computed only for the listed IDs.
                        _Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col618)) in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                objdata._StrSql &= ") as Tab "
                ' Grouping happens after the WHERE, so the filters decide which Tb58 rows enter
                ' the MAX and SUM.
                objdata._StrSql &= " group by ID_TbHBedehiKosor"
                objdata._StrSql &= ",ID_TbDBedehiKosor"
                ' The join needs both keys: the Tb58 group must match both the Tb32 row and the
                ' Tb31 row on the same result line. When no Tb31 row matched,
                ' Tb31.ID_TbDBedehiKosor is NULL, the equality is not true, and the Tb58 columns
                ' stay NULL.
                objdata._StrSql &= ") as Tb58 on "
                objdata._StrSql &= "Tb58" & "." & "ID_TbHBedehiKosor" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TbHBedehiKosor" & " and "
                objdata._StrSql &= "Tb58" & "." & "ID_TbDBedehiKosor" & " = "
                objdata._StrSql &= "Tb31" & "." & "ID_TbDBedehiKosor"


                objdata._StrSql &= " Left Outer join Tb17 on "
                ' Tb17 is matched on Tb32's ID_TbUser after decryption and conversion to
                ' nvarchar(MAX), compared with Tb17.Col86 as it is stored.
                objdata._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.ID_TbUser)) = "
                objdata._StrSql &= "Tb17" & "." & "Col86"

            Else
                ' This branch has the same joins, aliases and parameter names as the one above.
                ' Each condition compares the raw column with its parameter, and the select lists
                ' are requested in the _Select_Source_By_Caption form.
                objdata._StrSql &= "  Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb32"

                If ._ID_TbHokms <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col309=@ID_TbHokms"
                    objdata._lstParameterName.Add("@ID_TbHokms")
                    objdata._lstParameterValue.Add(._ID_TbHokms)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col304=@ID_TbHBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbHBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                If ._ID_TBPrs <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col305=@ID_TBPrs"
                    objdata._lstParameterName.Add("@ID_TBPrs")
                    objdata._lstParameterValue.Add(._ID_TBPrs)
                End If

                If ._Mabna <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col310=@Mabna"
                    objdata._lstParameterName.Add("@Mabna")
                    objdata._lstParameterValue.Add(._Mabna)
                End If

                If ._mah <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col314=@mah"
                    objdata._lstParameterName.Add("@mah")
                    objdata._lstParameterValue.Add(._mah)
                End If

                If ._roz <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col315=@roz"
                    objdata._lstParameterName.Add("@roz")
                    objdata._lstParameterValue.Add(._roz)
                End If

                If ._sal <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col313=@sal"
                    objdata._lstParameterName.Add("@sal")
                    objdata._lstParameterValue.Add(._sal)
                End If

                ' Col311 is also what the Logged/NotLogged selection tests. A non-zero value here
                ' together with NotLogged asks Col311 to equal the value and be NULL at once. That
                ' empties the Tb32 subquery, and with it the whole result.
                If ._ID_Log_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col311=@ID_Log_TbHBedehiKosor"
                    objdata._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If

                If ._Sahm_Mostakhdem <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col312=@Sahm_Mostakhdem"
                    objdata._lstParameterName.Add("@Sahm_Mostakhdem")
                    objdata._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If

                If ._Type_Bedhi <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col316=@Type_Bedhi"
                    objdata._lstParameterName.Add("@Type_Bedhi")
                    objdata._lstParameterValue.Add(._Type_Bedhi)
                End If

                If ._TedadGhest <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col610=@TedadGhest"
                    objdata._lstParameterName.Add("@TedadGhest")
                    objdata._lstParameterValue.Add(._TedadGhest)
                End If

                If ._FiGhest <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col611=@FiGhest"
                    objdata._lstParameterName.Add("@FiGhest")
                    objdata._lstParameterValue.Add(._FiGhest)
                End If

                If ._Status <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col612=@Status"
                    objdata._lstParameterName.Add("@Status")
                    objdata._lstParameterValue.Add(._Status)
                End If

                If ._Sn_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col306=@Sn_HBedehiKosor"
                    objdata._lstParameterName.Add("@Sn_HBedehiKosor")
                    objdata._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If

                If ._Dt_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col307=@Dt_HBedehiKosor"
                    objdata._lstParameterName.Add("@Dt_HBedehiKosor")
                    objdata._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If

                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col308=@DtSodor_HBedehiKosor"
                    objdata._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    objdata._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If

                ' _lst becomes "Col304 in ( ... )" just as in the other branch, with each Long
                ' printed as digits.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col304" & " in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        ' With no decryption involved, the person list is compared directly
                        ' against Col305.
                        _Where &= "Col305" & " in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Where &= "," & _lst_Prs(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' Only the raw Col311 is tested here, so Logged and NotLogged each reduce to a
                ' single IS NOT NULL or IS NULL check.
                Select Case ._Selection
                    Case ClsTbDBedehiKosorView.Selection.Logged

                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col311 Is Not NULL"

                    Case ClsTbDBedehiKosorView.Selection.NotLogged

                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col311 Is null "

                End Select
                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If

                _Where = String.Empty
                objdata._StrSql &= ")  as Tb32"

                objdata._StrSql &= " Left Outer Join ( "
                ' The Tb22 select list uses the _Select_Source_By_Caption form, with the same
                ' _AllTypeHokm and _StateHokm arguments as the other branch.
                objdata._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                ' This Col170 condition goes through the usual " and " check. It reuses the person
                ' parameter added in the Tb32 block under the same test, so no parameter is added.
                If ._ID_TBPrs <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col170=@ID_TbPrs"
                End If
                If ._Name <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col136=@Name"
                    objdata._lstParameterName.Add("@Name")
                    objdata._lstParameterValue.Add(._Name)
                End If

                If ._Family <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col137=@Family"
                    objdata._lstParameterName.Add("@Family")
                    objdata._lstParameterValue.Add(._Family)
                End If

                If ._NFather <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col138=@NFather"
                    objdata._lstParameterName.Add("@NFather")
                    objdata._lstParameterValue.Add(._NFather)
                End If

                If ._Code <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col135=@Code"
                    objdata._lstParameterName.Add("@Code")
                    objdata._lstParameterValue.Add(._Code)
                End If

                If ._CMeli <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col139=@CMeli"
                    objdata._lstParameterName.Add("@CMeli")
                    objdata._lstParameterValue.Add(._CMeli)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col168=@ShMostakhdem"
                    objdata._lstParameterName.Add("@ShMostakhdem")
                    objdata._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col140=@ShSh"
                    objdata._lstParameterName.Add("@ShSh")
                    objdata._lstParameterValue.Add(._ShSh)
                End If

                If ._MSodor <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col143=@MSodor"
                    objdata._lstParameterName.Add("@MSodor")
                    objdata._lstParameterValue.Add(._MSodor)
                End If

                If ._DtBorn <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col142=@DtBorn"
                    objdata._lstParameterName.Add("@DtBorn")
                    objdata._lstParameterValue.Add(._DtBorn)
                End If

                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col170" & " in ( " & _lst_Prs(0)
                        For i As Integer = 1 To _lst_Prs.Count - 1
                            _Where &= "," & _lst_Prs(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                ' This closes the Tb22 derived table. The ON clause pairs its ID_TbPrs with Tb32's
                ' ID_TBPrs, as in the other branch.
                objdata._StrSql &= " ) as Tb22"
                objdata._StrSql &= " on "
                objdata._StrSql &= "Tb22" & "." & "ID_TbPrs" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TBPrs"

                ' As in the other branch, the Form580 selection skips the Tb34 join and every Tb34
                ' filter with it.
                If ._Selected <> ClsTbDBedehiKosorView._Selected._For_Bedehi_Form580 Then
                    objdata._StrSql &= " Left Outer join "
                    objdata._StrSql &= " ( Select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb34"


                    ' These three ID conditions add no parameters. They depend on the parameters
                    ' added under the same tests in the Tb32 block.
                    If ._ID_TbHokms <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col364=@Id_TbHokms"
                    End If

                    If ._ID_TBPrs <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col365=@Id_TbPrs"
                    End If

                    If ._ID_TbHBedehiKosor <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col845=@ID_TbHBedehiKosor"
                    End If

                    If ._SnHokm <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col349=@SnHokm"
                        objdata._lstParameterName.Add("@SnHokm")
                        objdata._lstParameterValue.Add(._SnHokm)
                    End If

                    If ._DtSodor <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col333=@DtSodor"
                        objdata._lstParameterName.Add("@DtSodor")
                        objdata._lstParameterValue.Add(._DtSodor)
                    End If

                    If ._DtEjra <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col332=@DtEjra"
                        objdata._lstParameterName.Add("@DtEjra")
                        objdata._lstParameterValue.Add(._DtEjra)
                    End If

                    If ._Goroh <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col334=@Goroh"
                        objdata._lstParameterName.Add("@Goroh")
                        objdata._lstParameterValue.Add(._Goroh)
                    End If

                    If ._Rotbe <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col335=@RotbeShoghli"
                        objdata._lstParameterName.Add("@RotbeShoghli")
                        objdata._lstParameterValue.Add(._Rotbe)
                    End If

                    If ._Paye <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col827=@Paye"
                        objdata._lstParameterName.Add("@Paye")
                        objdata._lstParameterValue.Add(._Paye)
                    End If

                    If ._RASTEH <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col340=@RASTEH"
                        objdata._lstParameterName.Add("@RASTEH")
                        objdata._lstParameterValue.Add(._RASTEH)
                    End If

                    If ._Reshte_Madrak <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col338=@Reshte_Madrak"
                        objdata._lstParameterName.Add("@Reshte_Madrak")
                        objdata._lstParameterValue.Add(._Reshte_Madrak)
                    End If

                    If ._Reshteh_Shoghli <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col341=@Reshteh_Shoghli"
                        objdata._lstParameterName.Add("@Reshteh_Shoghli")
                        objdata._lstParameterValue.Add(._Reshteh_Shoghli)
                    End If

                    If ._Madrak <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col337=@Madrak"
                        objdata._lstParameterName.Add("@Madrak")
                        objdata._lstParameterValue.Add(._Madrak)
                    End If

                    If ._Post <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col336=@Post"
                        objdata._lstParameterName.Add("@Post")
                        objdata._lstParameterValue.Add(._Post)
                    End If

                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            If _Where <> String.Empty Then _Where &= " and "
                            _Where &= "Col845" & " in ( " & _lst(0)
                            For i As Integer = 1 To _lst.Count - 1
                                _Where &= "," & _lst(i)
                            Next
                            _Where &= ")"
                        End If
                    End If

                    ' Col365 is compared with the person list directly, while the other branch
                    ' decrypts that column first.
                    If Not IsNothing(_lst_Prs) Then
                        If _lst_Prs.Count <> 0 Then
                            If _Where <> String.Empty Then _Where &= " and "
                            _Where &= "Col365" & " in ( " & _lst_Prs(0)
                            For i As Integer = 1 To _lst_Prs.Count - 1
                                _Where &= "," & _lst_Prs(i)
                            Next
                            _Where &= ")"
                        End If
                    End If

                    If _Where <> String.Empty Then
                        objdata._StrSql &= " where " & _Where
                    End If
                    _Where = String.Empty
                    objdata._StrSql &= ")  as Tb34 on "
                    objdata._StrSql &= "Tb34" & "." & "Id_TbHokms" & " = "
                    objdata._StrSql &= "Tb32" & "." & "ID_TbHokms"

                End If

                objdata._StrSql &= " Left Outer join ("
                objdata._StrSql &= "Select " & ClsTbDBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb31"

                If ._ID_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col294=@ID_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbDBedehiKosor)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col295=@ID_TbHBedehiKosor"
                End If

                ' Only in this branch is Tb31 also limited on Col2289. It reuses the @ID_TbHokms
                ' parameter added in the Tb32 block.
                If ._ID_TbHokms <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col2289=@ID_TbHokms"
                End If

                If ._DtStart <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col296=@DtStart"
                    objdata._lstParameterName.Add("@DtStart")
                    objdata._lstParameterValue.Add(._DtStart)
                End If

                If ._DtEnd <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col297=@DtEnd"
                    objdata._lstParameterName.Add("@DtEnd")
                    objdata._lstParameterValue.Add(._DtEnd)
                End If

                If ._Sharhe <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col298=@Sharhe"
                    objdata._lstParameterName.Add("@Sharhe")
                    objdata._lstParameterValue.Add(._Sharhe)
                End If

                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col2287=@For_TypeBedehi_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If

                If ._sal_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col299=@sal_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@sal_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If

                If ._mah_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col300=@mah_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@mah_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If

                If ._roz_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col301=@roz_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@roz_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If

                If ._Type <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col302=@Type"
                    objdata._lstParameterName.Add("@Type")
                    objdata._lstParameterValue.Add(._Type)
                End If

                If ._Dt_Register <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col627=@Dt_Register"
                    objdata._lstParameterName.Add("@Dt_Register")
                    objdata._lstParameterValue.Add(._Dt_Register)
                End If

                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col303=@ID_Log_TbDBedehiKosor"
                    objdata._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If

                If ._Sn_Govahi <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col530=@Sn_Govahi"
                    objdata._lstParameterName.Add("@Sn_Govahi")
                    objdata._lstParameterValue.Add(._Sn_Govahi)
                End If

                If ._Dt_Sodor_Govahi <> String.Empty Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col531=@Dt_Sodor_Govahi"
                    objdata._lstParameterName.Add("@Dt_Sodor_Govahi")
                    objdata._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col295" & " in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                ' This is the same nested-SELECT restriction as in the other branch. Col295 and
                ' the inner Col305 and Col304 are compared without decryption.
                If ._Selected = ClsTbDBedehiKosorView._Selected._For_Bedehi_Form580 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col295 in ( Select "
                    _Where &= "Col304" & " From "
                    _Where &= "Tb32"

                    Dim AddWhere As Boolean = False
                    If ._ID_TBPrs <> 0 Then
                        AddWhere = True
                        ' Like the Status condition below, this reuses a parameter already added
                        ' under the same test in the Tb32 block.
                        _Where &= " where Col305=@ID_TBPrs"
                    End If
                    If ._Status <> 0 Then
                        _Where += IIf(AddWhere = True, " and ", " where ")
                        AddWhere = True
                        _Where &= "Col612=@Status"
                    End If

                    If Not IsNothing(_lst) Then
                        If _lst.Count <> 0 Then
                            _Where += IIf(AddWhere = True, " and ", " where ")
                            AddWhere = True
                            _Where &= "Col304" & " in ( " & _lst(0)
                            For i As Integer = 1 To _lst.Count - 1
                                _Where &= "," & _lst(i)
                            Next
                            _Where &= ")"
                        End If
                    End If

                    If Not IsNothing(_lst_Prs) Then
                        If _lst_Prs.Count <> 0 Then
                            _Where += IIf(AddWhere = True, " and ", " where ")
                            AddWhere = True
                            _Where &= "Col305" & " in ( " & _lst_Prs(0)
                            For i As Integer = 1 To _lst_Prs.Count - 1
                                _Where &= "," & _lst_Prs(i)
                            Next
                            _Where &= ")"
                        End If
                    End If
                    ' This closes the nested "in ( Select" so that the Tb31 WHERE stays balanced.
                    _Where &= ")"
                End If
                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                objdata._StrSql &= ") as Tb31 on "
                objdata._StrSql &= "Tb31" & "." & "ID_TbHBedehiKosor" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TbHBedehiKosor"

                objdata._StrSql &= " Left Outer join ("
                objdata._StrSql &= "Select ID_TbHBedehiKosor"
                objdata._StrSql &= ",ID_TbDBedehiKosor"
                objdata._StrSql &= ",Max(convert(numeric(18,0),Mabna)) as Mabna"
                objdata._StrSql &= ",Sum(convert(numeric(18,0),Sahm_Karfarma)) as Sahm_Karfarma"
                objdata._StrSql &= ",Sum(convert(numeric(18,0),Sahm_Mostakhdem)) as Sahm_Mostakhdem"

                objdata._StrSql &= " from "
                ' The Tab built from the _Select_Source_By_Caption select list must expose the
                ' same five names that the grouping above reads.
                objdata._StrSql &= "(Select " & ClsTbFiBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb58"

                If ._ID_TbFiBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col619=@ID_TbFiBedehiKosor"
                    objdata._lstParameterName.Add("@ID_TbFiBedehiKosor")
                    objdata._lstParameterValue.Add(._ID_TbFiBedehiKosor)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _Where &= "Col618=@ID_TbHBedehiKosor"
                End If

                ' The ID list limits Tb58 on the raw Col618 before grouping.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Where <> String.Empty Then _Where &= " and "
                        _Where &= "Col618" & " in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            _Where &= "," & _lst(i)
                        Next
                        _Where &= ")"
                    End If
                End If

                If _Where <> String.Empty Then
                    objdata._StrSql &= " where " & _Where
                End If
                _Where = String.Empty
                objdata._StrSql &= ") as Tab "
                objdata._StrSql &= " Group by  ID_TbHBedehiKosor"
                objdata._StrSql &= ",ID_TbDBedehiKosor"
                objdata._StrSql &= ") as Tb58 on "
                objdata._StrSql &= "Tb58" & "." & "ID_TbHBedehiKosor" & " = "
                objdata._StrSql &= "Tb32" & "." & "ID_TbHBedehiKosor"
                objdata._StrSql &= " and "
                objdata._StrSql &= "Tb58" & "." & "ID_TbDBedehiKosor" & " = "
                objdata._StrSql &= "Tb31" & "." & "ID_TbDBedehiKosor"

                objdata._StrSql &= " Left Outer join Tb17 on "
                ' Here Tb32.ID_TbUser is matched to Tb17.Col86 as stored, with no conversion.
                objdata._StrSql &= "Tb32" & "." & "ID_TbUser = "
                objdata._StrSql &= "Tb17" & "." & "Col86"
            End If

            If _Where <> String.Empty Then
                objdata._StrSql &= " Where " & _Where
            End If

        End With

        ' _ReadData is called on objdata, which holds the SQL text and parameter lists built
        ' above. A new ClsTbDBedehiKosorView is passed to it, and whatever it returns is this
        ' method's result.
        Return objdata._ReadData(New ClsTbDBedehiKosorView, _TypeDataBase.None, "", False)

    End Function


End Class
