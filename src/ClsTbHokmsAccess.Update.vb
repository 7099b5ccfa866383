' Builds and runs one parameterized UPDATE on Tb34 for the row whose Col364 equals the InfoTable's
' _Id_TbHokms. Each field of the InfoTable is tested in a fixed order against its own rule, which
' can be a non-empty or non-zero value, an _Update_ flag, or both. A field that passes adds a
' column assignment to the SET list, and its parameter name and value are pushed onto
' ClsDataBase's two parallel lists. _Current_DataBase decides how each assignment text is
' produced. The key parameter is added last, and then ClsDataBase._ExecuteData runs the statement
' and supplies the Boolean result.
Imports misarel.ClsTbHokms
Imports misarel.ClsGlobal
Partial Public Class ClsTbHokmsAccess
    ''' <summary>
    ''' Returns whatever DB._ExecuteData returns for the assembled statement. Only fields that pass
    ''' their test appear in the SET list, so a column left out keeps its stored value. Callers
    ''' choose what is written by filling values on _info, or by raising the matching _Update_ flag
    ''' when an empty or zero value must be stored.
    ''' </summary>
    Public Function _Update(ByVal _info As InfoTable) As Boolean
        ' One ClsDataBase instance carries all of the statement's state: the SQL text in _StrSql
        ' and the names and values in _lstParameterName and _lstParameterValue. Every block below
        ' appends to all three together, so the lists grow in step and index N of each list
        ' describes the same parameter.
        Dim DB As New ClsDataBase
        ' The trailing space lets the first assignment follow "Set" directly. Later assignments
        ' are joined only by a comma, and the WHERE text supplies its own leading space.
        DB._StrSql = "Update Tb34 Set "
        ' Tracks whether any assignment has been appended yet. Each block after the first checks
        ' it to decide whether a comma is needed, then sets it. For example, if only DtSodor and
        ' Goroh pass, the SET list becomes "Col333=@DtSodor,Col334=@Goroh", with no leading or
        ' trailing comma.
        Dim _IsUpdate As Boolean = False
        ' Every field below is read from _info through this With block, including the key
        ' _Id_TbHokms used in the WHERE clause.
        With _info
            ' For _TypeDataBase.Network or _TypeDataBase.Local_SqlExperss, each assignment text
            ' comes from ClsGlobal._GetString_EncryptByPassPhrase. For any other value of
            ' _Current_DataBase, the Else branch writes plain "ColN=@Name" text. Both branches
            ' test the same conditions in the same order and add the same parameter names, so they
            ' differ only in how the assignment text is produced. A new field therefore has to be
            ' added to both.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' DtEjra is the first candidate, so it never needs a leading comma. It is written
                ' when the string is non-empty or when its flag is anything other than
                ' _Updated._No. The flag is what allows an empty string to be stored on purpose.
                If ._DtEjra <> String.Empty Or ._Update_DtEjra <> _Updated._No Then
                    _IsUpdate = True
                    ' The helper receives the column, the parameter name without "@", and
                    ' _TypeItem._Update_Value, and returns the assignment fragment for this
                    ' database type. The name added to the list on the next line must match the
                    ' placeholder in that fragment.
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col332", "DtEjra", _TypeItem._Update_Value)
                    ' The name and value are added back to back, keeping the two lists aligned.
                    ' Reordering or dropping either call would pair later names with the wrong
                    ' values.
                    DB._lstParameterName.Add("@DtEjra")
                    DB._lstParameterValue.Add(._DtEjra)
                End If
                'DtSodor
                If ._DtSodor <> String.Empty Or ._Update_DtSodor <> _Updated._No Then
                    ' From here on, every block prefixes a comma only if an earlier block already
                    ' wrote an assignment. This keeps the list valid no matter which subset of
                    ' fields passes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    ' The flag is set after the comma check, so the check reflects earlier blocks
                    ' only and not the current one.
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col333", "DtSodor", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@DtSodor")
                    DB._lstParameterValue.Add(._DtSodor)
                End If
                'DtRegister
                If ._DtRegister <> String.Empty Or ._Update_DtRegister <> _Updated._No Then
                    ' DtRegister follows the same rule as DtEjra: a non-empty string, or a flag
                    ' other than _Updated._No. Its column number, Col990, is out of sequence with
                    ' its neighbours, so do not rely on column numbers following field order.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col990", "DtRegister", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@DtRegister")
                    DB._lstParameterValue.Add(._DtRegister)
                End If
                'Sharh
                If ._Sharh <> String.Empty Or ._Update_Sharh <> _Updated._No Then
                    ' Sharh shows how the flag overrides emptiness. With _Sharh = "" and
                    ' _Update_Sharh = _Updated._Yes, the block still runs and "" is written to
                    ' Col360. With the flag at _No, an empty Sharh is skipped and the stored value
                    ' is kept.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col360", "Sharh", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Sharh")
                    DB._lstParameterValue.Add(._Sharh)
                End If
                'Id_TbPrs
                If ._Id_TbPrs <> 0 Then
                    ' Id_TbPrs has no _Update_ flag and is written only when non-zero. A zero can
                    ' never be stored through this method, and any non-zero value always
                    ' overwrites Col365.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col365", "Id_TbPrs", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Id_TbPrs")
                    DB._lstParameterValue.Add(._Id_TbPrs)
                End If

                'Goroh
                If ._Goroh <> 0 Or ._Update_Goroh <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col334", "Goroh", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Goroh")
                    DB._lstParameterValue.Add(._Goroh)
                End If
                'TypeEstekhdam
                If ._TypeEstekhdam <> 0 Or ._Update_TypeEstekhdam <> _Updated._No Then
                    ' TypeEstekhdam goes to Col351. Its parameter is always added in this
                    ' position, so its index in the parallel lists depends on how many of the
                    ' blocks above passed.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col351", "TypeEstekhdam", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@TypeEstekhdam")
                    DB._lstParameterValue.Add(._TypeEstekhdam)
                End If
                'Goroh_Past
                If ._Goroh_Past <> 0 Or ._Update_Goroh_Past <> _Updated._No Then
                    ' Goroh_Past targets Col366 and is independent of Goroh above. Updating one
                    ' does not force the other.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col366", "Goroh_Past", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Goroh_Past")
                    DB._lstParameterValue.Add(._Goroh_Past)
                End If
                'Madrak
                If ._Madrak <> String.Empty Or ._Update_Madrak <> _Updated._No Then
                    ' Madrak and Maghta are strings tested against String.Empty, with the flag
                    ' compared to _Updated._No, like the date fields.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col337", "Madrak", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Madrak")
                    DB._lstParameterValue.Add(._Madrak)
                End If
                'Maghta
                If ._Maghta <> String.Empty Or ._Update_Maghta <> _Updated._No Then
                    ' Maghta writes Col339. Its condition is the last one in this branch that
                    ' compares the flag with _Updated._No. From Mah onward, most fields compare
                    ' the flag with _Updated._Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col339", "Maghta", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Maghta")
                    DB._lstParameterValue.Add(._Maghta)
                End If
                'Mah
                If ._Mah <> 0 Or ._Update_Mah = _Updated._Yes Then
                    ' From Mah onward, the flag must equal _Updated._Yes to force a write. Any
                    ' other flag value, not only _No, leaves a zero Mah unwritten.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col343", "Mah", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Mah")
                    DB._lstParameterValue.Add(._Mah)
                End If

                'Post
                If ._Post <> String.Empty Or ._Update_Post = _Updated._Yes Then
                    ' Post is written when it is non-empty or when its flag is exactly
                    ' _Updated._Yes. A non-empty Post is written regardless of its flag.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col336", "Post", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Post")
                    DB._lstParameterValue.Add(._Post)
                End If
                'RASTEH
                If ._RASTEH <> String.Empty Or ._Update_RASTEH = _Updated._Yes Then
                    ' RASTEH goes to Col340 under the same non-empty-or-_Yes rule as Post.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col340", "RASTEH", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RASTEH")
                    DB._lstParameterValue.Add(._RASTEH)
                End If
                'Reshte_Madrak
                If ._Reshte_Madrak <> String.Empty Or ._Update_Reshte_Madrak = _Updated._Yes Then
                    ' Reshte_Madrak and Reshteh_Shoghli are separate fields with separate flags
                    ' and go to Col338 and Col341. Setting one does not bring the other into the
                    ' statement.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col338", "Reshte_Madrak", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Reshte_Madrak")
                    DB._lstParameterValue.Add(._Reshte_Madrak)
                End If
                'Reshteh_Shoghli
                If ._Reshteh_Shoghli <> String.Empty Or ._Update_Reshteh_Shoghli = _Updated._Yes Then
                    ' Reshteh_Shoghli uses the non-empty-or-_Yes rule. Its assignment lands after
                    ' any earlier passing fields, joined by a comma.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col341", "Reshteh_Shoghli", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Reshteh_Shoghli")
                    DB._lstParameterValue.Add(._Reshteh_Shoghli)
                End If

                'Rotbe
                If ._Rotbe <> 0 Or ._Update_Rotbe = _Updated._Yes Then
                    ' The value comes from _Rotbe, but the column Col335 and the parameter are
                    ' named RotbeShoghli. Anything that looks up this parameter by name must use
                    ' "@RotbeShoghli", not "@Rotbe".
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col335", "RotbeShoghli", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RotbeShoghli")
                    DB._lstParameterValue.Add(._Rotbe)
                End If
                'Roz
                If ._Roz <> 0 Or ._Update_Roz = _Updated._Yes Then
                    ' Roz, Sal and Mah each have their own column and flag, so they are judged one
                    ' at a time. For example, Sal = 1400 with Mah and Roz both 0 and unflagged
                    ' writes only Col342 and leaves the other two columns unchanged.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col344", "Roz", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Roz")
                    DB._lstParameterValue.Add(._Roz)
                End If
                'Sal
                If ._Sal <> 0 Or ._Update_Sal = _Updated._Yes Then
                    ' Sal writes Col342 when it is non-zero or its flag is _Updated._Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col342", "Sal", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Sal")
                    DB._lstParameterValue.Add(._Sal)
                End If
                'Serial
                If ._Serial <> 0 Or ._Update_Serial = _Updated._Yes Then
                    ' Serial is written when non-zero or flagged _Yes. A zero Serial reaches
                    ' Col346 only through the flag.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col346", "Serial", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Serial")
                    DB._lstParameterValue.Add(._Serial)
                End If
                'TypeHokm
                If ._TypeHokm <> ClsGlobal._TypeHokm.None Or ._Update_TypeHokm = _Updated._Yes Then
                    ' TypeHokm is compared with ClsGlobal._TypeHokm.None rather than 0. Its
                    ' "unset" value is that enum member, so a None value is written only when
                    ' _Update_TypeHokm is _Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col345", "TypeHokm", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@TypeHokm")
                    DB._lstParameterValue.Add(._TypeHokm)
                End If
                'State
                If ._State <> _StateHokm._None Or ._Update_State = _Updated._Yes Then
                    ' State likewise treats _StateHokm._None as unset. Any other member is written
                    ' to Col347 regardless of its flag.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col347", "State", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@State")
                    DB._lstParameterValue.Add(._State)
                End If
                'SnHokm
                If ._SnHokm <> String.Empty Or ._Update_SnHokm = _Updated._Yes Then
                    ' SnHokm and SnPost are strings under the non-empty-or-_Yes rule, written to
                    ' Col349 and Col350.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col349", "SnHokm", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@SnHokm")
                    DB._lstParameterValue.Add(._SnHokm)
                End If
                'SnPost
                If ._SnPost <> String.Empty Or ._Update_SnPost = _Updated._Yes Then
                    ' SnPost follows SnHokm. When both pass, they appear in that order in the SET
                    ' list and in the parameter lists.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col350", "SnPost", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@SnPost")
                    DB._lstParameterValue.Add(._SnPost)
                End If
                'Taahol
                If ._Taahol <> ClsGlobal._Taahol._None And ._Update_Taahol = _Updated._Yes Then
                    ' Taahol joins its two tests with And, so it is written only when it differs
                    ' from ClsGlobal._Taahol._None and its flag is _Yes. A set value with the flag
                    ' left unraised is not written, and _None can never be stored through this
                    ' method.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col348", "Taahol", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Taahol")
                    DB._lstParameterValue.Add(._Taahol)
                End If
                'ID_Edit
                If ._Id_Edit <> 0 Or ._Update_Id_Edit = _Updated._Yes Then
                    ' ID_Edit is read from _Id_Edit and sent as "@ID_Edit" to Col363. It is
                    ' written when non-zero or flagged _Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col363", "ID_Edit", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@ID_Edit")
                    DB._lstParameterValue.Add(._Id_Edit)
                End If
                'Vahed
                If ._Vahed <> String.Empty Or ._Update_Vahed = _Updated._Yes Then
                    ' Vahed is written to Col352 when it is non-empty or its flag is
                    ' _Updated._Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col352", "Vahed", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Vahed")
                    DB._lstParameterValue.Add(._Vahed)
                End If
                'Mantagheh
                If ._Mantagheh <> String.Empty Or ._Update_Mantagheh Then
                    ' Here the flag is used on its own as the condition instead of being compared
                    ' with _Updated._Yes. Any flag value that converts to True, meaning any
                    ' non-zero value, forces Mantagheh to be written even when it is empty.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col353", "Mantagheh", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Mantagheh")
                    DB._lstParameterValue.Add(._Mantagheh)
                End If
                'Ostan
                If ._Ostan <> String.Empty Or ._Update_Ostan = _Updated._Yes Then
                    ' Ostan returns to the explicit "= _Updated._Yes" comparison and writes
                    ' Col354.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col354", "Ostan", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Ostan")
                    DB._lstParameterValue.Add(._Ostan)
                End If
                'TypeIsar
                If ._TypeIsar <> 0 Or ._Update_TypeIsar = _Updated._Yes Then
                    ' TypeIsar, HozorJebhe, JanbAZI, Azaadegi and olad are numeric fields written
                    ' when non-zero. Each has its own flag for forcing a zero.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col355", "TypeIsar", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@TypeIsar")
                    DB._lstParameterValue.Add(._TypeIsar)
                End If
                'HozorJebhe
                If ._HozorJebhe <> 0 Or ._Update_HozorJebhe = _Updated._Yes Then
                    ' HozorJebhe writes Col356 under the non-zero-or-_Yes rule.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col356", "HozorJebhe", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@HozorJebhe")
                    DB._lstParameterValue.Add(._HozorJebhe)
                End If
                'JanbAZI
                If ._JanbAZI <> 0 Or ._Update_JanbAZI Then
                    ' As with Mantagheh, JanbAZI's flag is used directly as a truth value. Any
                    ' non-zero flag forces the write to Col357.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col357", "JanbAZI", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@JanbAZI")
                    DB._lstParameterValue.Add(._JanbAZI)
                End If
                'Azaadegi
                If ._Azaadegi <> 0 Or ._Update_Azaadegi = _Updated._Yes Then
                    ' Azaadegi and olad go to Col358 and Col359. Each is judged alone, so a zero
                    ' in one does not affect the other.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col358", "Azaadegi", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Azaadegi")
                    DB._lstParameterValue.Add(._Azaadegi)
                End If
                'olad
                If ._olad <> 0 Or ._Update_olad = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col359", "olad", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@olad")
                    DB._lstParameterValue.Add(._olad)
                End If
                If ._Zarib_Sanavati <> 0.0 Or ._Update_Zarib_Sanavati = _Updated._Yes Then
                    ' Zarib_Sanavati is compared with 0.0, so any fractional value such as 0.5
                    ' counts as set. An exact 0.0 reaches Col627 only when its flag is
                    ' _Updated._Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col627", "Zarib_Sanavati", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Zarib_Sanavati")
                    DB._lstParameterValue.Add(._Zarib_Sanavati)
                End If
                If ._Zarib_Sanavati_Basij <> 0.0 Or ._Update_Zarib_Sanavati_Basij = _Updated._Yes Then
                    ' Zarib_Sanavati_Basij is independent of Zarib_Sanavati and writes Col989
                    ' under the same non-zero-or-_Yes rule.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col989", "Zarib_Sanavati_Basij", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Zarib_Sanavati_Basij")
                    DB._lstParameterValue.Add(._Zarib_Sanavati_Basij)
                End If
                'GorohErfaghi
                If ._GorohErfaghi <> 0 Or ._Update_GorohErfaghi = _Updated._Yes Then
                    ' GorohErfaghi writes Col362 when it is non-zero or flagged _Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col362", "GorohErfaghi", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@GorohErfaghi")
                    DB._lstParameterValue.Add(._GorohErfaghi)
                End If
                'paye
                If ._Paye <> 0 And ._Update_Paye = _Updated._Yes Then
                    ' Paye uses And: it is written only when it is non-zero and its flag is _Yes.
                    ' A non-zero Paye with the flag left unraised is not written, and a zero Paye
                    ' is never written.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col827", "Paye", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Paye")
                    DB._lstParameterValue.Add(._Paye)
                End If
                'Id_TbUser
                If ._Id_TbUser <> 0 Then
                    ' Id_TbUser, like Id_TbPrs, has no flag. It is written to Col843 whenever it
                    ' is non-zero and skipped when it is zero.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col843", "ID_TbUser", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@ID_TbUser")
                    DB._lstParameterValue.Add(._Id_TbUser)
                End If
                'ID_TbHBedehiKosor
                If ._ID_TbHBedehiKosor <> 0 Then
                    ' ID_TbHBedehiKosor is likewise unflagged. Only a non-zero value reaches
                    ' Col845.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col845", "ID_TbHBedehiKosor", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    DB._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                'SalExp
                If ._SalExp <> 0 And ._Update_SalExp = _Updated._Yes Then
                    ' SalExp through RotbeHerfeiPast all use And. Both a non-zero value and a _Yes
                    ' flag are needed. For example, SalExp = 3 with its flag at _No is left out,
                    ' while SalExp = 3 with the flag at _Yes writes Col978.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col978", "SalExp", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@SalExp")
                    DB._lstParameterValue.Add(._SalExp)
                End If
                'MahExp
                If ._MahExp <> 0 And ._Update_MahExp = _Updated._Yes Then
                    ' MahExp needs both a non-zero value and a _Yes flag before Col979 is touched.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col979", "MahExp", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@MahExp")
                    DB._lstParameterValue.Add(._MahExp)
                End If
                'RozExp
                If ._RozExp <> 0 And ._Update_RozExp = _Updated._Yes Then
                    ' RozExp follows the same And rule. A zero RozExp is never written, even with
                    ' its flag at _Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col980", "RozExp", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RozExp")
                    DB._lstParameterValue.Add(._RozExp)
                End If
                'RotbeHerfei
                If ._RotbeHerfei <> 0 And ._Update_RotbeHerfei = _Updated._Yes Then
                    ' RotbeHerfei writes Col981 only when it is non-zero and flagged _Yes.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col981", "RotbeHerfei", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RotbeHerfei")
                    DB._lstParameterValue.Add(._RotbeHerfei)
                End If
                'TabagheTashvighi
                If ._TabagheTashvighi <> 0 And ._Update_TabagheTashvighi = _Updated._Yes Then
                    ' TabagheTashvighi writes Col982 under the same And rule as the fields just
                    ' above.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col982", "TabagheTashvighi", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@TabagheTashvighi")
                    DB._lstParameterValue.Add(._TabagheTashvighi)
                End If
                'Grade
                If ._Grade <> 0 And ._Update_Grade = _Updated._Yes Then
                    ' Grade writes Col983 only when it is non-zero and flagged. GradePast below is
                    ' tested separately.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col983", "Grade", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Grade")
                    DB._lstParameterValue.Add(._Grade)
                End If
                'NesbatByIsargar
                If ._NesbatByIsargar <> 0 And ._Update_NesbatByIsargar = _Updated._Yes Then
                    ' NesbatByIsargar needs both tests to pass before its value is added as
                    ' "@NesbatByIsargar".
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col984", "NesbatByIsargar", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@NesbatByIsargar")
                    DB._lstParameterValue.Add(._NesbatByIsargar)
                End If
                'StatusIsargari
                If ._StatusIsargari <> 0 And ._Update_StatusIsargari = _Updated._Yes Then
                    ' StatusIsargari writes Col985 under the And rule.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col985", "StatusIsargari", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@StatusIsargari")
                    DB._lstParameterValue.Add(._StatusIsargari)
                End If
                'GradePast
                If ._GradePast <> 0 And ._Update_GradePast = _Updated._Yes Then
                    ' GradePast writes Col988 only when it is non-zero and its own flag is _Yes,
                    ' independent of Grade.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col988", "GradePast", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@GradePast")
                    DB._lstParameterValue.Add(._GradePast)
                End If
                'For_TypeBedehi
                If ._For_TypeBedehi <> 0 And ._Update_For_TypeBedehi = _Updated._Yes Then
                    ' For_TypeBedehi writes Col2286 under the And rule.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2286", "For_TypeBedehi", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@For_TypeBedehi")
                    DB._lstParameterValue.Add(._For_TypeBedehi)
                End If
                'RankPast
                If ._RankPast <> 0 And ._Update_RankPast = _Updated._Yes Then
                    ' RankPast and Rank are separate And-guarded fields for Col2146 and Col2145.
                    ' RankPast is appended before Rank.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2146", "RankPast", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RankPast")
                    DB._lstParameterValue.Add(._RankPast)
                End If
                'Rank
                If ._Rank <> 0 And ._Update_Rank = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2145", "Rank", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@Rank")
                    DB._lstParameterValue.Add(._Rank)
                End If
                'RotbePast
                If ._RotbePast <> 0 And ._Update_RotbePast = _Updated._Yes Then
                    ' RotbePast writes Col986 only when it is non-zero and flagged.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col986", "RotbePast", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RotbePast")
                    DB._lstParameterValue.Add(._RotbePast)
                End If
                'RotbeHerfeiPast
                If ._RotbeHerfeiPast <> 0 And ._Update_RotbeHerfeiPast = _Updated._Yes Then
                    ' RotbeHerfeiPast closes the And-guarded group. It writes Col987.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col987", "RotbeHerfeiPast", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@RotbeHerfeiPast")
                    DB._lstParameterValue.Add(._RotbeHerfeiPast)
                End If
                'GorohTashvighi
                If ._GorohTashvighi <> 0 Or ._Update_GorohTashvighi = _Updated._Yes Then
                    ' GorohTashvighi returns to the Or rule: either a non-zero value or a _Yes
                    ' flag writes Col361.
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col361", "GorohTashvighi", _TypeItem._Update_Value)
                    DB._lstParameterName.Add("@GorohTashvighi")
                    DB._lstParameterValue.Add(._GorohTashvighi)
                End If
            Else
                'DtEjra
                If ._DtEjra <> String.Empty Or ._Update_DtEjra <> _Updated._No Then
                    ' In this branch the assignment text is literal. For a row with only DtEjra
                    ' and Sharh passing, the SET list becomes "Col332=@DtEjra,Col360=@Sharh", and
                    ' the parameter lists hold those two names and values in that order.
                    _IsUpdate = True
                    ' The column-to-parameter pairs written here must match the ones passed to the
                    ' helper in the first branch, for example Col332 with DtEjra, or the two
                    ' database types would update different columns.
                    DB._StrSql &= "Col332=@DtEjra"
                    DB._lstParameterName.Add("@DtEjra")
                    DB._lstParameterValue.Add(._DtEjra)
                End If
                'DtSodor
                If ._DtSodor <> String.Empty Or ._Update_DtSodor <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col333=@DtSodor"
                    DB._lstParameterName.Add("@DtSodor")
                    DB._lstParameterValue.Add(._DtSodor)
                End If
                'DtRegister
                If ._DtRegister <> String.Empty Or ._Update_DtRegister <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col990=@DtRegister"
                    DB._lstParameterName.Add("@DtRegister")
                    DB._lstParameterValue.Add(._DtRegister)
                End If
                'Sharh
                If ._Sharh <> String.Empty Or ._Update_Sharh <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col360=@Sharh"
                    DB._lstParameterName.Add("@Sharh")
                    DB._lstParameterValue.Add(._Sharh)
                End If
                'Id_TbPrs
                If ._Id_TbPrs <> 0 Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Id_TbPrs is unflagged in this branch too. Only a non-zero value is written
                    ' to Col365.
                    DB._StrSql &= "Col365=@Id_TbPrs"
                    DB._lstParameterName.Add("@Id_TbPrs")
                    DB._lstParameterValue.Add(._Id_TbPrs)
                End If
                'Goroh
                If ._Goroh <> 0 Or ._Update_Goroh <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Goroh uses the "<> _Updated._No" test here, as in the first branch.
                    DB._StrSql &= "Col334=@Goroh"
                    DB._lstParameterName.Add("@Goroh")
                    DB._lstParameterValue.Add(._Goroh)
                End If
                'TypeEstekhdam
                If ._TypeEstekhdam <> 0 Or ._Update_TypeEstekhdam <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col351=@TypeEstekhdam"
                    DB._lstParameterName.Add("@TypeEstekhdam")
                    DB._lstParameterValue.Add(._TypeEstekhdam)
                End If
                'Goroh_Past
                If ._Goroh_Past <> 0 Or ._Update_Goroh_Past <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col366=@Goroh_Past"
                    DB._lstParameterName.Add("@Goroh_Past")
                    DB._lstParameterValue.Add(._Goroh_Past)
                End If
                'Madrak
                If ._Madrak <> String.Empty Or ._Update_Madrak <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col337=@Madrak"
                    DB._lstParameterName.Add("@Madrak")
                    DB._lstParameterValue.Add(._Madrak)
                End If
                'Maghta
                If ._Maghta <> String.Empty Or ._Update_Maghta <> _Updated._No Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col339=@Maghta"
                    DB._lstParameterName.Add("@Maghta")
                    DB._lstParameterValue.Add(._Maghta)
                End If
                'Mah
                If ._Mah <> 0 Or ._Update_Mah = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Mah switches to the "= _Updated._Yes" test, matching the first branch.
                    DB._StrSql &= "Col343=@Mah"
                    DB._lstParameterName.Add("@Mah")
                    DB._lstParameterValue.Add(._Mah)
                End If
                'Post
                If ._Post <> String.Empty Or ._Update_Post = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col336=@Post"
                    DB._lstParameterName.Add("@Post")
                    DB._lstParameterValue.Add(._Post)
                End If
                'RASTEH
                If ._RASTEH <> String.Empty Or ._Update_RASTEH = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col340=@RASTEH"
                    DB._lstParameterName.Add("@RASTEH")
                    DB._lstParameterValue.Add(._RASTEH)
                End If
                'Reshte_Madrak
                If ._Reshte_Madrak <> String.Empty Or ._Update_Reshte_Madrak = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col338=@Reshte_Madrak"
                    DB._lstParameterName.Add("@Reshte_Madrak")
                    DB._lstParameterValue.Add(._Reshte_Madrak)
                End If
                'Reshteh_Shoghli
                If ._Reshteh_Shoghli <> String.Empty Or ._Update_Reshteh_Shoghli = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col341=@Reshteh_Shoghli"
                    DB._lstParameterName.Add("@Reshteh_Shoghli")
                    DB._lstParameterValue.Add(._Reshteh_Shoghli)
                End If
                'Rotbe
                If ._Rotbe <> 0 Or ._Update_Rotbe = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' The literal text pairs Col335 with @RotbeShoghli while the value comes from
                    ' _Rotbe, matching the name used in the first branch.
                    DB._StrSql &= "Col335=@RotbeShoghli"
                    DB._lstParameterName.Add("@RotbeShoghli")
                    DB._lstParameterValue.Add(._Rotbe)
                End If
                'Roz
                If ._Roz <> 0 Or ._Update_Roz = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col344=@Roz"
                    DB._lstParameterName.Add("@Roz")
                    DB._lstParameterValue.Add(._Roz)
                End If
                'Sal
                If ._Sal <> 0 Or ._Update_Sal = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col342=@Sal"
                    DB._lstParameterName.Add("@Sal")
                    DB._lstParameterValue.Add(._Sal)
                End If
                'Serial
                If ._Serial <> 0 Or ._Update_Serial = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col346=@Serial"
                    DB._lstParameterName.Add("@Serial")
                    DB._lstParameterValue.Add(._Serial)
                End If
                'TypeHokm
                If ._TypeHokm <> ClsGlobal._TypeHokm.None Or ._Update_TypeHokm = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' TypeHokm again treats ClsGlobal._TypeHokm.None as unset.
                    DB._StrSql &= "Col345=@TypeHokm"
                    DB._lstParameterName.Add("@TypeHokm")
                    DB._lstParameterValue.Add(._TypeHokm)
                End If
                'State
                If ._State <> _StateHokm._None Or ._Update_State = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col347=@State"
                    DB._lstParameterName.Add("@State")
                    DB._lstParameterValue.Add(._State)
                End If
                'SnHokm
                If ._SnHokm <> String.Empty Or ._Update_SnHokm = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col349=@SnHokm"
                    DB._lstParameterName.Add("@SnHokm")
                    DB._lstParameterValue.Add(._SnHokm)
                End If
                'SnPost
                If ._SnPost <> String.Empty Or ._Update_SnPost = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col350=@SnPost"
                    DB._lstParameterName.Add("@SnPost")
                    DB._lstParameterValue.Add(._SnPost)
                End If
                'Taahol
                If ._Taahol <> ClsGlobal._Taahol._None And ._Update_Taahol = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Taahol requires both a non-None value and a _Yes flag here as well.
                    DB._StrSql &= "Col348=@Taahol"
                    DB._lstParameterName.Add("@Taahol")
                    DB._lstParameterValue.Add(._Taahol)
                End If
                'ID_Edit
                If ._Id_Edit <> 0 Or ._Update_Id_Edit = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col363=@ID_Edit"
                    DB._lstParameterName.Add("@ID_Edit")
                    DB._lstParameterValue.Add(._Id_Edit)
                End If
                'Vahed
                If ._Vahed <> String.Empty Or ._Update_Vahed = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col352=@Vahed"
                    DB._lstParameterName.Add("@Vahed")
                    DB._lstParameterValue.Add(._Vahed)
                End If
                'Mantagheh
                If ._Mantagheh <> String.Empty Or ._Update_Mantagheh Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' The Mantagheh flag is tested directly as a truth value, the same as in the
                    ' first branch.
                    DB._StrSql &= "Col353=@Mantagheh"
                    DB._lstParameterName.Add("@Mantagheh")
                    DB._lstParameterValue.Add(._Mantagheh)
                End If
                'Ostan
                If ._Ostan <> String.Empty Or ._Update_Ostan = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col354=@Ostan"
                    DB._lstParameterName.Add("@Ostan")
                    DB._lstParameterValue.Add(._Ostan)
                End If
                'TypeIsar
                If ._TypeIsar <> 0 Or ._Update_TypeIsar = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col355=@TypeIsar"
                    DB._lstParameterName.Add("@TypeIsar")
                    DB._lstParameterValue.Add(._TypeIsar)
                End If
                'HozorJebhe
                If ._HozorJebhe <> 0 Or ._Update_HozorJebhe = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col356=@HozorJebhe"
                    DB._lstParameterName.Add("@HozorJebhe")
                    DB._lstParameterValue.Add(._HozorJebhe)
                End If
                'JanbAZI
                If ._JanbAZI <> 0 Or ._Update_JanbAZI Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' The JanbAZI flag is tested directly as a truth value, the same as in the
                    ' first branch.
                    DB._StrSql &= "Col357=@JanbAZI"
                    DB._lstParameterName.Add("@JanbAZI")
                    DB._lstParameterValue.Add(._JanbAZI)
                End If
                'Azaadegi
                If ._Azaadegi <> 0 Or ._Update_Azaadegi = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col358=@Azaadegi"
                    DB._lstParameterName.Add("@Azaadegi")
                    DB._lstParameterValue.Add(._Azaadegi)
                End If
                'olad
                If ._olad <> 0 Or ._Update_olad = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col359=@olad"
                    DB._lstParameterName.Add("@olad")
                    DB._lstParameterValue.Add(._olad)
                End If
                If ._Zarib_Sanavati <> 0.0 Or ._Update_Zarib_Sanavati = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Zarib_Sanavati is compared with 0.0, so only an exact zero counts as unset.
                    DB._StrSql &= "Col627=@Zarib_Sanavati"
                    DB._lstParameterName.Add("@Zarib_Sanavati")
                    DB._lstParameterValue.Add(._Zarib_Sanavati)
                End If
                If ._Zarib_Sanavati_Basij <> 0.0 Or ._Update_Zarib_Sanavati_Basij = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col989=@Zarib_Sanavati_Basij"
                    DB._lstParameterName.Add("@Zarib_Sanavati_Basij")
                    DB._lstParameterValue.Add(._Zarib_Sanavati_Basij)
                End If
                'GorohErfaghi
                If ._GorohErfaghi <> 0 Or ._Update_GorohErfaghi = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col362=@GorohErfaghi"
                    DB._lstParameterName.Add("@GorohErfaghi")
                    DB._lstParameterValue.Add(._GorohErfaghi)
                End If
                'paye
                If ._Paye <> 0 And ._Update_Paye = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Paye requires both a non-zero value and a _Yes flag in this branch too.
                    DB._StrSql &= "Col827=@Paye"
                    DB._lstParameterName.Add("@Paye")
                    DB._lstParameterValue.Add(._Paye)
                End If
                'Id_TbUser
                If ._Id_TbUser <> 0 Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Id_TbUser is unflagged. A non-zero value is always written.
                    DB._StrSql &= "Col843=@ID_TbUser"
                    DB._lstParameterName.Add("@ID_TbUser")
                    DB._lstParameterValue.Add(._Id_TbUser)
                End If
                'ID_TbHBedehiKosor
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col845=@ID_TbHBedehiKosor"
                    DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    DB._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                'SalExp
                If ._SalExp <> 0 And ._Update_SalExp = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' SalExp starts the And-guarded group in this branch. Its value and flag must
                    ' both pass.
                    DB._StrSql &= "Col978=@SalExp"
                    DB._lstParameterName.Add("@SalExp")
                    DB._lstParameterValue.Add(._SalExp)
                End If
                'MahExp
                If ._MahExp <> 0 And ._Update_MahExp = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col979=@MahExp"
                    DB._lstParameterName.Add("@MahExp")
                    DB._lstParameterValue.Add(._MahExp)
                End If
                'RozExp
                If ._RozExp <> 0 And ._Update_RozExp = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col980=@RozExp"
                    DB._lstParameterName.Add("@RozExp")
                    DB._lstParameterValue.Add(._RozExp)
                End If
                'RotbeHerfei
                If ._RotbeHerfei <> 0 And ._Update_RotbeHerfei = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col981=@RotbeHerfei"
                    DB._lstParameterName.Add("@RotbeHerfei")
                    DB._lstParameterValue.Add(._RotbeHerfei)
                End If
                'TabagheTashvighi
                If ._TabagheTashvighi <> 0 And ._Update_TabagheTashvighi = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col982=@TabagheTashvighi"
                    DB._lstParameterName.Add("@TabagheTashvighi")
                    DB._lstParameterValue.Add(._TabagheTashvighi)
                End If
                'Grade
                If ._Grade <> 0 And ._Update_Grade = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col983=@Grade"
                    DB._lstParameterName.Add("@Grade")
                    DB._lstParameterValue.Add(._Grade)
                End If
                'NesbatByIsargar
                If ._NesbatByIsargar <> 0 And ._Update_NesbatByIsargar = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col984=@NesbatByIsargar"
                    DB._lstParameterName.Add("@NesbatByIsargar")
                    DB._lstParameterValue.Add(._NesbatByIsargar)
                End If
                'StatusIsargari
                If ._StatusIsargari <> 0 And ._Update_StatusIsargari = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col985=@StatusIsargari"
                    DB._lstParameterName.Add("@StatusIsargari")
                    DB._lstParameterValue.Add(._StatusIsargari)
                End If
                'GradePast
                If ._GradePast <> 0 And ._Update_GradePast = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col988=@GradePast"
                    DB._lstParameterName.Add("@GradePast")
                    DB._lstParameterValue.Add(._GradePast)
                End If
                'For_TypeBedehi
                If ._For_TypeBedehi <> 0 And ._Update_For_TypeBedehi = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col2286=@For_TypeBedehi"
                    DB._lstParameterName.Add("@For_TypeBedehi")
                    DB._lstParameterValue.Add(._For_TypeBedehi)
                End If
                'RankPast
                If ._RankPast <> 0 And ._Update_RankPast = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col2146=@RankPast"
                    DB._lstParameterName.Add("@RankPast")
                    DB._lstParameterValue.Add(._RankPast)
                End If

                'Rank
                If ._Rank <> 0 And ._Update_Rank = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' Rank is written to Col2145 only when it is non-zero and flagged _Yes.
                    DB._StrSql &= "Col2145=@Rank"
                    DB._lstParameterName.Add("@Rank")
                    DB._lstParameterValue.Add(._Rank)
                End If

                'RotbePast
                If ._RotbePast <> 0 And ._Update_RotbePast = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col986=@RotbePast"
                    DB._lstParameterName.Add("@RotbePast")
                    DB._lstParameterValue.Add(._RotbePast)
                End If
                'RotbeHerfeiPast
                If ._RotbeHerfeiPast <> 0 And ._Update_RotbeHerfeiPast = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    DB._StrSql &= "Col987=@RotbeHerfeiPast"
                    DB._lstParameterName.Add("@RotbeHerfeiPast")
                    DB._lstParameterValue.Add(._RotbeHerfeiPast)
                End If
                'GorohTashvighi
                If ._GorohTashvighi <> 0 Or ._Update_GorohTashvighi = _Updated._Yes Then
                    If _IsUpdate = True Then
                        DB._StrSql &= ","
                    End If
                    _IsUpdate = True
                    ' GorohTashvighi is the last SET candidate. Any field added after it needs the
                    ' same comma check to keep the list valid.
                    DB._StrSql &= "Col361=@GorohTashvighi"
                    DB._lstParameterName.Add("@GorohTashvighi")
                    DB._lstParameterValue.Add(._GorohTashvighi)
                End If
            End If
            ' The leading space separates the WHERE clause from the last assignment. Both branches
            ' end here and share the key clause below.
            DB._StrSql &= " Where "
            ' The row is matched on Col364, which no SET block writes, so the key itself is never
            ' changed by this method.
            DB._StrSql &= "Col364=@Id_TbHokms"
            ' The key parameter is always added last, so it is the final entry in both lists
            ' whatever subset of fields passed above.
            DB._lstParameterName.Add("@Id_TbHokms")
            ' The value is _Id_TbHokms from _info. The key value is not checked before the
            ' statement runs.
            DB._lstParameterValue.Add(._Id_TbHokms)
            ' The statement runs through _ExecuteData with _TypeDataBase.None, an empty string and
            ' False, and its Boolean result is returned to the caller unchanged.
            Return DB._ExecuteData(_TypeDataBase.None, "", False)
        End With
    End Function
End Class
