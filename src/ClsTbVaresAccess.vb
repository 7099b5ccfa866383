''' <summary>
''' Data access for Tb27. Every method builds one SQL statement in a fresh ClsDataBase and hands it
''' over with parallel lists of parameter names and values. A name and its value are always added
''' together, so index i of one list belongs to index i of the other. Most methods have two forms:
''' one wraps columns in EncryptByPassPhrase or DecryptByPassPhrase with ClsDataBase._Keys, and the
''' other reads and writes the columns as they are.
''' </summary>
Public Class ClsTbVaresAccess
    ''' <summary>
    ''' Returns the Tb27 rows that match every filled-in field of _info, joined with "and". A
    ''' numeric field of 0 or a string field equal to String.Empty is not a filter, so this method
    ''' cannot search for a stored 0 or empty value. With nothing filled in, no _lst and no
    ''' selection, there is no Where and every row is returned. _Var_TypeDataBase and _StrPath go
    ''' unchanged to _ReadData.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbVares.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbVares
        ' Each call makes its own ClsDataBase, so no SQL text or parameter from an earlier search
        ' can leak into this one. Everything the method builds goes into this single object: the
        ' select list, the From, the Where and the two parameter lists. It is handed to _ReadData
        ' only at the very end, after the optional _For_Calrorio wrapping has rewritten _StrSql.
        Dim _Cls_DB As New ClsDataBase
        ' The Where body is kept apart from _StrSql until every condition is known. It can then be
        ' appended after "From Tb27" only when something was added. In the _For_Calrorio case it
        ' is placed inside the derived table rather than on the outer statement.
        Dim Str_Condition As String = String.Empty
        ' Boo_Condition records whether Str_Condition already holds a condition. Every block after
        ' the first reads it to decide whether " and " must come before its own fragment. At the
        ' end it also decides whether " Where " is written at all, which keeps a bare "Where" with
        ' nothing after it out of the statement.
        Dim Boo_Condition As Boolean = False

        '-----(Begin Code For Search If (Local Or Send))
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' In this branch each condition compares the decrypted text of a column with its
            ' parameter, and every parameter value is passed as a string through CStr.
            _Cls_DB._StrSql = " Select " & ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
            ' The From is added straight after the select list. The Where is attached only after
            ' the shared Col229 block further down, because that block can still add a condition
            ' after this branch ends.
            _Cls_DB._StrSql &= " From Tb27"
            With _info
                ' Bandg is tested first, which is why its block sets Boo_Condition without the "
                ' and " check. A block moved in front of it would need that check, and this block
                ' would need it too.
                If ._Bandg <> 0 Then
                    Boo_Condition = True
                    ' The second argument passed here is always the @ name added on the next line,
                    ' without its @. The same pairing holds in every block, so the fragment and
                    ' the parameter it refers to stay in step.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col221", "Bandg_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    ' Numbers are passed through CStr, so _Bandg = 3 is sent as "3". In this
                    ' branch it is compared with the decrypted column text, so the stored text
                    ' must have the same form to match.
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                ' String fields use String.Empty, not 0, as their "not set" value, and their text
                ' goes into the value list as it is, with no CStr.
                If ._Code <> String.Empty Then
                    ' For example, _Bandg = 3 and _Code = "A1" give the Bandg fragment, then " and
                    ' ", then the Code fragment. The name list is then @Bandg_TbVares,
                    ' @Code_TbVares and the value list is "3", "A1".
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col214", "Code_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col225", "CShobe_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                ' Like Bandg, Danesh is numeric, so 0 means "no filter", and a nonzero value is
                ' turned into text by CStr before it is added.
                If ._Danesh <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col220", "Danesh_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col826", "Malol_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                ' DtBorn is matched by equality of the whole string, not by range, so the caller's
                ' text must equal the stored text.
                If ._DtBorn <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col217", "DtBorn_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col212", "Family_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' The field is _Jensiat but its parameter is @Jens_TbVares. _Insert and
                    ' _Update use the same parameter name for it, so all three methods agree on
                    ' it.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col219", "Jens_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col216", "Msodor_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                If ._MSodor_Calrorio <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' This filter on Col2158 applies to the Tb27 rows themselves. With
                    ' _For_Calrorio it therefore narrows the inner query before any Tb86 join
                    ' takes place.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2158", "Msodor_Calrorio_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col211", "Name_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col222", "Nbank_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                If ._Nesbat <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col218", "Nesbat_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._NFather <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col213", "NFather_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Sahm <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col227", "Sahm_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col226", "Shahrestan_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col223", "ShHesab_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col224", "Shobe_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col215", "ShSh_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If

                ' Id_TbPrs filters on Col228, the same column that _Delete_Prs and
                ' _Insert_All_Version key on.
                If ._Id_TbPrs <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' Col228 is compared in its decrypted form here, as with the other fields of
                    ' this branch. _Delete_Prs compares the same column as stored.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col228", "ID_TbPrs_TbVares", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                'Start_To_Add_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' Col850 is filtered only when _ID_TbVares_Transfer is nonzero, so a stored 0
                    ' in it cannot be searched for.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col850", "ID_TbVares_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If
                ' ID_TbH580 filters on Col818, the same column the selection and _lst conditions
                ' below test.
                If ._ID_TbH580 <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' This condition and the selection and _lst conditions below can all be active
                    ' at once. Each one adds its own test on Col818, joined by " and ".
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col818", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True
                    ' Col838 takes its value from _ID_TbUser. Like the other ID fields, it is only
                    ' a filter when nonzero.
                    Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col838", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition)
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
                ' LastHokm keeps only rows with Col818 set, and NotHokm only rows without it. Any
                ' other selection, including _For_Calrorio, adds no condition here. In this branch the
                ' decrypted value is tested, and DecryptByPassPhrase of a NULL column is NULL.
                Select Case ._Selection
                    Case ClsHokm.Selection.LastHokm
                        If Boo_Condition = True Then Str_Condition &= " and "
                        Boo_Condition = True
                        ' The selection tests add no parameter, so the name and value lists stay
                        ' the same length and stay paired no matter which selection is chosen.
                        Str_Condition &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)) IS Not NULL "
                    Case ClsHokm.Selection.NotHokm
                        If Boo_Condition = True Then Str_Condition &= " and "
                        Boo_Condition = True
                        Str_Condition &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)) IS  NULL "
                End Select

                ' Nothing and an empty list both add no condition. Example: _lst = {12, 15, 40}
                ' appends "in ( 12,15,40)". The list also filters on Col818, so using it together
                ' with ID_TbH580 or a selection narrows the same column.
                If Not IsNothing(_lst) Then
                    ' The Count check matters as well as the Nothing check. An existing but empty
                    ' list would otherwise reach _lst.Item(0) and fail on the missing first item.
                    If _lst.Count <> 0 Then
                        If Boo_Condition = True Then Str_Condition &= " And "
                        Boo_Condition = True
                        ' The list values go straight into the statement text, not into the
                        ' parameter lists. The lists therefore still hold only the field filters,
                        ' and the list itself is not affected by the name and value pairing.
                        Str_Condition &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)) in ( " & _lst.Item(0)
                        ' The loop starts at 1 because item 0 was written before the loop without
                        ' a leading comma.
                        For i As Integer = 1 To _lst.Count - 1
                            Str_Condition &= "," & _lst.Item(i)
                        Next
                        ' The closing parenthesis is added once, after the loop. A one-item list
                        ' {12} therefore gives "in ( 12)".
                        Str_Condition &= ")"
                    End If
                End If
            End With
            '-----------in end code
        Else
            ' Plain form: columns are compared directly with their parameters. Conditions are
            ' built in the same order as in the encrypted branch, so the same input gives the same
            ' parameter list.
            _Cls_DB._StrSql = " Select " & ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)

            ' As in the encrypted branch, the From comes straight after the select list and the
            ' Where is attached only after the shared Col229 block.
            _Cls_DB._StrSql &= " From Tb27"
            With _info
                ' The same first-position rule applies: this block needs no joiner check only
                ' while it stays first.
                If ._Bandg <> 0 Then
                    ' In this form each condition is a literal "column=@parameter" text, so the
                    ' column name and the parameter name appear together in the string.
                    Boo_Condition = True : Str_Condition &= "Col221=@Bandg_TbVares"
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                If ._Code <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    ' Example: _Code = "A1" and _ID_TbVares = 8, with nothing else set, give "
                    ' Select <caption list> From Tb27 Where Col214=@Code_TbVares and
                    ' Col229=@ID_TbVares". The values are "A1" and "8".
                    Boo_Condition = True : Str_Condition &= "Col214=@Code_TbVares"
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col225=@CShobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                If ._Danesh <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col220=@Danesh_TbVares"
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col826=@Malol_TbVares"
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                If ._DtBorn <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col217=@DtBorn_TbVares"
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col212=@Family_TbVares"
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col219=@Jens_TbVares"
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col216=@Msodor_TbVares"
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                If ._MSodor_Calrorio <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col2158=@Msodor_Calrorio_TbVares"
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col211=@Name_TbVares"
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col222=@Nbank_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                If ._Nesbat <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col218=@Nesbat_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._NFather <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col213=@NFather_TbVares"
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Sahm <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col227=@Sahm_TbVares"
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col226=@Shahrestan_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col223=@ShHesab_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col224=@Shobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col215=@ShSh_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If

                If ._Id_TbPrs <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col228=@ID_TbPrs_TbVares"
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                'Start_To_Add_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col850=@ID_TbVares_Transfer"
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If
                If ._ID_TbH580 <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    ' Col818 is compared as stored in this form, the same column that
                    ' _Delete_TbH580 and _Insert_All match on in their plain forms.
                    Boo_Condition = True : Str_Condition &= "Col818=@ID_TbH580"
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Condition = True Then Str_Condition &= " and "
                    Boo_Condition = True : Str_Condition &= "Col838=@ID_TbUser"
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
                ' Same selection rule as the encrypted branch, tested on Col818 directly.
                Select Case ._Selection
                    Case ClsHokm.Selection.LastHokm
                        If Boo_Condition = True Then Str_Condition &= " and "
                        ' These tests add no parameter in this form either, so the parameter lists
                        ' are unchanged by the selection.
                        Boo_Condition = True : Str_Condition &= "Col818 IS Not NULL "
                    Case ClsHokm.Selection.NotHokm
                        If Boo_Condition = True Then Str_Condition &= " and "
                        Boo_Condition = True : Str_Condition &= "Col818 IS  NULL "
                End Select

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        ' The list condition uses " And " with a capital A. SQL keywords ignore
                        ' case, so it joins the same way as " and " does elsewhere.
                        If Boo_Condition = True Then Str_Condition &= " And "
                        ' Same list rule as above: {12, 15, 40} gives "Tb27.Col818 in (
                        ' 12,15,40)".
                        Boo_Condition = True : Str_Condition &= "Tb27.Col818 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            Str_Condition &= "," & _lst.Item(i)
                        Next
                        Str_Condition &= ")"
                    End If
                End If
            End With
        End If
        '-----------in end code

        With _info
            ' Col229 is matched as stored in both forms, so this block sits after the branch and
            ' is shared by both. It is added last, so it always follows every other condition.
            If ._ID_TbVares <> 0 Then
                ' This block comes after both branches, the selection tests and the list. When
                ' _ID_TbVares is set, @ID_TbVares is therefore always the last parameter in the
                ' lists.
                If Boo_Condition = True Then Str_Condition &= " and "
                Boo_Condition = True : Str_Condition &= "Col229=@ID_TbVares"
                _Cls_DB._lstParameterName.Add("@ID_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares))
            End If
        End With
        'this part used for Compelet Table For Calrorio
        If _info._Selection = ClsHokm.Selection._For_Calrorio Then
            ' For _For_Calrorio the Where is attached to the inner query before it is wrapped, so
            ' the filters act on Tb27 rows before the join. The outer statement gets no Where of
            ' its own, which means the join can only add columns, never remove rows.
            If Boo_Condition = True Then _Cls_DB._StrSql &= " Where " & Str_Condition
            ' Aliasing the derived table as Tb27 lets the join below refer to
            ' Tb27.Msodor_Calrorio_TbVares. The inner select list must therefore expose a column under
            ' that exact name, in both the decrypting form and the caption form.
            Dim Str_tbe As String = "(" & _Cls_DB._StrSql & ") as Tb27"

            ' The outer list is the _Select_Header form, read from the derived table, followed by
            ' two Tb86 columns.
            _Cls_DB._StrSql = "Select " & ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
            ' The outer statement repeats the form test from the top of the method, so the two
            ' Tb86 columns are read in the same form, decrypted or plain, as the inner select
            ' list.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' Tb86 columns are decrypted here too, so Col2006 and Col2007 come back as text
                ' under the same aliases as in the plain branch.
                _Cls_DB._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2006)) as Code_TbXCity"
                _Cls_DB._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2007)) as TeXt_TbXCity"
                ' The derived table still contains every @ name used in its Where. Those
                ' parameters stay in the same lists, so the wrapped statement runs with exactly
                ' the values gathered above.
                _Cls_DB._StrSql &= " From " & Str_tbe
                ' The left outer join keeps every row of the filtered set. Where Tb86 has no row
                ' whose Col2005 equals the value, Code_TbXCity and TeXt_TbXCity come back NULL.
                _Cls_DB._StrSql &= " left outer join Tb86 on "
                ' Tb86.Col2005 is compared as stored with the inner column. In the decrypting form
                ' that inner column is what the decrypting select list produced under the name
                ' Msodor_Calrorio_TbVares.
                _Cls_DB._StrSql &= "Tb86.Col2005="
                _Cls_DB._StrSql &= "Tb27.Msodor_Calrorio_TbVares"
            Else '------this part used for Compeleted Table and Caption Column
                ' In the plain form the two Tb86 columns are read as stored, under the same
                ' aliases Code_TbXCity and TeXt_TbXCity that the decrypting form gives them.
                _Cls_DB._StrSql &= ",Col2006 as Code_TbXCity"
                _Cls_DB._StrSql &= ",Col2007 as TeXt_TbXCity"
                _Cls_DB._StrSql &= " From " & Str_tbe
                _Cls_DB._StrSql &= " left outer join Tb86 on "
                _Cls_DB._StrSql &= "Tb86.Col2005="
                _Cls_DB._StrSql &= "Tb27.Msodor_Calrorio_TbVares"
            End If
        Else
            ' When no condition was added, the statement stays " Select ... From Tb27" and returns
            ' the whole table. A caller that fills in nothing gets every row.
            If Boo_Condition = True Then _Cls_DB._StrSql &= " Where " & Str_Condition
        End If
        ' _ReadData fills a new ClsTbVares from the result, using the same target and path.
        Return _Cls_DB._ReadData(New ClsTbVares, _Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Inserts one Tb27 row holding only the filled-in fields of _info, and returns what
    ''' _InsertData returns. A 0 or empty field is left out of the column list, so the table
    ''' supplies that column; MSodor_Calrorio is the exception.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbVares.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' A fresh ClsDataBase per insert means the column list, value list and parameters belong
        ' to this one row only.
        Dim _Cls_DB As New ClsDataBase
        ' The column and value lists are appended to this opening only after every field has been
        ' checked, because until then it is not known which columns will appear.
        _Cls_DB._StrSql = "Insert Into Tb27 ( "
        ' Str_Field_Name collects the column names and Str_Field_Value collects the matching value
        ' expressions. They are always extended together, so the nth column lines up with the nth
        ' value.
        Dim Str_Field_Name As String = String.Empty
        Dim Str_Field_Value As String = String.Empty
        ' Boo_Field records whether a column has already been written, which decides whether the
        ' next block must add a comma first. At the end it also decides whether the column and
        ' value lists are attached at all.
        Dim Boo_Field As Boolean = False

        '-----(Begin Code For Insert If (Local Or Send))
        If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            With _info
                ' Bandg is first, so it assigns Str_Field_Name with = instead of &=. Both lists
                ' are built in step, with a comma added to each at the same moment, so column i
                ' always lines up with value i.
                If ._Bandg <> 0 Then
                    Boo_Field = True
                    Str_Field_Name = "Col221"
                    ' The parameter name is passed as both arguments here, because the column name
                    ' is already in Str_Field_Name. _Search and _Update pass the column name
                    ' first.
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Bandg_TbVares", "Bandg_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    ' Numeric fields are turned into text with CStr before they are encrypted.
                    ' _Bandg = 3 is therefore stored as the encryption of "3", the same text that
                    ' _Search later compares against.
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                If ._Code <> String.Empty Then
                    ' Both commas are added on the same line, so neither list can run ahead of the
                    ' other. In the plain form, for example, _Bandg = 3 and _Code = "A1" give
                    ' "Insert Into Tb27 ( Col221,Col214 ) Values ( @Bandg_TbVares,@Code_TbVares)".
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col214"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbVares", "Code_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col225"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("CShobe_TbVares", "CShobe_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                If ._Danesh <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col220"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Danesh_TbVares", "Danesh_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col826"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Malol_TbVares", "Malol_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                If ._DtBorn <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col217"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("DtBorn_TbVares", "DtBorn_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col212"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Family_TbVares", "Family_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col219"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Jens_TbVares", "Jens_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col216"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Msodor_TbVares", "Msodor_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                ' Written when nonzero or when _Update_MSodor_Calrorio is _Yes, so a caller can store
                ' an explicit 0. Every other field with a 0 or empty value is left out.
                If ._MSodor_Calrorio <> 0 Or ._Update_MSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col2158"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Msodor_Calrorio_TbVares", "Msodor_Calrorio_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    ' When only the flag is set, _MSodor_Calrorio is 0, so CStr gives "0" and that
                    ' text is what gets stored.
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col211"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Name_TbVares", "Name_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col222"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Nbank_TbVares", "Nbank_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                If ._Nesbat <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col218"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Nesbat_TbVares", "Nesbat_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._NFather <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col213"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("NFather_TbVares", "NFather_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Sahm <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col227"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Sahm_TbVares", "Sahm_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col226"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Shahrestan_TbVares", "Shahrestan_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col223"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ShHesab_TbVares", "ShHesab_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col224"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Shobe_TbVares", "Shobe_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col215"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ShSh_TbVares", "ShSh_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If

                ' The four ID fields below have no _Update_ flag, so a value of 0 always means the
                ' column is left out.
                If ._Id_TbPrs <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    ' Col228 is the column that _Delete_Prs deletes by and that
                    ' _Insert_All_Version copies by, so an insert without _Id_TbPrs leaves the row
                    ' out of both.
                    Str_Field_Name &= "Col228"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs_TbVares", "ID_TbPrs_TbVares", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                'Start_To_Add_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col850"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbVares_Transfer", "ID_TbVares_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If
                If ._ID_TbH580 <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    ' Col818 is written only when _ID_TbH580 is nonzero. Rows inserted without it
                    ' have nothing stored in Col818, and that is what the NotHokm selection and
                    ' the "Col818 is null" copy filter look for.
                    Str_Field_Name &= "Col818"
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col838"
                    ' Col838 comes from _ID_TbUser. Like the other ID columns, it is left out
                    ' entirely when the field is 0.
                    Str_Field_Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
            End With
            '-----------in end code
        Else
            ' Plain form: values go in as parameters with no encryption, in the same column order
            ' as the encrypted branch.
            With _info
                ' The plain form follows the same first-block rule: Bandg assigns the column name
                ' with = and sets Boo_Field without a comma check.
                If ._Bandg <> 0 Then
                    Boo_Field = True
                    Str_Field_Name = "Col221"
                    ' Both strings are empty when this first block runs, so "&=" on the value side
                    ' and "=" on the name side give the same start.
                    Str_Field_Value &= "@Bandg_TbVares"
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                If ._Code <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col214"
                    Str_Field_Value &= "@Code_TbVares"
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col225"
                    Str_Field_Value &= "@CShobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                If ._Danesh <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col220"
                    Str_Field_Value &= "@Danesh_TbVares"
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col826"
                    Str_Field_Value &= "@Malol_TbVares"
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                If ._DtBorn <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col217"
                    Str_Field_Value &= "@DtBorn_TbVares"
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col212"
                    Str_Field_Value &= "@Family_TbVares"
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col219"
                    Str_Field_Value &= "@Jens_TbVares"
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col216"
                    Str_Field_Value &= "@Msodor_TbVares"
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                ' Same rule as the encrypted branch: an explicit 0 is stored when
                ' _Update_MSodor_Calrorio is _Yes.
                If ._MSodor_Calrorio <> 0 Or ._Update_MSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col2158"
                    Str_Field_Value &= "@Msodor_Calrorio_TbVares"
                    ' As in the encrypted branch, a flag-only write stores CStr(0), which is "0".
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col211"
                    Str_Field_Value &= "@Name_TbVares"
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col222"
                    Str_Field_Value &= "@Nbank_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                If ._Nesbat <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col218"
                    Str_Field_Value &= "@Nesbat_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._NFather <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col213"
                    Str_Field_Value &= "@NFather_TbVares"
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Sahm <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col227"
                    Str_Field_Value &= "@Sahm_TbVares"
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col226"
                    Str_Field_Value &= "@Shahrestan_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col223"
                    Str_Field_Value &= "@ShHesab_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col224"
                    Str_Field_Value &= "@Shobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col215"
                    Str_Field_Value &= "@ShSh_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If

                If ._Id_TbPrs <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col228"
                    Str_Field_Value &= "@ID_TbPrs_TbVares"
                    ' In the plain form Col228 is written as stored, and _Delete_Prs compares it
                    ' in that same form.
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                'Start_To_Add_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col850"
                    Str_Field_Value &= "@ID_TbVares_Transfer"
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If
                If ._ID_TbH580 <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col818"
                    Str_Field_Value &= "@ID_TbH580"
                    ' Col818 gets its plain value here, and the plain forms of _Delete_TbH580 and
                    ' _Delete_Version compare it as stored.
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                    Boo_Field = True
                    Str_Field_Name &= "Col838"
                    Str_Field_Value &= "@ID_TbUser"
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
                'For Send Data
                If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                    ' The Send target always reaches this branch, because the encrypted branch
                    ' requires the None target. A Send insert with a nonzero _ID_TbVares therefore
                    ' writes Col229 itself. Every other insert leaves Col229 to the table.
                    If ._ID_TbVares <> 0 Then
                        If Boo_Field = True Then : Str_Field_Name &= "," : Str_Field_Value &= "," : End If
                        Boo_Field = True
                        ' Col229 is added last, after every other column, so its parameter is also
                        ' the last one in the lists.
                        Str_Field_Name &= "Col229"
                        Str_Field_Value &= "@ID_TbVares"
                        _Cls_DB._lstParameterName.Add("@ID_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares))
                    End If
                End If
            End With
        End If
        '---------in end

        'For Insert If Fiealds was inserted
        If Boo_Field = True Then _Cls_DB._StrSql &= Str_Field_Name & " ) Values ( " & Str_Field_Value & ")"

        ' The target and path go unchanged to _InsertData.
        Return _Cls_DB._InsertData(_Var_TypeDatabase, _StrPath)
    End Function

    ''' <summary>
    ''' Updates the Tb27 row whose Col229 equals _info._ID_TbVares. There is no target parameter
    ''' here: the form depends only on the current database, and the statement runs against None.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbVares.InfoTable) As Boolean
        ' Each update builds its own ClsDataBase, so the SET list and parameters describe this one
        ' call only.
        Dim _Cls_DB As New ClsDataBase
        ' The SET items are appended straight onto _StrSql, with no separate list. The Where is
        ' added after them only when at least one item was written.
        _Cls_DB._StrSql = "Update Tb27 Set "
        ' Boo_Field decides whether a comma goes before the next SET item, and whether the
        ' statement is finished and run at all.
        Dim Boo_Field As Boolean = False
        With _info

            '-----(Begin Code For Update If (Local Or Send))
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' A field is written when it is filled in or when its _Update_ flag is _Yes. The
                ' flag is the only way to clear a value to 0 or empty, because a 0 or empty value
                ' on its own is skipped. Example: _Sahm = 0 with _Update_Sahm = _Yes sets Col227
                ' to 0, while _Sahm = 0 with the flag unset leaves Col227 as it was.
                If ._Bandg <> 0 Or ._Update_Bandg = ClsGlobal._Updated._Yes Then
                    Boo_Field = True
                    ' Here the helper receives the column name and the parameter name separately.
                    ' In _Insert it receives the parameter name twice, because there the column
                    ' name goes into a separate list.
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col221", "Bandg_TbVares", ClsGlobal._TypeItem._Update_Value)
                    ' A flag-only update of Bandg writes CStr(0), which is "0", in encrypted form.
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                If ._Code <> String.Empty Or ._Update_Code = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col214", "Code_TbVares", ClsGlobal._TypeItem._Update_Value)
                    ' With _Update_Code set and _Code empty, the empty string itself is encrypted
                    ' and written, which is how this branch clears the column.
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Or ._Update_CShobe = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col225", "CShobe_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                If ._Danesh <> 0 Or ._Update_Danesh = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col220", "Danesh_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Or ._Update_Malol_TbVares = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col826", "Malol_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                If ._DtBorn <> String.Empty Or ._Update_DtBorn = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col217", "DtBorn_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Or ._Update_Family = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col212", "Family_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Or ._Update_Jensiat = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col219", "Jens_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Or ._Update_MSodor = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col216", "Msodor_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                If ._MSodor_Calrorio <> 0 Or ._Update_MSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2158", "Msodor_Calrorio_TbVares", ClsGlobal._TypeItem._Update_Value)
                    ' Col2158 follows the same flag rule here as in _Insert, so an explicit 0 can
                    ' be written in both methods.
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Or ._Update_Name = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col211", "Name_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Or ._Update_Nbank = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col222", "Nbank_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                ' NFather comes before Nesbat here, the reverse of _Search and _Insert. A SET list
                ' does not depend on order, and each name is added next to its own value, so the
                ' pair stays matched.
                If ._NFather <> String.Empty Or ._Update_NFather = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col213", "NFather_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Nesbat <> 0 Or ._Update_Nesbat = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col218", "Nesbat_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._Sahm <> 0 Or ._Update_Sahm = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col227", "Sahm_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Or ._Update_Shahrestan = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col226", "Shahrestan_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Or ._Update_ShHesab = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col223", "ShHesab_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Or ._Update_Shobe = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col224", "Shobe_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Or ._Update_ShSh = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col215", "ShSh_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If
                'Start_To_Update_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col850", "ID_TbVares_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If

                If ._Id_TbPrs <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col228", "ID_TbPrs_TbVares", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                If ._ID_TbH580 <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col818", "ID_TbH580", ClsGlobal._TypeItem._Update_Value)
                    ' Changing Col818 here moves the row to another value of it. The _Search
                    ' selections, _Delete_TbH580 and _Delete_Version then treat the row by its new
                    ' value.
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col838", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
            Else
                ' Plain form of the same rules, with each column set directly from its parameter.
                If ._Bandg <> 0 Or ._Update_Bandg = ClsGlobal._Updated._Yes Then
                    ' The plain form keeps the same flag rules and the same column order as the
                    ' encrypted branch. Only the SET text differs: it is written as
                    ' "column=@parameter".
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col221=@Bandg_TbVares"
                    _Cls_DB._lstParameterName.Add("@Bandg_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Bandg))
                End If
                If ._Code <> String.Empty Or ._Update_Code = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    ' Example: _Code = "A1", _Sahm = 0 with _Update_Sahm = _Yes, and _ID_TbVares =
                    ' 8 give "Update Tb27 Set Col214=@Code_TbVares,Col227=@Sahm_TbVares Where
                    ' Col229=@ID_TbVares". The values are "A1", "0" and "8".
                    _Cls_DB._StrSql &= "Col214=@Code_TbVares"
                    _Cls_DB._lstParameterName.Add("@Code_TbVares") : _Cls_DB._lstParameterValue.Add(._Code)
                End If
                If ._CShobe <> String.Empty Or ._Update_CShobe = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col225=@CShobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@CShobe_TbVares") : _Cls_DB._lstParameterValue.Add(._CShobe)
                End If
                If ._Danesh <> 0 Or ._Update_Danesh = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col220=@Danesh_TbVares"
                    _Cls_DB._lstParameterName.Add("@Danesh_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Danesh))
                End If
                If ._Malol_TbVares <> 0 Or ._Update_Malol_TbVares = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col826=@Malol_TbVares"
                    _Cls_DB._lstParameterName.Add("@Malol_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Malol_TbVares))
                End If
                If ._DtBorn <> String.Empty Or ._Update_DtBorn = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col217=@DtBorn_TbVares"
                    _Cls_DB._lstParameterName.Add("@DtBorn_TbVares") : _Cls_DB._lstParameterValue.Add(._DtBorn)
                End If
                If ._Family <> String.Empty Or ._Update_Family = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col212=@Family_TbVares"
                    _Cls_DB._lstParameterName.Add("@Family_TbVares") : _Cls_DB._lstParameterValue.Add(._Family)
                End If
                If ._Jensiat <> 0 Or ._Update_Jensiat = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col219=@Jens_TbVares"
                    _Cls_DB._lstParameterName.Add("@Jens_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Jensiat))
                End If
                If ._MSodor <> String.Empty Or ._Update_MSodor = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col216=@Msodor_TbVares"
                    _Cls_DB._lstParameterName.Add("@Msodor_TbVares") : _Cls_DB._lstParameterValue.Add(._MSodor)
                End If
                If ._MSodor_Calrorio <> 0 Or ._Update_MSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col2158=@Msodor_Calrorio_TbVares"
                    _Cls_DB._lstParameterName.Add("@Msodor_Calrorio_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._MSodor_Calrorio))
                End If
                If ._Name <> String.Empty Or ._Update_Name = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col211=@Name_TbVares"
                    _Cls_DB._lstParameterName.Add("@Name_TbVares") : _Cls_DB._lstParameterValue.Add(._Name)
                End If
                If ._Nbank <> String.Empty Or ._Update_Nbank = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col222=@Nbank_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nbank_TbVares") : _Cls_DB._lstParameterValue.Add(._Nbank)
                End If
                If ._NFather <> String.Empty Or ._Update_NFather = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col213=@NFather_TbVares"
                    _Cls_DB._lstParameterName.Add("@NFather_TbVares") : _Cls_DB._lstParameterValue.Add(._NFather)
                End If
                If ._Nesbat <> 0 Or ._Update_Nesbat = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col218=@Nesbat_TbVares"
                    _Cls_DB._lstParameterName.Add("@Nesbat_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Nesbat))
                End If
                If ._Sahm <> 0 Or ._Update_Sahm = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col227=@Sahm_TbVares"
                    _Cls_DB._lstParameterName.Add("@Sahm_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Sahm))
                End If
                If ._Shahrestan <> String.Empty Or ._Update_Shahrestan = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col226=@Shahrestan_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shahrestan_TbVares") : _Cls_DB._lstParameterValue.Add(._Shahrestan)
                End If
                If ._ShHesab <> String.Empty Or ._Update_ShHesab = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col223=@ShHesab_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShHesab_TbVares") : _Cls_DB._lstParameterValue.Add(._ShHesab)
                End If
                If ._Shobe <> String.Empty Or ._Update_Shobe = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col224=@Shobe_TbVares"
                    _Cls_DB._lstParameterName.Add("@Shobe_TbVares") : _Cls_DB._lstParameterValue.Add(._Shobe)
                End If
                If ._ShSh <> String.Empty Or ._Update_ShSh = ClsGlobal._Updated._Yes Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col215=@ShSh_TbVares"
                    _Cls_DB._lstParameterName.Add("@ShSh_TbVares") : _Cls_DB._lstParameterValue.Add(._ShSh)
                End If
                'Start_To_Update_Contition_Insert In Tb69
                If ._ID_TbVares_Transfer <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col850=@ID_TbVares_Transfer"
                    ' As in the encrypted branch, the ID columns below are written only when their
                    ' field is nonzero, and no flag can clear them.
                    _Cls_DB._lstParameterName.Add("@ID_TbVares_Transfer") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbVares_Transfer))
                End If

                If ._Id_TbPrs <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col228=@ID_TbPrs_TbVares"
                    _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                If ._ID_TbH580 <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col818=@ID_TbH580"
                    _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbH580))
                End If
                '---------User--------
                If ._ID_TbUser <> 0 Then
                    If Boo_Field = True Then _Cls_DB._StrSql &= ","
                    Boo_Field = True
                    _Cls_DB._StrSql &= "Col838=@ID_TbUser"
                    _Cls_DB._lstParameterName.Add("@ID_TbUser") : _Cls_DB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If
            End If
        End With
        ' With no field to write, no statement is built or run, and the function falls through and
        ' returns False, the Boolean default.
        If Boo_Field = True Then
            ' Col229 is compared as stored in both forms. Its parameter is added last, after every
            ' SET parameter.
            _Cls_DB._StrSql &= " Where Col229=@ID_TbVares"
            ' _ID_TbVares is not checked for 0. If it is 0, the Where compares Col229 with "0".
            _Cls_DB._lstParameterName.Add("@ID_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(_info._ID_TbVares))
            ' The Boolean from _ExecuteData is returned as it is, so success or failure of the
            ' statement is decided there.
            Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "")
        End If
    End Function

    ''' <summary>
    ''' Deletes the single row whose Col229 equals _Nserial, on the current database, comparing the
    ''' column as stored.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql = "Delete From Tb27 Where "
        ' Col229 is compared as stored, with no decrypt wrapper, in every form of this class. The
        ' same Where therefore works whichever database is current.
        _Cls_DB._StrSql &= "Col229=@ID_TbVares"
        ' _Nserial goes in as text through CStr, the same way every other numeric parameter in
        ' this class does.
        _Cls_DB._lstParameterName.Add("@ID_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(_Nserial))
        ' The None target with an empty path sends the delete to the current database. No other
        ' database can be chosen here.
        Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "")
    End Function
    ''' <summary>
    ''' Runs on the Transfer database at _strPath and removes Tb27 rows whose Col228 matches no
    ''' Tb22.Col170, comparing the columns as stored. If Tb22.Col170 holds a NULL, "not in" is never
    ''' true and nothing is deleted.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql &= " Delete From Tb27"
        ' Col228 is compared as stored. The subquery reads Tb22 from the same Transfer database
        ' that the delete runs on.
        _Cls_DB._StrSql &= " Where Col228"
        _Cls_DB._StrSql &= " not in ( Select Col170 From "
        _Cls_DB._StrSql &= "Tb22)"
        ' Only this method passes the Transfer target. The path is handed on to _ExecuteData as it
        ' is.
        Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath)
    End Function
    ''' <summary>
    ''' Deletes every row whose Col228 equals nserial, comparing the column as stored.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql &= " Delete From Tb27"
        ' Unlike _Search, Col228 is not decrypted here. The match is made against the column
        ' exactly as it is stored.
        _Cls_DB._StrSql &= " Where Col228=@ID_TbPrs_TbVares"
        _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(nserial))
        ' The delete always runs on the current database, through the None target with an empty
        ' path.
        Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "")
    End Function
    ''' <summary>
    ''' Deletes all rows tied to one Col818 value. In the encrypted form Col818 is decrypted and
    ''' compared as text with nserial, which is passed through CStr.
    ''' </summary>
    Public Function _Delete_TbH580(ByVal nserial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql &= " Delete From Tb27"
        ' Same form rule as in _Search.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Example: nserial = 57 is sent as "57" and compared with the decrypted text of
            ' Col818, so a row matches only when its stored text decrypts to exactly "57".
            _Cls_DB._StrSql &= " Where  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818))=@ID_TbH580"
        Else
            ' In the plain form Col818 is compared directly with the parameter.
            _Cls_DB._StrSql &= " Where Col818=@ID_TbH580"
        End If
        ' One parameter, added after the branch, serves both forms because both Where texts name
        ' @ID_TbH580.
        _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(nserial))
        ' Unlike _Delete and _Delete_Prs, this method passes its own target and path on to
        ' _ExecuteData, so it can run against a database other than the current one.
        Return _Cls_DB._ExecuteData(_Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Removes rows whose Col818 is set but no longer appears in Tb69.Col744. Rows with a NULL
    ''' Col818 are always kept because of the IS NOT NULL test.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql &= " Delete From Tb27"

        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' In the encrypted form the decrypted Col818 text is matched against Col744, which is
            ' read from Tb69 as stored.
            _Cls_DB._StrSql &= " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)) not in "
            _Cls_DB._StrSql &= " (Select Col744 From Tb69 ) "
            _Cls_DB._StrSql &= "  And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col818)) Is NOT NULL)"
        Else
            ' The plain form applies the same rule on the stored Col818: a row is deleted when its
            ' value is set but missing from Tb69.Col744.
            _Cls_DB._StrSql &= " Where (Col818"
            _Cls_DB._StrSql &= " Not in(Select Col744 From Tb69"
            _Cls_DB._StrSql &= " ) And Col818  Is  NOT NULL)"
        End If
        ' As in _Delete_TbH580, the caller's target and path go on to _ExecuteData unchanged.
        Return _Cls_DB._ExecuteData(_Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Copies rows to a new Col818 value. Every row with Col818 = _Nserial_Select is inserted again
    ''' with Col818 = _Nserial_Insert, and the other header columns are copied from the source row.
    ''' _Nserial_Select = -1 drops the Where and copies every row of Tb27. The source rows are left
    ''' as they are.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim _Cls_DB As New ClsDataBase
        ' Columns are copied row by row through "Insert ... Select" in one statement, so no rows
        ' are read into the program.
        _Cls_DB._StrSql = "Insert Into Tb27 ( "
        ' ",Col818" is cut out of the header and added back at the end, so the column list and the
        ' select list stay aligned and the new value lands last. Example: a header of
        ' "Col211,Col818,Col838" becomes "Col211,Col838,Col818 )" in the insert and
        ' "Col211,Col838," in the select, followed by the new value. Only the form with a leading
        ' comma is cut, so Col818 must not be the first column of the header.
        _Cls_DB._StrSql &= ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col818", "") & ",Col818 )"

        ' The select list ends with a comma, because the new Col818 value is appended directly
        ' after it in both branches below.
        _Cls_DB._StrSql &= " Select " & ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col818", "") & ","

        ' In the encrypted form the copied columns go across as stored, with no decrypt and
        ' re-encrypt. Only the new Col818 value is encrypted, from its text form.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' _Nserial_Insert is a Long written straight into the statement text. For example, 57
            ' becomes "convert(nvarchar(max),57)" before it is encrypted.
            _Cls_DB._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & CStr(_Nserial_Insert) & ")) From "
            ' The rows are read from Tb27 and written back into Tb27, so the copies sit in the
            ' same table as their sources.
            _Cls_DB._StrSql &= "Tb27"
            ' -1 is the only value that drops the filter. Any other value, including 0, filters on
            ' Col818.
            If _Nserial_Select <> -1 Then
                ' Source rows are found by their decrypted Col818, as in _Search.
                _Cls_DB._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col818", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition)
                ' _Nserial_Select is passed as a parameter and compared as text. _Nserial_Insert,
                ' in contrast, is written into the statement itself.
                _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        Else
            ' Plain form: the new value is written as a numeric literal in the select list.
            _Cls_DB._StrSql &= CStr(_Nserial_Insert) & " From "
            _Cls_DB._StrSql &= "Tb27"
            If _Nserial_Select <> -1 Then
                ' In the plain form the source rows are found by their stored Col818.
                _Cls_DB._StrSql &= " where Col818=@ID_TbH580"
                _Cls_DB._lstParameterName.Add("@ID_TbH580") : _Cls_DB._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        End If
        ' The copy always runs on the current database, through the None target with an empty
        ' path.
        Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "")
    End Function

    ''' <summary>
    ''' Copies the rows whose Col228 equals _Nserial_Select and whose Col818 is NULL, and stamps
    ''' each copy with Col818 = _Nserial_Insert. The source rows keep their NULL Col818.
    ''' _Nserial_Select = -1 drops the condition and copies every row, whatever its Col818.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim _Cls_DB As New ClsDataBase
        _Cls_DB._StrSql = "Insert Into Tb27 ( "
        ' The column list uses the same ",Col818" cut and re-append as _Insert_All, so Col818 is
        ' the last column here too.
        _Cls_DB._StrSql &= ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col818", "") & ",Col818 )"

        ' The select list here uses the _insert_Value form of ClsTbVares, where _Insert_All uses
        ' the header form. The same ",Col818" cut keeps it aligned with the column list.
        _Cls_DB._StrSql &= " Select " & ClsTbVares._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value).Replace(",Col818", "")

        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The leading comma is needed here because this select list has no trailing comma,
            ' unlike the one in _Insert_All.
            _Cls_DB._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & CStr(_Nserial_Insert) & ")) From "
            _Cls_DB._StrSql &= "Tb27"
            If _Nserial_Select <> -1 Then
                ' Col228 is decrypted and compared with the text of _Nserial_Select, in the same
                ' way _Search filters on _Id_TbPrs.
                _Cls_DB._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col228", "ID_TbPrs_TbVares", ClsGlobal._TypeItem._Select_Condition)
                ' Col818 is tested as stored here, not decrypted. _Insert leaves Col818 out when
                ' _ID_TbH580 is 0, so such rows have nothing stored in it. A NULL test on the
                ' stored column works in both forms.
                _Cls_DB._StrSql &= " and Col818 is null "
                ' Only one parameter is added for the whole Where, because the NULL test on Col818
                ' needs none.
                _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        Else
            ' In the plain form the new Col818 value is a numeric literal after a comma. For
            ' example, 57 gives ",57 From".
            _Cls_DB._StrSql &= "," & CStr(_Nserial_Insert) & " From "
            _Cls_DB._StrSql &= "Tb27"
            ' Plain form of the same filter.
            If _Nserial_Select <> -1 Then
                ' Col228 is compared as stored here, the same way _Delete_Prs compares it.
                _Cls_DB._StrSql &= " where Col228=@ID_TbPrs_TbVares"
                _Cls_DB._StrSql &= " and Col818 is null "
                _Cls_DB._lstParameterName.Add("@ID_TbPrs_TbVares") : _Cls_DB._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        End If
        ' Like _Insert_All, this copy always runs on the current database, and the Boolean from
        ' _ExecuteData is returned as it is.
        Return _Cls_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "")
    End Function

End Class
