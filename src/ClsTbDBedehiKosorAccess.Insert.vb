' Builds and runs INSERT statements for table Tb31 in three ways: a new row from a
' ClsTbDBedehiKosorData.infoTable record, a bulk copy of every row sharing one Col295 value under
' a new Col295 value, or a copy of one row found by Col294 with a few columns replaced. Each
' method fills the SQL text and two parallel lists on a new ClsDataBase, _lstParameterName and
' _lstParameterValue, which must stay aligned index by index, and then hands execution to
' ClsDataBase. ClsGlobal._Current_DataBase, together with the optional _Var_TypeDataBase, decides
' how values are written. They go either through ClsGlobal's pass-phrase helpers or as bare
' parameters or inline literals. None of these methods calls another, so they need no particular
' call order.
Partial Public Class ClsTbDBedehiKosorAccess


    ''' <summary>
    ''' Inserts one row, writing only the fields that hold a value. Zero numbers, empty strings and
    ''' _Selected_None count as "not set", so such a column is left out of the statement and the
    ''' table's own default applies; a field cannot be stored as 0 or empty through this method. The
    ''' column list and value list are built in the same order as the parameter lists, so position N
    ''' of each refers to the same field.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbDBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _DataBase As New ClsDataBase
        ' The statement starts open; the column list, ") Values (" and the value list are appended
        ' only at the end, after every field has been checked.
        _DataBase._StrSql = "Insert Into Tb31 ( "
        Dim _clm As String = String.Empty
        Dim _value As String = String.Empty
        ' True once at least one column has been added; each later field uses it to decide whether
        ' a comma must come first, so neither list starts with or doubles a comma.
        Dim _Add_WhereOrAnd As Boolean = False
        With _info
            ' The value-expression path is taken only when no target was passed (None) and the
            ' current database is Network or Local_SqlExperss. Any explicit target, including
            ' Send, or any other current database takes the plain-parameter path below.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The first field assigns _clm outright instead of appending, which is harmless
                ' because _clm is still empty at this point.
                If ._DtEnd <> String.Empty Then
                    _Add_WhereOrAnd = True
                    _clm = "Col297"
                    ' The placeholder text comes from the helper, not from a literal "@DtEnd",
                    ' while the parameter name added just below is "@DtEnd". The helper's output
                    ' must therefore refer to that same parameter name, or the command will not
                    ' bind.
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("DtEnd", "DtEnd", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtEnd")
                    _DataBase._lstParameterValue.Add(._DtEnd)
                End If
                If ._DtStart <> String.Empty Then
                    ' Two statements on one line: both the column list and the value list get a
                    ' comma, keeping them the same length.
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col296"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("DtStart", "DtStart", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtStart")
                    _DataBase._lstParameterValue.Add(._DtStart)
                End If
                ' Numeric fields use 0 as "absent"; for example, _ID_TbHBedehiKosor = 0 leaves
                ' Col295 out of the row entirely.
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col295"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHBedehiKosor", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._ID_TbHokms <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col2289"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHokms", "ID_TbHokms", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHokms")
                    _DataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col852"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbDBedehiKosor_Transfer", "ID_TbDBedehiKosor_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    _DataBase._lstParameterValue.Add(._ID_TbDBedehiKosor_Transfer)
                End If
                If ._mah_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col300"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("mah_TbDBedehiKosor", "mah_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@mah_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If
                If ._roz_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col301"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("roz_TbDBedehiKosor", "roz_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@roz_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If
                ' This field is an enum, so its "absent" value is _Selected_None rather than 0.
                If ._For_TypeBedehi_TbDBedehiKosor <> ClsGlobal._Selected_Hokm_For_Bedehi._Selected_None Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col2287"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("For_TypeBedehi_TbDBedehiKosor", "For_TypeBedehi_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If
                If ._sal_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col299"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("sal_TbDBedehiKosor", "sal_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@sal_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If
                ' String fields are skipped only when exactly empty; a string of spaces is still
                ' written.
                If ._Sharhe <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col298"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("Sharhe", "Sharhe", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Sharhe")
                    _DataBase._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col302"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("Type", "Type", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Type")
                    _DataBase._lstParameterValue.Add(._Type)
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col303"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbDBedehiKosor", "ID_Log_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If
                If ._Sn_Govahi <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col530"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("Sn_Govahi", "Sn_Govahi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Sn_Govahi")
                    _DataBase._lstParameterValue.Add(._Sn_Govahi)
                End If
                If ._Dt_Sodor_Govahi <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col531"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("Dt_Sodor_Govahi", "Dt_Sodor_Govahi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Dt_Sodor_Govahi")
                    _DataBase._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If
                If ._Dt_Register <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col627"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("Dt_Register", "Dt_Register", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Dt_Register")
                    _DataBase._lstParameterValue.Add(._Dt_Register)
                End If
                If ._ID_TbUser <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col840"
                    _value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
            Else
                ' Plain path: each value is the bare parameter name, so the stored value is
                ' exactly what is added to _lstParameterValue. Example: only _DtStart = "x" and
                ' _ID_TbUser = 5 set gives columns "Col296,Col840" and values
                ' "@DtStart,@ID_TbUser".
                If ._DtEnd <> String.Empty Then
                    _Add_WhereOrAnd = True
                    _clm = "Col297"
                    ' Assigned rather than appended, as with _clm, because this is always the
                    ' first possible entry.
                    _value = "@DtEnd"
                    _DataBase._lstParameterName.Add("@DtEnd")
                    _DataBase._lstParameterValue.Add(._DtEnd)
                End If
                If ._DtStart <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col296"
                    _value &= "@DtStart"
                    _DataBase._lstParameterName.Add("@DtStart")
                    _DataBase._lstParameterValue.Add(._DtStart)
                End If
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col295"
                    _value &= "@ID_TbHBedehiKosor"
                    _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._ID_TbHokms <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col2289"
                    _value &= "@ID_TbHokms"
                    _DataBase._lstParameterName.Add("@ID_TbHokms")
                    _DataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col852"
                    _value &= "@ID_TbDBedehiKosor_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    _DataBase._lstParameterValue.Add(._ID_TbDBedehiKosor_Transfer)
                End If
                If ._mah_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col300"
                    _value &= "@mah_TbDBedehiKosor"
                    _DataBase._lstParameterName.Add("@mah_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If
                If ._roz_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col301"
                    _value &= "@roz_TbDBedehiKosor"
                    _DataBase._lstParameterName.Add("@roz_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If
                ' Enum field, tested against _Selected_None the same way as on the
                ' value-expression path above.
                If ._For_TypeBedehi_TbDBedehiKosor <> ClsGlobal._Selected_Hokm_For_Bedehi._Selected_None Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col2287"
                    _value &= "@For_TypeBedehi_TbDBedehiKosor"
                    _DataBase._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If
                If ._sal_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col299"
                    _value &= "@sal_TbDBedehiKosor"
                    _DataBase._lstParameterName.Add("@sal_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If
                If ._Sharhe <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col298"
                    _value &= "@Sharhe"
                    _DataBase._lstParameterName.Add("@Sharhe")
                    _DataBase._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col302"
                    _value &= "@Type"
                    _DataBase._lstParameterName.Add("@Type")
                    _DataBase._lstParameterValue.Add(._Type)
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col303"
                    _value &= "@ID_Log_TbDBedehiKosor"
                    _DataBase._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If
                If ._Sn_Govahi <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col530"
                    _value &= "@Sn_Govahi"
                    _DataBase._lstParameterName.Add("@Sn_Govahi")
                    _DataBase._lstParameterValue.Add(._Sn_Govahi)
                End If
                If ._Dt_Sodor_Govahi <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col531"
                    _value &= "@Dt_Sodor_Govahi"
                    _DataBase._lstParameterName.Add("@Dt_Sodor_Govahi")
                    _DataBase._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If
                If ._Dt_Register <> String.Empty Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col627"
                    _value &= "@Dt_Register"
                    _DataBase._lstParameterName.Add("@Dt_Register")
                    _DataBase._lstParameterValue.Add(._Dt_Register)
                End If
                If ._ID_TbUser <> 0 Then
                    If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                    _Add_WhereOrAnd = True
                    _clm &= "Col840"
                    _value &= "@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
                ' Only a Send target also writes the row's own key Col294 from _ID_TbDBedehiKosor,
                ' so the sent row keeps its key. Every other case leaves Col294 out and lets the
                ' database supply it.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    ' Even for Send, a key of 0 is treated as absent and not written.
                    If ._ID_TbDBedehiKosor <> 0 Then
                        If _Add_WhereOrAnd = True Then _clm &= "," : _value &= ","
                        _Add_WhereOrAnd = True
                        _clm &= "Col294"
                        _value &= "@ID_TbDBedehiKosor"
                        _DataBase._lstParameterName.Add("@ID_TbDBedehiKosor")
                        _DataBase._lstParameterValue.Add(._ID_TbDBedehiKosor)
                    End If
                End If
            End If
        End With
        ' With no field set, the column and value lists are never appended, and the statement
        ' stays as the bare "Insert Into Tb31 ( " prefix.
        If _Add_WhereOrAnd = True Then
            _DataBase._StrSql &= _clm + " ) " &
                        "Values ( " & _value & ")"
        End If
        ' Execution, the target database and _StrPath are all left to ClsDataBase._InsertData. Its
        ' Long result is returned unchanged.
        Return _DataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Duplicates rows of Tb31: every row whose Col295 equals _Nserial_Select is re-inserted with
    ''' Col295 set to _Nserial_Insert and every other column copied as is. Passing -1 for
    ''' _Nserial_Select drops the where clause, so all rows in the table are copied.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long _
                               , ByVal _Nserial_Insert As Long _
                               , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                               , Optional ByVal _StrPath As String = "" _
                               , Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb31 ( "
        ' The insert column list is the header from _GetSqlCommand with ",Col295" removed and
        ' lowercased, and Col295 then appended last. For a header "Col297,Col296,Col295,Col840"
        ' this gives "col297,col296,col840,Col295 )". Moving Col295 to the end lets the new value
        ' be placed last in the SELECT list.
        _DataBase._StrSql &= ClsTbDBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col295", "").ToLower() & ",Col295 )"
        ' The SELECT list is built from the same header text with the same removal, so its columns
        ' line up one to one with the insert list. The trailing comma leaves room for the new
        ' Col295 value added next.
        _DataBase._StrSql &= " Select " & ClsTbDBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col295", "").ToLower() & ","
        ' This test reads only the current database; _Var_TypeDataBase plays no part in which form
        ' is used here.
        If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The new Col295 value is written into the SQL text inside EncryptByPassPhrase, using
            ' ClsDataBase._Keys as the pass phrase and converted to nvarchar(max). Only the value
            ' read by the where filter below goes as a parameter.
            _DataBase._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _DataBase._StrSql &= "Tb31"
            If _Nserial_Select <> -1 Then
                ' The filter compares Col295 through ClsGlobal._GetString_DecryptByPassPhrase with
                ' the _Select_Condition form. Its output must refer to @ID_TbHBedehiKosor, the
                ' parameter added on the next lines.
                _DataBase._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col295" _
                                                                                         , "ID_TbHBedehiKosor" _
                                                                                         , ClsGlobal._TypeItem._Select_Condition _
                                                                                         , False, "", False)
                _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' _Nserial_Insert is a Long, so this concatenation adds only its decimal digits. For
            ' example, 42 gives "... ,42 From Tb31".
            _DataBase._StrSql &= _Nserial_Insert & " From "
            _DataBase._StrSql &= "Tb31"
            ' Same -1 rule as the other path: any other value adds a parameterised equality test
            ' on Col295.
            If _Nserial_Select <> -1 Then
                _DataBase._StrSql &= " where Col295=@ID_TbHBedehiKosor"
                _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' Runs through _InsertData_Escaler, always with target None and an empty path, whatever
        ' _Var_TypeDataBase and _StrPath were passed. The Long it returns is passed straight back.
        Return _DataBase._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Copies the single row whose Col294 equals _info._ID_TbDBedehiKosor into a new row of Tb31.
    ''' Non-zero or non-empty values in _info replace Col295, Col852, Col303, Col627 and Col840 in
    ''' the copy, and all other copied columns keep the source row's values.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbDBedehiKosorData.infoTable _
                          , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                          , Optional ByVal _StrPath As String = "") As Long
        Dim _DataBase As New ClsDataBase
        ' Column names taken from _GetSqlCommand with the _Copy form; the columns appended below
        ' are added after these.
        Dim _StrColumnName As String = ClsTbDBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        ' The same text is used as the SELECT list, so each copied column is read from the source
        ' row into itself. The replacement values appended below stay aligned with the column
        ' names appended to _StrColumnName.
        Dim _StrValue As String = ClsTbDBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _StrWhere As String = String.Empty
        With _info
            ' Uses Or, unlike the test in _Insert: a Receive target takes the value-expression
            ' path even when the current database is not Network or Local_SqlExperss. Either of
            ' those current databases also selects this path whatever target is passed.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Receive Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._ID_TbHBedehiKosor <> 0 Then
                    ' _GetSqlCommand may return an empty list, so a comma is added only when
                    ' something is already present; both strings grow together.
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col295"
                    ' A literal value in the SELECT list overrides the source row's Col295 for the
                    ' new row. Here the value is the expression from the helper, bound to the
                    ' @ID_TbHBedehiKosor parameter below.
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHBedehiKosor", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col852"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbDBedehiKosor_Transfer", "ID_TbDBedehiKosor_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    _DataBase._lstParameterValue.Add(._ID_TbDBedehiKosor_Transfer)
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col303"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbDBedehiKosor", "ID_Log_TbDBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    _DataBase._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If

                If ._Dt_Register <> String.Empty Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col627"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Dt_Register", "Dt_Register", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Dt_Register")
                    _DataBase._lstParameterValue.Add(._Dt_Register)
                End If
                If ._ID_TbUser <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col840"
                    _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)
                End If
            Else
                ' Literal path: values are written straight into the SQL text instead of as
                ' parameters. The only parameter left is the Col294 filter added after this block.
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col295"
                    ' Numeric values are appended as their digits. For example, _ID_TbHBedehiKosor
                    ' = 7 makes the SELECT list end in ",7".
                    _StrValue &= ._ID_TbHBedehiKosor
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col852"
                    _StrValue &= ._ID_TbDBedehiKosor_Transfer
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col303"
                    _StrValue &= ._ID_Log_TbDBedehiKosor
                End If

                If ._Dt_Register <> String.Empty Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col627"
                    ' The date text is quoted inline with each single quote doubled. For example,
                    ' "a'b" becomes 'a''b', so the quote stays part of the value rather than
                    ' ending the SQL string.
                    _StrValue &= "'" & ._Dt_Register.Replace("'", "''") & "'"
                End If
                If ._ID_TbUser <> 0 Then
                    If _StrColumnName <> String.Empty Then
                        _StrColumnName &= ","
                        _StrValue &= ","
                    End If
                    _StrColumnName &= "Col840"
                    _StrValue &= ._ID_TbUser
                End If
            End If
        End With
        ' The source row is always chosen by Col294, on both paths.
        _StrWhere = " where Col294=@ID_TbDBedehiKosor"
        _DataBase._StrSql = "Insert Into Tb31 ( " & _StrColumnName & ")"
        ' The column list's closing ")" is followed directly by "Select", with no space between
        ' them.
        _DataBase._StrSql &= "Select " & _StrValue & " From Tb31"
        _DataBase._StrSql &= _StrWhere
        ' The filter parameter is added last, after any parameters from the value-expression path.
        ' The name and value lists therefore remain paired by index.
        _DataBase._lstParameterName.Add("@ID_TbDBedehiKosor")
        _DataBase._lstParameterValue.Add(_info._ID_TbDBedehiKosor)
        ' Unlike _Insert_All, this passes the caller's _Var_TypeDataBase and _StrPath through to
        ' ClsDataBase._InsertData and returns its Long result.
        Return _DataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function
End Class
