Public Class ClsTbHFormAzKarOftadegiAccess

#Region "-----------------------------   Function      ----------------------------------------------"
    ''' <summary>
    ''' Builds a SELECT over Tb122 with one AND-ed condition for each field of _info that holds a
    ''' value. Zero numbers, empty strings and a _None status count as "not set" unless the matching
    ''' _Update_ flag is _Yes. _lst restricts the result to record ids in Col2433, _lst_Prs to
    ''' person ids in Col2435, and ._Selection to logged or unlogged rows.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHFormAzKarOftadegiData.InfoTable, _
                            Optional ByVal _lst As List(Of Long) = Nothing, _
                            Optional ByVal _lst_Prs As List(Of Long) = Nothing, _
                            Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As ClsTbHFormAzKarOftadegiData

        ' Each call makes its own ClsDataBase, which carries the SQL text, the paired parameter
        ' lists and, at the end, the read through _ReadData. Because the object is local,
        ' conditions and parameters from one search never reach another, and two searches can
        ' build their statements without touching each other's lists.
        Dim _ClsDataBase As New ClsDataBase

        ' _StrSqlWhere gathers the conditions without the Where keyword. The keyword is added only
        ' after every field, list and selection check has run, and only when this string is not
        ' empty. A search with nothing set therefore reads all of Tb122 instead of ending in a
        ' bare Where.
        Dim _StrSqlWhere As String = String.Empty
        ' _f_Where turns true with the first condition and never turns back, so for every later
        ' check it answers one question: whether a separator must come first. The field checks,
        ' the person list, the selection and the record list all share it, which lets any one of
        ' them be the first condition.
        Dim _f_Where As Boolean = False

        ' Inside this block every name that begins with a dot is a field of _info. The method only
        ' reads those values and their _Update_ flags to pick conditions and parameter values.
        ' Nothing is written back to _info.
        With _info

            ' Encrypted columns are used only when the caller leaves the database type as None and
            ' the current database is Network or Local_SqlExperss. Passing any explicit type, for
            ' example Transfer together with _StrPath, switches the statement to plain column
            ' names.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then


                ' The column list comes from ClsTbHFormAzKarOftadegiData._GetSqlCommand in its
                ' DecryptByPassPhrase form, so the selected columns are decrypted as they are
                ' read. The plain branch asks the same method for its caption form instead. In
                ' both branches the Where text built below is joined onto this Select at the end,
                ' so the Select has to be in place before that join.
                _ClsDataBase._StrSql = " Select " & ClsTbHFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb122"

                ' These id and type fields have no _Update_ flag, so a zero value can never be
                ' searched for, inserted or written by an update.
                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    ' _f_Where puts " and " between conditions but never before the first one. For
                    ' example, filters on region and marital status give "cond1 and cond2".
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    ' The flag is set only after the separator check. The very first condition is
                    ' therefore written bare, and every later one gets its leading " and ",
                    ' whichever field it comes from.
                    _f_Where = True
                    ' The second argument is the parameter name added on the next line, without
                    ' its @.
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2440", "ID_Mantaghe_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Each parameter name and its value are added on the same line. This keeps
                    ' _lstParameterName and _lstParameterValue the same length, with matching
                    ' positions.
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                ' The transfer id is matched only when it is nonzero. It has no _Update_ flag, so
                ' this field cannot be used to search for rows whose transfer id is zero.
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2445", "ID_TbHFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                ' StatusTaahol uses zero as its unset value and has no flag. With region 3 and
                ' StatusTaahol 2 set, the clause so far is the region condition, then " and ",
                ' then the StatusTaahol condition. The two parameters sit in the lists in that
                ' same order.
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2456", "StatusTaahol_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                ' A zero normally means "no filter on this field". Setting the matching _Update_
                ' flag to _Yes adds the condition anyway, and this is the only way to look for
                ' rows where the value is 0. Insert and Update use the same flag, so a zero can be
                ' stored.
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2446", "TedadOlad_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' When the flag forces the condition, the parameter still carries the field's
                    ' real value. TedadOlad 0 with the flag _Yes asks for rows whose value equals
                    ' 0. TedadOlad 0 with any other flag value adds no condition at all.
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                ' SumHokm follows the same rule as TedadOlad: a nonzero value filters on its own,
                ' and a zero filters only when _Update_SumHokm_TbHFormAzKarOftadegi is _Yes.
                ' _Insert and _Update test this flag the same way.
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2460", "SumHokm_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                ' TypeMade and the three type fields after it have no _Update_ flag in any method
                ' of this class. Zero always means no filter here, and _Insert and _Update never
                ' write a zero for them either.
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2461", "TypeMade_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                ' TypeBimari is matched on its own and is not tied to the Name_TypeBimari text
                ' condition further down. Either one, both or neither may be set; when both are
                ' set, a row must satisfy both.
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2462", "TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2466", "TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                ' The Name_ text partner of this field comes later and has its own flag. The
                ' numeric value here has none, so only a nonzero id adds a condition.
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2468", "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                ' The date, address, code, post name, form and register fields have no _Update_
                ' flag, so an empty value is always skipped.
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2437", "DtEjra_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Dates are handled as strings. A nonempty DtEjra adds a condition, and its
                    ' text goes into the parameter unchanged, without ClsGlobal._FixFarsi.
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                ' For text fields an empty string means "not set". The _Update_ flag set to _Yes
                ' is the only way to match or write an empty value.
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2449", "Family_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The family field is forced by its own flag, separately from the name.
                    ' Setting only _Update_Family_TbHFormAzKarOftadegi to _Yes, with the family
                    ' empty, looks for rows with an empty family and leaves the name unfiltered.
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2447", "Name_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The search value goes through ClsGlobal._FixFarsi. _Insert and _Update make
                    ' the same call on the name before storing it, so the text compared here gets
                    ' the same treatment as the stored text.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2455", "DtBorn_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBorn_TbHFormAzKarOftadegi)
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2457", "Address_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The address is matched only when it is nonempty and has no flag. Rows with
                    ' an empty address therefore cannot be picked out through this field.
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Address_TbHFormAzKarOftadegi)
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2463", "Cmeli_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Cmeli is matched only when it is nonempty, and no method in this class gives
                    ' it an _Update_ flag.
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Cmeli_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2458", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' ID_TbPost is a number tested against zero. Its condition does not depend on
                    ' the NamePost text condition that follows, and each can be set without the
                    ' other.
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(._ID_TbPost)
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2459", "NamePost_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NamePost_TbHFormAzKarOftadegi)
                End If
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2448", "YearKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' YearKhedmat, DayKhedmat and MonthKhedmat each filter on their own. Setting
                    ' YearKhedmat 2 and MonthKhedmat 6 adds two separate equality conditions, not
                    ' one combined length of service.
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2452", "ShSh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' ShSh is a text field with a flag, so an empty ShSh is searched for only when
                    ' _Update_ShSh_TbHFormAzKarOftadegi is _Yes. Otherwise an empty value is
                    ' skipped.
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2451", "NFather_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2464", "Name_TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The three Name_ text fields for TypeBimari, TypeNazarShoraieOstan and
                    ' TypeNazarMahalKhedmat carry flags, while their numeric partners do not. Only
                    ' the text side can be forced to match an empty value.
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2467", "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2469", "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                ' Of the date fields, only DtBimari has an _Update_ flag, so it is the only date
                ' that can be searched for as an empty string. DtEjra, DtBorn, DtForm and
                ' DtRegister are skipped whenever they are empty.
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2465", "DtBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2450", "Code_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The code field is tested with its flag like the other text fields around it.
                    ' An empty code is matched only when _Update_Code_TbHFormAzKarOftadegi is
                    ' _Yes.
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2453", "DayKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' DayKhedmat keeps the numeric flag rule: a nonzero value, or zero with the
                    ' flag _Yes, adds the condition.
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2454", "MonthKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2470", "Estehghaghi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' Estehghaghi, Estelagi and BedonHoghogh are numeric fields with flags. All
                    ' three builders test them the same way: a nonzero value, or zero with the
                    ' flag _Yes.
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2471", "Estelagi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2472", "BedonHoghogh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The name passed here is Sn_Form_TbHFormAzKarOftadegi, with an underscore
                    ' that the property _SnForm_ lacks. The parameter added on the next line uses
                    ' the same spelling.
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2438", "Sn_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' This field also uses the underscored name Dt_Form_ for its parameter, while
                    ' the property is _DtForm_.
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2439", "Dt_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2435", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The single ID_TbPrs and the _lst_Prs list further down both work on Col2435
                    ' and are joined with and. With ID_TbPrs 4 and a list of {3, 7}, no row can
                    ' meet both, and the search returns nothing.
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2434", "ID_Log_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' This equality test and the _Selection test further down both act on Col2434
                    ' and are joined with and. A nonzero log id combined with _No_Logged in the
                    ' plain branch asks for a value that is both set and null, which no row can
                    ' be.
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                ' For the status, "not set" means _StateHokm._None rather than zero.
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2441", "Status_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The status parameter carries the _StateHokm value of _info as it is. With
                    ' the flag _Yes and the status still _None, the condition asks for rows stored
                    ' with the _None value.
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2436", "DtRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' DtRegister and TimeRegister are separate conditions. Setting both asks for
                    ' rows where the date and the time each match their own text.
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2442", "TimeRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The register time is a plain string with no flag, so an empty time never
                    ' filters.
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' Col2433 is compared as a plain column even on server databases. No method in
                    ' this class passes the id column through the encryption helpers: Search,
                    ' Update and Delete all compare it directly.
                    _StrSqlWhere = _StrSqlWhere & "Col2433=@ID_TbHFormAzKarOftadegi"
                    ' The id parameter is still added in the usual way, so the name and value
                    ' lists stay aligned even though the condition text is written out directly.
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._Serial_TbHFormAzKarOftadegi <> 0 Or ._Update_Serial_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2443", "Serial_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The three methods treat the serial differently. Search adds a zero serial
                    ' only when the flag is _Yes. Insert writes it unless the flag is _No. Update
                    ' writes it only when it is nonzero, whatever the flag.
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & ClsGlobal._GetString_DecryptByPassPhrase("Col2444", "ID_TbUser_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ' The user id is matched only when it is nonzero and has no flag in any
                    ' method.
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If

                ' The list defaults to Nothing, so it is tested with IsNothing before its Count is
                ' read. Reading Count on Nothing would throw.
                If Not IsNothing(_lst_Prs) Then
                    ' An empty list is skipped here because the code that follows reads
                    ' _lst_Prs(0) directly. On an empty list that index would throw.
                    If _lst_Prs.Count <> 0 Then
                        ' This separator uses " And " in capitals. SQL keywords are not case
                        ' sensitive, so it joins exactly like the " and " used for the fields.
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' The person-id list is matched against the decrypted text of Col2435. The
                        ' ids are written into the SQL as literals, so {3, 7} gives "in ( 3,7)". A
                        ' list that is Nothing or empty adds no condition.
                        _StrSqlWhere = _StrSqlWhere & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2435)) in ( " & _lst_Prs(0)
                        ' The loop starts at index 1 because index 0 was already written after the
                        ' opening parenthesis. The comma therefore always goes between items: {3,
                        ' 7, 9} builds "in ( 3", then ",7", then ",9", before the list is closed.
                        For i = 1 To _lst_Prs.Count - 1
                            _StrSqlWhere = _StrSqlWhere & "," & _lst_Prs(i)
                        Next
                        ' The closing parenthesis ends the in list. Any condition added after this
                        ' one comes after it, behind its own separator.
                        _StrSqlWhere = _StrSqlWhere & ")"
                    End If
                End If

                ' _Selection works separately from the log id field. _Logged and _No_Logged each
                ' add one test on Col2434, and any other value leaves the clause unchanged.
                Select Case ._Selection
                    Case ClsGlobal._Selection_Log._Logged
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' A logged row is one whose Col2434 decrypts to a value that is not null.
                        ' The key is written into the SQL text here, not passed as a parameter.
                        _StrSqlWhere = _StrSqlWhere & " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2434)) is not null "

                    Case ClsGlobal._Selection_Log._No_Logged
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' A row counts as not logged when Col2434 is null or does not decrypt to a
                        ' value. Any _Selection value other than _Logged or _No_Logged adds no
                        ' condition.
                        _StrSqlWhere = _StrSqlWhere & "( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2434)) is null "
                        ' The outer parentheses keep the or inside this single condition. Without
                        ' them, a later " And " would bind only to the second half and change
                        ' which rows match.
                        _StrSqlWhere = _StrSqlWhere & " or Col2434 is null )"
                End Select

                ' The record-id list is matched against plain Col2433, written into the SQL as
                ' literals. A list that is Nothing or empty adds nothing.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' Record ids are written as bare numbers against plain Col2433, so {10,
                        ' 11} gives "Col2433 in ( 10,11)". Combined with an
                        ' _ID_TbHFormAzKarOftadegi of 12, no row can match both.
                        _StrSqlWhere = _StrSqlWhere & "Col2433 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrSqlWhere = _StrSqlWhere & "," & _lst(i)
                        Next
                        _StrSqlWhere = _StrSqlWhere & ")"
                    End If
                End If

            Else

                ' Plain column names serve local and transfer databases, and any call that passes
                ' an explicit database type.
                _ClsDataBase._StrSql = " Select " & ClsTbHFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb122"

                ' The plain branch repeats the field checks in the same order and with the same
                ' parameter names; only the condition text changes to bare column=@param. Changing
                ' a field's inclusion rule in one branch leaves the other branch on the old rule.
                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2440=@ID_Mantaghe_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2445=@ID_TbHFormAzKarOftadegi_Transfer"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2456=@StatusTaahol_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' On plain databases a forced zero is compared directly. TedadOlad 0 with its
                    ' flag _Yes gives "Col2446=@TedadOlad_TbHFormAzKarOftadegi" with 0 as the
                    ' value.
                    _StrSqlWhere = _StrSqlWhere & "Col2446=@TedadOlad_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2460=@SumHokm_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2461=@TypeMade_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2462=@TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2466=@TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2468=@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' Dates are plain strings compared with =, so a row matches only when its
                    ' stored text is exactly the same. There is no range or partial match.
                    _StrSqlWhere = _StrSqlWhere & "Col2437=@DtEjra_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2449=@Family_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2447=@Name_TbHFormAzKarOftadegi"
                    ' The plain branch also passes the name through ClsGlobal._FixFarsi, so both
                    ' branches compare the name in the same treated form.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2455=@DtBorn_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBorn_TbHFormAzKarOftadegi)
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2457=@Address_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Address_TbHFormAzKarOftadegi)
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2463=@Cmeli_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Cmeli_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The post id is compared as a number against plain Col2458 and is added only
                    ' when nonzero.
                    _StrSqlWhere = _StrSqlWhere & "Col2458=@ID_TbPost"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(._ID_TbPost)
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2459=@NamePost_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NamePost_TbHFormAzKarOftadegi)
                End If
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' YearKhedmat is compared directly, so YearKhedmat 0 with its flag _Yes finds
                    ' rows whose stored value is 0.
                    _StrSqlWhere = _StrSqlWhere & "Col2448=@YearKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2452=@ShSh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2451=@NFather_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2464=@Name_TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2467=@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2469=@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' DtBimari keeps its flag in the plain branch too. An empty DtBimari with the
                    ' flag _Yes gives "Col2465=" with an empty string as the value.
                    _StrSqlWhere = _StrSqlWhere & "Col2465=@DtBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2450=@Code_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2453=@DayKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2454=@MonthKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2470=@Estehghaghi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2471=@Estelagi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2472=@BedonHoghogh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The condition uses the underscored parameter name
                    ' @Sn_Form_TbHFormAzKarOftadegi, the same spelling as the encrypted branch, so
                    ' both branches produce the same parameter list.
                    _StrSqlWhere = _StrSqlWhere & "Col2438=@Sn_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2439=@Dt_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' ID_TbPrs is compared against plain Col2435 here. The list filter further
                    ' down works on the same column, and the two are joined with and.
                    _StrSqlWhere = _StrSqlWhere & "Col2435=@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' A nonzero log id compared against plain Col2434 matches only rows carrying
                    ' that exact log value.
                    _StrSqlWhere = _StrSqlWhere & "Col2434=@ID_Log_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The status is compared as the enum value stored in plain Col2441. A _None
                    ' status adds this condition only when its flag is _Yes.
                    _StrSqlWhere = _StrSqlWhere & "Col2441=@Status_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2436=@DtRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    _StrSqlWhere = _StrSqlWhere & "Col2442=@TimeRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The record id compares plain Col2433, exactly as it does in the encrypted
                    ' branch.
                    _StrSqlWhere = _StrSqlWhere & "Col2433=@ID_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._Serial_TbHFormAzKarOftadegi <> 0 Or ._Update_Serial_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The serial is searched with its flag rule: nonzero, or zero only when
                    ' _Update_Serial_TbHFormAzKarOftadegi is _Yes.
                    _StrSqlWhere = _StrSqlWhere & "Col2443=@Serial_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " and "
                    _f_Where = True
                    ' The user id condition is the last of the single-field checks. After it come
                    ' the person list, the selection and the record list, in that order.
                    _StrSqlWhere = _StrSqlWhere & "Col2444=@ID_TbUser_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If

                If Not IsNothing(_lst_Prs) Then
                    If _lst_Prs.Count <> 0 Then
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' In the plain branch the person ids are compared against Col2435 as it
                        ' is, with no decryption. {3, 7} gives "Col2435 in ( 3,7)", written as
                        ' literal numbers in the text.
                        _StrSqlWhere = _StrSqlWhere & "Col2435 in ( " & _lst_Prs(0)
                        For i = 1 To _lst_Prs.Count - 1
                            _StrSqlWhere = _StrSqlWhere & "," & _lst_Prs(i)
                        Next
                        _StrSqlWhere = _StrSqlWhere & ")"
                    End If
                End If

                ' The plain selection has the same two cases as the encrypted one, but it tests
                ' Col2434 directly for null with no decryption step.
                Select Case ._Selection
                    Case ClsGlobal._Selection_Log._Logged
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' In the plain branch, "not logged" means only that Col2434 is null.
                        _StrSqlWhere = _StrSqlWhere & "Col2434 is not null "

                    Case ClsGlobal._Selection_Log._No_Logged
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' Without decryption, a row is not logged only when Col2434 is null, so
                        ' this is a single test that needs no parentheses.
                        _StrSqlWhere = _StrSqlWhere & "Col2434 is null "

                End Select

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _f_Where = True Then _StrSqlWhere = _StrSqlWhere & " And "
                        _f_Where = True
                        ' The record list is built the same way as in the encrypted branch: the
                        ' first id after "( ", then a comma before each later id, then ")".
                        _StrSqlWhere = _StrSqlWhere & "Col2433 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrSqlWhere = _StrSqlWhere & "," & _lst(i)
                        Next
                        _StrSqlWhere = _StrSqlWhere & ")"
                    End If
                End If

            End If

            ' When no filter applied, no Where clause is added and every row of Tb122 is read.
            If _StrSqlWhere <> String.Empty Then
                ' With region 3 and a record list {10}, the finished text is the Select, then "
                ' Where ", then the region condition, " And " and "Col2433 in ( 10)".
                _ClsDataBase._StrSql = _ClsDataBase._StrSql & " Where " & _StrSqlWhere
            End If

            ' The same _Var_TypeDataBase and _StrPath that helped choose the branch are passed on,
            ' so the read targets the database whose column form was used. A new empty
            ' ClsTbHFormAzKarOftadegiData is handed in, and whatever _ReadData returns is
            ' returned.
            Return _ClsDataBase._ReadData(New ClsTbHFormAzKarOftadegiData, _Var_TypeDataBase, _StrPath, False)

        End With

    End Function

    ''' <summary>
    ''' Builds the column list and the value list in step, with one entry for each field of _info
    ''' that has a value or a forcing flag. Fields that are left out are not named in the statement.
    ''' Returns whatever _InsertData returns.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHFormAzKarOftadegiData.InfoTable, _
                            Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As Long

        ' A fresh ClsDataBase holds only this insert's SQL and parameters. Its _StrSql is set to
        ' the full Insert statement after both lists are built.
        Dim _ClsDataBase As New ClsDataBase
        ' This local _StrSql is separate from _ClsDataBase._StrSql. It collects only the
        ' comma-separated column names, which are placed inside the parentheses at the end.
        Dim _StrSql As String = String.Empty
        ' _StrSqlValues collects the value entries in the same order as the column names, so the
        ' nth column always pairs with the nth value.
        Dim _StrSqlValues As String = String.Empty
        ' _f_Insert becomes true with the first column and decides whether a comma goes before
        ' each later column and value. It also decides at the end whether the column and value
        ' lists are added to the statement at all.
        Dim _f_Insert As Boolean = False

        ' Every name with a leading dot below is a field of _info. Only its values and flags are
        ' read, to choose the columns and their parameters.
        With _info


            ' Insert uses the same choice between encrypted and plain as Search: encrypted only
            ' for type None on a Network or Local_SqlExperss database.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    ' A comma is added to both lists at once so that each column lines up with its
                    ' value. For example, region then marital status gives "Col2440,Col2456" and
                    ' two value entries in the same order.
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    ' The flag is set after the comma check, so the first column chosen has no
                    ' leading comma in either list.
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2440"
                    ' In Insert the first argument is the field name, not the column; the column
                    ' name was appended to _StrSql on the line above.
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe_TbHFormAzKarOftadegi", "ID_Mantaghe_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    ' Every parameter added in this method is also named in the value list, and
                    ' the names match the ones _Search and _Update use for the same fields.
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                ' A zero transfer id is never inserted, because the field has no flag. The column
                ' is then left out of the statement.
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2445"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHFormAzKarOftadegi_Transfer", "ID_TbHFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                ' StatusTaahol is inserted only when it is nonzero. When it is left out, the
                ' column is not named in the statement.
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2456"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("StatusTaahol_TbHFormAzKarOftadegi", "StatusTaahol_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                ' A zero TedadOlad is stored only when its flag is _Yes. Otherwise the column is
                ' left out of the statement.
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2446"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TedadOlad_TbHFormAzKarOftadegi", "TedadOlad_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                ' SumHokm uses the same rule: any nonzero value is stored, and zero only when
                ' _Update_SumHokm_TbHFormAzKarOftadegi is _Yes.
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2460"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("SumHokm_TbHFormAzKarOftadegi", "SumHokm_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                ' TypeMade and the three type fields after it are inserted only when they are
                ' nonzero, since none of them has a flag.
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2461"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TypeMade_TbHFormAzKarOftadegi", "TypeMade_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2462"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TypeBimari_TbHFormAzKarOftadegi", "TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2466"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TypeNazarShoraieOstan_TbHFormAzKarOftadegi", "TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2468"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                ' An empty DtEjra is never inserted. When it is empty, the column is left out of
                ' the statement.
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2437"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("DtEjra_TbHFormAzKarOftadegi", "DtEjra_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                ' The family is inserted when it is nonempty, or as an empty string when its flag
                ' is _Yes. Unlike the name, it is stored without _FixFarsi.
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2449"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Family_TbHFormAzKarOftadegi", "Family_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                ' The name can be inserted empty when its flag is _Yes. In that case the empty
                ' string still goes through ClsGlobal._FixFarsi before it becomes the parameter
                ' value.
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2447"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Name_TbHFormAzKarOftadegi", "Name_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    ' The name, birth date, address, Cmeli, post id and post name values pass
                    ' through ClsGlobal._FixFarsi before they are stored. _Search applies it
                    ' only to the name.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2455"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("DtBorn_TbHFormAzKarOftadegi", "DtBorn_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    ' DtBorn is stored after ClsGlobal._FixFarsi here and again in _Update, so a
                    ' birth date written by either method has been through the same call.
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtBorn_TbHFormAzKarOftadegi))
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2457"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Address_TbHFormAzKarOftadegi", "Address_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Address_TbHFormAzKarOftadegi))
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2463"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Cmeli_TbHFormAzKarOftadegi", "Cmeli_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Cmeli_TbHFormAzKarOftadegi))
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2458"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPost", "ID_TbPost", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPost))
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2459"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("NamePost_TbHFormAzKarOftadegi", "NamePost_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._NamePost_TbHFormAzKarOftadegi))
                End If
                ' YearKhedmat is stored as zero only when forced by its flag, the same rule that
                ' _Search and _Update apply to this field.
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2448"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("YearKhedmat_TbHFormAzKarOftadegi", "YearKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                ' ShSh and the text fields after it can be inserted empty only through their _Yes
                ' flags. Otherwise an empty string leaves the column out.
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2452"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ShSh_TbHFormAzKarOftadegi", "ShSh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2451"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("NFather_TbHFormAzKarOftadegi", "NFather_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2464"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Name_TypeBimari_TbHFormAzKarOftadegi", "Name_TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2467"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2469"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                ' DtBimari is the only date that can be inserted empty, through its _Update_ flag.
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2465"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("DtBimari_TbHFormAzKarOftadegi", "DtBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2450"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Code_TbHFormAzKarOftadegi", "Code_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                ' DayKhedmat and MonthKhedmat follow the numeric flag rule: nonzero, or zero with
                ' the flag _Yes.
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2453"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("DayKhedmat_TbHFormAzKarOftadegi", "DayKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2454"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("MonthKhedmat_TbHFormAzKarOftadegi", "MonthKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                ' Estehghaghi, Estelagi and BedonHoghogh are inserted as zero only when their
                ' flags are _Yes.
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2470"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Estehghaghi_TbHFormAzKarOftadegi", "Estehghaghi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2471"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Estelagi_TbHFormAzKarOftadegi", "Estelagi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2472"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("BedonHoghogh_TbHFormAzKarOftadegi", "BedonHoghogh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                ' The form serial uses the underscored name Sn_Form_ for both the helper and the
                ' parameter, matching _Search and _Update.
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2438"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Sn_Form_TbHFormAzKarOftadegi", "Sn_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2439"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Dt_Form_TbHFormAzKarOftadegi", "Dt_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                ' The person id is inserted only when it is nonzero. This is the Col2435 value
                ' that _Search's person list and _Delete_All_Transfer later test.
                If ._ID_TbPrs <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2435"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' A zero log id is inserted only when its flag is _Yes. Search uses the same rule
                ' for this field, while _Update writes it unless the flag is _No.
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2434"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbHFormAzKarOftadegi", "ID_Log_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                ' A _None status is inserted only when the status flag is _Yes. Any other status
                ' is always written.
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2441"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Status_TbHFormAzKarOftadegi", "Status_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                ' DtRegister and TimeRegister are inserted only when nonempty, with no flag to
                ' force an empty value.
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2436"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("DtRegister_TbHFormAzKarOftadegi", "DtRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2442"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("TimeRegister_TbHFormAzKarOftadegi", "TimeRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                ' Insert writes the serial whenever its flag is not _No, so a zero serial is
                ' stored unless the caller sets the flag to _No. Search only adds a zero serial
                ' when the flag is _Yes.
                If ._Serial_TbHFormAzKarOftadegi <> 0 Or Not ._Update_Serial_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2443"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("Serial_TbHFormAzKarOftadegi", "Serial_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                ' The user id is the last column of the encrypted insert. No id for Col2433
                ' follows in this branch.
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2444"
                    _StrSqlValues = _StrSqlValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser_TbHFormAzKarOftadegi", "ID_TbUser_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If

            Else

                ' Plain inserts use bare parameters in the value list, in the same order as the
                ' columns.
                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2440"
                    ' The value entry is the bare parameter name, so the plain value list reads
                    ' like "@ID_Mantaghe_TbHFormAzKarOftadegi,@StatusTaahol_TbHFormAzKarOftadegi"
                    ' for two fields.
                    _StrSqlValues = _StrSqlValues & "@ID_Mantaghe_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2445"
                    _StrSqlValues = _StrSqlValues & "@ID_TbHFormAzKarOftadegi_Transfer"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2456"
                    _StrSqlValues = _StrSqlValues & "@StatusTaahol_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2446"
                    ' In the plain branch, too, the zero TedadOlad reaches the database only
                    ' through its _Yes flag.
                    _StrSqlValues = _StrSqlValues & "@TedadOlad_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2460"
                    _StrSqlValues = _StrSqlValues & "@SumHokm_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2461"
                    _StrSqlValues = _StrSqlValues & "@TypeMade_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2462"
                    _StrSqlValues = _StrSqlValues & "@TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2466"
                    _StrSqlValues = _StrSqlValues & "@TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2468"
                    _StrSqlValues = _StrSqlValues & "@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2437"
                    _StrSqlValues = _StrSqlValues & "@DtEjra_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2449"
                    _StrSqlValues = _StrSqlValues & "@Family_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2447"
                    _StrSqlValues = _StrSqlValues & "@Name_TbHFormAzKarOftadegi"
                    ' Plain inserts pass the name through ClsGlobal._FixFarsi, as the encrypted
                    ' branch does.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2455"
                    _StrSqlValues = _StrSqlValues & "@DtBorn_TbHFormAzKarOftadegi"
                    ' DtBorn, Address, Cmeli and NamePost are stored through ClsGlobal._FixFarsi
                    ' in this branch too, so both branches store the same treated text.
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtBorn_TbHFormAzKarOftadegi))
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2457"
                    _StrSqlValues = _StrSqlValues & "@Address_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Address_TbHFormAzKarOftadegi))
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2463"
                    _StrSqlValues = _StrSqlValues & "@Cmeli_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Cmeli_TbHFormAzKarOftadegi))
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2458"
                    _StrSqlValues = _StrSqlValues & "@ID_TbPost"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPost))
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2459"
                    _StrSqlValues = _StrSqlValues & "@NamePost_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._NamePost_TbHFormAzKarOftadegi))
                End If
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2448"
                    _StrSqlValues = _StrSqlValues & "@YearKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2452"
                    _StrSqlValues = _StrSqlValues & "@ShSh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2451"
                    _StrSqlValues = _StrSqlValues & "@NFather_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2464"
                    _StrSqlValues = _StrSqlValues & "@Name_TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2467"
                    _StrSqlValues = _StrSqlValues & "@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2469"
                    _StrSqlValues = _StrSqlValues & "@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2465"
                    _StrSqlValues = _StrSqlValues & "@DtBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2450"
                    _StrSqlValues = _StrSqlValues & "@Code_TbHFormAzKarOftadegi"
                    ' The code field can be inserted empty only when its flag is _Yes.
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2453"
                    _StrSqlValues = _StrSqlValues & "@DayKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2454"
                    _StrSqlValues = _StrSqlValues & "@MonthKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2470"
                    _StrSqlValues = _StrSqlValues & "@Estehghaghi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2471"
                    _StrSqlValues = _StrSqlValues & "@Estelagi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2472"
                    _StrSqlValues = _StrSqlValues & "@BedonHoghogh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2438"
                    ' The form serial parameter keeps the underscored spelling in the plain branch
                    ' as well.
                    _StrSqlValues = _StrSqlValues & "@Sn_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2439"
                    _StrSqlValues = _StrSqlValues & "@Dt_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2435"
                    _StrSqlValues = _StrSqlValues & "@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' The plain branch applies the same log id rule as the encrypted one: zero only
                ' when the flag is _Yes.
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2434"
                    _StrSqlValues = _StrSqlValues & "@ID_Log_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                ' A _None status is stored only when the flag is _Yes, as in the encrypted branch.
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2441"
                    _StrSqlValues = _StrSqlValues & "@Status_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2436"
                    _StrSqlValues = _StrSqlValues & "@DtRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2442"
                    _StrSqlValues = _StrSqlValues & "@TimeRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                ' The serial rule matches the encrypted branch: a zero serial is inserted unless
                ' its flag is _No.
                If ._Serial_TbHFormAzKarOftadegi <> 0 Or Not ._Update_Serial_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2443"
                    _StrSqlValues = _StrSqlValues & "@Serial_TbHFormAzKarOftadegi"
                    ' This value is inserted even when it is zero, as long as the serial flag is
                    ' anything other than _No.
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                    _f_Insert = True
                    _StrSql = _StrSql & "Col2444"
                    _StrSqlValues = _StrSqlValues & "@ID_TbUser_TbHFormAzKarOftadegi"
                    ' The user id is added only when nonzero, and comes before the optional Send
                    ' id.
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If
                ' Only a Send target receives the caller's id in Col2433. Every other insert,
                ' including every encrypted one, leaves Col2433 out of the column list.
                If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                    ' A zero id is left out even for Send, so the target then fills Col2433 by
                    ' whatever rule it has for a missing column.
                    If ._ID_TbHFormAzKarOftadegi <> 0 Then
                        If _f_Insert = True Then _StrSql = _StrSql & ","c : _StrSqlValues = _StrSqlValues & ","c
                        _f_Insert = True
                        _StrSql = _StrSql & "Col2433"
                        _StrSqlValues = _StrSqlValues & "@ID_TbHFormAzKarOftadegi"
                        _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                    End If
                End If

            End If

        End With

        ' The column and value lists are appended only when at least one column was added.
        _ClsDataBase._StrSql = "Insert Into Tb122 ( "
        If _f_Insert = True Then
            ' With region and StatusTaahol set in the plain branch, the statement reads "Insert
            ' Into Tb122 ( Col2440,Col2456 ) Values (
            ' @ID_Mantaghe_TbHFormAzKarOftadegi,@StatusTaahol_TbHFormAzKarOftadegi)".
            _ClsDataBase._StrSql = _ClsDataBase._StrSql & _StrSql & " ) Values ( " & _StrSqlValues & ")"
        End If

        ' _Var_TypeDatabase and _StrPath choose the target database. The same values also decided
        ' between encrypted and plain columns above.
        Return _ClsDataBase._InsertData(_Var_TypeDatabase, _StrPath, False)

    End Function

    ''' <summary>
    ''' Writes to the row whose Col2433 equals ._ID_TbHFormAzKarOftadegi. Only fields of _info that
    ''' have a value, or whose _Update_ flag forces them, are written; all other columns stay as
    ''' they are. It always runs on the current database, with no type or path argument.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHFormAzKarOftadegiData.InfoTable) As Boolean

        ' A fresh ClsDataBase per call means the Set list and parameters contain only what this
        ' update adds. The row's id parameter is appended last.
        Dim _ClsDataBase As New ClsDataBase
        ' Assignments are appended to this Set list, with commas between them and none before the
        ' first.
        _ClsDataBase._StrSql = "Update Tb122 Set "
        ' _f_Update turns true with the first assignment. It controls both the comma before later
        ' assignments and whether any statement is run at all.
        Dim _f_Update As Boolean = False

        ' Dotted names below are fields of _info. The method reads them to choose the assignments
        ' and never changes them.
        With _info


            ' Update decides on encryption from the current database alone; the caller cannot
            ' override it.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    ' A comma goes before every assignment except the first, so region and
                    ' StatusTaahol together give "Set " followed by the two assignments with one
                    ' comma between them.
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' Update passes the column name as the first argument, unlike Insert, which
                    ' passes the field name.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2440", "ID_Mantaghe_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' The parameter added with each assignment keeps the parameter list in the
                    ' same order as the Set list. The id parameter for the Where clause comes
                    ' after all of them.
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' A zero transfer id is never written, so this column cannot be reset to zero
                    ' through _Update.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2445", "ID_TbHFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2456", "StatusTaahol_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2446", "TedadOlad_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' Forcing the flag to _Yes is the only way this method can set TedadOlad back
                    ' to zero.
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2460", "SumHokm_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2461", "TypeMade_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2462", "TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2466", "TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2468", "TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2437", "DtEjra_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2449", "Family_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2447", "Name_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' The name is written through ClsGlobal._FixFarsi, as _Insert does, so updated
                    ' and inserted names go through the same call.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2455", "DtBorn_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' DtBorn, Address, Cmeli and NamePost are also passed through
                    ' ClsGlobal._FixFarsi before they are written.
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtBorn_TbHFormAzKarOftadegi))
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2457", "Address_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Address_TbHFormAzKarOftadegi))
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2463", "Cmeli_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Cmeli_TbHFormAzKarOftadegi))
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2458", "ID_TbPost", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPost))
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2459", "NamePost_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._NamePost_TbHFormAzKarOftadegi))
                End If
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2448", "YearKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' YearKhedmat is overwritten with zero only when its flag is _Yes. Otherwise a
                    ' zero leaves the stored value alone.
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2452", "ShSh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2451", "NFather_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2464", "Name_TypeBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2467", "Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2469", "Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2465", "DtBimari_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' DtBimari can be cleared to an empty string through its _Yes flag, unlike the
                    ' other dates, which keep their stored values when empty.
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2450", "Code_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2453", "DayKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2454", "MonthKhedmat_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2470", "Estehghaghi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2471", "Estelagi_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2472", "BedonHoghogh_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2438", "Sn_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' The form serial keeps the underscored parameter name used by every method
                    ' here.
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2439", "Dt_Form_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                ' In _Update, the log id is written whenever its flag is anything other than _No.
                ' Search and Insert instead require the flag to be _Yes. So a zero log id
                ' overwrites Col2434 unless the caller explicitly sets
                ' _Update_ID_Log_TbHFormAzKarOftadegi to _No.
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or Not ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2434", "ID_Log_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                ' The status follows the same rule as the log id. Col2441 is written even when the
                ' status is _StateHokm._None, unless _Update_Status_TbHFormAzKarOftadegi is _No.
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or Not ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2441", "Status_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' Because the flag test is "not _No", an InfoTable whose status flag holds any
                    ' value other than _No overwrites Col2441, even with a _None status.
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                ' In _Update the person id comes after the log id and status, while _Search and
                ' _Insert place it before them. The parameter list follows this same order, since
                ' each parameter is added with its assignment.
                If ._ID_TbPrs <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2435", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                    ' A zero person id is never written, so Col2435 keeps its stored value unless
                    ' a nonzero id is given.
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2436", "DtRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' Empty register date and time are skipped, so they keep their stored values.
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2442", "TimeRegister_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                ' Update writes the serial only when it is nonzero, and its flag is not checked
                ' here. So this method can never set Col2443 back to zero.
                If ._Serial_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2443", "Serial_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col2444", "ID_TbUser_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    ' The user id is written only when nonzero and is the last possible assignment
                    ' before the Where clause.
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If

            Else

                ' Plain databases get direct "column=@param" assignments, under the same inclusion
                ' rules as the encrypted branch.
                If ._ID_Mantaghe_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' Plain assignments have the form column=@param. Region 3 alone gives "Update
                    ' Tb122 Set Col2440=@ID_Mantaghe_TbHFormAzKarOftadegi" before the Where is
                    ' added.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2440=@ID_Mantaghe_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi_Transfer <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2445=@ID_TbHFormAzKarOftadegi_Transfer"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi_Transfer") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi_Transfer)
                End If
                If ._StatusTaahol_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2456=@StatusTaahol_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._StatusTaahol_TbHFormAzKarOftadegi)
                End If
                If ._TedadOlad_TbHFormAzKarOftadegi <> 0 Or ._Update_TedadOlad_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' A plain TedadOlad of zero is written only when its flag is _Yes, as in the
                    ' encrypted branch.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2446=@TedadOlad_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TedadOlad_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TedadOlad_TbHFormAzKarOftadegi)
                End If
                If ._SumHokm_TbHFormAzKarOftadegi <> 0 Or ._Update_SumHokm_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2460=@SumHokm_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@SumHokm_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SumHokm_TbHFormAzKarOftadegi)
                End If
                If ._TypeMade_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2461=@TypeMade_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeMade_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeMade_TbHFormAzKarOftadegi)
                End If
                If ._TypeBimari_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2462=@TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2466=@TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2468=@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtEjra_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2437=@DtEjra_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHFormAzKarOftadegi)
                End If
                If ._Family_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Family_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2449=@Family_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Family_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Family_TbHFormAzKarOftadegi)
                End If
                If ._Name_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2447=@Name_TbHFormAzKarOftadegi"
                    ' The plain name assignment also passes the value through ClsGlobal._FixFarsi.
                    _ClsDataBase._lstParameterName.Add("@Name_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name_TbHFormAzKarOftadegi))
                End If
                If ._DtBorn_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2455=@DtBorn_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtBorn_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtBorn_TbHFormAzKarOftadegi))
                End If
                If ._Address_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2457=@Address_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Address_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Address_TbHFormAzKarOftadegi))
                End If
                If ._Cmeli_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2463=@Cmeli_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Cmeli_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._Cmeli_TbHFormAzKarOftadegi))
                End If
                If ._ID_TbPost <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2458=@ID_TbPost"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPost") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPost))
                End If
                If ._NamePost_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2459=@NamePost_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NamePost_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._NamePost_TbHFormAzKarOftadegi))
                End If
                If ._YearKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_YearKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' YearKhedmat keeps the _Yes flag rule in the plain branch.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2448=@YearKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@YearKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._YearKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._ShSh_TbHFormAzKarOftadegi <> String.Empty Or ._Update_ShSh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2452=@ShSh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ShSh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ShSh_TbHFormAzKarOftadegi)
                End If
                If ._NFather_TbHFormAzKarOftadegi <> String.Empty Or ._Update_NFather_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2451=@NFather_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@NFather_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._NFather_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2464=@Name_TypeBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeBimari_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2467=@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)
                End If
                If ._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2469=@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._DtBimari_TbHFormAzKarOftadegi <> String.Empty Or ._Update_DtBimari_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2465=@DtBimari_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtBimari_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtBimari_TbHFormAzKarOftadegi)
                End If
                If ._Code_TbHFormAzKarOftadegi <> String.Empty Or ._Update_Code_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2450=@Code_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Code_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Code_TbHFormAzKarOftadegi)
                End If
                If ._DayKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_DayKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2453=@DayKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DayKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DayKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._MonthKhedmat_TbHFormAzKarOftadegi <> 0 Or ._Update_MonthKhedmat_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2454=@MonthKhedmat_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@MonthKhedmat_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._MonthKhedmat_TbHFormAzKarOftadegi)
                End If
                If ._Estehghaghi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estehghaghi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2470=@Estehghaghi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estehghaghi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estehghaghi_TbHFormAzKarOftadegi)
                End If
                If ._Estelagi_TbHFormAzKarOftadegi <> 0 Or ._Update_Estelagi_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2471=@Estelagi_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Estelagi_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Estelagi_TbHFormAzKarOftadegi)
                End If
                If ._BedonHoghogh_TbHFormAzKarOftadegi <> 0 Or ._Update_BedonHoghogh_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2472=@BedonHoghogh_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@BedonHoghogh_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._BedonHoghogh_TbHFormAzKarOftadegi)
                End If
                If ._SnForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2438=@Sn_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Sn_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._SnForm_TbHFormAzKarOftadegi)
                End If
                If ._DtForm_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2439=@Dt_Form_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Dt_Form_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtForm_TbHFormAzKarOftadegi)
                End If
                ' The log id follows the same rule as the encrypted branch: it is written unless
                ' its flag is _No, so a zero here overwrites Col2434.
                If ._ID_Log_TbHFormAzKarOftadegi <> 0 Or Not ._Update_ID_Log_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' A zero log id here sets Col2434 to zero unless the flag is _No.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2434=@ID_Log_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHFormAzKarOftadegi)
                End If
                ' The status is written unless its flag is _No, as in the encrypted branch above.
                If ._Status_TbHFormAzKarOftadegi <> ClsGlobal._StateHokm._None Or Not ._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' A _None status here overwrites Col2441 unless the flag is _No.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2441=@Status_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Status_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Status_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbPrs <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' The plain person id is written only when nonzero and comes after the status,
                    ' in the same order as the encrypted branch.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2435=@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs") : _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._DtRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2436=@DtRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@DtRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._DtRegister_TbHFormAzKarOftadegi)
                End If
                If ._TimeRegister_TbHFormAzKarOftadegi <> String.Empty Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2442=@TimeRegister_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@TimeRegister_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._TimeRegister_TbHFormAzKarOftadegi)
                End If
                ' The serial is only written when nonzero, as in the encrypted branch.
                If ._Serial_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2443=@Serial_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@Serial_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._Serial_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbUser_TbHFormAzKarOftadegi <> 0 Then
                    If _f_Update = True Then _ClsDataBase._StrSql = _ClsDataBase._StrSql & ","c
                    _f_Update = True
                    ' The user id is the last plain assignment. The Where clause is joined on
                    ' after this block.
                    _ClsDataBase._StrSql = _ClsDataBase._StrSql & "Col2444=@ID_TbUser_TbHFormAzKarOftadegi"
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHFormAzKarOftadegi)
                End If

            End If

            ' If no field qualified, no statement runs and the function ends without a Return,
            ' which for a Boolean yields False.
            If _f_Update = True Then
                ' The Where clause limits the write to one row by plain Col2433. If no row has
                ' that id, nothing changes.
                _ClsDataBase._StrSql = _ClsDataBase._StrSql & " Where Col2433=@ID_TbHFormAzKarOftadegi"
                ' The id parameter is added last, after all Set parameters. It appears only in the
                ' Where clause, so this method never changes Col2433 itself.
                _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                ' None and an empty path make _ExecuteData run on the current database, and its
                ' Boolean becomes this method's result.
                Return _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If

        End With

    End Function

    ''' <summary>
    ''' Removes the row whose Col2433 equals _Nserial from the current database. Col2433 is compared
    ''' as a plain column on every database kind.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean

        ' A fresh ClsDataBase holds this single statement and its one parameter.
        Dim _ClsDataBase As New ClsDataBase

        ' In T-SQL the From keyword is optional after Delete. The Where added next limits the
        ' statement to one id.
        _ClsDataBase._StrSql = "Delete Tb122"
        _ClsDataBase._StrSql = _ClsDataBase._StrSql & " Where Col2433=@ID_TbHFormAzKarOftadegi"
        ' The id is passed as a parameter value, unlike the literal ids of _Delete_All_Transfer. A
        ' zero is not rejected and removes only a row whose Col2433 is 0, if there is one.
        _ClsDataBase._lstParameterName.Add("@ID_TbHFormAzKarOftadegi") : _ClsDataBase._lstParameterValue.Add(_Nserial)
        ' None and an empty path target the current database, as in _Update, and the Boolean comes
        ' straight from _ExecuteData.
        Return _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function

    ''' <summary>
    ''' Deletes from Tb122 in the transfer database at _strPath every row whose Col2435 value is not
    ''' in _Nserial. The ids are written into the SQL text rather than passed as parameters.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _Nserial As List(Of Long), ByVal _strPath As String) As Boolean

        ' A fresh ClsDataBase is used, and no parameters are added, because every id is written
        ' into the SQL text itself.
        Dim _ClsDataBase As New ClsDataBase

        ' The statement starts with no condition. _Nserial must not be Nothing, because its Count
        ' is read before anything else.
        _ClsDataBase._StrSql = "Delete Tb122"
        ' Keeps only the rows whose Col2435 is in the list. Each id is quoted as text,
        ' so the list {5, 12} gives "not in ( '5','12')". A row whose Col2435 is null is
        ' never deleted, because NOT IN with a null on the left is not true.
        If _Nserial.Count > 0 Then
        ' This opening is added only for a nonempty list, and the quoted ids and the closing
        ' parenthesis below attach to it. Rows that _Insert writes with the Transfer type go
        ' through its plain branch, so Col2435 is compared here without decryption.
        _ClsDataBase._StrSql = _ClsDataBase._StrSql & " Where Col2435 not in ( "

        ' The loop starts at index 0 because the opening text holds no id yet. Unlike the search
        ' lists, a comma is written after every id and the last one is trimmed afterwards.
        For i = 0 To _Nserial.Count - 1
            ' Each id is wrapped in single quotes and followed by a comma. A single id 8 first
            ' gives "'8',", which the trim and the closing parenthesis turn into "'8')".
            _ClsDataBase._StrSql = _ClsDataBase._StrSql & "'" & _Nserial(i) & "',"
        Next

        ' Drops the comma after the last quoted id, then closes the list; with an empty list no
        ' condition is added and every transfer row is deleted.
        _ClsDataBase._StrSql = _ClsDataBase._StrSql.Remove(_ClsDataBase._StrSql.Length - 1, 1) & ")"
        End If
        ' This runs against the Transfer database type at _strPath, not against the current
        ' database.
        Return _ClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)

    End Function

#End Region

End Class
