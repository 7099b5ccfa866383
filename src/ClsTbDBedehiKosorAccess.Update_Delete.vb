' Builds and runs parameterized UPDATE and DELETE statements for table Tb31 through a fresh
' ClsDataBase object per call. Each call fills that object's SQL text and two parallel lists, one
' of parameter names and one of values, then hands it to _ExecuteData and returns its Boolean
' result. _Update builds a SET list from the fields of an infoTable and targets one row by Col294.
' The delete methods remove rows by Col294, by Col295, or, in the transfer database at a given
' path, every row whose Col295 has no match in Col304 of Tb32.
Imports misarel.ClsTbDBedehiKosorData
Imports misarel.ClsGlobal
Partial Public Class ClsTbDBedehiKosorAccess

    ''' <summary>
    ''' Returns False without running any SQL when no field qualifies for writing; otherwise returns
    ''' whatever _ExecuteData reports. Each field is written only when it holds a value or when its
    ''' _Update_ flag is set, so the caller decides which columns change.
    ''' </summary>
    Public Function _Update(ByVal _info As infoTable) As Boolean
        ' Becomes True once the first assignment is appended. It decides whether a comma goes
        ' before the next assignment and whether the statement is run at all.
        Dim _bln_Condition As Boolean

        Dim _objDB As New ClsDataBase
        ' The statement starts as a bare SET clause. Assignments are appended one by one, and the
        ' WHERE clause is added only at the end.
        _objDB._StrSql = "Update Tb31 Set "

        _bln_Condition = False

        With _info

            ' Network and local SqlExpress databases get their assignment text from
            ' _GetString_EncryptByPassPhrase. Every other database type gets plain "column=@param"
            ' text. Both branches test the same fields in the same order and add the same
            ' parameter names.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' The test is "has a value OR flag is not _No". A non-default flag lets a caller
                ' write an empty string or zero on purpose. Without the flag, an empty or zero
                ' field is left out and the column keeps its stored value.
                If ._DtEnd <> String.Empty Or ._Update_DtEnd <> _Updated._No Then
                    _bln_Condition = True
                    ' The helper receives the column, the parameter name without its @, and
                    ' _TypeItem._Update_Value, and returns the assignment text appended here. Its
                    ' parameter name must match the "@DtEnd" entry added next.
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col297", "DtEnd", _TypeItem._Update_Value)
                    ' Each name is added together with its value, so the two lists stay aligned by
                    ' index. Adding one without the other would pair later names with the wrong
                    ' values.
                    _objDB._lstParameterName.Add("@DtEnd")
                    _objDB._lstParameterValue.Add(._DtEnd)
                End If
                If ._DtStart <> String.Empty Or ._Update_DtStart <> _Updated._No Then
                    ' A comma is added only before the second and later assignments. This is why
                    ' the first block sets the flag without checking it.
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col296", "DtStart", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@DtStart")
                    _objDB._lstParameterValue.Add(._DtStart)
                End If
                ' This field has no _Update_ flag. A zero value is therefore never written, and
                ' the column cannot be reset to zero through _Update.
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    ' Numeric fields are turned into text with CStr. The value list therefore
                    ' holds strings, such as "42" for 42.
                    _objDB._lstParameterValue.Add(CStr(._ID_TbHBedehiKosor))
                End If
                If ._ID_TbHokms <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col2289", "ID_TbHokms", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@ID_TbHokms")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbHokms))
                End If
                ' Like the other ID fields without a flag, this column is changed only by a
                ' non-zero value.
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col852", "ID_TbDBedehiKosor_Transfer", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbDBedehiKosor_Transfer))
                End If
                ' A month value of zero is written only when _Update_mah_TbDBedehiKosor is not
                ' _No.
                If ._mah_TbDBedehiKosor <> 0 Or ._Update_mah_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col300", "mah_TbDBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._mah_TbDBedehiKosor))
                End If
                If ._roz_TbDBedehiKosor <> 0 Or ._Update_roz_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col301", "roz_TbDBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._roz_TbDBedehiKosor))
                End If
                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Or ._Update_For_TypeBedehi_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col2287", "For_TypeBedehi_TbDBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    ' The value goes through CInt before CStr, so the parameter text is that
                    ' integer.
                    _objDB._lstParameterValue.Add(CStr(CInt(._For_TypeBedehi_TbDBedehiKosor)))
                End If
                If ._sal_TbDBedehiKosor <> 0 Or ._Update_sal_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col299", "sal_TbDBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._sal_TbDBedehiKosor))
                End If
                ' An empty description is written only when _Update_Sharhe is not _No. This lets a
                ' caller clear the column on purpose.
                If ._Sharhe <> String.Empty Or ._Update_Sharhe <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col298", "Sharhe", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@Sharhe")
                    _objDB._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Or ._Update_Type <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col302", "Type", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@Type")
                    _objDB._lstParameterValue.Add(CStr(._Type))
                End If
                ' Same rule as above: zero is written only when its flag is not _No.
                If ._ID_Log_TbDBedehiKosor <> 0 Or ._Update_ID_Log_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col303", "ID_Log_TbDBedehiKosor", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._ID_Log_TbDBedehiKosor))
                End If
                If ._Sn_Govahi <> String.Empty Or ._Update_Sn_Govahi <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col530", "Sn_Govahi", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@Sn_Govahi")
                    _objDB._lstParameterValue.Add(._Sn_Govahi)
                End If
                If ._Dt_Register <> String.Empty Or ._Update_Dt_Register <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col627", "Dt_Register", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@Dt_Register")
                    _objDB._lstParameterValue.Add(._Dt_Register)
                End If
                If ._Dt_Sodor_Govahi <> String.Empty Or ._Update_Dt_Sodor_Govahi <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col531", "Dt_Sodor_Govahi", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@Dt_Sodor_Govahi")
                    _objDB._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If
                ' Like the other ID fields, the user ID has no flag and is written only when it is
                ' non-zero.
                If ._ID_TbUser <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= _GetString_EncryptByPassPhrase("Col840", "ID_TbUser", _TypeItem._Update_Value)
                    _objDB._lstParameterName.Add("@ID_TbUser")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If

            Else

                ' This branch uses plain assignment text. For example, if only _Sharhe = "x" and
                ' _ID_TbUser = 5 are set, the SQL becomes "Update Tb31 Set
                ' Col298=@Sharhe,Col840=@ID_TbUser Where Col294=@ID_TbDBedehiKosor", and the names
                ' are @Sharhe, @ID_TbUser, @ID_TbDBedehiKosor in that order.
                If ._DtEnd <> String.Empty Or ._Update_DtEnd <> _Updated._No Then
                    _bln_Condition = True
                    _objDB._StrSql &= "Col297=@DtEnd"
                    _objDB._lstParameterName.Add("@DtEnd")
                    _objDB._lstParameterValue.Add(._DtEnd)
                End If
                If ._DtStart <> String.Empty Or ._Update_DtStart <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col296=@DtStart"
                    _objDB._lstParameterName.Add("@DtStart")
                    _objDB._lstParameterValue.Add(._DtStart)
                End If
                ' The rule matches the first branch: no flag, so zero is skipped.
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col295=@ID_TbHBedehiKosor"
                    _objDB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbHBedehiKosor))
                End If
                If ._ID_TbHokms <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col2289=@ID_TbHokms"
                    _objDB._lstParameterName.Add("@ID_TbHokms")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbHokms))
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col852=@ID_TbDBedehiKosor_Transfer"
                    _objDB._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbDBedehiKosor_Transfer))
                End If
                ' The month, day and year blocks follow the same "value or flag" rule as in the
                ' first branch.
                If ._mah_TbDBedehiKosor <> 0 Or ._Update_mah_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col300=@mah_TbDBedehiKosor"
                    _objDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._mah_TbDBedehiKosor))
                End If
                If ._roz_TbDBedehiKosor <> 0 Or ._Update_roz_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col301=@roz_TbDBedehiKosor"
                    _objDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._roz_TbDBedehiKosor))
                End If
                ' The CInt-then-CStr conversion is kept the same in both branches.
                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Or ._Update_For_TypeBedehi_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col2287=@For_TypeBedehi_TbDBedehiKosor"
                    _objDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(CInt(._For_TypeBedehi_TbDBedehiKosor)))
                End If
                If ._sal_TbDBedehiKosor <> 0 Or ._Update_sal_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col299=@sal_TbDBedehiKosor"
                    _objDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._sal_TbDBedehiKosor))
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col298=@Sharhe"
                    _objDB._lstParameterName.Add("@Sharhe")
                    _objDB._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Or ._Update_Type <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col302=@Type"
                    _objDB._lstParameterName.Add("@Type")
                    _objDB._lstParameterValue.Add(CStr(._Type))
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Or ._Update_ID_Log_TbDBedehiKosor <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col303=@ID_Log_TbDBedehiKosor"
                    _objDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    _objDB._lstParameterValue.Add(CStr(._ID_Log_TbDBedehiKosor))
                End If
                If ._Sn_Govahi <> String.Empty Or ._Update_Sn_Govahi <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col530=@Sn_Govahi"
                    _objDB._lstParameterName.Add("@Sn_Govahi")
                    _objDB._lstParameterValue.Add(._Sn_Govahi)
                End If
                If ._Dt_Register <> String.Empty Or ._Update_Dt_Register <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col627=@Dt_Register"
                    _objDB._lstParameterName.Add("@Dt_Register")
                    _objDB._lstParameterValue.Add(._Dt_Register)
                End If
                If ._Dt_Sodor_Govahi <> String.Empty Or ._Update_Dt_Sodor_Govahi <> _Updated._No Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col531=@Dt_Sodor_Govahi"
                    _objDB._lstParameterName.Add("@Dt_Sodor_Govahi")
                    _objDB._lstParameterValue.Add(._Dt_Sodor_Govahi)
                End If
                ' This is the last optional assignment. Anything added after it must also check
                ' _bln_Condition for its comma.
                If ._ID_TbUser <> 0 Then
                    If _bln_Condition = True Then _objDB._StrSql &= ","
                    _bln_Condition = True
                    _objDB._StrSql &= "Col840=@ID_TbUser"
                    _objDB._lstParameterName.Add("@ID_TbUser")
                    _objDB._lstParameterValue.Add(CStr(._ID_TbUser))
                End If


            End If


            ' With no assignments, "Update Tb31 Set " would be incomplete SQL, so nothing is run.
            ' The key is added last, so it is always the final parameter.
            If _bln_Condition = True Then
                ' The row is chosen by Col294, the same column _Delete matches. There is no check
                ' for a zero key, so a zero ID is sent as "0".
                _objDB._StrSql &= " Where Col294=@ID_TbDBedehiKosor"
                _objDB._lstParameterName.Add("@ID_TbDBedehiKosor")
                _objDB._lstParameterValue.Add(CStr(._ID_TbDBedehiKosor))
                ' The same _ExecuteData arguments are used by _Delete and _Delete_All. Only
                ' _Delete_All_Transfer passes a different database type and a path.
                Return _objDB._ExecuteData(_TypeDataBase.None, "", False)
            End If
        End With

        ' Reached only when no field qualified, so the caller sees False without any database
        ' call.
        Return False
    End Function


    ''' <summary>
    ''' Deletes every row whose Col295 equals the given text. _Update fills that column from
    ''' ID_TbHBedehiKosor, so one call can remove many rows that share that value. The string is
    ''' passed through unchanged as the single parameter.
    ''' </summary>
    Public Function _Delete_All(ByVal _Nserial As String) As Boolean
        Dim _objDbAcc As New ClsDataBase
        _objDbAcc._StrSql = "Delete From Tb31 Where "
        _objDbAcc._StrSql &= "Col295 = @Nserial"
        _objDbAcc._lstParameterName.Add("@Nserial")
        _objDbAcc._lstParameterValue.Add(_Nserial)
        Return _objDbAcc._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes rows by Col294, the column _Update uses in its WHERE clause, so it targets the same
    ''' row(s) an update with that key would change.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As String) As Boolean
        Dim _objDbAcc As New ClsDataBase
        _objDbAcc._StrSql = "Delete From Tb31 Where "
        _objDbAcc._StrSql &= "Col294 = @Nserial"
        _objDbAcc._lstParameterName.Add("@Nserial")
        _objDbAcc._lstParameterValue.Add(_Nserial)
        Return _objDbAcc._ExecuteData(_TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Works on the transfer database at _strPath. It takes no parameters and deletes every Tb31
    ''' row whose Col295 value does not appear in Col304 of Tb32.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _objDbAcc As New ClsDataBase
        ' The statement is built with &= from the start, and each piece begins with a space, so
        ' the parts join into one valid statement.
        _objDbAcc._StrSql &= " Delete From Tb31"
        _objDbAcc._StrSql &= " Where Col295"
        _objDbAcc._StrSql &= " not in ( Select Col304 From "
        _objDbAcc._StrSql &= "Tb32)"
        ' No parameter lists are filled here. The whole statement is literal text, and the result
        ' of _ExecuteData is returned as is.
        Return _objDbAcc._ExecuteData(_TypeDataBase.Transfer, _strPath, False)
    End Function

End Class
