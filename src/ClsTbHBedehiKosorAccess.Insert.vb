Partial Public Class ClsTbHBedehiKosorAccess

    ''' <summary>
    ''' When _Var_TypeDataBase is left at None, the module-wide _Current_DataBase picks the branch.
    ''' _StrPath is used only by being passed on to _InsertData. Each field is tested against its
    ''' own empty marker (0, "", or a None member of its enum), so a record with every field at its
    ''' marker yields no column at all.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        ' One ClsDataBase instance carries the SQL text and both parameter lists for this single
        ' call.
        Dim db As New ClsDataBase

        ' Only the start of the statement is set here. The column list and the VALUES clause are
        ' appended after the With block, once it is known which fields qualify.
        db._StrSql = "Insert Into Tb32 ( "

        ' Col collects column names and Value collects the matching value expressions. Both are
        ' comma-separated and follow the same order as the parameters added to db.
        Dim Col As String = String.Empty
        Dim Value As String = String.Empty
        ' _add turns true after the first field is appended, so every later field is preceded by a
        ' comma in both Col and Value. After the With block it also shows whether any column was
        ' collected.
        Dim _add As Boolean = False

        ' Every field below is read from _info through this With block, and the record is only
        ' read here, never assigned.
        With _info

            ' This branch runs only when the caller passed no explicit mode and the current
            ' database is Network or Local_SqlExperss. Every other combination takes the Else
            ' branch, including an explicit Send or any other explicit mode, and also None with
            ' any other current database. VB And/Or evaluate both sides, which is harmless here
            ' because the operands are plain comparisons.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' A zero ID counts as not set, so the column is left out of the statement entirely
                ' and a zero cannot be written through this method. The same rule holds for every
                ' numeric field below.
                If ._ID_TbHokms <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col309"
                    ' Here the value expression is the text returned by
                    ' _GetString_EncryptByPassPhrase for this parameter name, in place of the bare
                    ' @ID_TbHokms placeholder used in the Else branch. The raw field value still
                    ' travels as the parameter added on the next lines.
                    Value += _GetString_EncryptByPassPhrase("ID_TbHokms", "ID_TbHokms", _TypeItem._Insert_Value)
                    ' The name and value lists are filled in the same order, so the n-th name
                    ' pairs with the n-th value. A new field must add to both lists together and
                    ' to Col and Value at the same point.
                    db._lstParameterName.Add("@ID_TbHokms")
                    db._lstParameterValue.Add(._ID_TbHokms)

                End If
                If ._ID_TbHBedehiKosor_Transfer <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col855"
                    Value += _GetString_EncryptByPassPhrase("ID_TbHBedehiKosor_Transfer", "ID_TbHBedehiKosor_Transfer", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)

                End If
                If ._ID_TBPrs <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col305"
                    Value += _GetString_EncryptByPassPhrase("ID_TBPrs", "ID_TBPrs", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TBPrs")
                    db._lstParameterValue.Add(._ID_TBPrs)

                End If
                If ._Mabna <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col310"
                    Value += _GetString_EncryptByPassPhrase("Mabna", "Mabna", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Mabna")
                    db._lstParameterValue.Add(._Mabna)

                End If
                ' mah, roz and sal go to separate columns (Col314, Col315, Col313). Each is
                ' skipped on its own when zero, so a partly filled set writes only its non-zero
                ' parts.
                If ._mah <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col314"
                    Value += _GetString_EncryptByPassPhrase("mah", "mah", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@mah")
                    db._lstParameterValue.Add(._mah)

                End If
                If ._roz <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col315"
                    Value += _GetString_EncryptByPassPhrase("roz", "roz", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@roz")
                    db._lstParameterValue.Add(._roz)

                End If
                If ._sal <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col313"
                    Value += _GetString_EncryptByPassPhrase("sal", "sal", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@sal")
                    db._lstParameterValue.Add(._sal)

                End If
                If ._ID_Log_TbHBedehiKosor <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col311"
                    Value += _GetString_EncryptByPassPhrase("ID_Log_TbHBedehiKosor", "ID_Log_TbHBedehiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)

                End If
                ' The column numbers do not follow any sequence (Col312 here, Col316 next, then
                ' Col2287). Only the pairing of each column with its value expression and
                ' parameter matters, not their numeric order.
                If ._Sahm_Mostakhdem <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col312"
                    Value += _GetString_EncryptByPassPhrase("Sahm_Mostakhdem", "Sahm_Mostakhdem", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Sahm_Mostakhdem")
                    db._lstParameterValue.Add(._Sahm_Mostakhdem)

                End If
                ' Unlike the other fields, Type_Bedhi is also written when it equals
                ' _TypeBedehiKosor.None, as long as _Update_Type_Bedhi is _Updated._Yes, so an
                ' explicit None can be stored on request.
                If ._Type_Bedhi <> _TypeBedehiKosor.None Or ._Update_Type_Bedhi = _Updated._Yes Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col316"
                    Value += _GetString_EncryptByPassPhrase("Type_Bedhi", "Type_Bedhi", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Type_Bedhi")
                    db._lstParameterValue.Add(._Type_Bedhi)

                End If
                If ._ID_Mantaghe_TbHBedhiKosor <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col2287"
                    Value += _GetString_EncryptByPassPhrase("ID_Mantaghe_TbHBedhiKosor", "ID_Mantaghe_TbHBedhiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    db._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)

                End If
                If ._TedadGhest <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col610"
                    Value += _GetString_EncryptByPassPhrase("TedadGhest", "TedadGhest", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@TedadGhest")
                    db._lstParameterValue.Add(._TedadGhest)

                End If
                If ._FiGhest <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col611"
                    Value += _GetString_EncryptByPassPhrase("FiGhest", "FiGhest", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@FiGhest")
                    db._lstParameterValue.Add(._FiGhest)

                End If
                ' String fields count as set only when they differ from the empty string. Under VB
                ' string comparison Nothing equals "", so a Nothing field is skipped as well.
                If ._Sn_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col306"
                    Value += _GetString_EncryptByPassPhrase("Sn_HBedehiKosor", "Sn_HBedehiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Sn_HBedehiKosor")
                    db._lstParameterValue.Add(._Sn_HBedehiKosor)

                End If
                ' This date is held as a string, so the same empty-string test decides inclusion.
                ' The text is passed on as the parameter value without any parsing in this method.
                If ._Dt_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col307"
                    Value += _GetString_EncryptByPassPhrase("Dt_HBedehiKosor", "Dt_HBedehiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Dt_HBedehiKosor")
                    db._lstParameterValue.Add(._Dt_HBedehiKosor)

                End If
                If ._DtSodor_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col308"
                    Value += _GetString_EncryptByPassPhrase("DtSodor_HBedehiKosor", "DtSodor_HBedehiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    db._lstParameterValue.Add(._DtSodor_HBedehiKosor)

                End If
                If ._DtEjra_TbHBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col941"
                    Value += _GetString_EncryptByPassPhrase("DtEjra_TbHBedehiKosor", "DtEjra_TbHBedehiKosor", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)

                End If
                ' Status is skipped only when it is _StateHokm._None, and any other member is
                ' written.
                If ._Status <> _StateHokm._None Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col612"
                    Value += _GetString_EncryptByPassPhrase("Status", "Status", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Status")
                    db._lstParameterValue.Add(._Status)

                End If
                If ._Serial <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col829"
                    Value += _GetString_EncryptByPassPhrase("Serial", "Serial", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Serial")
                    db._lstParameterValue.Add(._Serial)

                End If
                If ._ID_TBUser <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col842"
                    ' The parameter is spelled @ID_TbUser in both the value expression and the
                    ' parameter list, while the record field is _ID_TBUser.
                    Value += _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TBUser)

                End If
            Else
                ' This branch repeats the same fields in the same order with the same inclusion
                ' tests, but each value expression is just the parameter placeholder. For example,
                ' with only _ID_TBPrs = 5 and _mah = 3 set, the statement becomes "Insert Into
                ' Tb32 ( Col305,Col314 ) Values ( @ID_TBPrs,@mah)" with parameters @ID_TBPrs=5 and
                ' @mah=3.
                If ._ID_TbHokms <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col309"
                    ' The placeholder text added to Value must be the same name added to
                    ' _lstParameterName just below, since the pair is what links the value to the
                    ' column.
                    Value += "@ID_TbHokms"
                    db._lstParameterName.Add("@ID_TbHokms")
                    db._lstParameterValue.Add(._ID_TbHokms)

                End If
                If ._ID_TbHBedehiKosor_Transfer <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col855"
                    Value += "@ID_TbHBedehiKosor_Transfer"
                    db._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)

                End If
                If ._ID_TBPrs <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col305"
                    Value += "@ID_TBPrs"
                    db._lstParameterName.Add("@ID_TBPrs")
                    db._lstParameterValue.Add(._ID_TBPrs)

                End If
                If ._Mabna <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col310"
                    Value += "@Mabna"
                    db._lstParameterName.Add("@Mabna")
                    db._lstParameterValue.Add(._Mabna)

                End If
                If ._mah <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col314"
                    Value += "@mah"
                    db._lstParameterName.Add("@mah")
                    db._lstParameterValue.Add(._mah)

                End If
                If ._roz <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col315"
                    Value += "@roz"
                    db._lstParameterName.Add("@roz")
                    db._lstParameterValue.Add(._roz)

                End If
                If ._sal <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col313"
                    Value += "@sal"
                    db._lstParameterName.Add("@sal")
                    db._lstParameterValue.Add(._sal)

                End If
                If ._ID_Log_TbHBedehiKosor <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col311"
                    Value += "@ID_Log_TbHBedehiKosor"
                    db._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)

                End If
                If ._Sahm_Mostakhdem <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col312"
                    Value += "@Sahm_Mostakhdem"
                    db._lstParameterName.Add("@Sahm_Mostakhdem")
                    db._lstParameterValue.Add(._Sahm_Mostakhdem)

                End If
                ' As in the first branch, an update flag of _Updated._Yes forces Col316 into the
                ' statement even when the type is None.
                If ._Type_Bedhi <> _TypeBedehiKosor.None Or ._Update_Type_Bedhi = _Updated._Yes Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col316"
                    Value += "@Type_Bedhi"
                    db._lstParameterName.Add("@Type_Bedhi")
                    db._lstParameterValue.Add(._Type_Bedhi)

                End If
                If ._ID_Mantaghe_TbHBedhiKosor <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col2287"
                    Value += "@ID_Mantaghe_TbHBedhiKosor"
                    db._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    db._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)

                End If
                If ._TedadGhest <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col610"
                    Value += "@TedadGhest"
                    db._lstParameterName.Add("@TedadGhest")
                    db._lstParameterValue.Add(._TedadGhest)

                End If
                If ._FiGhest <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col611"
                    Value += "@FiGhest"
                    db._lstParameterName.Add("@FiGhest")
                    db._lstParameterValue.Add(._FiGhest)

                End If
                ' In this branch too, string fields are passed unchanged as parameter values, so
                ' the text reaches _InsertData exactly as it is held in the record.
                If ._Sn_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col306"
                    Value += "@Sn_HBedehiKosor"
                    db._lstParameterName.Add("@Sn_HBedehiKosor")
                    db._lstParameterValue.Add(._Sn_HBedehiKosor)

                End If
                If ._Dt_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col307"
                    Value += "@Dt_HBedehiKosor"
                    db._lstParameterName.Add("@Dt_HBedehiKosor")
                    db._lstParameterValue.Add(._Dt_HBedehiKosor)

                End If
                If ._DtSodor_HBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col308"
                    Value += "@DtSodor_HBedehiKosor"
                    db._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    db._lstParameterValue.Add(._DtSodor_HBedehiKosor)

                End If
                If ._DtEjra_TbHBedehiKosor <> "" Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col941"
                    Value += "@DtEjra_TbHBedehiKosor"
                    db._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    db._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)

                End If
                If ._Status <> _StateHokm._None Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col612"
                    Value += "@Status"
                    db._lstParameterName.Add("@Status")
                    db._lstParameterValue.Add(._Status)

                End If
                If ._Serial <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col829"
                    Value += "@Serial"
                    db._lstParameterName.Add("@Serial")
                    db._lstParameterValue.Add(._Serial)

                End If
                ' The user ID is the last field shared by both branches. Any column placed after
                ' it would come after @ID_TbUser in the parameter lists.
                If ._ID_TBUser <> 0 Then

                    If _add = True Then
                        Col += ","
                        Value += ","
                    End If
                    _add = True

                    Col += "Col842"
                    Value += "@ID_TbUser"
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TBUser)

                End If

                ' Only the Send mode writes the record's own identifier into Col304. In every
                ' other mode, including the whole first branch, Col304 is not part of the
                ' statement.
                If _Var_TypeDataBase = _TypeDataBase.Send Then

                    ' A zero identifier is skipped even in Send mode, so Col304 appears only when
                    ' the record already carries a non-zero ID. Because it is added last,
                    ' @ID_TbHBedehiKosor is then the final entry in both parameter lists.
                    If ._ID_TbHBedehiKosor <> 0 Then

                        If _add = True Then
                            Col += ","
                            Value += ","
                        End If
                        _add = True

                        Col += "Col304"
                        Value += "@ID_TbHBedehiKosor"
                        db._lstParameterName.Add("@ID_TbHBedehiKosor")
                        db._lstParameterValue.Add(._ID_TbHBedehiKosor)

                    End If
                End If
            End If

        End With

        ' The column and value lists are joined into the statement only when at least one field
        ' was collected. While _add is still false, _StrSql keeps just the opening text set at the
        ' start.
        If _add = True Then

            ' Col and Value always hold the same number of entries, because each included field
            ' adds exactly one item to each. For instance, three qualifying fields give three
            ' columns, three value expressions and three parameter pairs.
            db._StrSql += Col + " ) Values ( " + Value + ")"

        End If

        ' The statement, the parameter lists held by db, the mode and the path are handed to
        ' _InsertData with False as the third argument, and its Long result is returned unchanged.
        Return db._InsertData(_Var_TypeDataBase, _StrPath, False)

    End Function

End Class
