' Builds one SQL query that inner-joins filtered rows from Tb22 with filtered rows from Tb34 on
' their person id, orders them by Serial, and returns what `_ReadData` produces as a
' `ClsHokmPrintView`. The query text grows in `_Class_DataBase._StrSql`, and each filter adds a
' name to `_lstParameterName` and its value to `_lstParameterValue` at the same position, so the
' two lists stay parallel. The requested and current database types pick one of two query shapes.
' In the first, Tb22 conditions come from `_GetString_DecryptByPassPhrase` and the Tb34 side comes
' from `_Create_Temp_View_Hokm`; in the second, plain column comparisons filter both tables. In
' both shapes a filter applies only when its `_info` field is non-empty or non-zero, and filters
' are joined with and.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Partial Public Class ClsTbHokmsAccess
    ''' <summary>
    ''' A call whose `_info` is left at empty strings and zeros adds no `_info` condition to either
    ''' subquery. `_Lst` narrows the decree rows to the listed ids when it holds at least one id.
    ''' `_Var_TypeDataBase` both chooses the query shape and is passed on to `_ReadData` together
    ''' with `_StrPath`.
    ''' </summary>
    Public Function _Search_PrintHokm(ByVal _info As ClsHokmPrintView.infoTable, _
                           Optional ByVal _Lst As List(Of Long) = Nothing, _
                          Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsHokmPrintView

        ' This one `ClsDataBase` carries the SQL text and both parameter lists for the whole
        ' search; every filter below writes into it, and `_ReadData` is finally called on it.
        Dim _Class_DataBase As New ClsDataBase
        ' This outer Select is kept only by the first branch; the Else branch overwrites `_StrSql`
        ' with its own explicit column list.
        _Class_DataBase._StrSql = " Select " & ClsHokmPrintView._GetString & " From "

        ' `_Str_Where` collects the conditions of one subquery at a time. It is emptied after each
        ' subquery's where is written, so the next subquery starts with no leading and.
        Dim _Str_Where As String = String.Empty
        ' Every `._` member below reads from `_info`; the method only reads `_info` and never
        ' assigns to it.
        With _info
            ' VB's `And` and `Or` evaluate both sides here. This branch is taken only when the
            ' caller passed no database type and the current one is Network or Local_SqlExperss. A
            ' caller that names any type, even `_TypeDataBase.Network`, gets the Else branch.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' Tb22 columns are selected in their `_Select_Source_By_DecryptByPassPhrase` form,
                ' which matches the conditions built below through
                ' `_GetString_DecryptByPassPhrase`.
                _Class_DataBase._StrSql &= "( Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " From Tb22"

                ' Zero means no person-id filter. Being first, this condition is written without a
                ' prefix, because `_Str_Where` is still empty.
                If ._Id_TbPrs <> 0 Then
                    _Str_Where &= "Col170=@ID_TbPrs"
                    ' The name and value are added back to back, so index n of the name list pairs
                    ' with index n of the value list; every filter in this method keeps that
                    ' order.
                    _Class_DataBase._lstParameterName.Add("@ID_TbPrs")
                    _Class_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If

                ' Each Tb22 filter from here on follows one pattern. It skips an empty string and
                ' prefixes and only if a condition already exists. It takes the condition text
                ' from `_GetString_DecryptByPassPhrase` for the column and adds a parameter named
                ' "@" plus that column. Example: with only `_Code` and `_Name` set, the lists hold
                ' `@Col135` then `@Col136`, and `_Str_Where` holds two conditions joined by " and
                ' ".
                If ._MBorn <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col177", "Col177", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col177")
                    _Class_DataBase._lstParameterValue.Add(._MBorn)
                End If

                If ._Code <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col135", "Col135", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col135")
                    _Class_DataBase._lstParameterValue.Add(._Code)
                End If

                If ._DtBorn <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col142", "Col142", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col142")
                    _Class_DataBase._lstParameterValue.Add(._DtBorn)
                End If

                If ._Family <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col137", "Col137", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col137")
                    _Class_DataBase._lstParameterValue.Add(._Family)
                End If

                ' `_Madrak` filters the person rows here on `Col210`. In the Else branch it also
                ' filters the decree rows.
                If ._Madrak <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col210", "Col210", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col210")
                    _Class_DataBase._lstParameterValue.Add(._Madrak)
                End If

                If ._MSodor <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col143", "Col143", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col143")
                    _Class_DataBase._lstParameterValue.Add(._MSodor)
                End If

                If ._Name <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col136", "Col136", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col136")
                    _Class_DataBase._lstParameterValue.Add(._Name)
                End If

                If ._NFather <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col138", "Col138", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col138")
                    _Class_DataBase._lstParameterValue.Add(._NFather)
                End If

                ' `_Post` is applied to Tb22 here through `Col151`. In the Else branch the same
                ' value filters Tb34 as well.
                If ._Post <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col151", "Col151", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col151")
                    _Class_DataBase._lstParameterValue.Add(._Post)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col168", "Col168", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col168")
                    _Class_DataBase._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= _GetString_DecryptByPassPhrase("Col140", "Col140", _TypeItem._Select_Condition, False, "", False)
                    _Class_DataBase._lstParameterName.Add("@Col140")
                    _Class_DataBase._lstParameterValue.Add(._ShSh)
                End If


                ' The where keyword is written only if at least one filter was added; with none,
                ' the subquery keeps every Tb22 row.
                _Class_DataBase._StrSql &= IIf(_Str_Where <> String.Empty, " where ", "") & _Str_Where
                ' Aliasing the subquery as Tb22 lets the on clause and the outer select use the
                ' table's own name.
                _Class_DataBase._StrSql &= " ) as Tb22"


                _Str_Where = String.Empty

                ' `_Create_Temp_View_Hokm` receives the same `ClsDataBase` and `_Lst`, and its
                ' text becomes the whole decree subquery. `_info` itself is not passed to it.
                _Class_DataBase._StrSql &= " inner join (  "

                _Class_DataBase._StrSql &= _Create_Temp_View_Hokm(0, _Class_DataBase, "", "", _Lst, True, "")

                _Class_DataBase._StrSql &= IIf(_Str_Where <> String.Empty, " where ", "") & _Str_Where
                _Class_DataBase._StrSql &= " ) as Tb34"

                _Str_Where = String.Empty

                ' Rows pair by person id, so a Tb22 person appears once per matching decree row,
                ' and the inner join drops persons with no matching decree row.
                _Class_DataBase._StrSql &= " on "
                _Class_DataBase._StrSql &= "Tb22.ID_TbPrs = "
                _Class_DataBase._StrSql &= "Tb34.Id_TbPrs"

            Else
                ' This branch compares stored column values directly with the parameters. Unlike
                ' the branch above, it also filters by _CMeli and by the decree fields of _info.
                ' ClsHokmPrintView's own columns: the person's from Tb22, the decree's from Tb34.
                _Class_DataBase._StrSql = " Select Tb22.Code,Tb22.Name,Tb22.Family,Tb22.NFather,Tb22.CMeli,Tb22.ShSh,Tb22.ShMostakhdem,Tb22.MSodor,Tb22.DtBorn,Tb22.Mborn" &
                    ",Tb34.Madrak,Tb34.Reshte_Madrak,Tb34.Post,Tb34.SnPost,Tb34.Reshteh_Shoghli,Tb34.RASTEH,Tb34.RotbeShoghli,Tb34.Sal,Tb34.Mah,Tb34.Roz,Tb34.TypeEstekhdam,Tb34.Vahed,Tb34.Mantagheh,Tb34.Ostan,Tb34.TypeIsar,Tb34.HozorJebhe,Tb34.JanbAZI,Tb34.Azaadegi,Tb34.olad,Tb34.Sharh" &
                    ",Tb34.Goroh,Tb34.Goroh_Past,Tb34.TypeHokm,Tb34.Maghta,Tb34.Taahol,Tb34.DtEjra,Tb34.DtSodor,Tb34.SnHokm,Tb34.Zarib_Sanavati,Tb34.Id_TbHokms,Tb34.Id_TbPrs,Tb34.State,Tb34.Serial From "
                ' Tb22 columns are selected here in the `_Select_Source_By_Caption` form, so the
                ' conditions below compare stored columns such as `Col177` directly with
                ' parameters.
                _Class_DataBase._StrSql &= "( Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " From Tb22"

                ' This is the first person condition, so it needs no prefix. Its `@ID_TbPrs` value
                ' is also used by the Tb34 subquery below.
                If ._Id_TbPrs <> 0 Then
                    _Str_Where &= "Col170=@ID_TbPrs"
                    _Class_DataBase._lstParameterName.Add("@ID_TbPrs")
                    _Class_DataBase._lstParameterValue.Add(._Id_TbPrs)
                End If

                ' Each string filter below adds `ColNNN=@ColNNN` only when its field is non-empty.
                ' A field left empty means any value.
                If ._MBorn <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col177=@Col177"
                    _Class_DataBase._lstParameterName.Add("@Col177")
                    _Class_DataBase._lstParameterValue.Add(._MBorn)
                End If

                If ._CMeli <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col139=@Col139"
                    _Class_DataBase._lstParameterName.Add("@Col139")
                    _Class_DataBase._lstParameterValue.Add(._CMeli)
                End If

                If ._Code <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col135=@Col135"
                    _Class_DataBase._lstParameterName.Add("@Col135")
                    _Class_DataBase._lstParameterValue.Add(._Code)
                End If

                If ._DtBorn <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col142=@Col142"
                    _Class_DataBase._lstParameterName.Add("@Col142")
                    _Class_DataBase._lstParameterValue.Add(._DtBorn)
                End If

                If ._Family <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col137=@Col137"
                    _Class_DataBase._lstParameterName.Add("@Col137")
                    _Class_DataBase._lstParameterValue.Add(._Family)
                End If

                If ._Madrak <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col210=@Col210"
                    _Class_DataBase._lstParameterName.Add("@Col210")
                    _Class_DataBase._lstParameterValue.Add(._Madrak)
                End If

                If ._MSodor <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col143=@Col143"
                    _Class_DataBase._lstParameterName.Add("@Col143")
                    _Class_DataBase._lstParameterValue.Add(._MSodor)
                End If

                If ._Name <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col136=@Col136"
                    _Class_DataBase._lstParameterName.Add("@Col136")
                    _Class_DataBase._lstParameterValue.Add(._Name)
                End If

                If ._NFather <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col138=@Col138"
                    _Class_DataBase._lstParameterName.Add("@Col138")
                    _Class_DataBase._lstParameterValue.Add(._NFather)
                End If

                If ._Post <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col151=@Col151"
                    _Class_DataBase._lstParameterName.Add("@Col151")
                    _Class_DataBase._lstParameterValue.Add(._Post)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col168=@Col168"
                    _Class_DataBase._lstParameterName.Add("@Col168")
                    _Class_DataBase._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col140=@Col140"
                    _Class_DataBase._lstParameterName.Add("@Col140")
                    _Class_DataBase._lstParameterValue.Add(._ShSh)
                End If


                ' With no person filters, no where is written and the subquery keeps all Tb22
                ' rows.
                _Class_DataBase._StrSql &= IIf(_Str_Where <> String.Empty, " where ", "") & _Str_Where
                _Class_DataBase._StrSql &= " ) as Tb22"


                _Str_Where = String.Empty

                ' An inner join, so only persons that also have a surviving decree row reach the
                ' result.
                _Class_DataBase._StrSql &= " inner join "


                ' The decree subquery selects Tb34's columns by caption and starts its own
                ' condition list from the emptied `_Str_Where`.
                _Class_DataBase._StrSql &= "( Select " & ClsTbHokms._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb34"

                ' This is the first Tb34 condition, so it has no prefix; `_DtEjra` is compared as
                ' stored text.
                If ._DtEjra <> String.Empty Then
                    _Str_Where &= "Col332=@DtEjra"
                    _Class_DataBase._lstParameterName.Add("@DtEjra")
                    _Class_DataBase._lstParameterValue.Add(._DtEjra)
                End If

                ' No parameter is added here. The condition reuses the value added for the Tb22
                ' filter under the same test, so both subqueries narrow to the same person id. Its
                ' name differs from the earlier one only in letter case.
                If ._Id_TbPrs <> 0 Then

                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col365=@Id_TbPrs"

                End If

                If ._DtSodor <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col333=@DtSodor"
                    _Class_DataBase._lstParameterName.Add("@DtSodor")
                    _Class_DataBase._lstParameterValue.Add(._DtSodor)
                End If


                ' Like the other dates, `_DtRegister` filters only when non-empty and must equal
                ' the stored value exactly.
                If ._DtRegister <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col990=@DtRegister"
                    _Class_DataBase._lstParameterName.Add("@DtRegister")
                    _Class_DataBase._lstParameterValue.Add(._DtRegister)
                End If

                ' Numeric decree fields filter only when non-zero, so a search for the value 0
                ' itself cannot be expressed.
                If ._Goroh <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col334=@Goroh"
                    _Class_DataBase._lstParameterName.Add("@Goroh")
                    _Class_DataBase._lstParameterValue.Add(._Goroh)
                End If

                ' `@Id_TbHokms` and the `_Lst` filter further down both test `Col364`; when both
                ' are set, a row must satisfy both.
                If ._Id_TbHokms <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col364=@Id_TbHokms"
                    _Class_DataBase._lstParameterName.Add("@Id_TbHokms")
                    _Class_DataBase._lstParameterValue.Add(._Id_TbHokms)
                End If

                ' `_Madrak` also filtered Tb22 through `@Col210`. The separate name `@Madrak`
                ' gives this condition its own entry in the parallel lists, though both carry the
                ' same value.
                If ._Madrak <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col337=@Madrak"
                    _Class_DataBase._lstParameterName.Add("@Madrak")
                    _Class_DataBase._lstParameterValue.Add(._Madrak)
                End If


                ' `_Maghta`, `_mah`, `_sal`, `_roz` and the other integer fields use the same
                ' non-zero test. Example: `_sal` = 0 with `_mah` = 7 adds only the `Col343`
                ' condition.
                If ._Maghta <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col339=@Maghta"
                    _Class_DataBase._lstParameterName.Add("@Maghta")
                    _Class_DataBase._lstParameterValue.Add(._Maghta)
                End If

                If ._mah <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col343=@Mah"
                    _Class_DataBase._lstParameterName.Add("@Mah")
                    _Class_DataBase._lstParameterValue.Add(._mah)
                End If

                If ._TypeEstekhdam <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col351=@TypeEstekhdam"
                    _Class_DataBase._lstParameterName.Add("@TypeEstekhdam")
                    _Class_DataBase._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' As with `_Madrak`, the same `_Post` value filters Tb22 through `@Col151` and
                ' Tb34 here through `@Post`.
                If ._Post <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col336=@Post"
                    _Class_DataBase._lstParameterName.Add("@Post")
                    _Class_DataBase._lstParameterValue.Add(._Post)
                End If

                ' `_RASTEH` is a string, so it filters when non-empty rather than when non-zero.
                If ._RASTEH <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col340=@RASTEH"
                    _Class_DataBase._lstParameterName.Add("@RASTEH")
                    _Class_DataBase._lstParameterValue.Add(._RASTEH)
                End If

                If ._Rotbe <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col335=@RotbeShoghli"
                    _Class_DataBase._lstParameterName.Add("@RotbeShoghli")
                    _Class_DataBase._lstParameterValue.Add(._Rotbe)
                End If


                If ._Reshte_Madrak <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col338=@Reshte_Madrak"
                    _Class_DataBase._lstParameterName.Add("@Reshte_Madrak")
                    _Class_DataBase._lstParameterValue.Add(._Reshte_Madrak)
                End If




                ' `_Reshteh_Shoghli` and `_Reshte_Madrak` are separate fields filtering separate
                ' columns.
                If ._Reshteh_Shoghli <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col341=@Reshteh_Shoghli"
                    _Class_DataBase._lstParameterName.Add("@Reshteh_Shoghli")
                    _Class_DataBase._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                If ._Rotbe <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col335=@RotbeShoghli"
                    _Class_DataBase._lstParameterName.Add("@RotbeShoghli")
                    _Class_DataBase._lstParameterValue.Add(._Rotbe)
                End If

                ' `_roz`, `_mah` and `_sal` filter independently, so any one of them can be
                ' searched alone.
                If ._roz <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col344=@Roz"
                    _Class_DataBase._lstParameterName.Add("@Roz")
                    _Class_DataBase._lstParameterValue.Add(._roz)
                End If

                If ._TypeHokm <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col345=@TypeHokm"
                    _Class_DataBase._lstParameterName.Add("@TypeHokm")
                    _Class_DataBase._lstParameterValue.Add(._TypeHokm)
                End If


                If ._sal <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col342=@Sal"
                    _Class_DataBase._lstParameterName.Add("@Sal")
                    _Class_DataBase._lstParameterValue.Add(._sal)
                End If

                ' `_SnHokm` is compared as text with `Col349`.
                If ._SnHokm <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col349=@SnHokm"
                    _Class_DataBase._lstParameterName.Add("@SnHokm")
                    _Class_DataBase._lstParameterValue.Add(._SnHokm)
                End If

                ' `_Taahol` follows the same non-zero rule.
                If ._Taahol <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col348=@Taahol"
                    _Class_DataBase._lstParameterName.Add("@Taahol")
                    _Class_DataBase._lstParameterValue.Add(._Taahol)
                End If

                ' `_SnPost` is a string field, unlike `_Goroh` and `_Rotbe`, which are numeric.
                If ._SnPost <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col350=@SnPost"
                    _Class_DataBase._lstParameterName.Add("@SnPost")
                    _Class_DataBase._lstParameterValue.Add(._SnPost)
                End If

                If ._Vahed <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col352=@Vahed"
                    _Class_DataBase._lstParameterName.Add("@Vahed")
                    _Class_DataBase._lstParameterValue.Add(._Vahed)
                End If


                ' `_Mantagheh`, `_Ostan` and `_Vahed` are string filters, each on its own column.
                If ._Mantagheh <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col353=@Mantagheh"
                    _Class_DataBase._lstParameterName.Add("@Mantagheh")
                    _Class_DataBase._lstParameterValue.Add(._Mantagheh)
                End If

                If ._Ostan <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col354=@Ostan"
                    _Class_DataBase._lstParameterName.Add("@Ostan")
                    _Class_DataBase._lstParameterValue.Add(._Ostan)
                End If

                ' `_TypeIsar` through `_olad` are numeric and each is tested on its own; setting
                ' several requires a decree row to match all of them.
                If ._TypeIsar <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col355=@TypeIsar"
                    _Class_DataBase._lstParameterName.Add("@TypeIsar")
                    _Class_DataBase._lstParameterValue.Add(._TypeIsar)
                End If

                If ._HozorJebhe <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col356=@HozorJebhe"
                    _Class_DataBase._lstParameterName.Add("@HozorJebhe")
                    _Class_DataBase._lstParameterValue.Add(._HozorJebhe)
                End If
                If ._JanbAZI <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col357=@JanbAZI"
                    _Class_DataBase._lstParameterName.Add("@JanbAZI")
                    _Class_DataBase._lstParameterValue.Add(._JanbAZI)
                End If
                If ._Azaadegi <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col358=@Azaadegi"
                    _Class_DataBase._lstParameterName.Add("@Azaadegi")
                    _Class_DataBase._lstParameterValue.Add(._Azaadegi)
                End If

                If ._olad <> 0 Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col359=@olad"
                    _Class_DataBase._lstParameterName.Add("@olad")
                    _Class_DataBase._lstParameterValue.Add(._olad)
                End If

                ' Conditions in this branch are equality tests, so `_Sharh` must equal the stored
                ' text exactly; no partial matching is done.
                If ._Sharh <> String.Empty Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")
                    _Str_Where &= "Col360=@Sharh"
                    _Class_DataBase._lstParameterName.Add("@Sharh")
                    _Class_DataBase._lstParameterValue.Add(._Sharh)
                End If

                ' `_StateHokm._None` means no state filter.
                If ._State <> _StateHokm._None Then
                    _Str_Where &= IIf(_Str_Where <> String.Empty, " and ", "")

                    ' For `_Pish`, a decree whose `Col347` is NULL also matches, so rows never
                    ' given a state count as `_Pish`. The brackets keep this or from mixing with
                    ' the surrounding and conditions; any other state needs an exact match.
                    If ._State = _StateHokm._Pish Then
                        _Str_Where &= "(Tb34.Col347=@State"
                        _Str_Where &= " or Tb34.Col347 is NULL )"
                    Else
                        _Str_Where &= "Col347=@State"
                    End If


                    ' One `@State` parameter serves both forms and carries the `_StateHokm` value
                    ' itself.
                    _Class_DataBase._lstParameterName.Add("@State")
                    _Class_DataBase._lstParameterValue.Add(._State)
                End If



                ' Decree ids from `_Lst` go into the SQL as literal numbers rather than
                ' parameters; Nothing or an empty list adds no filter. Example: ids 5, 9 and 12
                ' give "Col364 in ( 5,9,12)".
                If Not IsNothing(_Lst) Then
                    If _Lst.Count <> 0 Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col364 in ( " & _Lst(0)
                        ' The loop starts at index 1 because the first id was already written
                        ' without a leading comma.
                        For i As Integer = 1 To _Lst.Count - 1
                            _Str_Where &= "," & _Lst(i)
                        Next
                        _Str_Where &= ")"
                    End If
                End If

                ' With no decree filter and no `_Lst` ids, no where is written and all Tb34 rows
                ' take part in the join.
                _Class_DataBase._StrSql &= IIf(_Str_Where <> String.Empty, " where ", "") & _Str_Where
                _Class_DataBase._StrSql &= " ) as Tb34"


                _Str_Where = String.Empty

                ' Same pairing as in the first branch: one output row per person and matching
                ' decree.
                _Class_DataBase._StrSql &= " on "
                _Class_DataBase._StrSql &= "Tb22.ID_TbPrs = "
                _Class_DataBase._StrSql &= "Tb34.Id_TbPrs"
            End If

            ' Applies to both branches. The joined rows are sorted by the Serial column, which the
            ' Else branch selects from Tb34.
            _Class_DataBase._StrSql &= " Order by Serial"

            ' `_ReadData` is called on the object that holds the finished SQL and the parallel
            ' parameter lists. It receives a new `ClsHokmPrintView` together with the caller's
            ' database type and path, and its result is returned unchanged.
            Return _Class_DataBase._ReadData(New ClsHokmPrintView, _Var_TypeDataBase, _StrPath, False)

        End With
    End Function
End Class
