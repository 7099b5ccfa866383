' Builds a parameterized SELECT over Tb32 from whichever fields of an infoTable are filled in, and
' returns the rows read by ClsDataBase._ReadData. One ClsDataBase instance carries the SQL text
' and two parallel lists of parameter names and values, while a local Condition string and a
' first-condition flag collect the filters. The order is fixed: the select list is set, each
' filled field appends a condition and one name/value pair, a _Serial selection may then swap the
' select list, the Where clause is appended, and the command is read. Two branches build the same
' filters with the same parameter names in the same order. They differ only in whether each column
' is wrapped by ClsGlobal._GetString_DecryptByPassPhrase or compared directly.
Imports System
Imports CrystalDecisions.Shared


Partial Public Class ClsTbHBedehiKosorAccess


#Region "Search"
    ''' <summary>
    ''' Searches Tb32 for rows matching every filled-in field of _info and returns them through
    ''' _ReadData. Filters are joined with "and", so each extra field narrows the result. All values
    ''' travel as parameters and never as SQL text.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbHBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbHBedehiKosorData
        ' A new instance is made on each call, so the SQL text and parameter pairs built below sit
        ' on an object that only this search uses and hands to _ReadData at the end.
        Dim _ClsDataBase As New ClsDataBase
        ' Holds only the body of the Where clause, without the keyword. For example, with
        ' _ID_TBPrs = 5 and _sal = 1400 in the plain branch it ends as "Col305=@ID_TBPrs and
        ' Col313=@sal".
        Dim Condition As String = String.Empty
        ' Stays False until the first filter is added. After that it stays True for the rest of
        ' the call, because no step sets it back.
        Dim CheckFirstCondition As Boolean = False

        ' Every leading-dot name below reads a field of _info, and no field of _info is assigned
        ' anywhere in this method.
        With _info

            ' The decrypting branch runs only when the caller passes no database type and the
            ' current database is Network or Local_SqlExperss. Any explicit _Var_TypeDataBase,
            ' including one of those two, takes the plain-column branch below.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list decrypts the columns, so each condition in this branch must also
                ' decrypt its column before comparing.
                _ClsDataBase._StrSql = " Select " & ClsTbHBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb32"
                ' "<> Nothing" on a value type compares against its default, so a field left at 0
                ' counts as not given. As a result, a value of 0 can never be searched for.
                If ._ID_TbHokms <> Nothing Then
                    ' The first condition gets no leading " and ", and every later one does.
                    ' CheckFirstCondition is also what decides below whether a Where clause is
                    ' written.
                    If CheckFirstCondition = True Then Condition &= " and "
                    ' This is set after the " and " test, not before it. If the two lines were
                    ' swapped, the first filter would also get " and ", and the Where clause would
                    ' start with a dangling "and".
                    CheckFirstCondition = True
                    ' The condition text refers to @ID_TbHokms, so the name added to
                    ' _lstParameterName must match it exactly. Names and values are added in
                    ' pairs, so the two lists stay aligned by index.
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col309", "ID_TbHokms", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHokms")
                    ' The value is added exactly as the field holds it. Only the two enum fields,
                    ' Type_Bedhi and Status, are converted with CInt before being added.
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                ' Every block from here on repeats the same four steps: test the field, add the
                ' joiner, append the condition text, and add one name and one value. The block
                ' order sets the order of the parameters but not which rows match, since all
                ' conditions are joined with and.
                If ._ID_TbHBedehiKosor_Transfer <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col855", "ID_TbHBedehiKosor_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)
                End If
                If ._ID_TbHBedehiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' This one column is compared as stored, without the decrypt wrapper the other
                    ' conditions in this branch use.
                    Condition &= "Col304=@ID_TbHBedehiKosor"
                    ' This is the same parameter name the plain branch uses, so whichever branch
                    ' runs, the command carries an identical @ID_TbHBedehiKosor.
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                ' _ID_TBPrs maps to Col305 here and in the plain branch. Both branches must keep
                ' each field on the same column, or one search would return different rows
                ' depending on the current database.
                If ._ID_TBPrs <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col305", "ID_TBPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ClsDataBase._lstParameterValue.Add(._ID_TBPrs)
                End If
                If ._Mabna <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col310", "Mabna", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Mabna")
                    _ClsDataBase._lstParameterValue.Add(._Mabna)
                End If
                ' _mah, _roz and _sal are tested one by one. A caller who sets only _sal matches
                ' every row with that Col313 value, whatever Col314 and Col315 hold.
                If ._mah <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col314", "mah", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@mah")
                    _ClsDataBase._lstParameterValue.Add(._mah)
                End If
                If ._roz <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col315", "roz", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@roz")
                    _ClsDataBase._lstParameterValue.Add(._roz)
                End If
                If ._sal <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col313", "sal", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@sal")
                    _ClsDataBase._lstParameterValue.Add(._sal)
                End If
                If ._ID_Log_TbHBedehiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col311", "ID_Log_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If
                If ._Sahm_Mostakhdem <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col312", "Sahm_Mostakhdem", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ClsDataBase._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If
                ' Type_Bedhi is filtered when it is not None, or when _Update_Type_Bedhi is _Yes.
                ' The second case lets a caller search for None itself. Not binds before Or, so
                ' this reads (Type_Bedhi <> None) Or (_Update_Type_Bedhi = _Yes).
                If Not ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.None Or ._Update_Type_Bedhi = ClsGlobal._Updated._Yes Then
                    ' Worked case: with _Type_Bedhi = None and _Update_Type_Bedhi = _Yes the test
                    ' passes, so this block adds Col316 with CInt(None). With _Type_Bedhi = None
                    ' and any other _Update_Type_Bedhi, the whole block is skipped.
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col316", "Type_Bedhi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    ' The enum is sent as its integer value so it compares with the stored number.
                    _ClsDataBase._lstParameterValue.Add(CInt(._Type_Bedhi))
                End If
                If ._ID_Mantaghe_TbHBedhiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2287", "ID_Mantaghe_TbHBedhiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)
                End If
                If ._TedadGhest <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col610", "TedadGhest", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ClsDataBase._lstParameterValue.Add(._TedadGhest)
                End If
                If ._FiGhest <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col611", "FiGhest", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@FiGhest")
                    _ClsDataBase._lstParameterValue.Add(._FiGhest)
                End If
                ' String fields are skipped when empty. In Visual Basic a Nothing string also
                ' equals String.Empty, so both leave the filter out.
                If ._Sn_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col306", "Sn_HBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If
                ' Date fields are strings and are sent exactly as given. The search does no
                ' parsing or reformatting, so the caller's text is what gets compared.
                If ._Dt_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col307", "Dt_HBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If
                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col308", "DtSodor_HBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If
                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col941", "DtEjra_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If
                ' A zero _Serial adds no filter. This is separate from _Selection = _Serial below:
                ' this field limits which rows match, while the selection changes which column is
                ' returned.
                If ._Serial <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col829", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                End If
                ' A status of _None means no status filter. Any other state is sent as its integer
                ' value.
                If ._Status <> ClsGlobal._StateHokm._None Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col612", "Status", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@Status")
                    _ClsDataBase._lstParameterValue.Add(CInt(._Status))
                End If
                If ._ID_TBUser <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' The field is spelled _ID_TBUser, but the base name passed here and the
                    ' "@ID_TbUser" added next use different casing. These two strings must agree
                    ' with each other, not with the field name.
                    Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col842", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                    _ClsDataBase._lstParameterValue.Add(._ID_TBUser)
                End If
                ' The _Serial selection replaces the whole select list with just Col829. The Where
                ' clause is still added afterwards, so every filter above keeps applying. This
                ' must stay before the Where is appended, or the conditions would be lost.
                Select Case ._Selection
                    ' Only _Serial is matched. Any other _Selection value falls through with no
                    ' Case and keeps the full select list built above.
                    Case ClsTbHBedehiKosorData._selection._Serial
                        ' Here Col829 is selected as stored, without the decrypt wrapper the full
                        ' select list uses, while the conditions built above still go through that
                        ' wrapper.
                        _ClsDataBase._StrSql = "Select Col829 From Tb32"
                End Select
            Else
                ' Plain branch: columns are selected with captions and compared directly, with no
                ' decryption.
                _ClsDataBase._StrSql = " Select " & ClsTbHBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & " From Tb32"
                ' From here each block mirrors the decrypting one in field, order and parameter
                ' name. Only the condition text changes, written directly as column=@name.
                If ._ID_TbHokms <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' The names and order of parameters match the decrypting branch. Only the text
                    ' of each condition differs.
                    Condition &= "Col309=@ID_TbHokms"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHokms")
                    ' The same values are added in both branches, so a value sent in one branch is
                    ' sent unchanged in the other. Only how the column is read differs.
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbHBedehiKosor_Transfer <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col855=@ID_TbHBedehiKosor_Transfer"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)
                End If
                If ._ID_TbHBedehiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' This text matches the decrypting branch word for word, so Col304 is compared
                    ' the same way whichever branch runs.
                    Condition &= "Col304=@ID_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._ID_TBPrs <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col305=@ID_TBPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ClsDataBase._lstParameterValue.Add(._ID_TBPrs)
                End If
                If ._Mabna <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col310=@Mabna"
                    _ClsDataBase._lstParameterName.Add("@Mabna")
                    _ClsDataBase._lstParameterValue.Add(._Mabna)
                End If
                If ._mah <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' Example: with only _mah = 7 set, Condition becomes "Col314=@mah" and the
                    ' lists hold one pair, @mah with 7.
                    Condition &= "Col314=@mah"
                    _ClsDataBase._lstParameterName.Add("@mah")
                    _ClsDataBase._lstParameterValue.Add(._mah)
                End If
                If ._roz <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col315=@roz"
                    _ClsDataBase._lstParameterName.Add("@roz")
                    _ClsDataBase._lstParameterValue.Add(._roz)
                End If
                If ._sal <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col313=@sal"
                    _ClsDataBase._lstParameterName.Add("@sal")
                    _ClsDataBase._lstParameterValue.Add(._sal)
                End If
                If ._ID_Log_TbHBedehiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col311=@ID_Log_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If
                If ._Sahm_Mostakhdem <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col312=@Sahm_Mostakhdem"
                    _ClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ClsDataBase._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If
                ' Same rule as the decrypting branch: an explicit _Update_Type_Bedhi of _Yes lets
                ' Type_Bedhi be matched even when it is None.
                If Not ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.None Or ._Update_Type_Bedhi = ClsGlobal._Updated._Yes Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' Col316 is compared with the integer produced by CInt, so the stored column
                    ' value must be the enum's number, not its name.
                    Condition &= "Col316=@Type_Bedhi"
                    _ClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    _ClsDataBase._lstParameterValue.Add(CInt(._Type_Bedhi))
                End If
                If ._ID_Mantaghe_TbHBedhiKosor <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col2287=@ID_Mantaghe_TbHBedhiKosor"
                    _ClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)
                End If
                If ._TedadGhest <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' Col610=@TedadGhest is an equality test. This method has no range search, so
                    ' rows between two counts cannot be found with it.
                    Condition &= "Col610=@TedadGhest"
                    _ClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ClsDataBase._lstParameterValue.Add(._TedadGhest)
                End If
                If ._FiGhest <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col611=@FiGhest"
                    _ClsDataBase._lstParameterName.Add("@FiGhest")
                    _ClsDataBase._lstParameterValue.Add(._FiGhest)
                End If
                If ._Sn_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' The plain "=" makes this an exact match with no wildcard or LIKE. A partial
                    ' number matches no row.
                    Condition &= "Col306=@Sn_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If
                If ._Dt_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' The date text is matched exactly, so it must be in the same form as the
                    ' stored value. A date written any other way finds nothing.
                    Condition &= "Col307=@Dt_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If
                If ._DtSodor_HBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col308=@DtSodor_HBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If
                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col941=@DtEjra_TbHBedehiKosor"
                    _ClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If
                If ._Serial <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col829=@Serial"
                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                End If
                If ._Status <> ClsGlobal._StateHokm._None Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    Condition &= "Col612=@Status"
                    _ClsDataBase._lstParameterName.Add("@Status")
                    _ClsDataBase._lstParameterValue.Add(CInt(._Status))
                End If
                If ._ID_TBUser <> Nothing Then
                    If CheckFirstCondition = True Then Condition &= " and "
                    CheckFirstCondition = True
                    ' The casing matches the decrypting branch: both the condition and the list
                    ' entry use "@ID_TbUser".
                    Condition &= "Col842=@ID_TbUser"
                    _ClsDataBase._lstParameterName.Add("@ID_TbUser")
                    _ClsDataBase._lstParameterValue.Add(._ID_TBUser)
                End If
                ' Like above, this overwrites the select list only. The filters are added after
                ' this block.
                Select Case ._Selection
                    Case ClsTbHBedehiKosorData._selection._Serial
                        ' This is the same override as in the decrypting branch. In either branch
                        ' a _Serial selection returns only Col829, but the rows are still filtered
                        ' by the Where clause added next.
                        _ClsDataBase._StrSql = "Select Col829 From Tb32"
                End Select

            End If



            ' With no filled-in field, no Where clause is written and every row of Tb32 is
            ' returned.
            If CheckFirstCondition = True Then
                ' The leading space keeps the keyword from running into "Tb32". Example: in the
                ' plain branch, _ID_TBPrs = 5 plus a set _Status gives "... From Tb32 Where
                ' Col305=@ID_TBPrs and Col612=@Status", with names [@ID_TBPrs, @Status] and values
                ' [5, CInt(_Status)].
                _ClsDataBase._StrSql &= " Where " & Condition
            End If

        End With
        ' The database type and path go on to _ReadData unchanged, so a caller-chosen database is
        ' also the one that gets read.
        Return _ClsDataBase._ReadData(New ClsTbHBedehiKosorData, _Var_TypeDataBase, _StrPath, False)
    End Function

#End Region

End Class
