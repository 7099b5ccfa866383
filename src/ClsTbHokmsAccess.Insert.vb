' Turns one ClsTbHokms.InfoTable record into a single parameterized INSERT on Tb34 and runs it
' through a new ClsDataBase object. One of two branches is picked from the caller's mode and
' _Current_DataBase. Both branches visit the same fields in the same order, and each field that
' passes its value test grows four things in step: the column list, the VALUES list, and the name
' and value parameter lists on the ClsDataBase object. The branches differ only in how a VALUES
' entry is written, and only the plain branch can add Id_TbHokms, in Send mode. The finished text
' and both lists are then consumed together by _InsertData.
Imports misarel.ClsGlobal

Partial Public Class ClsTbHokmsAccess

    ''' <summary>
    ''' Builds and runs one INSERT into Tb34 for the decree in _info, listing only the columns that
    ''' carry a value. A field left at zero, an empty string, _StateHokm._None or its default is
    ''' left out, so the statement does not set that column. Seven fields (Goroh_Past, Paye,
    ''' RotbePast, RotbeHerfeiPast, GradePast, For_TypeBedehi, RankPast) also have an _Update_ flag,
    ''' and _Updated._Yes forces them in even when they are zero. _Var_TypeDataBase and _StrPath are
    ''' handed on unchanged to _InsertData, and its result is what this method returns.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHokms.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        ' The connection object carries the SQL text and both parameter lists. All three are
        ' filled here and then consumed together by _InsertData at the end.
        Dim objcnx As New ClsDataBase

        ' Only the opening of the statement is set here. The column list, the closing parenthesis
        ' and the VALUES part are added after the fields have been examined.
        objcnx._StrSql = "Insert Into Tb34 ( "

        ' qry collects the column names and qry_val the matching value entries. Entry n of one
        ' must belong to entry n of the other, so every block appends to both in the same order.
        Dim qry As String = String.Empty
        Dim qry_val As String = String.Empty
        ' Becomes True once any field has been appended. From then on, each later field is
        ' preceded by a comma in both lists, so neither list starts with a comma or has a doubled
        ' one.
        Dim _check As Boolean = False
        ' The method only reads members of _info and assigns to none of them. The branch test just
        ' below also reads _Current_DataBase, which is not a parameter, so two calls with
        ' identical arguments can take different branches if that value changes between them. VB's
        ' And and Or evaluate every operand, but that changes nothing here because each operand is
        ' a plain comparison with no effect of its own.
        With _info

            ' The per-value helper path is used only when the caller passed no explicit mode and
            ' the current database is Network or Local_SqlExperss. An explicit mode such as Send
            ' always takes the plain-parameter path below, whatever the current database is.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' This is the first field in the list, so it never needs a leading comma and can
                ' set _check directly. Any field moved ahead of it would have to gain that check.
                If (._DtEjra <> String.Empty) Then
                    _check = True
                    ' DtEjra lands in Col332 in both branches. Every field maps to the same column
                    ' name in the helper branch and in the plain branch, so renaming or remapping
                    ' a column means editing it in both places; otherwise the two modes would
                    ' write the same value to different columns.
                    qry = qry & "Col332"
                    ' In this branch the VALUES entry is the text returned by
                    ' _GetString_EncryptByPassPhrase rather than a bare placeholder. The raw field
                    ' value is still bound as a parameter just below, under the same @ name.
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("DtEjra", "DtEjra", _TypeItem._Insert_Value)
                    ' Names and values are always added as a pair. This keeps _lstParameterName
                    ' and _lstParameterValue the same length and matched by index.
                    objcnx._lstParameterName.Add("@DtEjra")
                    ' Only literal names and helper output are concatenated into qry and qry_val,
                    ' while the field's own value travels solely through _lstParameterValue.
                    ' Characters inside DtEjra, such as quotes or commas, therefore never become
                    ' part of the SQL text built by this method. Every other block in both
                    ' branches keeps the same split between text and values.
                    objcnx._lstParameterValue.Add(._DtEjra)
                End If

                ' Every block from here on follows the same shape: emit a comma into both lists if
                ' something came before, otherwise mark that something now has. Then append the
                ' column, the value entry and the parameter pair.
                If (._Id_TbPrs <> 0) Then
                    ' Numeric fields are skipped only when they are exactly 0, so a negative
                    ' Id_TbPrs is still written. Worked case: with DtEjra empty, _check is still
                    ' False here, so Id_TbPrs = 5 takes the Else path, sets _check and becomes the
                    ' first column with no leading comma. With DtEjra set, qry is already
                    ' "Col332", and this block turns it into "Col332,Col365" and qry_val gains a
                    ' matching comma.
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        ' _check is set in the Else, after the comma test, and not before it. This
                        ' order keeps the first written field free of a leading comma; setting the
                        ' flag earlier would put a comma in front of the very first column and the
                        ' very first value.
                        _check = True
                    End If
                    qry = qry & "Col365"
                    ' In every call in this branch, the first two arguments are the same name
                    ' without the @, and the third is always _TypeItem._Insert_Value, so only the
                    ' name changes from field to field. A new field copies this block by changing
                    ' the column, both helper arguments, the @ name in the list and the member
                    ' read from _info, and it keeps the comma test unchanged.
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Id_TbPrs", "Id_TbPrs", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Id_TbPrs")
                    objcnx._lstParameterValue.Add(._Id_TbPrs)
                End If

                ' String fields are compared with VB's <> operator, which treats Nothing the same
                ' as an empty string. A DtSodor left as Nothing is therefore skipped just like ""
                ' and never reaches the parameter list. The same holds for every String.Empty test
                ' in both branches.
                If (._DtSodor <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col333"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("DtSodor", "DtSodor", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@DtSodor")
                    objcnx._lstParameterValue.Add(._DtSodor)
                End If

                ' Column order in the statement follows the order of these blocks, not the column
                ' numbers: Col990 for DtRegister sits between Col333 and Col360. Reordering blocks
                ' only shifts positions. The result stays correct as long as each block still
                ' appends its column, its VALUES entry and its parameter pair together.
                If (._DtRegister <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col990"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("DtRegister", "DtRegister", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@DtRegister")
                    objcnx._lstParameterValue.Add(._DtRegister)
                End If

                ' No trimming happens before the test, so a Sharh made only of spaces is not
                ' String.Empty and is written as it stands. Worked case: Sharh = " " adds Col360
                ' and binds the single space under @Sharh, while Sharh = "" or Nothing adds
                ' neither the column nor the parameter.
                If (._Sharh <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col360"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Sharh", "Sharh", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Sharh")
                    objcnx._lstParameterValue.Add(._Sharh)
                End If

                ' Worked case for this branch: DtEjra set, Goroh = 3 and everything else unset
                ' gives qry = "Col332,Col334". qry_val then holds the DtEjra helper text, a comma
                ' and the Goroh helper text. The name list becomes "@DtEjra", "@Goroh", and the
                ' value list holds DtEjra and 3 in that same order.
                If (._Goroh <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col334"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Goroh", "Goroh", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Goroh")
                    objcnx._lstParameterValue.Add(._Goroh)
                End If


                ' Only a non-zero TypeEstekhdam passes, and no _Update_ flag is consulted for it.
                ' A zero value can therefore never be written through this method; in that case
                ' the insert names no value for Col351 at all.
                If (._TypeEstekhdam <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col351"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("TypeEstekhdam", "TypeEstekhdam", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@TypeEstekhdam")
                    objcnx._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' Zero is a legitimate value for Goroh_Past, so the value test alone would drop
                ' it. _Update_Goroh_Past = _Updated._Yes writes the column even when the value is
                ' 0.
                If (._Goroh_Past <> 0 Or ._Update_Goroh_Past = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col366"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Goroh_Past", "Goroh_Past", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Goroh_Past")
                    objcnx._lstParameterValue.Add(._Goroh_Past)
                End If

                ' Each string field decides on its own. Worked case: Madrak set and Maghta empty
                ' yields Col337 and its parameter, and nothing for Col339. No empty slot or
                ' placeholder is left for a skipped column, because a field's comma is added only
                ' when that field itself is written.
                If (._Madrak <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col337"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Madrak", "Madrak", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Madrak")
                    objcnx._lstParameterValue.Add(._Madrak)
                End If

                If (._Maghta <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col339"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Maghta", "Maghta", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Maghta")
                    objcnx._lstParameterValue.Add(._Maghta)
                End If

                ' Mah, Roz and Sal are tested one by one and never against each other. Worked
                ' case: Sal set with Mah and Roz both 0 writes only Col342. None of the three has
                ' an _Update_ flag, so a Mah of 0 cannot be stored here even when the other two
                ' are set.
                If (._Mah <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col343"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Mah", "Mah", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Mah")
                    objcnx._lstParameterValue.Add(._Mah)
                End If


                ' Post here and SnPost further down fill different columns, Col336 and Col350, and
                ' each sits behind its own empty-string test. Setting one never brings in the
                ' other, and each contributes its own comma-separated entry only when it is itself
                ' non-empty.
                If (._Post <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col336"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Post", "Post", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Post")
                    objcnx._lstParameterValue.Add(._Post)
                End If

                ' The parameter name copies the field's capitals exactly as @RASTEH, and the
                ' helper receives the same capitals. The helper argument and the bound name are
                ' therefore identical, and any rename has to keep both, and the value read from
                ' _info, in step.
                If (._RASTEH <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col340"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RASTEH", "RASTEH", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RASTEH")
                    objcnx._lstParameterValue.Add(._RASTEH)
                End If


                If (._Reshte_Madrak <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col338"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Reshte_Madrak", "Reshte_Madrak", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Reshte_Madrak")
                    objcnx._lstParameterValue.Add(._Reshte_Madrak)
                End If


                ' Reshteh_Shoghli carries a final h that Reshte_Madrak above does not. Each
                ' parameter name copies the spelling of its own field, so changing either spelling
                ' means changing that block's helper arguments and list entry together.
                If (._Reshteh_Shoghli <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col341"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Reshteh_Shoghli", "Reshteh_Shoghli", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Reshteh_Shoghli")
                    objcnx._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                If (._Rotbe <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col335"
                    ' The value comes from ._Rotbe, but the parameter is named @RotbeShoghli. The
                    ' helper arguments and the name added to the list must keep using that same
                    ' name, or the placeholder in the SQL text will not match a bound parameter.
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RotbeShoghli", "RotbeShoghli", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RotbeShoghli")
                    objcnx._lstParameterValue.Add(._Rotbe)
                End If

                If (._Roz <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col344"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Roz", "Roz", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Roz")
                    objcnx._lstParameterValue.Add(._Roz)
                End If


                If (._Sal <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col342"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Sal", "Sal", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Sal")
                    objcnx._lstParameterValue.Add(._Sal)
                End If

                ' Serial is only passed through: the method neither generates nor checks it, and a
                ' zero Serial leaves Col346 out of the statement entirely.
                If (._Serial <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col346"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Serial", "Serial", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Serial")
                    objcnx._lstParameterValue.Add(._Serial)
                End If


                ' Only _StateHokm._None is treated as "not set". Every other state, including one
                ' whose underlying number is zero if such a member exists, is written.
                If (._State <> _StateHokm._None) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col347"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("State", "State", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@State")
                    ' ._State is added to the value list just as _info holds it, with no
                    ' conversion to a number or a string in this method. What the database finally
                    ' receives for it is decided by _InsertData.
                    objcnx._lstParameterValue.Add(._State)
                End If

                ' SnHokm and SnPost are strings tested against String.Empty, so a value of "0" is
                ' a non-empty string and is written. This differs from the numeric fields, where 0
                ' means the column is left out.
                If (._SnHokm <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col349"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("SnHokm", "SnHokm", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@SnHokm")
                    objcnx._lstParameterValue.Add(._SnHokm)
                End If

                If (._SnPost <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col350"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("SnPost", "SnPost", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@SnPost")
                    objcnx._lstParameterValue.Add(._SnPost)
                End If

                ' In Visual Basic, <> Nothing compares against the default value of the field's
                ' type, such as 0 for a number or an empty or null string. A TypeHokm at its
                ' default is therefore left out, just like the zero checks elsewhere.
                If (._TypeHokm <> Nothing) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col345"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("TypeHokm", "TypeHokm", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@TypeHokm")
                    objcnx._lstParameterValue.Add(._TypeHokm)
                End If

                ' Same default-value rule as TypeHokm: Taahol at its type's default is not
                ' written.
                If (._Taahol <> Nothing) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col348"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Taahol", "Taahol", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Taahol")
                    objcnx._lstParameterValue.Add(._Taahol)
                End If

                ' The field is spelled _Id_Edit, but the parameter is @ID_Edit. Both helper
                ' arguments and the list entry use the ID_ form, so all three must keep that exact
                ' spelling for the helper text and the bound parameter to line up.
                If (._Id_Edit <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col363"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("ID_Edit", "ID_Edit", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@ID_Edit")
                    objcnx._lstParameterValue.Add(._Id_Edit)
                End If


                ' Vahed, Mantagheh and Ostan are three independent string tests with no dependency
                ' between them, so any subset may appear. Worked case: with only Ostan set, the
                ' three together contribute just Col354 and the @Ostan pair.
                If (._Vahed <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col352"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Vahed", "Vahed", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Vahed")
                    objcnx._lstParameterValue.Add(._Vahed)
                End If


                If (._Mantagheh <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col353"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Mantagheh", "Mantagheh", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Mantagheh")
                    objcnx._lstParameterValue.Add(._Mantagheh)
                End If


                If (._Ostan <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col354"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Ostan", "Ostan", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Ostan")
                    objcnx._lstParameterValue.Add(._Ostan)
                End If

                ' TypeIsar, HozorJebhe, JanbAZI, Azaadegi and olad each pass only when non-zero
                ' and are visited in that fixed order. When all five are set, they append Col355
                ' through Col359 in ascending sequence, matched one for one with their parameters.
                If (._TypeIsar <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col355"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("TypeIsar", "TypeIsar", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@TypeIsar")
                    objcnx._lstParameterValue.Add(._TypeIsar)
                End If


                If (._HozorJebhe <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col356"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("HozorJebhe", "HozorJebhe", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@HozorJebhe")
                    objcnx._lstParameterValue.Add(._HozorJebhe)
                End If


                If (._JanbAZI <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col357"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("JanbAZI", "JanbAZI", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@JanbAZI")
                    objcnx._lstParameterValue.Add(._JanbAZI)
                End If

                If (._Azaadegi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col358"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Azaadegi", "Azaadegi", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Azaadegi")
                    objcnx._lstParameterValue.Add(._Azaadegi)
                End If


                If (._olad <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col359"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("olad", "olad", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@olad")
                    objcnx._lstParameterValue.Add(._olad)
                End If


                ' Any non-zero Zarib_Sanavati passes, negatives included. No range or type check
                ' happens here, so the value goes into the parameter list exactly as _info carries
                ' it.
                If (._Zarib_Sanavati <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col627"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Zarib_Sanavati", "Zarib_Sanavati", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Zarib_Sanavati")
                    objcnx._lstParameterValue.Add(._Zarib_Sanavati)
                End If

                ' Zarib_Sanavati_Basij is tested on its own: a non-zero Zarib_Sanavati does not
                ' bring it in, and either one may be written without the other.
                If (._Zarib_Sanavati_Basij <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col989"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Zarib_Sanavati_Basij", "Zarib_Sanavati_Basij", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Zarib_Sanavati_Basij")
                    objcnx._lstParameterValue.Add(._Zarib_Sanavati_Basij)
                End If


                ' GorohErfaghi and GorohTashvighi are separate columns from Goroh and Goroh_Past.
                ' Among these four, only Goroh_Past has an _Update_ flag, so a zero is dropped for
                ' the other three.
                If (._GorohErfaghi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col362"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("GorohErfaghi", "GorohErfaghi", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@GorohErfaghi")
                    objcnx._lstParameterValue.Add(._GorohErfaghi)
                End If


                If (._GorohTashvighi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col361"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("GorohTashvighi", "GorohTashvighi", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@GorohTashvighi")
                    objcnx._lstParameterValue.Add(._GorohTashvighi)
                End If


                ' Paye uses the flag rule: _Update_Paye = _Updated._Yes writes a zero base value
                ' instead of leaving the column unset.
                If (._Paye <> 0 Or ._Update_Paye = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col827"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Paye", "Paye", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Paye")
                    objcnx._lstParameterValue.Add(._Paye)
                End If

                ' The field is _Id_TbUser, but the parameter is @ID_TbUser, the same split in
                ' capitals as Id_Edit. The helper arguments follow the parameter's spelling, not
                ' the field's.
                If (._Id_TbUser <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col843"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@ID_TbUser")
                    objcnx._lstParameterValue.Add(._Id_TbUser)
                End If


                ' Here the field and the parameter share the ID_ capitals, unlike Id_TbPrs,
                ' Id_Edit and Id_TbUser. The spelling of each parameter name therefore has to be
                ' read from its own block rather than derived from the field name.
                If (._ID_TbHBedehiKosor <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col845"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("ID_TbHBedehiKosor", "ID_TbHBedehiKosor", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@ID_TbHBedehiKosor")
                    objcnx._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                ' SalExp, MahExp and RozExp mirror Sal, Mah and Roz: three separate zero tests
                ' with no flag. Worked case: SalExp = 2 with the other two at 0 writes only
                ' Col978, with @SalExp bound to 2.
                If (._SalExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col978"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("SalExp", "SalExp", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@SalExp")
                    objcnx._lstParameterValue.Add(._SalExp)
                End If

                If (._MahExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col979"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("MahExp", "MahExp", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@MahExp")
                    objcnx._lstParameterValue.Add(._MahExp)
                End If

                If (._RozExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col980"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RozExp", "RozExp", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RozExp")
                    objcnx._lstParameterValue.Add(._RozExp)
                End If


                ' Rotbe is bound as @RotbeShoghli, but RotbeHerfei is bound under a name equal to
                ' its field, @RotbeHerfei. It has no _Update_ flag, so a zero RotbeHerfei is
                ' dropped.
                If (._RotbeHerfei <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col981"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RotbeHerfei", "RotbeHerfei", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RotbeHerfei")
                    objcnx._lstParameterValue.Add(._RotbeHerfei)
                End If

                If (._TabagheTashvighi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col982"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("TabagheTashvighi", "TabagheTashvighi", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@TabagheTashvighi")
                    objcnx._lstParameterValue.Add(._TabagheTashvighi)
                End If

                If (._Grade <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col983"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Grade", "Grade", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Grade")
                    objcnx._lstParameterValue.Add(._Grade)
                End If


                ' NesbatByIsargar and StatusIsargari are tested separately from TypeIsar above.
                ' Either can be written while TypeIsar is 0, and each adds only its own column and
                ' parameter.
                If (._NesbatByIsargar <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col984"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("NesbatByIsargar", "NesbatByIsargar", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@NesbatByIsargar")
                    objcnx._lstParameterValue.Add(._NesbatByIsargar)
                End If


                If (._StatusIsargari <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col985"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("StatusIsargari", "StatusIsargari", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@StatusIsargari")
                    objcnx._lstParameterValue.Add(._StatusIsargari)
                End If

                ' RotbePast, RotbeHerfeiPast, GradePast, For_TypeBedehi and RankPast below all use
                ' the same zero-or-flag rule. Their current counterparts (Rotbe, RotbeHerfei,
                ' Grade, Rank) are written only when non-zero.
                If (._RotbePast <> 0 Or ._Update_RotbePast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col986"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RotbePast", "RotbePast", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RotbePast")
                    objcnx._lstParameterValue.Add(._RotbePast)
                End If

                ' Worked case with two flagged fields: RotbePast = 0 with its flag at
                ' _Updated._Yes, and RotbeHerfeiPast = 0 with its flag not _Yes. The result is
                ' Col986 with @RotbePast bound to 0, and no Col987 at all. Each field reads only
                ' its own flag.
                If (._RotbeHerfeiPast <> 0 Or ._Update_RotbeHerfeiPast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col987"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RotbeHerfeiPast", "RotbeHerfeiPast", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RotbeHerfeiPast")
                    objcnx._lstParameterValue.Add(._RotbeHerfeiPast)
                End If

                If (._GradePast <> 0 Or ._Update_GradePast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col988"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("GradePast", "GradePast", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@GradePast")
                    objcnx._lstParameterValue.Add(._GradePast)
                End If

                If (._For_TypeBedehi <> 0 Or ._Update_For_TypeBedehi = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2286"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("For_TypeBedehi", "For_TypeBedehi", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@For_TypeBedehi")
                    objcnx._lstParameterValue.Add(._For_TypeBedehi)
                End If


                ' RankPast and Rank are the last two blocks of this branch. With every field set,
                ' the helper branch lists 54 columns, and no column or parameter name appears
                ' twice, because each block adds a distinct pair and runs at most once.
                If (._RankPast <> 0 Or ._Update_RankPast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2146"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("RankPast", "RankPast", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@RankPast")
                    objcnx._lstParameterValue.Add(._RankPast)
                End If

                ' Rank has no _Update_ flag, so a zero Rank is never written, even though RankPast
                ' can be.
                If (._Rank <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2145"
                    qry_val = qry_val & _GetString_EncryptByPassPhrase("Rank", "Rank", _TypeItem._Insert_Value)
                    objcnx._lstParameterName.Add("@Rank")
                    objcnx._lstParameterValue.Add(._Rank)
                End If

            Else
                ' Plain branch: each VALUES entry is the parameter placeholder itself. It must
                ' stay the same field list, in the same checks, as the branch above, so a field
                ' added to one branch needs adding to the other. Example: DtEjra empty, Id_TbPrs =
                ' 5 and Goroh = 3, everything else unset, gives "Insert Into Tb34 ( Col365,Col334
                ' ) Values ( @Id_TbPrs,@Goroh)" with the two parameters bound in that order.
                If (._DtEjra <> String.Empty) Then
                    _check = True
                    ' Assigning rather than appending is the same thing here, because both strings
                    ' are still empty at the first field.
                    qry = "Col332"
                    ' The first VALUES entry is the bare placeholder, spelled exactly like the
                    ' name added to _lstParameterName just below, so the placeholder and the bound
                    ' parameter agree character for character.
                    qry_val = "@DtEjra"
                    objcnx._lstParameterName.Add("@DtEjra")
                    objcnx._lstParameterValue.Add(._DtEjra)
                End If

                ' In this branch the SQL text depends only on which fields pass their tests, never
                ' on their values. Two records with the same set of filled fields produce
                ' identical statement text and differ only in _lstParameterValue.
                If (._Id_TbPrs <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col365"
                    ' Worked case: DtEjra set and Id_TbPrs = 7 gives qry "Col332,Col365" and
                    ' qry_val "@DtEjra,@Id_TbPrs". The value list holds DtEjra and then 7, so
                    ' position two of each list refers to Id_TbPrs.
                    qry_val = qry_val & "@Id_TbPrs"
                    objcnx._lstParameterName.Add("@Id_TbPrs")
                    objcnx._lstParameterValue.Add(._Id_TbPrs)
                End If


                If (._DtSodor <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col333"
                    qry_val = qry_val & "@DtSodor"
                    objcnx._lstParameterName.Add("@DtSodor")
                    objcnx._lstParameterValue.Add(._DtSodor)
                End If

                If (._DtRegister <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col990"
                    qry_val = qry_val & "@DtRegister"
                    objcnx._lstParameterName.Add("@DtRegister")
                    objcnx._lstParameterValue.Add(._DtRegister)
                End If


                If (._Sharh <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col360"
                    qry_val = qry_val & "@Sharh"
                    objcnx._lstParameterName.Add("@Sharh")
                    objcnx._lstParameterValue.Add(._Sharh)
                End If


                ' Worked case for the comma rule here: with DtEjra empty, Id_TbPrs 0, DtSodor set,
                ' and DtRegister and Sharh empty, DtSodor becomes the first entry and sets _check.
                ' Goroh = 3 is then appended as ",Col334" and ",@Goroh".
                If (._Goroh <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col334"
                    qry_val = qry_val & "@Goroh"
                    objcnx._lstParameterName.Add("@Goroh")
                    objcnx._lstParameterValue.Add(._Goroh)
                End If

                If (._TypeEstekhdam <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col351"
                    qry_val = qry_val & "@TypeEstekhdam"
                    objcnx._lstParameterName.Add("@TypeEstekhdam")
                    objcnx._lstParameterValue.Add(._TypeEstekhdam)
                End If

                If (._Goroh_Past <> 0 Or ._Update_Goroh_Past = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col366"
                    qry_val = qry_val & "@Goroh_Past"
                    objcnx._lstParameterName.Add("@Goroh_Past")
                    objcnx._lstParameterValue.Add(._Goroh_Past)
                End If

                If (._Madrak <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col337"
                    qry_val = qry_val & "@Madrak"
                    objcnx._lstParameterName.Add("@Madrak")
                    objcnx._lstParameterValue.Add(._Madrak)
                End If


                If (._Maghta <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col339"
                    qry_val = qry_val & "@Maghta"
                    objcnx._lstParameterName.Add("@Maghta")
                    objcnx._lstParameterValue.Add(._Maghta)
                End If


                If (._Mah <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col343"
                    qry_val = qry_val & "@Mah"
                    objcnx._lstParameterName.Add("@Mah")
                    objcnx._lstParameterValue.Add(._Mah)
                End If

                If (._Post <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col336"
                    qry_val = qry_val & "@Post"
                    objcnx._lstParameterName.Add("@Post")
                    objcnx._lstParameterValue.Add(._Post)
                End If

                If (._RASTEH <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col340"
                    qry_val = qry_val & "@RASTEH"
                    objcnx._lstParameterName.Add("@RASTEH")
                    objcnx._lstParameterValue.Add(._RASTEH)
                End If

                If (._Reshte_Madrak <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col338"
                    qry_val = qry_val & "@Reshte_Madrak"
                    objcnx._lstParameterName.Add("@Reshte_Madrak")
                    objcnx._lstParameterValue.Add(._Reshte_Madrak)
                End If

                If (._Reshteh_Shoghli <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col341"
                    qry_val = qry_val & "@Reshteh_Shoghli"
                    objcnx._lstParameterName.Add("@Reshteh_Shoghli")
                    objcnx._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                If (._Rotbe <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col335"
                    ' As in the other branch, ._Rotbe is bound under the name @RotbeShoghli, and
                    ' the placeholder text must spell it the same way.
                    qry_val = qry_val & "@RotbeShoghli"
                    objcnx._lstParameterName.Add("@RotbeShoghli")
                    objcnx._lstParameterValue.Add(._Rotbe)
                End If

                If (._Roz <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col344"
                    qry_val = qry_val & "@Roz"
                    objcnx._lstParameterName.Add("@Roz")
                    objcnx._lstParameterValue.Add(._Roz)
                End If

                ' Worked case: Mah = 0, Roz = 4 and Sal = 2 appends Roz before Sal, so the lists
                ' gain "Col344,Col342" and "@Roz,@Sal". This follows block order, not the order in
                ' which the three are usually read.
                If (._Sal <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col342"
                    qry_val = qry_val & "@Sal"
                    objcnx._lstParameterName.Add("@Sal")
                    objcnx._lstParameterValue.Add(._Sal)
                End If

                If (._Serial <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col346"
                    qry_val = qry_val & "@Serial"
                    objcnx._lstParameterName.Add("@Serial")
                    objcnx._lstParameterValue.Add(._Serial)
                End If

                ' The same _None test as in the helper branch applies, so a State of _None leaves
                ' out both Col347 and the @State entry whichever mode was passed.
                If (._State <> _StateHokm._None) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col347"
                    qry_val = qry_val & "@State"
                    objcnx._lstParameterName.Add("@State")
                    objcnx._lstParameterValue.Add(._State)
                End If

                If (._SnHokm <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col349"
                    qry_val = qry_val & "@SnHokm"
                    objcnx._lstParameterName.Add("@SnHokm")
                    objcnx._lstParameterValue.Add(._SnHokm)
                End If


                If (._SnPost <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col350"
                    qry_val = qry_val & "@SnPost"
                    objcnx._lstParameterName.Add("@SnPost")
                    objcnx._lstParameterValue.Add(._SnPost)
                End If

                ' <> Nothing again means "not the type's default", so a default TypeHokm or Taahol
                ' is skipped in this branch too.
                If (._TypeHokm <> Nothing) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col345"
                    qry_val = qry_val & "@TypeHokm"
                    objcnx._lstParameterName.Add("@TypeHokm")
                    objcnx._lstParameterValue.Add(._TypeHokm)
                End If

                If (._Taahol <> Nothing) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col348"
                    qry_val = qry_val & "@Taahol"
                    objcnx._lstParameterName.Add("@Taahol")
                    objcnx._lstParameterValue.Add(._Taahol)
                End If

                If (._Id_Edit <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col363"
                    ' The placeholder @ID_Edit here and the list entry on the next line are two
                    ' separate literals. Editing one without the other would leave a placeholder
                    ' in the SQL text with no bound value of that name.
                    qry_val = qry_val & "@ID_Edit"
                    objcnx._lstParameterName.Add("@ID_Edit")
                    objcnx._lstParameterValue.Add(._Id_Edit)
                End If


                If (._Vahed <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col352"
                    qry_val = qry_val & "@Vahed"
                    objcnx._lstParameterName.Add("@Vahed")
                    objcnx._lstParameterValue.Add(._Vahed)
                End If


                If (._Mantagheh <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col353"
                    qry_val = qry_val & "@Mantagheh"
                    objcnx._lstParameterName.Add("@Mantagheh")
                    objcnx._lstParameterValue.Add(._Mantagheh)
                End If


                If (._Ostan <> String.Empty) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col354"
                    qry_val = qry_val & "@Ostan"
                    objcnx._lstParameterName.Add("@Ostan")
                    objcnx._lstParameterValue.Add(._Ostan)
                End If

                If (._TypeIsar <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col355"
                    qry_val = qry_val & "@TypeIsar"
                    objcnx._lstParameterName.Add("@TypeIsar")
                    objcnx._lstParameterValue.Add(._TypeIsar)
                End If

                If (._HozorJebhe <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col356"
                    qry_val = qry_val & "@HozorJebhe"
                    objcnx._lstParameterName.Add("@HozorJebhe")
                    objcnx._lstParameterValue.Add(._HozorJebhe)
                End If

                If (._JanbAZI <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col357"
                    qry_val = qry_val & "@JanbAZI"
                    objcnx._lstParameterName.Add("@JanbAZI")
                    objcnx._lstParameterValue.Add(._JanbAZI)
                End If

                If (._Azaadegi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col358"
                    qry_val = qry_val & "@Azaadegi"
                    objcnx._lstParameterName.Add("@Azaadegi")
                    objcnx._lstParameterValue.Add(._Azaadegi)
                End If

                If (._olad <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col359"
                    qry_val = qry_val & "@olad"
                    objcnx._lstParameterName.Add("@olad")
                    objcnx._lstParameterValue.Add(._olad)
                End If

                If (._Zarib_Sanavati <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col627"
                    qry_val = qry_val & "@Zarib_Sanavati"
                    objcnx._lstParameterName.Add("@Zarib_Sanavati")
                    objcnx._lstParameterValue.Add(._Zarib_Sanavati)
                End If

                If (._Zarib_Sanavati_Basij <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col989"
                    qry_val = qry_val & "@Zarib_Sanavati_Basij"
                    objcnx._lstParameterName.Add("@Zarib_Sanavati_Basij")
                    objcnx._lstParameterValue.Add(._Zarib_Sanavati_Basij)
                End If

                If (._GorohErfaghi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col362"
                    qry_val = qry_val & "@GorohErfaghi"
                    objcnx._lstParameterName.Add("@GorohErfaghi")
                    objcnx._lstParameterValue.Add(._GorohErfaghi)
                End If

                If (._GorohTashvighi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col361"
                    qry_val = qry_val & "@GorohTashvighi"
                    objcnx._lstParameterName.Add("@GorohTashvighi")
                    objcnx._lstParameterValue.Add(._GorohTashvighi)
                End If

                ' Paye, Goroh_Past and the *Past fields keep their _Update_ override in this
                ' branch as well, so a flagged zero is written here just as in the helper branch.
                If (._Paye <> 0 Or ._Update_Paye = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col827"
                    qry_val = qry_val & "@Paye"
                    objcnx._lstParameterName.Add("@Paye")
                    objcnx._lstParameterValue.Add(._Paye)
                End If


                If (._Id_TbUser <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col843"
                    qry_val = qry_val & "@ID_TbUser"
                    objcnx._lstParameterName.Add("@ID_TbUser")
                    objcnx._lstParameterValue.Add(._Id_TbUser)
                End If

                If (._ID_TbHBedehiKosor <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col845"
                    qry_val = qry_val & "@ID_TbHBedehiKosor"
                    objcnx._lstParameterName.Add("@ID_TbHBedehiKosor")
                    objcnx._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If


                If (._SalExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col978"
                    qry_val = qry_val & "@SalExp"
                    objcnx._lstParameterName.Add("@SalExp")
                    objcnx._lstParameterValue.Add(._SalExp)
                End If

                If (._MahExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col979"
                    qry_val = qry_val & "@MahExp"
                    objcnx._lstParameterName.Add("@MahExp")
                    objcnx._lstParameterValue.Add(._MahExp)
                End If

                If (._RozExp <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col980"
                    qry_val = qry_val & "@RozExp"
                    objcnx._lstParameterName.Add("@RozExp")
                    objcnx._lstParameterValue.Add(._RozExp)
                End If


                If (._RotbeHerfei <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col981"
                    qry_val = qry_val & "@RotbeHerfei"
                    objcnx._lstParameterName.Add("@RotbeHerfei")
                    objcnx._lstParameterValue.Add(._RotbeHerfei)
                End If


                If (._TabagheTashvighi <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col982"
                    qry_val = qry_val & "@TabagheTashvighi"
                    objcnx._lstParameterName.Add("@TabagheTashvighi")
                    objcnx._lstParameterValue.Add(._TabagheTashvighi)
                End If


                If (._Grade <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col983"
                    qry_val = qry_val & "@Grade"
                    objcnx._lstParameterName.Add("@Grade")
                    objcnx._lstParameterValue.Add(._Grade)
                End If

                If (._NesbatByIsargar <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col984"
                    qry_val = qry_val & "@NesbatByIsargar"
                    objcnx._lstParameterName.Add("@NesbatByIsargar")
                    objcnx._lstParameterValue.Add(._NesbatByIsargar)
                End If

                If (._StatusIsargari <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col985"
                    qry_val = qry_val & "@StatusIsargari"
                    objcnx._lstParameterName.Add("@StatusIsargari")
                    objcnx._lstParameterValue.Add(._StatusIsargari)
                End If

                If (._RotbePast <> 0 Or ._Update_RotbePast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col986"
                    qry_val = qry_val & "@RotbePast"
                    objcnx._lstParameterName.Add("@RotbePast")
                    objcnx._lstParameterValue.Add(._RotbePast)
                End If

                If (._RotbeHerfeiPast <> 0 Or ._Update_RotbeHerfeiPast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col987"
                    qry_val = qry_val & "@RotbeHerfeiPast"
                    objcnx._lstParameterName.Add("@RotbeHerfeiPast")
                    objcnx._lstParameterValue.Add(._RotbeHerfeiPast)
                End If

                If (._GradePast <> 0 Or ._Update_GradePast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col988"
                    qry_val = qry_val & "@GradePast"
                    objcnx._lstParameterName.Add("@GradePast")
                    objcnx._lstParameterValue.Add(._GradePast)
                End If

                If (._For_TypeBedehi <> 0 Or ._Update_For_TypeBedehi = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2286"
                    qry_val = qry_val & "@For_TypeBedehi"
                    objcnx._lstParameterName.Add("@For_TypeBedehi")
                    objcnx._lstParameterValue.Add(._For_TypeBedehi)
                End If


                ' Flagged zeros behave the same in Send mode as in any other mode that reaches
                ' this branch. The mode only decides whether the Id_TbHokms block after Rank can
                ' run.
                If (._RankPast <> 0 Or ._Update_RankPast = _Updated._Yes) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2146"
                    qry_val = qry_val & "@RankPast"
                    objcnx._lstParameterName.Add("@RankPast")
                    objcnx._lstParameterValue.Add(._RankPast)
                End If

                ' Up to and including Rank, this branch has the same 54 fields as the helper
                ' branch, in the same order. Id_TbHokms below is the only field it adds, so this
                ' branch can list at most 55 columns.
                If (._Rank <> 0) Then
                    If (_check = True) Then
                        qry = qry & ","
                        qry_val = qry_val & ","
                    Else
                        _check = True
                    End If
                    qry = qry & "Col2145"
                    qry_val = qry_val & "@Rank"
                    objcnx._lstParameterName.Add("@Rank")
                    objcnx._lstParameterValue.Add(._Rank)
                End If


                ' Only in Send mode is the row's own Id_TbHokms written, and only when it is
                ' non-zero. In every other mode, and in the helper branch, Col364 is not set by
                ' this statement.
                If (_Var_TypeDataBase = _TypeDataBase.Send) Then
                    ' Worked case in Send mode: Id_TbPrs = 5 and Id_TbHokms = 12, with nothing
                    ' else set, gives "Insert Into Tb34 ( Col365,Col364 ) Values (
                    ' @Id_TbPrs,@Id_TbHokms)". With Id_TbHokms = 0, the column is left out even in
                    ' Send mode.
                    If (._Id_TbHokms <> 0) Then
                        If (_check = True) Then
                            qry = qry & ","
                            qry_val = qry_val & ","
                        Else
                            _check = True
                        End If
                        ' This block comes after Rank, so Col364 is the last column and
                        ' @Id_TbHokms the last parameter whenever it is written.
                        qry = qry & "Col364"
                        qry_val = qry_val & "@Id_TbHokms"
                        objcnx._lstParameterName.Add("@Id_TbHokms")
                        objcnx._lstParameterValue.Add(._Id_TbHokms)
                    End If
                End If
            End If


        End With

        ' With no field set, nothing is appended and the SQL text stays as the bare opening
        ' "Insert Into Tb34 ( ". The closing " ) Values ( " part exists only when at least one
        ' column was listed.
        If _check = True Then
            ' _check is the only signal used here, and qry is never tested for emptiness. This
            ' works because every block that sets _check also appends a column. Worked case: qry
            ' "Col365" and qry_val "@Id_TbPrs" give "Insert Into Tb34 ( Col365 ) Values (
            ' @Id_TbPrs)".
            objcnx._StrSql = objcnx._StrSql & qry & " ) Values ( " & qry_val & ")"
        End If

        ' The statement is run with the same mode and path the caller gave, plus a fixed False,
        ' and the Long it returns is passed straight back to the caller.
        Return objcnx._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function

End Class
